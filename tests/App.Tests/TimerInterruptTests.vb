Imports Xunit

Public Class TimerInterruptTests

    Private Shared Function Open() As Screen
        Dim screen As New Screen("App")
        Assert.Empty(screen.Click(screen.Form.CmdOpen))
        Return screen
    End Function

    <Fact>
    Public Sub OpenLocksTheBoardAndShowsTheTimerSettings()
        Using screen As Screen = Open()
            Dim f As Object = screen.Form
            Assert.Equal("オープンしました。", f.LblOpenStatus.Text)
            Assert.False(f.CmBdName.Enabled)
            Assert.False(f.CmbSwNo.Enabled)
            Assert.Equal("2000 ms 3000 ms", String.Join(" ", f.Lbl_TimerValue0.Text, f.Lbl_TimerUnit0.Text, f.Lbl_TimerValue1.Text, f.Lbl_TimerUnit1.Text))
            Assert.Contains("エラーコード = 200 h", Assert.Single(screen.Click(f.CmdOpen)))
        End Using
    End Sub

    <Fact>
    Public Sub BothTimersCountDownAndEachInterrupts()
        Using screen As Screen = Open()
            Dim f As Object = screen.Form
            screen.Click(f.Cmd_TimerStart0)
            screen.Click(f.Cmd_TimerStart1)
            screen.Pump(500)
            Assert.InRange(CInt(f.Lbl_ExecTimerValue(1).Text), 1, 2999)
            Assert.True(screen.Until(Function() screen.Boxes.Count = 2, 4000))
            Assert.Contains("割り込み要因 = 10h", screen.Boxes(0))
            Assert.Contains("割り込み要因 = 20h", screen.Boxes(1))
        End Using
    End Sub

    <Fact>
    Public Sub CloseReleasesTheBoardAndItOpensAndRunsAgain()
        Using screen As Screen = Open()
            Dim f As Object = screen.Form
            Assert.Empty(screen.Click(f.CmdClose))
            Assert.Equal("クローズしました。", f.LblOpenStatus.Text)
            Assert.True(f.CmBdName.Enabled)
            Assert.Empty(screen.Click(f.CmdOpen))
            screen.Click(f.Cmd_TimerStart0)
            Assert.True(screen.Until(Function() screen.Boxes.Count = 1, 3000))
            Assert.Contains("割り込み要因 = 10h", screen.Boxes(0))
        End Using
    End Sub
End Class
