''' <summary>
''' Checks the port list, opening and closing through the Start button, and how an alive reply's
''' version sets the controls, all against the pty pair the helpers open.
''' </summary>
Public Class PortTests
    <Fact>
    Public Sub RefreshListsThePairsPort()
        Run(Sub()
                Pair()
                Dim f As FrmMain = Fresh()
                f.CboSerialPorts.Items.Clear()
                f.BtnRefreshCOM.PerformClick()
                Assert.Contains(PortName, f.CboSerialPorts.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub StartOpensWithCheckAliveAndClosesAgain()
        Run(Sub()
                Dim f As FrmMain = Connected()
                Assert.True(f.SerialPortLON.IsOpen)
                Assert.False(f.CboSerialPorts.Enabled)
                ' A second click on Start closes the port and disables the node controls again.
                f.BtnStart.PerformClick()
                Assert.False(f.SerialPortLON.IsOpen)
                Assert.False(f.BtnConfig.Enabled Or f.DoTap2.Enabled)
                Assert.Equal("Port COM closed", f.ToolStripStatusLabel_Serial.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AliveShowsVersionAndEnablesFoamFromVersion20()
        Run(Sub()
                Dim f As FrmMain = Connected(21)
                Logged("Alive: v2.1")
                Assert.True(f.DoTap1.Enabled And f.CboFoam.Enabled)
                ' A later alive with 19 shows v1.9 and turns the foam setting off, as it is
                ' offered only from 20.
                Answer(0, 19)
                Logged("Alive: v1.9")
                Assert.False(f.CboFoam.Enabled)
            End Sub)
    End Sub
End Class
