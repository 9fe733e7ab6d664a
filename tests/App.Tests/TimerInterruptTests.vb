Imports Xunit

''' <summary>
''' Each test reaches the board through Screen.Opened, which has already asserted that the first
''' Open showed no box, so every later box count starts from zero.
''' </summary>
Public Class TimerInterruptTests

    <Fact>
    Public Sub OpenLocksTheBoardAndShowsTheTimerSettings()
        Using ui As Screen = Screen.Opened("App")
            Dim f As Object = ui.Form
            Assert.Equal("オープンしました。", f.LblOpenStatus.Text)
            Assert.False(f.CmBdName.Enabled)
            Assert.False(f.CmbSwNo.Enabled)
            Assert.Equal("2000 ms 3000 ms", String.Join(" ", f.Lbl_TimerValue0.Text, f.Lbl_TimerUnit0.Text, f.Lbl_TimerValue1.Text, f.Lbl_TimerUnit1.Text))
            ' Clicking Open again while the board is open must show exactly one box, the one
            ' carrying error code 200 h.
            Assert.Contains("エラーコード = 200 h", Assert.Single(ui.Click(f.CmdOpen)))
        End Using
    End Sub

    <Fact>
    Public Sub BothTimersCountDownAndEachInterrupts()
        Using ui As Screen = Screen.Opened("App")
            Dim f As Object = ui.Form
            ui.Click(f.Cmd_TimerStart0)
            ui.Click(f.Cmd_TimerStart1)
            ' Timer 1 starts at 3000 ms, so after 500 ms its counter label must lie between 1 and
            ' 2999: it is counting down and has not yet expired.
            ui.Pump(500)
            Assert.InRange(CInt(f.Lbl_ExecTimerValue(1).Text), 1, 2999)
            ' Timer 0 runs for 2000 ms and timer 1 for 3000 ms, so the 10h box always comes before
            ' the 20h box within the 4000 ms wait.
            Assert.True(ui.Until(Function() ui.Boxes.Count = 2, 4000))
            Assert.Contains("割り込み要因 = 10h", ui.Boxes(0))
            Assert.Contains("割り込み要因 = 20h", ui.Boxes(1))
        End Using
    End Sub

    <Fact>
    Public Sub CloseReleasesTheBoardAndItOpensAndRunsAgain()
        Using ui As Screen = Screen.Opened("App")
            Dim f As Object = ui.Form
            Assert.Empty(ui.Click(f.CmdClose))
            Assert.Equal("クローズしました。", f.LblOpenStatus.Text)
            Assert.True(f.CmBdName.Enabled)
            Assert.Empty(ui.Click(f.CmdOpen))
            ui.Click(f.Cmd_TimerStart0)
            Assert.True(ui.Until(Function() ui.Boxes.Count = 1, 3000))
            Assert.Contains("割り込み要因 = 10h", ui.Boxes(0))
        End Using
    End Sub
End Class
