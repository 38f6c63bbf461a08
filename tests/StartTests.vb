''' <summary>
''' Checks what FrmMain_Load does with stored settings: the node setup comes from the XML settings
''' file and the currents from My.Settings, both written before Fresh shows a new window. Node
''' controls stay disabled until a port is started.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ShowsNodeSetupFromSettingsAndKeepsNodeControlsDisabled()
        Run(Sub()
                ' Type 3 for tap 2 is expected to show as Credit in Cmb2.
                XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "TT2", "3")
                XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "CAL3", "333")
                XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW4", "1")
                XML.UpdateXML(Settings.XML_SettingsFile, "Set_ID", "NODE", "FLOW1", "0")
                TaB.My.Settings.Max_Hold = 321
                TaB.My.Settings.Max_Move = 654
                Dim f As FrmMain = Fresh()
                Assert.Equal("Credit", f.Cmb2.Text)
                Assert.Equal("333", f.TxtCal3.Text)
                Assert.True(f.ChkFlowD4.Checked)
                Assert.False(f.ChkFlowD1.Checked)
                Assert.Equal("321", f.TxtMaxHoldCurr.Text)
                Assert.Equal("654", f.TxtMaxMoveCurr.Text)
                Assert.False(f.BtnConfig.Enabled Or f.DoTap1.Enabled Or f.DoTap4.Enabled Or f.BtnStop.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartsWhenAnItemIsMissingFromSettings()
        Run(Sub()
                Dim saved As String = IO.File.ReadAllText(Settings.XML_SettingsFile)
                Try
                    ' Both stored forms of FLOW4 are removed, so loading meets the item missing;
                    ' the Finally puts the file back for the other tests.
                    IO.File.WriteAllText(Settings.XML_SettingsFile, saved.Replace("<FLOW4>1</FLOW4>", "").Replace("<FLOW4>0</FLOW4>", ""))
                    Dim f As FrmMain = Fresh()
                    Assert.False(f.ChkFlowD4.Checked Or f.DoTap1.Enabled)
                Finally
                    IO.File.WriteAllText(Settings.XML_SettingsFile, saved)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub WiderWindowWidensTheSplitPanes()
        Run(Sub()
                Dim f As FrmMain = Fresh()
                f.WindowState = FormWindowState.Normal
                Pump(50)
                Dim width As Integer = f.SplitContainer1.Width
                f.Width += 100
                Pump(50)
                ' The split container is expected to grow by exactly the width added to the
                ' window; the pumps let the layout settle before each reading.
                Assert.Equal(width + 100, f.SplitContainer1.Width)
            End Sub)
    End Sub
End Class
