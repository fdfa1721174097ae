using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CsTests
{
    /// <summary>What every test does to a program: give it a rack, find and click its controls.</summary>
    static class Helpers
    {
        /// <summary>Writes a fresh rack file with these lines and points PAC_RACK at it.</summary>
        public static void UseRack(params string[] lines)
        {
            string path = Path.GetTempFileName();
            File.WriteAllLines(path, lines);
            Environment.SetEnvironmentVariable("PAC_RACK", path);
        }

        /// <summary>The rack file's lines, read without keeping the stand-ins from replacing it.</summary>
        static string[] RackLines()
        {
            using (var reader = new StreamReader(new FileStream(Environment.GetEnvironmentVariable("PAC_RACK"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite | FileShare.Delete)))
                return reader.ReadToEnd().Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries);
        }

        /// <summary>The value of key in the current rack file, or null.</summary>
        public static string RackValue(string key) =>
            RackLines()
                .Where(l => l.StartsWith(key + "=")).Select(l => l.Substring(key.Length + 1)).FirstOrDefault();

        /// <summary>Sets key=value in the current rack file, as a person editing it would.</summary>
        public static void SetRack(string key, string value)
        {
            string path = Environment.GetEnvironmentVariable("PAC_RACK");
            File.WriteAllLines(path + ".edit", RackLines().Where(l => !l.StartsWith(key + "=")).Concat(new[] { key + "=" + value }));
            File.Replace(path + ".edit", path, null);
        }

        public static Control Ctl(Control form, string name) => form.Controls.Find(name, true)[0];

        public static void Click(Control form, string name) => ((Button)Ctl(form, name)).PerformClick();

        /// <summary>Lets the form's timers and the stand-ins' polls run for ms milliseconds.</summary>
        public static void Pause(int ms)
        {
            DateTime until = DateTime.Now.AddMilliseconds(ms);
            while (DateTime.Now < until) { Application.DoEvents(); System.Threading.Thread.Sleep(10); }
        }

        /// <summary>
        /// Clicks the button that ends the program (Application.Exit), answering the message box it
        /// opens when answer is given, and checks that the form closed. Under Mono, Exit leaves a quit message that would end the next modal loop (a
        /// later test's message box), so a short dialog takes it.
        /// </summary>
        public static void ClickExit(Form form, string name, string answer = null)
        {
            if (answer == null) Click(form, name); else BoxOf(form, name, answer);
            Assert.False(form.Visible);
            using (var dialog = new Form())
            {
                var timer = new Timer { Interval = 50 };
                timer.Tick += (s, e) => dialog.Close();
                timer.Start();
                dialog.ShowDialog();
                timer.Stop();
            }
        }

        /// <summary>
        /// Clicks the button while a timer answers the message box it opens (with the button whose
        /// text is answer, or by closing it); returns the box's text, or null when no box opened.
        /// Mono's message box keeps its text and buttons in the fields msgbox_text and buttons.
        /// </summary>
        public static string BoxOf(Control form, string name, string answer = null)
        {
            string text = null;
            var flags = BindingFlags.NonPublic | BindingFlags.Instance;
            var timer = new Timer { Interval = 200 };
            timer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms)
                {
                    if (!f.GetType().Name.Contains("MessageBox")) continue;
                    timer.Stop();
                    text = (string)f.GetType().GetField("msgbox_text", flags).GetValue(f);
                    if (answer == null) f.Close();
                    else ((Button[])f.GetType().GetField("buttons", flags).GetValue(f)).First(b => b != null && b.Text == answer).PerformClick();
                    break;
                }
            };
            timer.Start();
            Click(form, name);
            timer.Stop();
            return text;
        }
    }
}
