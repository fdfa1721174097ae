/*
 * Checks edge counting on an 8048W in slot 0. It rewrites the rack's input byte one level at a
 * time and reads the counters the form shows for channels 0 and 2 and in total. Each test picks
 * the trigger type on the combo box before Init.
 */
using System.Windows.Forms;
using Xunit;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part015Tests
    {
        static pac_i8048W_Dotnet.Form1 Shown(int triggerType)
        {
            UseRack("slot0.module=8048W", "slot0.di=0x00");
            var f = new pac_i8048W_Dotnet.Form1();
            f.Show();
            ((ComboBox)Ctl(f, "cmbTriggerType")).SelectedIndex = triggerType;
            return f;
        }

        /// <summary>Sets the inputs one level after another, as a person editing the rack would.</summary>
        static void Edges(params string[] levels)
        {
            // The 150 ms pause after each edit lets the form's polling see every level before the
            // next one replaces it.
            foreach (string level in levels) { SetRack("slot0.di", level); Pause(150); }
        }

        static string[] Counts(Form f) => new[] { Ctl(f, "txtCh0_REC").Text, Ctl(f, "txtCh2_REC").Text, Ctl(f, "txtCh0_FEC").Text, Ctl(f, "txtCh2_FEC").Text, Ctl(f, "txtTotalCnt").Text };

        [Fact]
        public void InitRisingCountsEachRisingEdgeAndClearStartsAgain()
        {
            using (var f = Shown(0))
            {
                Click(f, "txtInit");
                Assert.True(Ctl(f, "btnStop").Enabled);
                Edges("0x05", "0x01", "0x05", "0x00");
                Pause(1100);
                // Starting from 0x00, bit 0 rises once, at 0x05. Bit 2 rises at 0x05, falls at
                // 0x01 and rises again at 0x05. That gives 1, 2 and a total of 3, and falls are
                // not counted in rising mode.
                Assert.Equal(new[] { "1", "2", "0", "0", "3" }, Counts(f));
                Click(f, "btnClearCnt");
                Pause(1100);
                Assert.Equal(new[] { "0", "0", "0", "0", "0" }, Counts(f));
            }
        }

        [Fact]
        public void InitFallingCountsEachFallingEdge()
        {
            using (var f = Shown(1))
            {
                Click(f, "txtInit");
                Edges("0x05", "0x04", "0x00");
                Pause(1100);
                // Going from 0x05 to 0x04 drops bit 0 and from 0x04 to 0x00 drops bit 2, so there
                // is one fall each and 2 in all.
                Assert.Equal(new[] { "0", "0", "1", "1", "2" }, Counts(f));
            }
        }

        [Fact]
        public void StopAndCloseEndTheCounting()
        {
            var f = Shown(0);
            Click(f, "txtInit");
            Click(f, "btnStop");
            Assert.True(Ctl(f, "txtInit").Enabled);
            Assert.False(Ctl(f, "btnStop").Enabled);
            // The private RisingEdgeCnt array is read directly, so edges sent after Stop, and
            // after Close, can be shown not to count.
            var counts = (uint[])typeof(pac_i8048W_Dotnet.Form1).GetField("RisingEdgeCnt", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(f);
            Edges("0x01", "0x00");
            Assert.Equal(0u, counts[0]);
            Click(f, "txtInit");
            f.Close();
            Edges("0x01", "0x00");
            Assert.Equal(0u, counts[0]);
        }

        [Fact]
        public void InitOnASlotWithoutAn8048WShowsTheFailure()
        {
            using (var f = Shown(0))
            {
                ((ComboBox)Ctl(f, "cmbSlot")).SelectedIndex = 3;
                Assert.Equal("pac8048W.Init failed", BoxOf(f, "txtInit"));
            }
        }
    }
}
