''' <summary>
''' Checks the frames the main window sends to the node and how its node-setup controls keep the
''' settings. Expect reads the node's end of the pty pair until it has as many bytes as the expected
''' frames, so a series of clicks can be compared as one concatenated run of frames, in order. The
''' setup tests use Fresh without connecting, since they only touch the settings file and the
''' controls.
''' </summary>
Public Class NodeTests
    <Fact>
    Public Sub ErrorIsLoggedAndCountedAndResetErrorSendsE3()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnClearLog.PerformClick()
                Answer(&HE2, 1)
                ' An E2 frame carries the error code; code 1 is logged as ET_OVERCURRENT and
                ' counted in the status bar.
                Logged("ERROR: ET_OVERCURRENT")
                PumpUntil(Function() f.ToolStripStatusLabel_MsgError.Text = "Error: 1")
                f.BtnResetError.PerformClick()
                Expect(Frame(&HE3))
            End Sub)
    End Sub

    <Fact>
    Public Sub ServoButtonsMoveSliderAndSendPositions()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.TrbServoPos.Value = 199
                f.BtnServMax.PerformClick()
                f.BtnServMax.PerformClick()
                ' From 199 two clicks on max leave 200, so the value stops there; min then gives
                ' 199, the position every frame below carries.
                Assert.Equal("200", f.LblServoPos.Text)
                f.BtnServMin.PerformClick()
                Assert.Equal(199, f.TrbServoPos.Value)
                f.BtnSetPos.PerformClick()
                f.BtnSaveOpenPos.PerformClick()
                f.BtnSaveClosePos.PerformClick()
                f.BtnSaveServPos.PerformClick()
                f.BtnGotoServicePos.PerformClick()
                ' Set, the three saves and goto-service send A0 to A3 with 199, then 30 with no
                ' data, in click order.
                Expect(Frame(&HA0, 199).Concat(Frame(&HA1, 199)).Concat(Frame(&HA2, 199)).Concat(Frame(&HA3, 199)).Concat(Frame(&H30)).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub ConfigSendsCurrentsWithFoamModeFromVersion20AndKeepsThem()
        Run(Sub()
                Dim f As FrmMain = Connected(21)
                f.TxtMaxHoldCurr.Text = "700"
                f.TxtMaxMoveCurr.Text = "1200"
                f.CboFoam.SelectedIndex = 2
                f.BtnConfig.PerformClick()
                ' Hold 700 is 02 BC and move 1200 is 04 B0, high byte first, then 0 and the foam
                ' index 2; the body's bytes sum to 0x1FF, so the checksum is 255 minus 0xFF, which
                ' is 0.
                Expect(&H7E, 0, 8, &H20, 2, &HBC, 4, &HB0, 0, 2, &H6B, 0)
                ' Sending the config also stores both currents in the settings.
                Assert.Equal({700, 1200}, {TaB.My.Settings.Max_Hold, TaB.My.Settings.Max_Move})
                Answer(0, 19)
                Logged("Alive: v1.9")
                f.BtnConfig.PerformClick()
                ' Once the node reports v1.9 the same click sends a six-byte body without the 0
                ' and foam-mode bytes.
                Expect(&H7E, 0, 6, &H20, 2, &HBC, 4, &HB0, &H6D, 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub GetConfigShowsTheNodesConfig()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.Btn_GetConfig.PerformClick()
                Expect(Frame(&H21))
                ' Reply 20 lists open, close and service positions, then hold 01 F4 = 500 and move
                ' 05 DC = 1500, a 0, and the foam mode, which selects index 1.
                Answer(&H20, 50, 130, 100, 1, &HF4, 5, &HDC, 0, 1)
                Logged("OpenVal: 50")
                Logged("CloseVal: 130")
                Logged("ServiceVal: 100")
                Logged("Operating Mode: 1")
                Assert.Equal({"500", "1500"}, {f.TxtMaxHoldCurr.Text, f.TxtMaxMoveCurr.Text})
                Assert.Equal(1, f.CboFoam.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub NodeSetupIsWrittenToSettingsAndCalTakesDigitsOnly()
        Run(Sub()
                Dim f As FrmMain = Fresh()
                ' Both edits pick a value different from the current one, so the file checks
                ' cannot pass on what was already stored.
                Dim type As Integer = (f.Cmb1.SelectedIndex + 1) Mod 4
                Dim cal As String = CStr(CInt(f.TxtCal2.Text) + 1)
                f.Cmb1.SelectedIndex = type
                f.ChkFlowD3.Checked = Not f.ChkFlowD3.Checked
                f.TxtCal2.Focus()
                f.TxtCal2.Text = cal
                ' Focus leaves TxtCal2 and the UI is pumped before the file is read; the checks
                ' expect all three edits written by then.
                f.TxtCal3.Focus()
                Pump(50)
                Dim file As String = Settings.XML_SettingsFile
                Assert.Equal(CStr(type), XML.SearchXML(file, "Set_ID", "NODE", "TT1"))
                Assert.Equal(If(f.ChkFlowD3.Checked, "1", "0"), XML.SearchXML(file, "Set_ID", "NODE", "FLOW3"))
                Assert.Equal(cal, XML.SearchXML(file, "Set_ID", "NODE", "CAL2"))
                ' OnKeyPress is protected, so it is called through reflection to run the box's
                ' KeyPress handling; a letter comes back handled, so it is dropped, and a digit
                ' does not.
                Dim press As Reflection.MethodInfo = GetType(TextBox).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("7"c)
                press.Invoke(f.TxtCal1, {letter})
                press.Invoke(f.TxtCal1, {digit})
                Assert.Equal({True, False}, {letter.Handled, digit.Handled})
            End Sub)
    End Sub

    <Fact>
    Public Sub FoamModesOneAndTwoFixInputFour()
        Run(Sub()
                Dim f As FrmMain = Fresh()
                For Each mode As Integer In {0, 1, 2, 3}
                    f.CboFoam.SelectedIndex = mode
                    ' Foam modes 1 and 2 take input 4: its label shows and every tap-4 control
                    ' hides; modes 0 and 3 do the reverse.
                    Dim fixedInput As Boolean = mode = 1 Or mode = 2
                    Assert.Equal(mode, TaB.My.Settings.Foam)
                    Assert.Equal(fixedInput, f.LblInp4.Visible)
                    Assert.Equal(Not fixedInput, f.TxtCal4.Visible And f.Cmb4.Visible And f.ChkFlowD4.Visible And f.DoTap4.Visible)
                Next
            End Sub)
    End Sub
End Class
