/*
 * Runs the 8024W analog output form against a rack with the card in slot 1. It checks the slot
 * detection label, the value and type each output mode writes for channel 2, the status shown when
 * a value is rejected, and that Exit ends the program.
 */
using System.Windows.Forms;
using Xunit;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part022Tests
    {
        static pac_i8024W_Dotnet.Form1 Shown()
        {
            UseRack("slot1.module=8024W");
            var f = new pac_i8024W_Dotnet.Form1();
            f.Show();
            return f;
        }

        static void Pick(Form f, string name, int index) => ((ComboBox)Ctl(f, name)).SelectedIndex = index;

        /// <summary>Writes value in the output type of that index to channel 2 of slot 1.</summary>
        static string Output(Form f, int type, string value)
        {
            Pick(f, "cboRange", type);
            Ctl(f, "txtAO").Text = value;
            Click(f, "btnAO");
            // The status bar text is returned so callers can tell a rejected value from a write,
            // which leaves the text empty.
            return Ctl(f, "sBar").Text;
        }

        [Fact]
        public void FormShowsLibraryAndSlotPickSaysWhetherTheCardIsThere()
        {
            using (var f = Shown())
            {
                Assert.Equal(new[] { "0100", "Dec 15 2026" }, new[] { Ctl(f, "txtLibVer").Text, Ctl(f, "txtLibDate").Text });
                Pick(f, "cboSlotIndex", 0);
                Assert.Equal("No 8024W at slot 0", Ctl(f, "lbID").Text);
                Pick(f, "cboSlotIndex", 1);
                Assert.Equal("Find a 8024W at slot 1", Ctl(f, "lbID").Text);
            }
        }

        [Fact]
        public void AOOutputWritesEachOutputType()
        {
            using (var f = Shown())
            {
                Pick(f, "cboSlotIndex", 1);
                Pick(f, "cboChIndex", 2);
                // Types 0 and 1 take the value as volts or current and store it unchanged.
                Assert.Equal("", Output(f, 0, "-2.5"));
                Assert.Equal(new[] { "-2.5", "voltage" }, new[] { RackValue("slot1.ao2"), RackValue("slot1.ao2.type") });
                Output(f, 1, "12");
                Assert.Equal(new[] { "12", "current" }, new[] { RackValue("slot1.ao2"), RackValue("slot1.ao2.type") });
                // Types 2 and 3 take counts instead: 16384 voltage counts and 8192 current counts
                // are both stored as 5, which fits 16384 / 32768 * 10 and 8192 / 32768 * 20.
                Output(f, 2, "16384");
                Assert.Equal(new[] { "5", "voltage" }, new[] { RackValue("slot1.ao2"), RackValue("slot1.ao2.type") });
                Output(f, 3, "8192");
                Assert.Equal(new[] { "5", "current" }, new[] { RackValue("slot1.ao2"), RackValue("slot1.ao2.type") });
            }
        }

        [Fact]
        public void AnOutOfRangeValueShowsTheStatusAndWritesNothing()
        {
            using (var f = Shown())
            {
                Pick(f, "cboSlotIndex", 1);
                Pick(f, "cboChIndex", 0);
                // Each value fails for its own reason: 10.5 is above the voltage range, -1 is a
                // negative current count, the text is empty, and 99999999999 is far past the count
                // range. None of them sets slot1.ao0.
                Assert.Equal("Output Data out of range", Output(f, 0, "10.5"));
                Assert.Equal("Output Data out of range", Output(f, 3, "-1"));
                Assert.Equal("Output Data out of range", Output(f, 1, ""));
                Assert.Equal("Output Data out of range", Output(f, 2, "99999999999"));
                Assert.Null(RackValue("slot1.ao0"));
            }
        }

        [Fact]
        public void ExitEndsTheProgram()
        {
            using (var f = Shown())
            {
                ClickExit(f, "btnExit");
            }
        }
    }
}
