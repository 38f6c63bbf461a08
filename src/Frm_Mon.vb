' Shows live monitor data from a serial device. On load it builds four input indicators and one
' output indicator inside GrpBox_IO, sets Settings.MonBuzy and starts Timer1, whose ticks send
' monitor requests. UpdateMon decodes the bytes held in Ser_Bytes_In into icons, labels and a
' progress bar, and counts each call in moncnt, which is reset on load. Closing the form stops the
' timer and clears MonBuzy. UpdateMon uses the picture boxes created in Load, so it can only run
' after Load.
Partial Public Class Frm_Mon
#Region "Declarations"
    ''' <summary>
    ''' Declared with upper bound 3, so it holds four boxes, indices 0 to 3, one for each input bit
    ''' that UpdateMon tests.
    ''' </summary>
    Private imgboxInp(3) As PictureBox
    Private imgboxOutp As PictureBox
    Private moncnt As Long
#End Region
#Region "Form Closed"
    Private Sub Frm_Mon_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stopping the timer first means no further monitor requests are sent once the form is
        ' gone.
        Timer1.Enabled = False
        Settings.MonBuzy = False
    End Sub
#End Region
#Region "Return textretrieving"
    'Provides textstrings of the serial
    Enum SERVO_STATE
        ''' <summary>
        ''' Members number from 0 in declaration order, so a state byte of 3 shows OPEN_WAIT and 11
        ''' shows OVERCURRENT.
        ''' </summary>
        IDLE
        OPENING
        OPENING_SENS
        OPEN_WAIT
        OPEN_HOLD
        OPEN
        CLOSING
        CLOSING_SENS
        CLOSE_WAIT
        CLOSE_HOLD
        CLOSE
        OVERCURRENT
    End Enum

    Function ReturnServoState(ByVal stat As SERVO_STATE) As String
        ' Enum.ToString returns the plain number as text for a value with no member, such as 12.
        Return stat.ToString()
    End Function
#End Region
#Region "Form initialization"
    'initialization for the form
    Private Sub Frm_Mon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer

        Settings.MonBuzy = True
        'Define the dynamic Image Holder
        For i = 0 To 3
            Dim picboxInp As New PictureBox
            ' Rows are 26 px apart, giving y = 45, 71, 97 and 123; the output box goes below them
            ' at 155.
            picboxInp.Location = New System.Drawing.Point(36, 45 + i * 26)
            picboxInp.Image = Nothing
            picboxInp.Visible = True
            picboxInp.Size = New System.Drawing.Size(20, 20)
            picboxInp.BorderStyle = BorderStyle.Fixed3D
            picboxInp.Parent = GrpBox_IO
            imgboxInp(i) = picboxInp
        Next

        Dim picboxOutp As New PictureBox
        picboxOutp.Location = New System.Drawing.Point(36, 155)
        picboxOutp.Image = My.Resources.light_off_icon_16_16
        picboxOutp.Visible = True
        picboxOutp.Size = New System.Drawing.Size(20, 20)
        picboxOutp.BorderStyle = BorderStyle.Fixed3D
        picboxOutp.Parent = GrpBox_IO
        imgboxOutp = picboxOutp

        Me.Refresh()

        Timer1.Enabled = True
        Timer1.Start()

        'Reset the Monitorcounter
        moncnt = 0
    End Sub
