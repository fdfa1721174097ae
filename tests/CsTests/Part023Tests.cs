/*
 * Tests the 8084W counter form on slot 2. Each test picks the slot, runs Init, and picks and sets
 * a mode. It then edits the rack's counts and compares the count and overflow boxes after Read.
 */
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part023Tests
    {
        static pac_i8084W_Dotnet.Form1 Shown(int mode)
        {
            UseRack("slot2.module=8084W", "slot2.cnt0=100", "slot2.cnt1=-4", "slot2.cnt7=4294967301", "slot2.freq0=1500");
            var f = new pac_i8084W_Dotnet.Form1();
            f.Show();
            ((ComboBox)Ctl(f, "cboSlotIndex")).SelectedIndex = 2;
            Click(f, "btnInit");
            ((ComboBox)Ctl(f, "cboRange")).SelectedIndex = mode;
            // Setting the mode clears the counters, so later readings are differences from the
            // rack values at that moment.
            Click(f, "btnSetMode");
            return f;
        }

        static string[] Row(Form f, int ch) => new[] { Ctl(f, "txtCH0" + ch).Text, Ctl(f, "txtOv" + ch).Text };

        [Fact]
        public void InitShowsLibraryAndSetModeSetsAndClearsAllChannels()
        {
            using (var f = Shown(1))
            {
                Assert.Equal(new[] { "0100", "Dec 15 2026" }, new[] { Ctl(f, "txtLibVer").Text, Ctl(f, "txtLibDate").Text });
                Assert.Equal(Enumerable.Repeat("1", 8), Enumerable.Range(0, 8).Select(ch => RackValue("slot2.mode" + ch)));
                SetRack("slot2.cnt0", "130");
                SetRack("slot2.cnt1", "-10");
                Click(f, "btnRead");
                // 130 - 100 gives 30, and -10 - (-4) gives -6.
                Assert.Equal(new[] { "30", "0" }, Row(f, 0));
                Assert.Equal(new[] { "-6", "0" }, Row(f, 1));
            }
        }

        [Fact]
        public void ReadShowsTheCountInTheSelectedModeWithItsOverflow()
        {
            using (var f = Shown(3))
            {
                SetRack("slot2.cnt7", "8589934600");
                Click(f, "btnRead");
                // The rack count moves from 4294967301 to 8589934600, a rise of 4294967299, which
                // is 2^32 + 3. The count box shows the low part, 3, and the overflow box shows 1.
                Assert.Equal(new[] { "3", "1" }, Row(f, 7));
            }
        }

        [Fact]
        public void FrequencyModeShowsTheFrequencyAndAReadInAnotherModeReadsNothing()
        {
            using (var f = Shown(2))
            {
                Click(f, "btnRead");
                Assert.Equal(new[] { "1500", "-none-" }, Row(f, 0));
                ((ComboBox)Ctl(f, "cboRange")).SelectedIndex = 0;
                Click(f, "btnRead");
                // Only the combo box changes here and the card stays in mode 2, so a read in mode
                // 0 shows 0 and 0.
                Assert.Equal(new[] { "0", "0" }, Row(f, 0));
            }
        }

        [Fact]
        public void ClearCounterStartsEveryChannelAtZero()
        {
            using (var f = Shown(0))
            {
                SetRack("slot2.cnt0", "150");
                Click(f, "btnClr");
                SetRack("slot2.cnt0", "152");
                Click(f, "btnRead");
                // The clear happened at 150, so 152 reads as 2.
                Assert.Equal(new[] { "2", "0" }, Row(f, 0));
                ClickExit(f, "btnExit");
            }
        }
    }
}
