/*
 * Drives the interrupt form on screen. Open opens the board with no message box. Each test then
 * checks the locked controls, the timer settings of 2000 ms and 3000 ms, the countdown shown while
 * timers run, and the interrupt boxes that the Screen watcher collects in Boxes.
 */
using System.Windows.Forms;
using Xunit;

public class TimerInterruptTests
{
    static Screen Open()
    {
        var screen = new Screen(new interrupt.Form1());
        Assert.Empty(screen.Click("OpenButton"));
        return screen;
    }

    [Fact]
    public void OpenLocksTheBoardAndShowsTheTimerSettings()
    {
        using (var screen = Open()) {
            Assert.Equal("オープンしました。", screen.Get<Label>("BoardMsg").Text);
            Assert.False(screen.Get<ComboBox>("BoardKind").Enabled);
            Assert.False(screen.Get<ComboBox>("SwitchKind").Enabled);
            Assert.Equal("2000 ms 3000 ms", string.Join(" ", screen.Get<Label>("SetTimer0Timer").Text, screen.Get<Label>("SetTimer0Unit").Text,
                screen.Get<Label>("SetTimer1Timer").Text, screen.Get<Label>("SetTimer1Unit").Text));
            // A second open of the board that is already open shows one box carrying error code
            // 00000200.
            Assert.Contains("エラーコード = 00000200", Assert.Single(screen.Click("OpenButton")));
        }
    }

    [Fact]
    public void BothTimersCountDownAndEachInterrupts()
    {
        using (var screen = Open()) {
            screen.Click("Timer0ExeButton");
            screen.Click("Timer1ExeButton");
            screen.Pump(500);
            int left = int.Parse(screen.Get<Label>("ReadTimer1Timer").Text);
            Assert.InRange(left, 1, 2999);
            // Timer 0 is set to 2000 ms and timer 1 to 3000 ms, so the box with 10h comes before
            // the one with 20h.
            Assert.True(screen.Until(() => screen.Boxes.Count == 2, 4000));
            Assert.Contains("割り込み要因 = 10h", screen.Boxes[0]);
            Assert.Contains("割り込み要因 = 20h", screen.Boxes[1]);
        }
    }

    [Fact]
    public void CloseReleasesTheBoardAndItOpensAndRunsAgain()
    {
        using (var screen = Open()) {
            Assert.Empty(screen.Click("CloseButton"));
            Assert.Equal("クローズしました。", screen.Get<Label>("BoardMsg").Text);
            Assert.True(screen.Get<ComboBox>("BoardKind").Enabled);
            Assert.Empty(screen.Click("OpenButton"));
            screen.Click("Timer0ExeButton");
            // Waiting for a non-zero count shows that the reopened timer 0 is counting before its
            // interrupt box is awaited.
            Assert.True(screen.Until(() => screen.Get<Label>("ReadTimer0Timer").Text != "0" && screen.Get<Label>("ReadTimer0Timer").Text != "", 1000));
            Assert.True(screen.Until(() => screen.Boxes.Count == 1, 3000));
            Assert.Contains("割り込み要因 = 10h", screen.Boxes[0]);
        }
    }
}
