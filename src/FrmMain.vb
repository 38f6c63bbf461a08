''' <summary>
''' Provides the operator window for a node reached over a serial port, and persists the node
''' settings the user edits to an XML settings file and My.Settings. BtnStart opens the port at
''' 19200 baud, and TmrSerialTimeOut then polls Serial.Read_serial for as long as the port stays
''' open. Buttons send commands through the Serial module, and Handle_Config copies a configuration
''' reply from Serial.Ser_Bytes_In into the form. Text for the log is queued by Logging into two
''' index-aligned lists, and Tmr_Logging_Tick later drains them into the colored RichTextBox and the
''' status counters. NodeVersion is set through SetVersion and picks the config command and whether
''' foam can be chosen, so it has to be set before Activate_Controls(True) is called.
''' </summary>
Public Class FrmMain

#Region "Declarations"


    Public Const MAX_BYTE As Integer = 255 '255    
    Public Const MAX_INT As Integer = 65535 '65535

    Dim LogFile As String
    Dim LogDir As String

    ''' <summary>
    ''' Parallel queues: entry i of lst_Log_str is drawn with the LOGTYPE code at entry i of
    ''' lst_Log_bl. Logging appends to both, and Tmr_Logging_Tick empties both together.
    ''' </summary>
    Dim lst_Log_str As New List(Of String)
    Dim lst_Log_bl As New List(Of Int16)

    ''' <summary>
    ''' Form size at the last handled resize; DoResize treats the difference from it as the amount
    ''' every child control grows or shrinks.
    ''' </summary>
    Dim LastSize As Size
    Dim Tab_Log_LastSize As Size
    Dim Tab_Tap_LastSize As Size

    ''' <summary>
    ''' The position of each name is the index saved under TT1..TT4 in the XML file, so reordering
    ''' this array changes the meaning of indices already saved.
    ''' </summary>
    Dim TapTypes() As String = New String() {"Tap", "FreeFlow", "Stop", "Credit"}

    ''' <summary>
    ''' Stays 0 until SetVersion runs, so the node counts as below 20: BtnConfig sends DoConfig
    ''' without foam, and CboFoam stays disabled.
    ''' </summary>
    Dim NodeVersion As Int16

    Dim Strt As System.Threading.Thread

#End Region

