/*
 * Runs Form1's message loop on a thread marked as a multithreaded apartment.
 */
using System;
using System.Windows.Forms;

namespace pac_i8048W_Dotnet
{
    static class Program
    {
        /// <summary>
        /// 應用程式的主要進入點。
        /// </summary>
        [MTAThread]
        static void Main()
        {
            Application.Run(new Form1());
        }
    }
}
