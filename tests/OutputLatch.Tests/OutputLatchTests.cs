/*
 * Drives the OutputLatch form on screen and checks what reaches the output pin file of the open
 * board: PD5306P-0 for BoardKind index 3 and PD5206P-0 for index 2. Open picks a model and opens
 * without checking boxes. Write picks a pattern radio, clicks write and returns the pins at that
 * moment. The tests cover opening each model, immediate writes, writes held until the command
 * button or timer 1 releases them, and the OTSTB edge the board reports.
 */
using System.Reflection;
using System.Windows.Forms;
using Pd5000pWrap;
using Xunit;

public class OutputLatchTests
{
    /// <summary>
    /// All eight output ports at 00, the state before any held write is released.
    /// </summary>
    const string Cleared = "00 00 00 00 00 00 00 00";

    static Screen Open(int model)
    {
        var screen = new Screen(new OutputLatch.Form1());
        screen.Get<ComboBox>("BoardKind").SelectedIndex = model;
        screen.Click("OpenButton");
        return screen;
    }

    static string Write(Screen screen, int pattern, string board)
    {
        screen.Get<RadioButton>("RadioWriteSlct" + pattern).Checked = true;
        Assert.Empty(screen.Click("WriteButton"));
        return Screen.Out(board);
    }

    [Fact]
    public void EachModelOpensAsItsCodeSaysAndOpensAgainAfterClose()
    {
        using (var screen = new Screen(new OutputLatch.Form1())) {
            // Index 3 comes twice so that a reopen after close is checked. Index 0 shows one box
            // naming PD5006P and leaves writing disabled. Index 2 opens with no box and is the
            // only one with the timer 1 controls enabled.
            foreach (int model in new[] { 3, 3, 0, 2 }) {
                screen.Get<ComboBox>("BoardKind").SelectedIndex = model;
                var boxes = screen.Click("OpenButton");
                Assert.Equal("オープンしました。", screen.Get<Label>("BoardMsg").Text);
                if (model == 3) Assert.Equal("全64点を出力にしました。", Assert.Single(boxes));
                if (model == 0) Assert.Contains("PD5006Pは入力64点の為", Assert.Single(boxes));
                if (model == 2) Assert.Empty(boxes);
                Assert.Equal(model == 2, screen.Get<Button>("Timer1ExeButton").Enabled);
                Assert.Equal(model == 2, screen.Get<CheckBox>("CheckTimer1").Enabled);
                Assert.Equal(model != 0, screen.Get<Button>("WriteButton").Enabled);
                Assert.Empty(screen.Click("CloseButton"));
                Assert.Equal("クローズしました。", screen.Get<Label>("BoardMsg").Text);
                Assert.False(screen.Get<Button>("WriteButton").Enabled);
            }
        }
    }

    [Fact]
    public void EachPatternReachesThePinsAtOnce()
    {
        using (var screen = Open(3)) {
            Assert.Equal("FF FF FF FF FF FF FF FF", Write(screen, 1, "PD5306P-0"));
            Assert.Equal(Cleared, Write(screen, 2, "PD5306P-0"));
            Assert.Equal("01 01 01 01 01 01 01 01", Write(screen, 3, "PD5306P-0"));
            Assert.Equal("55 55 55 55 55 55 55 55", Write(screen, 4, "PD5306P-0"));
            Assert.Equal("AA AA AA AA AA AA AA AA", Write(screen, 5, "PD5306P-0"));
        }
    }

    [Fact]
    public void CommandHoldsWritesUntilExecutedAndNeedsItsBox()
    {
        using (var screen = Open(3)) {
            screen.Get<CheckBox>("CheckOtStbCmd").Checked = true;
            screen.Pump(250);
            // With the command box checked, the pattern 4 write stays off the pins until
            // OutputExeButton is clicked.
            Assert.Equal(Cleared, Write(screen, 4, "PD5306P-0"));
            Assert.Empty(screen.Click("OutputExeButton"));
            Assert.Equal("55 55 55 55 55 55 55 55", Screen.Out("PD5306P-0"));
            Write(screen, 5, "PD5306P-0");
            screen.Get<CheckBox>("CheckOtStbCmd").Checked = false;
            screen.Pump(250);
            // Once the box is unchecked, the button only shows one message, and the held pattern 5
            // write never reaches the pins.
            Assert.Equal("OTSTB、命令による出力同時セットが、\n有効になっていません", Assert.Single(screen.Click("OutputExeButton")));
            Assert.Equal("55 55 55 55 55 55 55 55", Screen.Out("PD5306P-0"));
        }
    }

    [Fact]
    public void TimerOneHoldsWritesUntilItExpiresAndNeedsItsBox()
    {
        using (var screen = Open(2)) {
            screen.Get<CheckBox>("CheckTimer1").Checked = true;
            screen.Pump(250);
            Assert.Equal(Cleared, Write(screen, 1, "PD5206P-0"));
            screen.Get<ComboBox>("CmbTimer1").SelectedIndex = 1;
            Assert.Empty(screen.Click("Timer1ExeButton"));
            // After 200 ms the label shows a count between 1 and 499 and the pins are still
            // cleared, so the write waits for the timer.
            screen.Pump(200);
            Assert.InRange(int.Parse(screen.Get<Label>("Timer1Exe").Text), 1, 499);
            Assert.Equal(Cleared, Screen.Out("PD5206P-0"));
            Assert.True(screen.Until(() => screen.Boxes.Count == 1, 2000));
            Assert.Equal("タイマ１で割り込みが発生しました", screen.Boxes[0]);
            // Only the last four ports take FF from pattern 1; the first four stay 00.
            Assert.Equal("00 00 00 00 FF FF FF FF", Screen.Out("PD5206P-0"));
            screen.Get<CheckBox>("CheckTimer1").Checked = false;
            Assert.Equal("タイマ１による出力同時セットが、\n有効になっていません", Assert.Single(screen.Click("Timer1ExeButton")));
        }
    }

    [Fact]
    public void OtstbEdgeReachesTheBoardAtOpenAndOnTheNextTick()
    {
        using (var screen = new Screen(new OutputLatch.Form1())) {
            EDGE_TRG instb = 0, otstb = 0;
            screen.Get<RadioButton>("RadioOutStbDown").Checked = true;
            screen.Click("OpenButton");
            // The form keeps its handle in the private static field m_hBoard, read by reflection
            // so the strobe edges can be asked of the board directly.
            var hBoard = (int)typeof(OutputLatch.Form1).GetField("m_hBoard", BindingFlags.NonPublic | BindingFlags.Static).GetValue(null);
            PD5000P.Dio_GetStrobeDir(hBoard, out instb, out otstb);
            // Enum names are compared as one string so that a failure shows both edges. Only OTSTB
            // follows the Down radio, while INSTB stays EDGE_P.
            Assert.Equal(EDGE_TRG.EDGE_P + " " + EDGE_TRG.EDGE_M, instb + " " + otstb);
            screen.Get<RadioButton>("RadioOutStbUp").Checked = true;
            screen.Pump(250);
            PD5000P.Dio_GetStrobeDir(hBoard, out instb, out otstb);
            Assert.Equal(EDGE_TRG.EDGE_P + " " + EDGE_TRG.EDGE_P, instb + " " + otstb);
        }
    }
}
