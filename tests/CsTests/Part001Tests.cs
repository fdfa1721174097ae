/*
 * Drives the 041RW demo form against a rack file with a DO card in slot 0 and a DI card in slot 1,
 * and checks the rack values its buttons write. It covers plain DO writes, reads and clears, the
 * refusal on a non-DO slot, the power-on value with its reboot prompt, and the watchdog safe
 * value.
 */
using Xunit;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part001Tests
    {
        /// <summary>
        /// Each test gets a new temporary rack file, so values written by one test are not seen by
        /// the next.
        /// </summary>
        static _041RW_demo.Form1 Shown()
        {
            UseRack("slot0.module=8041", "slot0.type=0xE0", "slot0.do_channels=32", "slot1.module=8051", "slot1.type=0x40", "slot1.di_channels=16");
            var f = new _041RW_demo.Form1();
            f.Show();
            return f;
        }

        [Fact]
        public void WriteReadAndClearDO()
        {
            using (var f = Shown())
            {
                Ctl(f, "txtbDOValue").Text = "C3";
                Click(f, "btnWriteDO");
                // The hex text C3 is stored in the rack as 0xC3, while the read box shows it back
                // in lower case.
                Assert.Equal("0xC3", RackValue("slot0.do"));
                Click(f, "button1");
                Assert.Equal("c3", Ctl(f, "txtbReadDo").Text);
                Click(f, "btnClearDO");
                Assert.Equal("0x0", RackValue("slot0.do"));
                Assert.Equal("0", Ctl(f, "txtbDOValue").Text);
            }
        }

        [Fact]
        public void WriteDOOnAModuleThatIsNotADOTypeShowsTheMessage()
        {
            using (var f = Shown())
            {
                ((System.Windows.Forms.ComboBox)Ctl(f, "cmbDOSlot")).SelectedIndex = 1;
                // Slot 1 holds the DI card, so the write is refused and slot1.do stays unset.
                Assert.Equal("No module or module is wriong64", BoxOf(f, "btnWriteDO").Trim());
                Assert.Null(RackValue("slot1.do"));
            }
        }

        [Fact]
        public void SetPowerOnValueStoresItAndYesRestartsWithIt()
        {
            using (var f = Shown())
            {
                Ctl(f, "txtbDOValue").Text = "FF";
                // Answering No stores the power-on value but leaves the live outputs alone; only
                // the Yes answer, which ends the program, writes 0xFF to slot0.do.
                Assert.Contains("Do you want to reboot now?", BoxOf(f, "button4", "No"));
                Assert.Equal("0xFF", RackValue("slot0.do.poweron"));
                Assert.Null(RackValue("slot0.do"));
                ClickExit(f, "button4", "Yes");
                Assert.Equal("0xFF", RackValue("slot0.do"));
            }
        }

        [Fact]
        public void SetSafeValueWithoutOverwriteHoldsTheOutputsAfterATimeoutThatRefreshPutsOff()
        {
            using (var f = Shown())
            {
                Ctl(f, "txtbDOValue").Text = "0F";
                Ctl(f, "txtbWTDTimeout").Text = "1";
                Click(f, "butSetSafeValue");
                Assert.Equal(new[] { "0xF", "1", "1", "0" }, new[] { RackValue("slot0.do.safe"), RackValue("slot0.wdt.enable"), RackValue("slot0.wdt.timeout"), RackValue("slot0.wdt.overwrite") });
                // A refresh every 400 ms keeps the timeout of 1 from running out. The 1300 ms
                // pause afterwards lets it run out, after which the outputs hold the safe value
                // 0xF, and with overwrite 0 a new write does not change them.
                for (int i = 0; i < 4; i++) { Pause(400); Click(f, "butRefreshWTD"); }
                Assert.Null(RackValue("slot0.wdt.expired"));
                Pause(1300);
                Assert.Equal("0xF", RackValue("slot0.do"));
                Ctl(f, "txtbDOValue").Text = "1";
                Click(f, "btnWriteDO");
                Assert.Equal("0xF", RackValue("slot0.do"));
            }
        }
    }
}
