''' <summary>
''' Checks the tap frames TaB sends and the list it keeps of finished taps. Command 2 carries a
''' dose, a four-byte cal value high byte first, the tap type and the flow flag; a node's 4 frame
''' reports a dose, a four-byte count low byte first and a mode, and adds a row.
''' </summary>
Public Class TapTests
    <Fact>
    Public Sub TapButtonSendsDoseCalTypeFlowAndTapDoneAddsRow()
        Run(Sub()
                Dim f As FrmMain = Connected()
                Settings.dblTapCnt = 0
                f.TxtCal2.Text = "258"
                f.Cmb2.SelectedIndex = 3
                f.ChkFlowD2.Checked = True
                f.DoTap2.PerformClick()
                ' Tap 2 sends dose 1, cal 258 as 00 00 01 02, type 3 from Cmb2 and flow 1.
                Expect(Frame(2, 1, 0, 0, 1, 2, 3, 1))
                ' Count 2C 01 00 00 is 300; mode 0 shows as TAP.
                Answer(4, 1, &H2C, 1, 0, 0, 0)
                PumpUntil(Function() f.LstTap.Items.Count = 1)
                Dim row As ListViewItem = f.LstTap.Items(0)
                Assert.Equal({"1", "300", "TAP"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text})
                Assert.Equal("Tap: 1", f.ToolStripStatusLabel_MsgTap.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoseChangedStartsThatTapUnlessNoTapResponse()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.TxtCal3.Text = "70000"
                f.Cmb3.SelectedIndex = 1
                f.ChkFlowD3.Checked = False
                ' Dose changed for dose 2 uses tap 3's settings: 70000 is 00 01 11 70, then type 1
                ' and flow 0.
                Answer(1, 2, 1)
                Expect(Frame(2, 2, 0, 1, &H11, &H70, 1, 0))
                ' An empty cal box sends a zero value rather than failing.
                f.TxtCal3.Text = ""
                Answer(1, 2, 1)
                Expect(Frame(2, 2, 0, 0, 0, 0, 1, 0))
                ' With no tap response the change is only logged, and nothing reaches the node
                ' within 300 ms.
                f.ChkNoTapResp.Checked = True
                Answer(1, 2, 1)
                Logged("Dose changed: 2 - 1")
                ExpectNothing()
            End Sub)
    End Sub

    <Fact>
    Public Sub StopSendsStopTap()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnStop.PerformClick()
                ' Stop sends command 2 with type 2 and every other byte 0.
                Expect(Frame(2, 0, 0, 0, 0, 0, 2, 0))
            End Sub)
    End Sub

    <Fact>
    Public Sub TapListClearsAndExportsToCsv()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnClearTap.PerformClick()
                Answer(4, 0, 10, 0, 0, 0, 0)
                ' Mode 4 is listed as CANCELLED.
                Answer(4, 2, 20, 0, 0, 0, 4)
                PumpUntil(Function() f.LstTap.Items.Count = 2)
                f.Tsi_TapToExcel.PerformClick()
                Dim sep As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
                ' Tap.csv in the working directory holds a header and one line per row, fields
                ' joined by the culture's list separator.
                Dim lines() As String = IO.File.ReadAllLines("Tap.csv")
                Assert.Equal(3, lines.Length)
                Assert.Equal(String.Join(sep, "Time", "Dose", "Count", "Mode"), lines(0))
                Assert.EndsWith(String.Join(sep, "2", "20", "CANCELLED"), lines(2))
                f.BtnClearTap.PerformClick()
                Assert.Equal(0, f.LstTap.Items.Count)
                Assert.Equal("Tap: 0", f.ToolStripStatusLabel_MsgTap.Text)
                ' Clearing resets both the tap and alarm counters.
                Assert.Equal("Alarm: 0", f.ToolStripStatusLabel_MsgAlarm.Text)
                Answer(4, 0, 10, 0, 0, 0, 0)
                PumpUntil(Function() f.LstTap.Items.Count = 1)
                ' The menu item clears the list as well.
                f.Tsi_ClearTap.PerformClick()
                Assert.Equal(0, f.LstTap.Items.Count)
            End Sub)
    End Sub
End Class
