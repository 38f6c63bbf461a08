''' <summary>
''' Drives the main window's log and its ACK and NACK counters through the shared helpers. Each test
''' runs on the UI thread through Run, takes a window already connected to the pty pair with
''' Connected, plays node frames with Answer or raw bytes with Raw, and pumps the UI until the log
''' or a status label shows the expected text. Checks made right after a pump rely on frames being
''' handled in the order they were written, so a later frame's effect shows the earlier ones are
''' done.
''' </summary>
Public Class LogTests
    ''' <summary>
    ''' Reads the default FrmMain instance, the same one Fresh and Connected return, so it sees the
    ''' window under test.
    ''' </summary>
    Private Shared Function Log() As String
        Return TaB.My.MyProject.Forms.FrmMain.RichTextBox_Log.Text
    End Function

    <Fact>
    Public Sub AckNackCountUntilClearLog()
        Run(Sub()
                Dim f As FrmMain = Connected()
                ' Connected's alive exchange is already in the log; clearing here starts the
                ' counts from zero, as the later ACK: 0 check shows a clear does.
                f.BtnClearLog.PerformClick()
                Answer(&HE0)
                Answer(&HE1)
                Answer(&HE0)
                ' The NACK frame sits between the two ACKs on the line, so once ACK: 2 shows, the
                ' NACK count can be read without pumping.
                PumpUntil(Function() f.ToolStripStatusLabel_Ack.Text = "ACK: 2")
                Assert.Equal("NACK: 1", f.ToolStripStatusLabel_Nack.Text)
                f.BtnClearLog.PerformClick()
                Assert.Equal("", Log())
                Assert.Equal("ACK: 0", f.ToolStripStatusLabel_Ack.Text)
                Answer(&HE1)
                Logged("NACK")
                f.ClearToolStripMenuItem.PerformClick()
                Assert.Equal({"", "NACK: 0"}, {Log(), f.ToolStripStatusLabel_Nack.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub RawDataDebugTextAndFoamState()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.ChkShowRaw.Checked = True
                f.BtnCheckAlive.PerformClick()
                Logged("7E-00-01-00-FF")
                Answer(&HE0)
                Logged("7E-00-01-E0-1F")
                f.ChkLogDebug.Checked = True
                ' Debug frames start with FF and their text is logged only while ChkLogDebug is
                ' checked, so the no sent after unchecking must never appear, which is checked
                ' once the later foam line shows it was read.
                Answer(&HFF, Asc("h"), Asc("i"), Asc("!"))
                Logged("hi!")
                f.ChkLogDebug.Checked = False
                Answer(&HFF, Asc("n"), Asc("o"))
                Answer(&H55, 1)
                ' 55 is no known command; the logged checksum A9 is 255 minus the body sum 0x56.
                Logged("UNKNOWN MESSAGE: 7E-00-02-55-01-A9")
                Answer(6, 2)
                Logged("FOAM STATE: Foam detected, barrol empty")
                Assert.DoesNotContain("no" & vbLf, Log())
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongChecksumIsDroppedUnlessNoCrcCheck()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnClearLog.PerformClick()
                ' Command E0 alone has checksum 255 minus 0xE0, which is 0x1F; sending 0x20 makes
                ' the frame fail the check and be logged with both values.
                Raw(&H7E, 0, 1, &HE0, &H20)
                Logged("CRC ERROR: Command: 0xE0 - Received 0x20 - Calculated 0x1F")
                f.ChkNoCRCCheck.Checked = True
                Raw(&H7E, 0, 1, &HE0, &H20)
                ' With the check off the same bytes count as an ACK; the count reaching exactly 1
                ' shows the dropped frame added none.
                PumpUntil(Function() f.ToolStripStatusLabel_Ack.Text = "ACK: 1")
            End Sub)
    End Sub

    <Fact>
    Public Sub FrameInPiecesIsTakenAndUnfinishedOneTimesOut()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnClearLog.PerformClick()
                ' Only the start and the length's high byte arrive first; the rest, length 1, E0
                ' and its checksum 1F, follows after a pause and must still make one ACK.
                Raw(&H7E, 0)
                Pump(5)
                Raw(1, &HE0, &H1F)
                PumpUntil(Function() f.ToolStripStatusLabel_Ack.Text = "ACK: 1")
                ' Announces five body bytes but sends one, so TaB gives up with Serial Timeout;
                ' the next good frame is then counted and the stray E1 is not taken as a NACK.
                Raw(&H7E, 0, 5, &HE1)
                Logged("Serial Timeout")
                Answer(&HE0)
                PumpUntil(Function() f.ToolStripStatusLabel_Ack.Text = "ACK: 2")
                Assert.Equal("NACK: 0", f.ToolStripStatusLabel_Nack.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub VipValButtonAndLabelOpenVipValWindow()
        Run(Sub()
                Dim f As FrmMain = Connected()
                ' The button and the status label each open the window; it is closed in between so
                ' the second check shows the label alone opened it.
                f.BtnVipVal.PerformClick()
                Assert.True(TaB.My.MyProject.Forms.FrmVIP_Val.Visible)
                TaB.My.MyProject.Forms.FrmVIP_Val.Close()
                f.TsLVipVal.PerformClick()
                Assert.True(TaB.My.MyProject.Forms.FrmVIP_Val.Visible)
                TaB.My.MyProject.Forms.FrmVIP_Val.Close()
            End Sub)
    End Sub
End Class
