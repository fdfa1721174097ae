using System;
using System.Windows.Forms;

namespace pac_i8093W_Dotnet
{
	static class Program
	{
		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[MTAThread]
		static void Main()
		{
			// Under Mono a quit request made while Init's monitor loop runs DoEvents is lost, so the
			// form is not the loop's main form: a timer ends the loop once the form is gone.
			Form1 form = new Form1();
			form.Show();
			Timer closed = new Timer();
			closed.Tick += delegate { if (form.IsDisposed) Application.ExitThread(); };
			closed.Start();
			Application.Run();
		}
	}
}
