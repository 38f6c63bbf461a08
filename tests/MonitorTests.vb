''' <summary>
''' Opens the monitor window from the main one, answers its poll with a full monitor frame and
''' checks the labels it fills, closing the window even when a check fails.
''' </summary>
Public Class MonitorTests
    <Fact>
    Public Sub MonitorPollsAndShowsTheNodesState()
        Run(Sub()
                Dim f As FrmMain = Connected()
                f.BtnMon_BAT.PerformClick()
                Dim m As Frm_Mon = TaB.My.MyProject.Forms.Frm_Mon
                Try
                    Expect(&H7E, 0, 1, &H10, &HEF)
                    ' Sixteen-bit values go low byte first: 2C 01 is 300 mA, DC 05 is 1500, 34 12
                    ' is 4660, then 2 and 1; 123 is shown in tenths as 12.3V.
                    Answer(&H10, &H15, 123, 3, 5, &H2C, 1, &HDC, 5, &H34, &H12, 2, 0, 1, 0, &H13)
                    PumpUntil(Function() m.LblUPSVal.Text = "12.3V")
                    Assert.Equal("State: OPEN", m.LblCurrState.Text)
                    Assert.Equal({"Mom: 300 mA", "Move: 1500 mA"}, {m.LblCurrMom.Text, m.LblCurrMove.Text})
                    Assert.Equal({"Avg: 4660", "Cal: 2", "Off: 1"}, {m.LblLM_Avg.Text, m.LblLM_Cal.Text, m.LblLM_Off.Text})
                    Assert.Equal("State: Running - ", m.LblLM_State.Text)
                    Assert.Equal(Color.Red, m.PcbLM_LED_Red.BackColor)
                    Answer(&H10, 0, 0, 0, 0, 0, 0, 0)
                    PumpUntil(Function() m.LblLM_Avg.Text = "Avg: ---")
                Finally
                    m.Close()
                End Try
            End Sub)
    End Sub
End Class
