''' <summary>The program's start: Form1, or MainForm when it is started with the argument MainForm.</summary>
Module Start
	Sub Main(ByVal args As String())
		If args.Length > 0 AndAlso args(0) = "MainForm" Then
			Application.Run(My.Forms.MainForm)
		Else
			Application.Run(My.Forms.Form1)
		End If
	End Sub
End Module
