''' <summary>
''' Frames commands for a controller on FrmMain.SerialPortLON and parses the frames it returns. A
''' frame is a 0x7E start byte, a big-endian two-byte length, a command byte, payload and a Calc_CRC
''' checksum. Each sender fills a fixed array this way and passes it to Send_String. Read_serial
''' must be called repeatedly: it drains the port one byte at a time through a three-state machine
''' into the shared Ser_Bytes_In buffer, checks the checksum and calls DoSerial. DoSerial dispatches
''' on the command byte to logging, the tap list and counters. Both directions depend on
''' Settings.ONLINE.
''' </summary>
Module Serial
    ' DECLARATIONS
    Private Const Numb_Bytes_In As Integer = 100000
    ''' <summary>
    ''' Number of Read_serial calls in a row without a byte arriving that a partly received frame
    ''' survives; the next call discards it.
    ''' </summary>
    Private Const SERIAL_TIMEOUT As Integer = 20
    ''' <summary>
    ''' Holds the frame being received, with the start byte at index 0. DoSerial and its helpers
    ''' read fields at fixed indices here, so it describes only the frame just completed.
    ''' </summary>
    Public Ser_Bytes_In(Numb_Bytes_In) As Byte
    ''' <summary>
    ''' Index where Read_serial stores the next byte; when a frame completes it is the index of the
    ''' checksum byte, which DoSerial passes on for Monitor frames.
    ''' </summary>
    Private Ser_Cnt As Integer 'integer
    ''' <summary>
    ''' Counts Read_serial calls since the last byte arrived; reset to 0 on every byte and on
    ''' timeout.
    ''' </summary>
    Private SerTimeOut As Integer
    Public SerialRecState As Byte
    ''' <summary>
    ''' Value of the frame's length field: the count of bytes from the command byte up to the
    ''' checksum, which therefore sits at index SerialFrameLen + 3.
    ''' </summary>
    Private SerialFrameLen As Long

    ' SUB       DoConfig
    '
    ' DESCRIPTION does the config for all taps
    '
    Public Sub DoConfig(ByVal maxh As String, ByVal maxm As String)
        Dim data(9) As Byte
        Dim templen As Short
        templen = 6
        data(0) = &H7E 'Start byte
        ' The length is stored big-endian: the low byte goes to index 2, then the shift leaves the
        ' high byte for index 1, so a length of 6 becomes 00 06.
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Config 'Command code

        ' If either text is not numeric, the sub returns before anything is sent or logged. And
        ' evaluates both tests; CInt rounds fractional text to a whole number.
        If IsNumeric(maxh) And IsNumeric(maxm) Then
            ' On a little-endian machine h(0) is the low byte, so the value goes out high byte
            ' first: 300 (0x012C) gives 01 2C. Only the low 16 bits are sent, so values above
            ' 65535 wrap.
            Dim h() As Byte = BitConverter.GetBytes(CInt(maxh))
            data(4) = h(1)
            data(5) = h(0)
            Dim m() As Byte = BitConverter.GetBytes(CInt(maxm))
            data(6) = m(1)
            data(7) = m(0)
        Else
            Exit Sub
        End If
        ' Calc_CRC sums indices 3 through 8 while index 8 is still zero, and the result is then
        ' stored at index 8.
        data(8) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Config", LOGTYPE.Send)
    End Sub

    ' SUB       DoConfig2
    '
    ' DESCRIPTION does the config for all taps
    '
    Public Sub DoConfig2(ByVal maxh As String, ByVal maxm As String, ByVal foam As Short)
        ' Same layout as DoConfig plus two bytes: index 8 fixed at 0 and index 9 carrying foam.
        ' That makes a length of 8 and twelve bytes sent.
        Dim data(11) As Byte
        Dim templen As Short
        templen = 8
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Config 'Command code

        If IsNumeric(maxh) And IsNumeric(maxm) Then
            Dim h() As Byte = BitConverter.GetBytes(CInt(maxh))
            data(4) = h(1)
            data(5) = h(0)
            Dim m() As Byte = BitConverter.GetBytes(CInt(maxm))
            data(6) = m(1)
            data(7) = m(0)
        Else
            Exit Sub
        End If
        data(8) = 0
        data(9) = CType(foam, Byte)

        data(10) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Config", LOGTYPE.Send)
    End Sub

    ' SUB       Do_PrintTap
    '
    ' DESCRIPTION adds a tap to the list
    '
    Private Sub Do_PrintTap()
        ' Five columns are allocated but only four are filled: time of receipt, byte 4, the value
        ' Long_Int builds from bytes 8 down to 5, and the tap type name for byte 9.
        Dim itm() As String = New String(4) {}
        itm(0) = CType(Now, String)
        itm(1) = CType(Ser_Bytes_In(4), String)
        itm(2) = Long_Int(Ser_Bytes_In(8), Ser_Bytes_In(7), Ser_Bytes_In(6), Ser_Bytes_In(5)).ToString
        itm(3) = ReturnTapType(CType(Ser_Bytes_In(9), Settings.TAP_TYPE))
        Dim lvtap As New ListViewItem(itm)
        FrmMain.LstTap.Items.Add(lvtap)
        ' Scrolls the list so the row just added is visible.
        FrmMain.LstTap.EnsureVisible(FrmMain.LstTap.Items.Count - 1)
        ' Running total shown in the status bar.
        Settings.dblTapCnt += 1
        FrmMain.ToolStripStatusLabel_MsgTap.Text = "Tap: " & Settings.dblTapCnt
    End Sub

    ' SUB       Send_Monitor_Request
    '
    ' DESCRIPTION requests the monitor data
    '
    Public Sub Send_Monitor_Request()
        ' With a length of 1 the frame is start, length, command and checksum, five bytes in all;
        ' the checksum here is 255 - 0x10 = 0xEF.
        Dim data(5) As Byte
        Dim templen As Short
        templen = 1
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Monitor 'Command code
        data(4) = Calc_CRC(data)
        Send_String(data)
    End Sub

    ' SUB       Send_SetServoPos
    '
    ' DESCRIPTION sends a servo command with a position
    '
    Public Sub Send_SetServoPos(ByVal pt As Byte, ByVal pos As Byte)
        ' The command byte is the caller's pt rather than a fixed PACKET_TYPE, followed by the
        ' one-byte position; length 2, six bytes sent.
        Dim data(6) As Byte
        Dim templen As Short
        templen = 2
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = pt
        data(4) = pos
        data(5) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Set Servo Pos: " & pos, LOGTYPE.Send)
    End Sub

    ' SUB       Send_CheckAlive
    '
    ' DESCRIPTION checks if the controller is alive
    '
    Public Sub Send_CheckAlive()
        ' The command byte is 0, so the checksum is 255 and the bytes sent are 7E 00 01 00 FF.
        Dim data(5) As Byte
        Dim templen As Short
        templen = 1
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.CheckAlive 'Command code
        data(4) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Check Alive", LOGTYPE.Send)
    End Sub

    ' SUB       Send_GetConfig
    '
    ' DESCRIPTION requests the config
    '
    Public Sub Send_GetConfig()
        ' Same five-byte form with GetConfig (0x21) as the command; checksum 255 - 33 = 222
        ' (0xDE).
        Dim data(5) As Byte
        Dim templen As Short
        templen = 1
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.GetConfig 'Command code
        data(4) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("GetConfig", LOGTYPE.Send)
    End Sub

    ' SUB       Do_Alarm
    '
    ' DESCRIPTION adds an alarm to the list and displays it in red
    '
    Private Sub Do_Alarm()
        ' Thirteen columns; indices 5 and 6 are never set, and columns 2 and 10 are left blank.
        Dim itm() As String = New String(12) {}
        Dim lvtap As ListViewItem
        ' The year byte is an offset from 2000. Month and day are shown unpadded while hour,
        ' minute and second are padded to two digits. Byte 11 is not read.
        Dim StrYear As String = (Ser_Bytes_In(8) + 2000).ToString
        Dim StrMonth As String = Ser_Bytes_In(9).ToString
        Dim StrDay As String = Ser_Bytes_In(10).ToString
        Dim StrHour As String = Format(CInt(Ser_Bytes_In(12)), "00")
        Dim StrMin As String = Format(CInt(Ser_Bytes_In(13)), "00")
        Dim StrSec As String = Format(CInt(Ser_Bytes_In(14)), "00")

        ' Unlike Do_PrintTap, bytes 4 to 7 are passed to Long_Int in ascending order.
        itm(0) = Long_Int(Ser_Bytes_In(4), Ser_Bytes_In(5), Ser_Bytes_In(6), Ser_Bytes_In(7)).ToString
        itm(1) = StrDay & "/" & StrMonth & "/" & StrYear & " - " & StrHour & ":" & StrMin & ":" & StrSec
        itm(2) = ""
        itm(3) = Ser_Bytes_In(15).ToString
        ' BitConverter.ToString yields hyphen-separated hex pairs, which is the form the LON ID
        ' test below compares against.
        itm(4) = BitConverter.ToString(Ser_Bytes_In, 16, 8) '8 bytes UID
        itm(7) = BitConverter.ToString(Ser_Bytes_In, 24, 4) '4 bytes LON ID
        ' When all four LON ID bytes are zero, the column is blanked and byte 28 is shown as the
        ' code instead; otherwise the code column is blank.
        If itm(7) = "00-00-00-00" Then
            itm(7) = ""
            itm(8) = Ser_Bytes_In(28).ToString 'code
        Else
            itm(8) = "" 'code
        End If
        itm(9) = CStr(Ser_Bytes_In(29))
        itm(10) = "" ' milliseconds
        itm(11) = "ALARM"
        ' Only the low six bits name the alarm. ANDing with AT_MSK_TYPE (0x3F) drops the two flag
        ' bits, so a byte of 0xC5 yields 5, NO_FLOW.
        itm(12) = ReturnAlarm(CType(Ser_Bytes_In(30) And Settings.ALARM.AT_MSK_TYPE, Byte))

        lvtap = New ListViewItem(itm)
        lvtap.ForeColor = Color.Red
        ' Bold is added to the row's existing font style rather than replacing it.
        lvtap.Font = New Font(lvtap.Font, lvtap.Font.Style Or FontStyle.Bold)
        FrmMain.LstTap.Items.Add(lvtap)
        FrmMain.LstTap.EnsureVisible(FrmMain.LstTap.Items.Count - 1)
        Settings.dblAlarmCnt += 1
        FrmMain.ToolStripStatusLabel_MsgAlarm.Text = "Alarm: " & Settings.dblAlarmCnt
    End Sub

    ' SUB       GetTapTypestr
    '
    ' DESCRIPTION Returns the tap type as a string
    '
    Private Function GetTapTypestr(ByVal dose As Byte) As String
        ' Maps doses 0 to 3 onto the four combo boxes; other doses give an empty string. A combo
        ' with no selection has a Nothing SelectedItem, so ToString then fails.
        Select Case dose
            Case 0
                Return FrmMain.Cmb1.SelectedItem.ToString
            Case 1
                Return FrmMain.Cmb2.SelectedItem.ToString
            Case 2
                Return FrmMain.Cmb3.SelectedItem.ToString
            Case 3
                Return FrmMain.Cmb4.SelectedItem.ToString
            Case Else
                Return ""
        End Select
    End Function

    ' SUB       GetTapType
    '
    ' DESCRIPTION Returns the tap type as a byte
    '
    Private Function GetTapType(ByVal dose As Byte) As Byte
        ' Sends the combo's selected index as the tap type byte. Doses outside 0 to 3 return 0,
        ' the same byte a first-item selection gives.
        Select Case dose
            Case 0
                Return CType(FrmMain.Cmb1.SelectedIndex, Byte)
            Case 1
                Return CType(FrmMain.Cmb2.SelectedIndex, Byte)
            Case 2
                Return CType(FrmMain.Cmb3.SelectedIndex, Byte)
            Case 3
                Return CType(FrmMain.Cmb4.SelectedIndex, Byte)
            Case Else
                Return 0
        End Select
    End Function

    ' SUB       GetCalVal
    '
    ' DESCRIPTION Returns the calibration value from the right dose
    '
    Private Function GetCalVal(ByVal dose As Byte) As Integer
        ' Val reads the leading number in the text and yields 0 when there is none, so 12abc gives
        ' 12 and an empty box gives 0; CInt then rounds.
        Select Case dose
            Case 0
                Return CInt(Val(FrmMain.TxtCal1.Text))
            Case 1
                Return CInt(Val(FrmMain.TxtCal2.Text))
            Case 2
                Return CInt(Val(FrmMain.TxtCal3.Text))
            Case 3
                Return CInt(Val(FrmMain.TxtCal4.Text))
            Case Else
                Return 0
        End Select
    End Function

    ' SUB       GetTapSett
    '
    ' DESCRIPTION Returns the tap settings based on the flow handle checkboxes
    '
    Private Function GetTapSett(ByVal dose As Byte) As Byte
        ' Indeterminate counts as set, since only Unchecked gives 0.
        Dim sett As Boolean = False
        Select Case dose
            Case 0
                sett = FrmMain.ChkFlowD1.CheckState <> CheckState.Unchecked
            Case 1
                sett = FrmMain.ChkFlowD2.CheckState <> CheckState.Unchecked
            Case 2
                sett = FrmMain.ChkFlowD3.CheckState <> CheckState.Unchecked
            Case 3
                sett = FrmMain.ChkFlowD4.CheckState <> CheckState.Unchecked
            Case Else
                sett = False
        End Select
        If sett Then
            Return 1
        End If
        Return 0
    End Function

    ' SUB       DoStopTap
    '
    ' DESCRIPTION Stop a tap
    '
    Public Sub DoStopTap()
        ' Reuses the Start_Tap command with zero dose and calibration bytes and a tap type of
        ' STOP_. The layout matches DoStartTap: length 8, twelve bytes sent, checksum at index 11.
        Dim data(12) As Byte
        Dim templen As Short
        templen = 8
        data(0) = &H7E 'Start byte

        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Start_Tap 'Command code 
        data(4) = 0 'Status (unused)
        'Tap status
        data(5) = 0
        data(6) = 0
        data(7) = 0
        data(8) = 0
        data(9) = Settings.TAP_TYPE.STOP_ 'Tap stopped
        data(10) = 0 'Flow handle
        data(11) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Stop Tap", LOGTYPE.Send)
    End Sub

    ' SUB       DoStartTap
    '
    ' DESCRIPTION Start a tap
    '
    Public Sub DoStartTap(ByVal dose As Byte, ByVal on_off As Byte)
        Dim data(12) As Byte
        Dim templen As Short
        templen = 8
        data(0) = &H7E 'Start byte

        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Start_Tap 'Command code

        ' The calibration value is read even when on_off is not 1, in which case nothing is sent
        ' or logged.
        Dim calval As Integer = GetCalVal(dose)
        If on_off = 1 Then
            data(4) = dose  'Dose on/off
            ' On a little-endian machine g(3) is the most significant byte, so the 32-bit
            ' calibration goes out big-endian: 1000 (0x3E8) gives 00 00 03 E8.
            Dim g() As Byte = BitConverter.GetBytes(calval)
            data(5) = g(3)
            data(6) = g(2)
            data(7) = g(1)
            data(8) = g(0)
            data(9) = GetTapType(dose) 'tap type
            data(10) = GetTapSett(dose) 'flow handle
            data(11) = Calc_CRC(data)
            Send_String(data)
            FrmMain.Logging("Start Tap: " & dose & " - " & calval, LOGTYPE.Send)
        End If
    End Sub

    ' SUB       DoResetError
    '
    ' DESCRIPTION resets an error
    '
    Public Sub DoResetError()
        Dim data(5) As Byte
        Dim templen As Short
        templen = 1
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.Reset_Error 'Command code
        data(4) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("RESET ERROR", LOGTYPE.Send)
    End Sub

    ' SUB       DoSetToServicePos
    '
    ' DESCRIPTION sets the servo in service position
    '
    Public Sub DoSetToServicePos()
        Dim data(5) As Byte
        Dim templen As Short
        templen = 1
        data(0) = &H7E 'Start byte
        data(2) = CType(templen And &HFF, Byte)
        templen >>= 8
        data(1) = CType(templen And &HFF, Byte)
        data(3) = Settings.PACKET_TYPE.SetServoToServicePos 'Command code
        data(4) = Calc_CRC(data)
        Send_String(data)
        FrmMain.Logging("Set servo in service position", LOGTYPE.Send)
    End Sub
    ' SUB       DoSerial
    '
    ' DESCRIPTION proceses the incoming serial data
    '
    Private Sub DoSerial()
        Dim x As Long
        Dim tmp As String = ""
        If FrmMain.ChkShowRaw.Checked Then
            ' The raw view covers the whole frame: start byte, two length bytes, the counted bytes
            ' and the checksum, hence length + 4.
            FrmMain.Logging(BitConverter.ToString(Ser_Bytes_In, 0, CInt(SerialFrameLen + 4)), LOGTYPE.Receive)
        End If
        ' Dispatches on the command byte at index 3; every case reads its fields at fixed indices
        ' of the shared buffer.
        Select Case Ser_Bytes_In(3)
            Case CType(Settings.PACKET_TYPE.CheckAlive, Byte)
                ' The version byte holds the version times ten: 23 is shown as v2.3, since
                ' Fix(23/10) = 2 and 23 Mod 10 = 3.
                FrmMain.Logging("Alive: v" & Format(Fix(Ser_Bytes_In(4) / 10), "0") & "." & Format(CType(Ser_Bytes_In(4) Mod 10, Short), "0"), LOGTYPE.Receive)
                FrmMain.SetVersion(Ser_Bytes_In(4))
                FrmMain.Activate_Controls(True)
            Case CType(Settings.PACKET_TYPE.Dose_Changed, Byte)
                FrmMain.Logging("Dose changed: " & Ser_Bytes_In(4) & " - " & Ser_Bytes_In(5), LOGTYPE.Receive)
                ' Unless ChkNoTapResp is checked, the dose and on/off bytes are answered with a
                ' Start_Tap command; DoStartTap sends only when byte 5 is 1.
                If Not FrmMain.ChkNoTapResp.Checked Then
                    DoStartTap(Ser_Bytes_In(4), Ser_Bytes_In(5))
                End If
            Case CType(Settings.PACKET_TYPE.Tap_Done, Byte)
                FrmMain.Logging("Tap Done", LOGTYPE.Receive)
                Do_PrintTap()
            Case CType(Settings.PACKET_TYPE.Tap_Info, Byte)
                Dim info As String = "Tap Info: "
                ' Same byte layout as a Tap_Done frame: byte 4, then bytes 8 down to 5 combined by
                ' Long_Int.
                info &= CType(Ser_Bytes_In(4), String) & " - " & Long_Int(Ser_Bytes_In(8), Ser_Bytes_In(7), Ser_Bytes_In(6), Ser_Bytes_In(5)).ToString
                FrmMain.Logging(info, LOGTYPE.Receive)
            Case CType(Settings.PACKET_TYPE.FoamState, Byte)
                FrmMain.Logging("FOAM STATE: " & ReturnFoamState(Ser_Bytes_In(4)), LOGTYPE.Receive)
            Case CType(Settings.PACKET_TYPE.Monitor, Byte)
                If Frm_Mon.Visible Then
                    ' Ser_Cnt still holds the checksum index here, because Read_serial resets it
                    ' only after DoSerial returns.
                    Frm_Mon.UpdateMon(CType(Ser_Cnt, Short))
                End If
            Case CType(Settings.PACKET_TYPE.Config, Byte)
                FrmMain.Logging("Config received", LOGTYPE.Receive)
                FrmMain.Handle_Config()
            Case CType(Settings.PACKET_TYPE.ACK, Byte)
                FrmMain.Logging("ACK", LOGTYPE.Receive)
                Settings.dblACKcnt += 1
                FrmMain.ToolStripStatusLabel_Ack.Text = "ACK: " & Settings.dblACKcnt
            Case CType(Settings.PACKET_TYPE.NACK, Byte)
                FrmMain.Logging("NACK", LOGTYPE.Receive)
                Settings.dblNACKcnt += 1
                FrmMain.ToolStripStatusLabel_Nack.Text = "NACK: " & Settings.dblNACKcnt
            Case CType(Settings.PACKET_TYPE.Error_, Byte)
                FrmMain.Logging("ERROR: " & Return_Error(CType(Ser_Bytes_In(4), Settings.ERROR_TYPE)), LOGTYPE.Error_)
            Case CType(Settings.PACKET_TYPE.DebugInfo, Byte)
                If FrmMain.ChkLogDebug.Checked Then
                    ' Bytes 4 to length + 2 are the payload after the command byte and before the
                    ' checksum; each becomes one character.
                    For x = 4 To SerialFrameLen + 2
                        tmp &= Chr(Ser_Bytes_In(CInt(x)))
                    Next
                    FrmMain.Logging(tmp, LOGTYPE.Debug)
                End If
            Case Else
                FrmMain.Logging("UNKNOWN MESSAGE: " & BitConverter.ToString(Ser_Bytes_In, 0, CInt(SerialFrameLen + 4)), LOGTYPE.Receive)
        End Select
    End Sub

    ' SUB       Read_serial
    '
    ' DESCRIPTION Reads the serial port and processes the commands
    '
    Public Sub Read_serial()
        ' Only bytes(0) is used; the port is read one byte per loop pass.
        Dim bytes(1) As Byte
        ' A timeout tick counts only while a frame is in progress. After SERIAL_TIMEOUT calls with
        ' no byte arriving, the next call drops the partial frame.
        Select Case SerialRecState
            Case CType(Settings.REC_STATE.WaitForStart, Byte)
            Case Else
                SerTimeOut += 1
                If SerTimeOut > SERIAL_TIMEOUT Then
                    FrmMain.Logging("Serial Timeout", LOGTYPE.Receive)
                    Ser_Cnt = 0
                    SerialRecState = CType(Settings.REC_STATE.WaitForStart, Byte)
                    SerTimeOut = 0
                End If
        End Select
        ' Drains everything the port has buffered; every byte read resets the timeout count.
        Do While FrmMain.SerialPortLON.BytesToRead <> 0
            FrmMain.SerialPortLON.Read(bytes, 0, 1)
            SerTimeOut = 0
            Select Case SerialRecState
                Case CType(Settings.REC_STATE.WaitForStart, Byte)
                    ' Bytes before a 0x7E start byte are discarded; once a frame has started, 0x7E
                    ' has no special meaning.
                    If bytes(0) = &H7E Then
                        Ser_Bytes_In(0) = bytes(0)
                        Ser_Cnt = 1
                        SerialRecState = CType(Settings.REC_STATE.WaitForLen, Byte)
                    End If
                Case CType(Settings.REC_STATE.WaitForLen, Byte)
                    Ser_Bytes_In(Ser_Cnt) = bytes(0)
                    ' After the second length byte the length is assembled big-endian: 00 05 gives
                    ' 5, so the checksum is expected at index 8.
                    If Ser_Cnt = 2 Then
                        SerialFrameLen = CType((CInt(Ser_Bytes_In(1)) << 8) + Ser_Bytes_In(2), Long)
                        SerialRecState = CType(Settings.REC_STATE.ReadingData, Byte)
                    End If
                    Ser_Cnt += 1 'this is rec cnt
                Case CType(Settings.REC_STATE.ReadingData, Byte)
                    Ser_Bytes_In(Ser_Cnt) = bytes(0)
                    ' The frame ends at index length + 3, the checksum. A length of 0 makes byte 3
                    ' itself the checksum, and Calc_CRC over an empty range is 255.
                    If Ser_Cnt = CType(SerialFrameLen + 1 + 2, Integer) Then
                        ' Calc_CRC reads the length from indices 1 and 2 of the shared buffer, so
                        ' it checks the frame just stored. While ONLINE is False, valid frames are
                        ' dropped without a log entry.
                        If (FrmMain.ChkNoCRCCheck.Checked) Or (Calc_CRC(Ser_Bytes_In) = Ser_Bytes_In(Ser_Cnt)) Then
                            If ONLINE Then
                                DoSerial()
                            End If
                        Else
                            FrmMain.Logging("CRC ERROR: Command: 0x" & Hex(Ser_Bytes_In(3)) & " - Received 0x" & Hex(Ser_Bytes_In(Ser_Cnt)) & " - Calculated 0x" & Hex(Calc_CRC(Ser_Bytes_In)), LOGTYPE.Receive)
                        End If
                        ' The receiver returns to waiting for a start byte whether the frame
                        ' passed or failed.
                        Ser_Cnt = 0
                        SerialRecState = CType(Settings.REC_STATE.WaitForStart, Byte)
                    Else
                        Ser_Cnt += 1 'this is rec cnt
                    End If
            End Select
        Loop
    End Sub
    ' FUNCTION  Calc_CRC
    '
    ' DESCRIPTION Calculates the CheckSum (CRC)
    '
    Public Function Calc_CRC(ByVal data() As Byte) As Byte
        Dim i As Integer
        ' The length comes from the array's own bytes 1 and 2, so the array must already carry its
        ' length field.
        Dim Length As Integer = (CInt(data(1)) << 8) + data(2)
        Dim cks As Integer = 0
        ' Sums the length-counted bytes from index 3 on, starting with the command byte.
        For i = 0 To Length - 1
            cks += CInt(data(i + 3))
        Next
        ' The result is 255 minus the low byte of the sum, so the covered bytes plus the checksum
        ' total 255 mod 256: a sum of 0x110 gives 0xEF.
        Return CType(255% - (cks And 255%), Byte)
    End Function
    ' SUB   Send_String
    '
    ' DESCRIPTION Sends a data byte
    '
    Public Sub Send_String(ByVal data() As Byte)
        ' Bytes sent equal the length field + 4 for the start byte, both length bytes and the
        ' checksum; the rest of the array is not sent.
        Dim l As Integer = ((CInt(data(1)) << 8) + CInt(data(2))) + 4
        ' The raw hex is logged even when nothing is written because the port is closed or ONLINE
        ' is False.
        If FrmMain.ChkShowRaw.Checked Then
            FrmMain.Logging(BitConverter.ToString(data, 0, l), LOGTYPE.Send)
        End If
        If (FrmMain.SerialPortLON.IsOpen And ONLINE) Then
            ' A failed write is logged and swallowed, and the caller still logs its command as
            ' sent.
            Try
                FrmMain.SerialPortLON.Write(data, 0, l)
            Catch
                FrmMain.Logging("Error sending", LOGTYPE.Internal)
            End Try
        End If
    End Sub
End Module
