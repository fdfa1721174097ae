using System;
using System.Windows.Forms;

namespace pac_i8084W_Dotnet
{
	static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[MTAThread]
		static void Main() 
		{
			// Runs the form's message loop on this thread and returns only when the form closes or
			// Application.Exit is called.
			Application.Run(new Form1());
		}
	}
}
