/*
 * Drives the InputChange form on screen against board PD5306P switch 0. Each test sets input
 * levels in the pin file, pumps the message loop, clicks read and compares the hex text shown for
 * ports 0 and 4. Open must come first because it zeroes every input and opens the board.
 */
using System.Linq;
using System.Windows.Forms;
using Xunit;

public class InputChangeTests
{
    static Screen Open()
    {
        // Starting from all-low inputs gives later rising changes a known low baseline.
        Screen.SetIn("PD5306P-0", "00 00 00 00 00 00 00 00");
        var screen = new Screen(new InputChange.Form1());
        Assert.Empty(screen.Click("OpenButton"));
        screen.Pump(250);
        return screen;
    }

    /// <summary>Sets the input levels, lets the board see them, reads; returns ports 0 and 4.</summary>
    static string Change(Screen screen, string levels)
    {
        Screen.SetIn("PD5306P-0", levels);
        screen.Pump(50);
        Assert.Empty(screen.Click("InChgReadButton"));
        // Example: levels "01 00 00 00 02 00 00 00" put 01 on port 0 and 02 on port 4, so a read
        // that shows them returns "01 02".
        return screen.Get<Label>("DispPort0").Text + " " + screen.Get<Label>("DispPort4").Text;
    }

    [Fact]
    public void OpenCloseAndOpenAgainPollsAgain()
    {
        using (var screen = Open()) {
            Assert.True(screen.Get<Button>("InChgReadButton").Enabled);
            Assert.Empty(screen.Click("CloseButton"));
            Assert.Equal("クローズしました。", screen.Get<Label>("BoardMsg").Text);
            Assert.False(screen.Get<Button>("InChgReadButton").Enabled);
            Assert.False(screen.Get<Button>("DispClrButton").Enabled);
            Assert.Empty(screen.Click("OpenButton"));
            screen.Pump(250);
            Assert.Equal("01 01", Change(screen, "01 00 00 00 01 00 00 00"));
            screen.Get<ComboBox>("BoardKind").SelectedIndex = 1;
            Assert.Empty(screen.Click("CloseButton"));
            // With BoardKind index 1, opening shows exactly one box naming PD5106P, and the read
            // button stays disabled.
            Assert.Contains("PD5106Pは出力64点の為", Assert.Single(screen.Click("OpenButton")));
            Assert.False(screen.Get<Button>("InChgReadButton").Enabled);
        }
    }

    [Fact]
    public void EachModeAndDirectionOptionReachesTheBoard()
    {
        using (var screen = Open()) {
            foreach (var option in new[] { "1 1 01 01", "2 2 00 00", "3 3 01 00", "4 4 00 01" }) {
                var o = option.Split(' ');
                screen.Get<RadioButton>("RadioModeSlct" + o[0]).Checked = true;
                screen.Get<RadioButton>("RadioDirSlct" + o[1]).Checked = true;
                Change(screen, "00 00 00 00 00 00 00 00");
                // Switching to the other direction and back, with time for each switch to reach
                // the board, clears flags held from the zero-level read and from earlier options
                // before the rising change is made.
                screen.Get<RadioButton>("RadioDirSlct" + (o[1] == "1" ? "2" : "1")).Checked = true;
                screen.Pump(250);
                screen.Get<RadioButton>("RadioDirSlct" + o[1]).Checked = true;
                screen.Pump(250);
                Assert.Equal(o[2] + " " + o[3], Change(screen, "01 00 00 00 01 00 00 00"));
            }
        }
    }

    [Fact]
    public void ReadShowsRisingChangesAndKeepsThemUntilTheDirectionChanges()
    {
        using (var screen = Open()) {
            Assert.Equal("01 02", Change(screen, "01 00 00 00 02 00 00 00"));
            // Falling back to zero does not clear the flags, so the last rising change is still
            // shown.
            Assert.Equal("01 02", Change(screen, "00 00 00 00 00 00 00 00"));
            screen.Get<RadioButton>("RadioDirSlct2").Checked = true;
            screen.Pump(250);
            // With direction 2, a rising change shows nothing, and the fall to zero that follows
            // shows 01 02.
            Assert.Equal("00 00", Change(screen, "01 00 00 00 02 00 00 00"));
            Assert.Equal("01 02", Change(screen, "00 00 00 00 00 00 00 00"));
        }
    }

    [Fact]
    public void ClearBlanksTheDisplayAndTheNextReadShowsTheFlagsAgain()
    {
        using (var screen = Open()) {
            Assert.Equal("01 02", Change(screen, "01 00 00 00 02 00 00 00"));
            Assert.Empty(screen.Click("DispClrButton"));
            Assert.True(Enumerable.Range(0, 8).All(p => screen.Get<Label>("DispPort" + p).Text == "00"));
            Assert.Empty(screen.Click("InChgReadButton"));
            // Port 4 shows 02 again with no new input change, so clearing blanks only the labels.
            Assert.Equal("02", screen.Get<Label>("DispPort4").Text);
        }
    }
}