#Region "INIT"

    ''' <summary>
    ''' Fills the port list, reads saved settings into the controls, records the baseline sizes and
    ''' starts with the node controls disabled. Assigning SelectedIndex, Checked or Text here fires
    ''' the same change handlers the user triggers, so loading writes the values straight back to
    ''' the XML file and My.Settings.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fill cbo with COM ports
        Dim SACom() As String
        Dim Inc As String
        SACom = System.IO.Ports.SerialPort.GetPortNames
        For Each Inc In SACom
            CboSerialPorts.Items.Add(Inc)
        Next Inc
        ' Only the text is restored; BtnStart opens the port named by SelectedItem and refuses to
        ' open while nothing is selected.
        CboSerialPorts.Text = My.Settings.COM_Port


        ' Any other value, including a missing entry, leaves debug logging unchecked.
        If XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "PROG", "DebugLog") = "true" Then
            ChkLogDebug.Checked = True
        Else
            ChkLogDebug.Checked = False
        End If


        ToolStripStatusLabel_Serial.Text = "Port closed"

        ' Tsi_TapToExcel_Click reads each row's subitems by the index of these columns, so a tap
        ' row needs one subitem per column in this order.
        LstTap.Columns.Add("Time", 130, HorizontalAlignment.Center)
        LstTap.Columns.Add("Dose", 45, HorizontalAlignment.Center)
        LstTap.Columns.Add("Count", 100, HorizontalAlignment.Center)
        LstTap.Columns.Add("Mode", 80, HorizontalAlignment.Center)

        'Standaard online
        Settings.ONLINE = True

        'Size Controls
        SplitContainer1.SplitterDistance = CInt((SplitContainer1.Height / 4) * 3)

        'Settings voor node setup
        Cmb1.Items.AddRange(TapTypes)

        ' The XML text is converted to an index implicitly; text that is not a number, or an index
        ' outside the four TapTypes, makes this assignment throw.
        Cmb1.SelectedIndex = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT1")


        Cmb2.Items.AddRange(TapTypes)
        Cmb2.SelectedIndex = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT2")

        Cmb3.Items.AddRange(TapTypes)
        Cmb3.SelectedIndex = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT3")

        Cmb4.Items.AddRange(TapTypes)
        Cmb4.SelectedIndex = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT4")

        TxtCal1.Text = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL1")
        TxtCal2.Text = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL2")
        TxtCal3.Text = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL3")
        TxtCal4.Text = XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL4")

        ' Only the value 1 checks a box; for any other value the box keeps its designer state.
        ' ChkFlowD*_CheckedChanged saves "1" and "0", which matches this test.
        If XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW1") = 1 Then ChkFlowD1.Checked = True
        If XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW2") = 1 Then ChkFlowD2.Checked = True
        If XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW3") = 1 Then ChkFlowD3.Checked = True
        If XML.SearchXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW4") = 1 Then ChkFlowD4.Checked = True

        TxtMaxHoldCurr.Text = CStr(My.Settings.Max_Hold)
        TxtMaxMoveCurr.Text = CStr(My.Settings.Max_Move)

        ' Fires CboFoam_SelectedIndexChanged, which runs SetInp3 and so decides whether the fourth
        ' input row is visible.
        CboFoam.SelectedIndex = My.Settings.Foam

        LastSize = Me.Size
        ' The design size is the minimum, so DoResize is never asked to shrink children below the
        ' layout they were designed at.
        Me.MinimumSize = Me.Size

        Tab_Log_LastSize = RichTextBox_Log.Size
        Tab_Tap_LastSize = LstTap.Size

        ' Maximizing raises Resize, which is why LastSize is captured first: the children then
        ' grow by exactly the maximized size minus the design size.
        Me.WindowState = FormWindowState.Maximized

        Activate_Controls(False)

    End Sub

    ''' <summary>
    ''' Foam indices 0 and 3 show the fourth tap row (calibration, type, flow and tap button).
    ''' Indices 1 and 2 hide that row and show LblInp4 in its place.
    ''' </summary>
    Private Sub SetInp3()

        If My.Settings.Foam = 3 Or My.Settings.Foam = 0 Then
            LblInp4.Visible = False
            TxtCal4.Visible = True
            Cmb4.Visible = True
            ChkFlowD4.Visible = True
            DoTap4.Visible = True
        Else
            LblInp4.Visible = True
            TxtCal4.Visible = False
            Cmb4.Visible = False
            ChkFlowD4.Visible = False
            DoTap4.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Toggles the port. When it is closed, the port opens with fixed settings, the receive state
    ''' is reset and a check-alive is sent. When it is open, it closes and the node controls are
    ''' disabled again.
    ''' </summary>
    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click

        If Not SerialPortLON.IsOpen = True Then

            'Check if port is correct before opening......
            If CboSerialPorts.SelectedItem <> Nothing Then
                With SerialPortLON
                    .BaudRate = 19200
                    .PortName = CStr(CboSerialPorts.SelectedItem)
                    .Parity = IO.Ports.Parity.None
                    .Handshake = IO.Ports.Handshake.None
                    .StopBits = IO.Ports.StopBits.One
                    .DtrEnable = True

                    Try
                        .Open()

                    Catch ex As Exception When Err.Number = 57
                        MsgBox(SerialPortLON.PortName + " does not exist", MsgBoxStyle.Critical, "Port unknown")
                        Exit Sub


                    Catch ex As Exception When Err.Number = 5
                        MsgBox(SerialPortLON.PortName + " already opened", MsgBoxStyle.Critical, "COM port")
                        Exit Sub

                    Catch ex As Exception
                        MsgBox("Error during opening " + SerialPortLON.PortName + " : " + CStr(Err.Number), MsgBoxStyle.Critical, "ERROR")
                        Exit Sub
                    End Try


                End With

                ' Reset before the first send, so the polled reader starts in this state and
                ' leftovers from an earlier session are not parsed.
                Serial.SerialRecState = Settings.REC_STATE.WaitForStart

                BtnStart.Image = My.Resources.Pause_Normal_Red_icon_16_16
                ToolStripStatusLabel_Serial.Text = "Port " + SerialPortLON.PortName + " open"
                CboSerialPorts.Enabled = False
                ' The node controls stay disabled here; opening the port alone does not enable
                ' them.
                Serial.Send_CheckAlive()

            Else
                MsgBox("Select a valid COM port.", MsgBoxStyle.Critical, "ERROR")
                CboSerialPorts.Focus()
            End If
        Else
            ' Closing disables the controls and unlocks port selection; TmrSerialTimeOut stops
            ' reading because it checks IsOpen.
            SerialPortLON.Close()
            Activate_Controls(False)
            CboSerialPorts.Enabled = True
            ToolStripStatusLabel_Serial.Text = "Port COM closed"
            BtnStart.Image = My.Resources.Play_1_Normal_icon_16_16


        End If

    End Sub


    ''' <summary>
    ''' Must run before Activate_Controls(True) and before BtnConfig is used, because both branch on
    ''' NodeVersion.
    ''' </summary>
    Public Sub SetVersion(ByVal v As Int16)
        NodeVersion = v
    End Sub


    ''' <summary>
    ''' Enables or disables every node-command control together. Within this form it is only called
    ''' with False.
    ''' </summary>
    Public Sub Activate_Controls(ByRef tf As Boolean)

        BtnCheckAlive.Enabled = tf
        BtnClearLog.Enabled = tf
        BtnClearTap.Enabled = tf
        BtnConfig.Enabled = tf
        BtnGotoServicePos.Enabled = tf
        BtnMon_BAT.Enabled = tf
        BtnResetError.Enabled = tf
        BtnSaveClosePos.Enabled = tf
        BtnSaveOpenPos.Enabled = tf
        BtnSaveServPos.Enabled = tf
        BtnServMax.Enabled = tf
        BtnServMin.Enabled = tf
        BtnSetPos.Enabled = tf
        BtnStop.Enabled = tf
        BtnVipVal.Enabled = tf
        Btn_GetConfig.Enabled = tf

        DoTap1.Enabled = tf
        DoTap2.Enabled = tf
        DoTap3.Enabled = tf
        DoTap4.Enabled = tf
        CboFoam.Enabled = tf

        ' Applied after the general setting, so for versions below 20, including the default 0,
        ' foam stays disabled even when tf is True.
        If NodeVersion < 20 Then
            CboFoam.Enabled = False
        End If




    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' While minimized, the reported size is not the working size. Skipping keeps LastSize at
        ' the last real size, so restoring produces a zero delta.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        LastSize = DoResize(Me, LastSize)

    End Sub

    ''' <summary>
    ''' Applies the change from siz to ct's current size to each direct child, with width and height
    ''' handled separately. Example: siz 800x600 and ct 1000x550 add 200 to every child's width and
    ''' subtract 50 from every height. The new size is returned, and the caller stores it as the
    ''' next baseline.
    ''' </summary>
    Private Function DoResize(ByVal ct As Control, ByVal siz As Size) As Size

        Dim ctrl As Control

        'if width changed, do something
        If ct.Width > siz.Width Then
            For Each ctrl In ct.Controls
                ctrl.Width = ctrl.Width + (ct.Width - siz.Width)
            Next
        End If

        If ct.Width < siz.Width Then
            For Each ctrl In ct.Controls
                ctrl.Width = ctrl.Width - (siz.Width - ct.Width)
            Next
        End If

        If ct.Height > siz.Height Then
            For Each ctrl In ct.Controls
                ctrl.Height = ctrl.Height + (ct.Height - siz.Height)
            Next
        End If

        If ct.Height < siz.Height Then
            For Each ctrl In ct.Controls
                ctrl.Height = ctrl.Height - (siz.Height - ct.Height)
            Next
        End If

        Return ct.Size

    End Function

    ''' <summary>
    ''' Clears the tap list and resets the tap and alarm counters kept in Settings.
    ''' </summary>
    Private Sub BtnClearTap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearTap.Click

        LstTap.Items.Clear()
        ToolStripStatusLabel_MsgTap.Text = "Tap: 0"
        Settings.dblTapCnt = 0
        ToolStripStatusLabel_MsgAlarm.Text = "Alarm: 0"
        Settings.dblAlarmCnt = 0

    End Sub

    ''' <summary>
    ''' Resets all five message counters in Settings and the log. Tmr_Logging_Tick keeps counting
    ''' sent, received and error entries from zero.
    ''' </summary>
    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click

        RichTextBox_Log.Clear()
        Settings.dblMsgSend = 0
        Settings.dblMsgRec = 0
        Settings.dblMsgError = 0
        Settings.dblACKcnt = 0
        Settings.dblNACKcnt = 0

        ToolStripStatusLabel_MsgRec.Text = "Received: " + CStr(Settings.dblMsgRec)
        ToolStripStatusLabel_MsgSend.Text = "Send: " + CStr(Settings.dblMsgSend)
        ToolStripStatusLabel_MsgError.Text = "Error: " + CStr(Settings.dblMsgError)
        ToolStripStatusLabel_Ack.Text = "ACK: " + CStr(Settings.dblACKcnt)
        ToolStripStatusLabel_Nack.Text = "NACK: " + CStr(Settings.dblNACKcnt)

    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        BtnClearLog_Click(sender, e)
    End Sub

    Private Sub Tsi_ClearTap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsi_ClearTap.Click
        BtnClearTap_Click(sender, e)
    End Sub

    Private Sub Tsi_TapToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsi_TapToExcel.Click

        ' Excel opens the list as a .csv file split by the list separator: the headers, then a
        ' line per tap.
        Dim sep As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        ' Cast gives typed ColumnHeaders, so the header line and each data line use the same
        ' column order and Index.
        Dim cols As IEnumerable(Of ColumnHeader) = LstTap.Columns.Cast(Of ColumnHeader)()
        Dim lines As New List(Of String)
        lines.Add(String.Join(sep, cols.Select(Function(c) c.Text)))
        For Each itm As ListViewItem In LstTap.Items
            ' A row with fewer subitems than columns makes SubItems(c.Index) throw, and the file
            ' is not written.
            lines.Add(String.Join(sep, cols.Select(Function(c) itm.SubItems(c.Index).Text)))
        Next
        ' A relative path, so the file goes to the current working directory and replaces any
        ' earlier Tap.csv.
        IO.File.WriteAllLines("Tap.csv", lines)
        Logging("Tap list written to " & IO.Path.GetFullPath("Tap.csv"), LOGTYPE.Internal)

    End Sub

    Private Sub RichTextBox_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox_Log.KeyDown

        ' F12 or Escape in the log clears it exactly as the Clear button does, counters included.
        If e.KeyCode = Keys.F12 Or e.KeyCode = Keys.Escape Then BtnClearLog_Click(sender, e)

    End Sub

#End Region

    ''' <summary>
    ''' Reads one configuration reply from fixed positions in Serial.Ser_Bytes_In. Bytes 4, 5 and 6
    ''' are logged one by one. The pairs 7/8, 9/10 and 11/12 are each combined by Omzet.CAL_Int.
    ''' Every line is logged as Receive, so each one adds 1 to the received counter.
    ''' </summary>
    Public Sub Handle_Config()

        Logging("OpenVal: " & CStr(Serial.Ser_Bytes_In(4)), LOGTYPE.Receive)
        Logging("CloseVal: " & CStr(Serial.Ser_Bytes_In(5)), LOGTYPE.Receive)
        Logging("ServiceVal: " & CStr(Serial.Ser_Bytes_In(6)), LOGTYPE.Receive)

        Logging("Operating Mode: " & CStr(Omzet.CAL_Int(Serial.Ser_Bytes_In(11), Serial.Ser_Bytes_In(12))), LOGTYPE.Receive)

        TxtMaxHoldCurr.Text = CStr(Omzet.CAL_Int(Serial.Ser_Bytes_In(7), Serial.Ser_Bytes_In(8)))
        TxtMaxMoveCurr.Text = CStr(Omzet.CAL_Int(Serial.Ser_Bytes_In(9), Serial.Ser_Bytes_In(10)))

        ' The low two bits of byte 12 give a foam index of 0..3; the same byte is also the second
        ' byte of the operating-mode pair above. Setting the index saves My.Settings.Foam and
        ' refreshes the fourth-input row.
        CboFoam.SelectedIndex = Serial.Ser_Bytes_In(12) And 3

    End Sub


    ''' <summary>
    ''' Only queues the entry and touches no control; the text reaches the RichTextBox on the next
    ''' Tmr_Logging_Tick.
    ''' </summary>
    Public Sub Logging(ByVal tekst As String, ByVal SendReceive As Int16)

        ' These four codes get no timestamp; every other code is prefixed with the time of day and a
        ' tab.
        If SendReceive = LOGTYPE.Debug Or SendReceive = LOGTYPE.Logging Or SendReceive = LOGTYPE.LoggingData Or SendReceive = LOGTYPE.SendNOTIME Then
            lst_Log_str.Add(tekst)
        Else
            lst_Log_str.Add(Now.TimeOfDay.ToString + vbTab + tekst)
        End If

        ' The code is added after the text, and both lists grow by one, so their indices stay
        ' aligned.
        lst_Log_bl.Add(SendReceive)

    End Sub


    ''' <summary>
    ''' Writes every queued entry to the log in order, choosing each entry's color and counter from
    ''' its code, and then empties both queues.
    ''' </summary>
    Private Sub Tmr_Logging_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Logging.Tick

        If lst_Log_str.Count < 1 Then Exit Sub

        Dim tel As Int16 = 0

        For tel = 0 To lst_Log_str.Count - 1
            'cursor op einde log
            RichTextBox_Log.Select(RichTextBox_Log.TextLength, 0)

            Select Case lst_Log_bl(tel)

                Case LOGTYPE.Send
                    ' The counters advance once per log entry, not per frame. A frame logged as
                    ' three SendNOTIME pieces adds 3 to Send.
                    Settings.dblMsgSend = Settings.dblMsgSend + 1
                    ToolStripStatusLabel_MsgSend.Text = "Send: " + CStr(Settings.dblMsgSend)
                    RichTextBox_Log.SelectionColor = Color.Blue

                Case LOGTYPE.SendNOTIME
                    Settings.dblMsgSend = Settings.dblMsgSend + 1
                    ToolStripStatusLabel_MsgSend.Text = "Send: " + CStr(Settings.dblMsgSend)
                    RichTextBox_Log.SelectionColor = Color.Blue


                Case LOGTYPE.Receive
                    Settings.dblMsgRec = Settings.dblMsgRec + 1
                    ToolStripStatusLabel_MsgRec.Text = "Received: " + CStr(Settings.dblMsgRec)
                    RichTextBox_Log.SelectionColor = Color.Green

                Case LOGTYPE.Error_
                    Settings.dblMsgError = Settings.dblMsgError + 1
                    ToolStripStatusLabel_MsgError.Text = "Error: " + CStr(Settings.dblMsgError)
                    RichTextBox_Log.SelectionColor = Color.Red

                Case LOGTYPE.Internal
                    RichTextBox_Log.SelectionColor = Color.Violet

                Case LOGTYPE.Logging
                    RichTextBox_Log.SelectionColor = Color.Orange

                Case LOGTYPE.LoggingData
                    RichTextBox_Log.SelectionColor = Color.DarkOrange

                Case Else
                    RichTextBox_Log.SelectionColor = Color.Gray

            End Select

            RichTextBox_Log.AppendText(lst_Log_str(tel))
            ' These three codes get no line break, so the next queued entry continues on the same
            ' line. Debug has no Case of its own: it is drawn gray and not counted as sent.
            If Not lst_Log_bl(tel) = LOGTYPE.Debug And Not lst_Log_bl(tel) = LOGTYPE.LoggingData And Not lst_Log_bl(tel) = LOGTYPE.SendNOTIME Then RichTextBox_Log.AppendText(vbCrLf)
            RichTextBox_Log.ScrollToCaret()


        Next tel

        ' Both lists are cleared together, so they stay the same length and index-aligned for the
        ' next Logging call.
        lst_Log_str.Clear()
        lst_Log_bl.Clear()

    End Sub

