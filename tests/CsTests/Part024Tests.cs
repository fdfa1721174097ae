/*
 * Tests the 8093W encoder form, whose Init button starts a loop that keeps refreshing the boxes
 * until the form closes. Because the click does not return while that loop runs, every check is a
 * step run from a timer during the loop. The last test runs the program's own Main in a separate
 * application domain to check that Exit ends it while the loop runs.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part024Tests
    {
        /// <summary>
        /// Shows the form, clicks Init Module and, while its monitor loop runs, does each step on a
        /// timer tick after the boxes had time to refresh; then closes the form, which ends the loop.
        /// </summary>
        static pac_i8093W_Dotnet.Form1 Monitor(string[] rack, params Action<Form>[] steps)
        {
            UseRack(rack);
            var f = new pac_i8093W_Dotnet.Form1();
            f.Show();
            int next = 0;
            Exception failure = null;
            // Steps run 300 ms apart, which gives the monitor loop time to refresh the boxes after
            // the previous step's changes.
            var timer = new Timer { Interval = 300 };
            timer.Tick += (s, e) =>
            {
                // An exception escaping a tick would surface inside Init's loop. So it is kept,
                // the form is closed to end the loop, and the exception is thrown again after the
                // click returns.
                try { if (next < steps.Length) steps[next++](f); else { timer.Stop(); f.Close(); } }
                catch (Exception ex) { failure = ex; timer.Stop(); f.Close(); }
            };
            timer.Start();
            // This click returns only after the last tick, or a failure, has closed the form.
            Click(f, "btnInit");
            timer.Stop();
            if (failure != null) throw new Exception(failure.Message, failure);
            return f;
        }

        /// <summary>
        /// Channels 0 and 1 start in mode 1 with counts 500 and 40, and channel 1's Z input is low.
        /// Channel 2 starts with frequency 12.5 and its XOR bit set.
        /// </summary>
        static readonly string[] Card = { "slot0.module=8093W", "slot0.firmware=0x0102", "slot0.mode0=1", "slot0.mode1=1", "slot0.cnt0=500", "slot0.cnt1=40", "slot0.z1=0", "slot0.freq2=12.5", "slot0.xor2=1" };

        /// <summary>Clicks the check box as a person does (Mono raises CheckStateChanged for a click).</summary>
        static void Tick(Form f, string name) =>
            typeof(Control).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(Ctl(f, name), new object[] { EventArgs.Empty });

        static string Text(Form f, string name) => Ctl(f, name).Text;

        [Fact]
        public void InitShowsVersionsReadsXorAndKeepsTheBoxesCurrent()
        {
            Monitor(Card,
                f =>
                {
                    Assert.Equal(new[] { "0100", "Dec 15 2026", "0102" }, new[] { Text(f, "txtLibVer"), Text(f, "txtLibDate"), Text(f, "txtFirmware") });
                    Assert.Equal(new[] { false, true }, new[] { ((CheckBox)Ctl(f, "ckXOR0")).Checked, ((CheckBox)Ctl(f, "ckXOR2")).Checked });
                    Assert.Equal(new[] { "500", "40", "12.5" }, new[] { Text(f, "txtCH00"), Text(f, "txtCH01"), Text(f, "txtFreq2") });
                    // These rack edits are checked on the next tick, after the loop has read them;
                    // L1 stays 0 because latching is not enabled.
                    SetRack("slot0.cnt1", "45");
                    SetRack("slot0.z1", "1");
                },
                f => Assert.Equal(new[] { "45", "1", "0" }, new[] { Text(f, "txtCH01"), Text(f, "txtZ1"), Text(f, "txtL1") }));
        }

        [Fact]
        public void SetModeResetAndPresetsStartTheEncodersAgain()
        {
            Monitor(Card,
                f => { ((ComboBox)Ctl(f, "cboMode")).SelectedIndex = 3; Click(f, "btnSetMode"); SetRack("slot0.cnt0", "510"); },
                f =>
                {
                    Assert.Equal(new[] { "3", "3", "3" }, new[] { RackValue("slot0.mode0"), RackValue("slot0.mode1"), RackValue("slot0.mode2") });
                    // Set Mode resets the count, so raising the rack value from 500 to 510 shows
                    // 10.
                    Assert.Equal("10", Text(f, "txtCH00"));
                    Ctl(f, "txtPreset1").Text = "1000";
                    Click(f, "cmdPreset1");
                    Click(f, "btnReset");
                    Ctl(f, "txtPreset0").Text = "FFFFFFEC";
                    Click(f, "cmdPreset0");
                    Ctl(f, "txtPreset2").Text = "1A";
                    Click(f, "cmdPreset2");
                },
                f =>
                {
                    // FFFFFFEC read as a signed 32-bit count is -20 and 1A is 26, while channel 1
                    // reads 0 because Reset came after its preset of 1000.
                    Assert.Equal(new[] { "-20", "0", "26" }, new[] { Text(f, "txtCH00"), Text(f, "txtCH01"), Text(f, "txtCH02") });
                    Ctl(f, "txtPreset2").Text = "";
                    Assert.Equal("Preset Value (Hex) must be 1 to 8 hex digits", BoxOf(f, "cmdPreset2"));
                });
        }

        [Fact]
        public void LatchIndexEnableLatchesTheZIndexUntilCleared()
        {
            // Z1 is raised and lowered on separate ticks so the loop sees the pulse, and L1 keeps
            // it after Z1 drops until Clear Latched is clicked.
            Monitor(Card,
                f => Tick(f, "ckLatch1"),
                f => { Assert.Equal(new[] { "1", "0" }, new[] { Text(f, "txtEn1"), Text(f, "txtL1") }); SetRack("slot0.z1", "1"); },
                f => { SetRack("slot0.z1", "0"); },
                f => { Assert.Equal(new[] { "0", "1" }, new[] { Text(f, "txtZ1"), Text(f, "txtL1") }); Click(f, "btnClrLatched"); },
                f => { Assert.Equal("0", Text(f, "txtL1")); Tick(f, "ckLatch1"); },
                f => Assert.Equal("0", Text(f, "txtEn1")));
        }

        [Fact]
        public void XorBoxesSetTheBitTheCardThenReportsBack()
        {
            Monitor(Card,
                f =>
                {
                    Tick(f, "ckXOR0");
                    Assert.Equal("1", RackValue("slot0.xor0"));
                    // ckXOR2 starts checked from the rack's 1, so clicking it writes 0 and
                    // unchecks the box.
                    Tick(f, "ckXOR2");
                    Assert.Equal("0", RackValue("slot0.xor2"));
                    Assert.False(((CheckBox)Ctl(f, "ckXOR2")).Checked);
                });
        }

        /// <summary>Runs Program.Main on a thread, posts Init then Exit to its form, and records whether Main returned.</summary>
        static void InitThenExit()
        {
            // Main runs on a background thread so a loop that never ends cannot keep the test
            // process alive; Join's result then reports whether Main returned.
            var main = new System.Threading.Thread(() => typeof(pac_i8093W_Dotnet.Form1).Assembly.GetType("pac_i8093W_Dotnet.Program")
                .GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static).Invoke(null, null)) { IsBackground = true };
            main.Start();
            Form form = null;
            // Waits up to 10 s for Main's form to open.
            for (int i = 0; i < 100 && form == null; i++) { System.Threading.Thread.Sleep(100); form = Application.OpenForms.OfType<pac_i8093W_Dotnet.Form1>().FirstOrDefault(); }
            // BeginInvoke is needed because the Init click does not return while the monitor runs.
            form.BeginInvoke((Action)(() => Click(form, "btnInit")));
            // A count of 500 in txtCH00 shows the monitor is refreshing, and Invoke still gets
            // through because the loop keeps handling messages.
            for (int i = 0; i < 100 && (string)form.Invoke((Func<string>)(() => Text(form, "txtCH00"))) != "500"; i++) System.Threading.Thread.Sleep(100);
            form.BeginInvoke((Action)(() => Click(form, "btnExit")));
            AppDomain.CurrentDomain.SetData("returned", main.Join(5000));
        }

        [Fact]
        public void ExitEndsTheProgramWhileTheMonitorRunsAndInitOnAnEmptySlotSaysSo()
        {
            UseRack(Card);
            using (var f = new pac_i8093W_Dotnet.Form1())
            {
                f.Show();
                ((ComboBox)Ctl(f, "cboSlotIndex")).SelectedIndex = 5;
                // Slot 5 holds no card, so Init shows this box instead of starting the monitor.
                Assert.Equal("No 8093W found at slot 5", BoxOf(f, "btnInit"));
                f.Close();
            }
            // The program as it starts: its own domain (so its thread owns that domain's windows), Init
            // starts the monitor, then Exit.
            AppDomain domain = AppDomain.CreateDomain("024", null, AppDomain.CurrentDomain.SetupInformation);
            domain.DoCallBack(InitThenExit);
            Assert.True((bool)domain.GetData("returned"), "Main did not return after Init then Exit");
        }
    }
}