#End Region
#Region "Updating Display"
    'UpdateMon Byte -> 0:Min -> 255:Max
    Public Sub UpdateMon(ByVal len As Short)
        Dim i As Integer
        Dim iBitMask As Byte

        'Update digital input display
        iBitMask = &H1
        For i = 0 To 3
            ' Bits 0 to 3 of byte 4 map to inputs 0 to 3. For example, 0x05 ticks inputs 0 and 2.
            If ((Ser_Bytes_In(4) And iBitMask) <> 0) Then
                imgboxInp(i).Image = My.Resources.tick_icon_16_16
            Else : imgboxInp(i).Image = Nothing
            End If
            iBitMask = iBitMask << 1
        Next

        'Update visual output
        Select Case (Ser_Bytes_In(4) And &H30)
            ' Masking keeps only bits 4 and 5, so exactly one case always matches. For example,
            ' 0x25 masks to 0x20.
            Case &H0
                imgboxOutp.Image = My.Resources.light_off_icon_16_16
            Case &H10
                imgboxOutp.Image = My.Resources.Actions_help_hint_icon_16_16
            Case &H20
                imgboxOutp.Image = My.Resources.Emblems_emblem_important_icon_16_16
            Case &H30
                imgboxOutp.Image = My.Resources.clock_stop_icon_16_16
        End Select

        'Update UPS voltage display
        PgbUPS.Value = Math.Min(CInt(Ser_Bytes_In(5)), 90)
        ' The byte holds tenths of a volt, so 123 shows "12.3V", while the bar above is clamped at
        ' 90.
        LblUPSVal.Text = Format(Ser_Bytes_In(5) / 10, "0.0") & "V"

        ' In byte 6, bit 0 reports mains power and bit 1 reports the UPS battery state.
        If (Ser_Bytes_In(6) And &H1) <> 0 Then
            PcbMainPower.Image = My.Resources.plug_connect_icon_16x16
        Else : PcbMainPower.Image = My.Resources.plug_disconnect_prohibition_icon_16x16
        End If

        If (Ser_Bytes_In(6) And &H2) <> 0 Then
            PcbUPS.Image = My.Resources.battery_full_icon_16x16
        Else : PcbUPS.Image = My.Resources.battery_low_icon_16x16
        End If

        'Print the message
        LblMon.Text = BitConverter.ToString(Ser_Bytes_In, 4, 8)

        'Read State
        LblCurrState.Text = "State: " & ReturnServoState(Ser_Bytes_In(7))

        'Read Current Momentary
        LblCurrMom.Text = "Mom: " & ((CInt(Ser_Bytes_In(9)) << 8) + Ser_Bytes_In(8)) & " mA"

        'Current Move
        LblCurrMove.Text = "Move: " & ((CInt(Ser_Bytes_In(11)) << 8) + Ser_Bytes_In(10)) & " mA"

        'DelayeD LM DATA
        If len > 18 Then
            'LM Data
            LblLM_Avg.Text = "Avg: " & ((CInt(Ser_Bytes_In(13)) << 8) + Ser_Bytes_In(12))
            ' Each 16-bit value is little-endian, low byte first. For example, byte 14 = 0x34 and
            ' byte 15 = 0x12 give 4660. The current readings above use the same layout.
            LblLM_Cal.Text = "Cal: " & ((CInt(Ser_Bytes_In(15)) << 8) + Ser_Bytes_In(14))
            LblLM_Off.Text = "Off: " & ((CInt(Ser_Bytes_In(17)) << 8) + Ser_Bytes_In(16))

            'Button
            If (Ser_Bytes_In(18) And 1) <> 0 Then
                PcbLM_Button.Image = My.Resources.Perspective_Button_Go_icon_16_16
            Else : PcbLM_Button.Image = My.Resources.Perspective_Button_Stop_icon_16_16
            End If

            'LED
            If (Ser_Bytes_In(18) And 2) <> 0 Then
                PcbLM_LED_Red.BackColor = Color.Red
            Else
                ' Nothing here is Color.Empty, which returns the box to its default back colour.
                PcbLM_LED_Red.BackColor = Nothing
            End If

            If (Ser_Bytes_In(18) And 4) <> 0 Then
                PcbLM_LED_Gr.BackColor = Color.Green
            Else
                PcbLM_LED_Gr.BackColor = Nothing
            End If

            'STATE
            LblLM_State.Text = "State: "
            ' Flags in bits 4 to 6 are appended independently, so 0x30 gives "State: Running -
            ' Wash - ".
            If (((Ser_Bytes_In(18)) And &H10) <> 0) Then
                LblLM_State.Text = LblLM_State.Text & "Running - "
            End If
            If (((Ser_Bytes_In(18)) And &H20) <> 0) Then
                LblLM_State.Text = LblLM_State.Text & "Wash - "
            End If
            If (((Ser_Bytes_In(18)) And &H40) <> 0) Then
                LblLM_State.Text = LblLM_State.Text & "Cal"
            End If

        Else
            ' At a length of 18 or less, byte 18 is never read. The text shows dashes, but the
            ' button and LED indicators keep their last values.
            LblLM_Avg.Text = "Avg: ---"
            LblLM_Cal.Text = "Cal: ---"
            LblLM_Off.Text = "Off: ---"
            LblLM_State.Text = "State: ---"
        End If

        'Show Activity on incoming message
        moncnt += 1
        LblMonCnt.Text = "Monitor Cnt: " & moncnt
        ' The colour flips on every call, so each incoming message visibly blinks the label. Any
        ' colour other than white becomes white.
        If LblMonAct.BackColor = Color.White Then
            LblMonAct.BackColor = Color.LimeGreen
        Else
            LblMonAct.BackColor = Color.White
        End If


    End Sub
#End Region
#Region "Timer Function"
    ''' <summary>
    ''' Each tick only sends a request; it does not wait for the reply.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Request new monitor data
        Send_Monitor_Request()
    End Sub
#End Region
#Region "Label Function"
    ''' <summary>
    ''' Draws text centred horizontally on the bar's surface. The drawing is not kept, so the next
    ''' repaint erases it.
    ''' </summary>
    Private Sub UpdateLabel(ByVal PB1 As ProgressBar, ByVal sInputString As String)
        Dim G As Graphics
        Dim cFont As New Font("Verdana", 8, FontStyle.Regular)
        Dim Xloc As Integer

        G = PB1.CreateGraphics()

        ' Centring: a 200 px bar with 60 px of text gives x = 70.
        Xloc = CInt((PB1.Width - G.MeasureString(sInputString, cFont).Width) \ 2)

        ' Refreshing before drawing clears any earlier text, so labels do not pile up.
        PB1.Refresh()

        G.DrawString(sInputString, _
            cFont, _
            New SolidBrush(Color.Black), _
            Xloc, _
            0)

        G.Dispose()
    End Sub
#End Region


End Class
