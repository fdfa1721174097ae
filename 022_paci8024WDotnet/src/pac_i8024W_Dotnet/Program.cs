using System;
using System.Windows.Forms;

namespace pac_i8024W_Dotnet
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [MTAThread]
        static void Main()
        {
            // The form's message loop runs until the form closes or Exit is called.
            Application.Run(new Form1());
        }
    }
}
