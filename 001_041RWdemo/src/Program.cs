using System;
using System.Windows.Forms;

namespace _041RW_demo
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [MTAThread]
        static void Main()
        {
            // The form runs on the main thread, and the application ends when the form closes.
            Application.Run(new Form1());
        }
    }
}