#Region "Handle_tap"

    ''' <summary>
    ''' The serial port is read only through this polling tick, and only while the port is open.
    ''' </summary>
    Private Sub TmrSerialTimeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrSerialTimeOut.Tick

        If SerialPortLON.IsOpen = True Then
            Serial.Read_serial()
        End If

    End Sub

#End Region

#Region "Buttons / Keys"

#Region " LEFT PANEL "


    Private Sub BtnVipVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVipVal.Click
        FrmVIP_Val.Show()
    End Sub

    Private Sub TsLVipVal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsLVipVal.Click
        FrmVIP_Val.Show()
    End Sub

    Private Sub BtnMon_BAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMon_BAT.Click
        Frm_Mon.Show()
    End Sub

    Private Sub Cmb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb1.SelectedIndexChanged
        ' Saves the index as text under TT1, the value Load reads back. The Cmb2..Cmb4 handlers do
        ' the same for TT2..TT4.
        XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT1", CStr(Cmb1.SelectedIndex))
    End Sub

    Private Sub Cmb2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb2.SelectedIndexChanged
        XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT2", CStr(Cmb2.SelectedIndex))
    End Sub

    Private Sub Cmb3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb3.SelectedIndexChanged
        XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT3", CStr(Cmb3.SelectedIndex))
    End Sub

    Private Sub Cmb4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb4.SelectedIndexChanged
        XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT4", CStr(Cmb4.SelectedIndex))
    End Sub

    Private Sub ChkFlowD1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFlowD1.CheckedChanged
        ' Stored as "1" or "0" because Load checks the box only when the saved value equals 1.
        If ChkFlowD1.Checked Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW1", "1")
        Else
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW1", "0")
        End If
    End Sub


    Private Sub ChkFlowD2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFlowD2.CheckedChanged
        If ChkFlowD2.Checked Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW2", "1")
        Else
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW2", "0")
        End If
    End Sub

    Private Sub ChkFlowD3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFlowD3.CheckedChanged
        If ChkFlowD3.Checked Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW3", "1")
        Else
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW3", "0")
        End If
    End Sub

    Private Sub ChkFlowD4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFlowD4.CheckedChanged
        If ChkFlowD4.Checked Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW4", "1")
        Else
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW4", "0")
        End If
    End Sub

    ''' <summary>
    ''' Lets through backspace (code 8) and the digits 0 to 9 (codes 48 to 57) and swallows every
    ''' other key. Pasted text is not filtered, which is why Leave checks the text again.
    ''' </summary>
    Private Sub TxtCal1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCal1.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub

        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
    End Sub

    Private Sub TxtCal2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCal2.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
    End Sub

    Private Sub TxtCal3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCal3.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
    End Sub

    Private Sub TxtCal4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCal4.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Invalid text, including an empty box, is not saved; the message is shown and focus is sent
    ''' back to the box.
    ''' </summary>
    Private Sub TxtCal1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCal1.Leave
        If IsNumeric(TxtCal1.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL1", TxtCal1.Text)
        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtCal1.Focus()
        End If
    End Sub


    Private Sub TxtCal2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCal2.Leave

        If IsNumeric(TxtCal2.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL2", TxtCal2.Text)
        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtCal2.Focus()
        End If
    End Sub

    Private Sub TxtCal3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCal3.Leave

        If IsNumeric(TxtCal3.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL3", TxtCal3.Text)
        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtCal3.Focus()
        End If
    End Sub
    Private Sub TxtCal4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCal4.Leave

        If IsNumeric(TxtCal4.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL4", TxtCal4.Text)
        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtCal4.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Uses the same digit-and-backspace filter as the calibration boxes.
    ''' </summary>
    Private Sub TxtPauze_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Asc(e.KeyChar) = 8 Then Exit Sub
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
    End Sub

    Private Sub TxtMaxCnt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Asc(e.KeyChar) = 8 Then Exit Sub

        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True

    End Sub

    Private Sub TxtMaxHoldCurr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMaxHoldCurr.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub

        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Saved under MAXHC. BtnConfig also copies the value into My.Settings.Max_Hold, which is what
    ''' Load reads.
    ''' </summary>
    Private Sub TxtMaxHoldCurr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMaxHoldCurr.Leave

        If IsNumeric(TxtMaxHoldCurr.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "MAXHC", TxtMaxHoldCurr.Text)

        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtMaxHoldCurr.Focus()
        End If

    End Sub


    Private Sub TxtMaxMoveCurr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMaxMoveCurr.KeyPress

        If Asc(e.KeyChar) = 8 Then Exit Sub

        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Saved under MAXMC, alongside the copy BtnConfig keeps in My.Settings.Max_Move.
    ''' </summary>
    Private Sub TxtMaxMoveCurr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMaxMoveCurr.Leave

        If IsNumeric(TxtMaxMoveCurr.Text) Then
            XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "MAXMC", TxtMaxMoveCurr.Text)

        Else
            MsgBox("Not a valid number", MsgBoxStyle.Exclamation, "Error")
            TxtMaxMoveCurr.Focus()
        End If

    End Sub


    'Settings
    Private Sub BtnResetError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetError.Click

        Serial.DoResetError()

    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click

        Serial.DoStopTap()

    End Sub

    Private Sub BtnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfig.Click

        ' Nodes below version 20 get the command without the foam index; newer nodes also get
        ' CboFoam.SelectedIndex.
        If NodeVersion < 20 Then
            Serial.DoConfig(TxtMaxHoldCurr.Text, TxtMaxMoveCurr.Text)
        Else
            Serial.DoConfig2(TxtMaxHoldCurr.Text, TxtMaxMoveCurr.Text, CboFoam.SelectedIndex)
        End If

        ' These lines run after the send, which is skipped for text that is not a number; empty
        ' text then makes CInt throw and leaves the settings unchanged. Load reads the currents
        ' from My.Settings, not from the MAXHC and MAXMC XML entries written on Leave.
        My.Settings.Max_Hold = CInt(TxtMaxHoldCurr.Text)
        My.Settings.Max_Move = CInt(TxtMaxMoveCurr.Text)

    End Sub

    Private Sub BtnCheckAlive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheckAlive.Click
        Serial.Send_CheckAlive()
    End Sub

    'Servopos
    Private Sub BtnSetPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetPos.Click
        ' CByte throws if the trackbar value is outside 0..255, so the trackbar range has to stay
        ' within a byte. The three save buttons send the same position and differ only in packet
        ' type.
        Serial.Send_SetServoPos(Settings.PACKET_TYPE.SetServoPos, CByte(TrbServoPos.Value))
    End Sub
    Private Sub TrbServoPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrbServoPos.ValueChanged
        LblServoPos.Text = CStr(TrbServoPos.Value)
    End Sub

    Private Sub BtnSaveOpenPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveOpenPos.Click
        Serial.Send_SetServoPos(Settings.PACKET_TYPE.SaveServoOpenPos, CByte(TrbServoPos.Value))
    End Sub

    Private Sub BtnSaveServPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveServPos.Click
        Serial.Send_SetServoPos(Settings.PACKET_TYPE.SaveServoServicePos, CByte(TrbServoPos.Value))
    End Sub

    Private Sub BtnSaveClosePos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveClosePos.Click
        Serial.Send_SetServoPos(Settings.PACKET_TYPE.SaveServoClosePos, CByte(TrbServoPos.Value))
    End Sub

    Private Sub BtnServMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnServMin.Click
        ' Steps one unit at a time and never moves past the trackbar's bounds; ValueChanged keeps
        ' the label in step.
        If TrbServoPos.Value > TrbServoPos.Minimum Then TrbServoPos.Value -= 1
    End Sub

    Private Sub BtnServMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnServMax.Click
        If TrbServoPos.Value < TrbServoPos.Maximum Then TrbServoPos.Value += 1
    End Sub

    Private Sub DoTap1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoTap1.Click
        ' The first argument is the zero-based input, 0..3 for DoTap1..DoTap4; every button passes
        ' 1 as the second argument.
        Serial.DoStartTap(0, 1)
    End Sub

    Private Sub DoTap2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoTap2.Click
        Serial.DoStartTap(1, 1)
    End Sub

    Private Sub DoTap3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoTap3.Click
        Serial.DoStartTap(2, 1)
    End Sub

    Private Sub DoTap4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DoTap4.Click
        Serial.DoStartTap(3, 1)
    End Sub


    Private Sub CboSerialPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboSerialPorts.SelectedIndexChanged

        ' Remembers the chosen port, which Load and BtnRefreshCOM restore as the combo text.
        My.Settings.COM_Port = CboSerialPorts.Text

    End Sub



    Private Sub BtnRefreshCOM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRefreshCOM.Click
        'Fill cbo with COM ports
        Dim SACom() As String
        Dim Inc As String
        SACom = System.IO.Ports.SerialPort.GetPortNames
        ' Cleared first so that only the ports present now are listed; the saved name is put back
        ' afterwards.
        CboSerialPorts.Items.Clear()
        For Each Inc In SACom
            CboSerialPorts.Items.Add(Inc)
        Next Inc
        CboSerialPorts.Text = My.Settings.COM_Port

    End Sub

    Private Sub CboFoam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFoam.SelectedIndexChanged
        ' Persists the choice and updates which controls the fourth input shows; Handle_Config
        ' sets this index too.
        My.Settings.Foam = CboFoam.SelectedIndex
        SetInp3()
    End Sub

    Private Sub BtnGotoServicePos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGotoServicePos.Click

        Serial.DoSetToServicePos()

    End Sub

    Private Sub Btn_GetConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GetConfig.Click

        Serial.Send_GetConfig()

    End Sub


#End Region


#End Region




End Class
