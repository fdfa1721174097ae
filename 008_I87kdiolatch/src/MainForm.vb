Imports System.Runtime.InteropServices.Marshal

Public Class MainForm
	' Variables 
	Dim _DioSS as Integer

	Dim _Locations(15) as Integer


	Dim f as New PACControls.FPoint(33, 450, 270, 600)
	Dim RunButton As PACControls.ActiveButton
	Dim _Sequence As Threading.Thread

	Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Dim RunButtonLocation As New PACControls.FPoint(400, 100, 300, 600)

		Init()
		RunButton = New PACControls.ActiveButton(RunButtonLocation)
		InitFormatControls(RunButton)

		AddHandler RunButton.Click, AddressOf RunButtonClick


	End Sub

	Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

		Terminate()

	End Sub

#Region "Init and Main Loop"
	Public Sub InitFormatControls(ByVal RunButton As PACControls.ActiveButton)
		RunButton.Text = "Start"
		RunButton.BackColor = Color.LightGoldenrodYellow
		Controls.Add(RunButton.Label)
	End Sub


	Private Sub Init()
		' Location N is DO bit N.
		For i As Integer = 0 To 15
			_Locations(i) = i
		Next

		' A negative return is an error number and is logged below; otherwise it is the handle
		' every later call uses.
		_DioSS = PACDIO.RegisterDeviceEx("DIO0", "87k_DIO", "", _
										"INIT=0;", 0)

		'If-Then statement displays pass message, latched status and starts scanning
		If _DioSS >= 0 Then
			InfoTextBox.AppendText("PASS: DioInit" & vbCrLf)


			'Configures DioSS for latched inputs
			PACDIO.SetUpLatches(_DioSS)


		Else

			'if its unable to create device, display a fail message and error number
			InfoTextBox.AppendText("FAIL: DioInit. Error#" & _DioSS & vbCrLf)
		End If

	End Sub

	Private Sub Terminate()

		' A running sequence ends first, so its last output is switched off on a live device.
		If _Sequence IsNot Nothing Then _Sequence.Join()

		' Device is unregistered
		PACDIO.UnRegisterDevice(_DioSS)

	End Sub

	Private Sub I87k_DIO()
		' The first location is on for 1 s; the second switches on just before the first goes off,
		' then stays on 2 s.
		PACDIO.SetBitString("ON", _Locations(0), _DioSS)

		Threading.Thread.Sleep(1000)

		PACDIO.SetBitString("ON", _Locations(1), _DioSS)

		PACDIO.SetBitString("OFF", _Locations(0), _DioSS)

		Threading.Thread.Sleep(2000)

		PACDIO.SetBitString("OFF", _Locations(1), _DioSS)

	End Sub

#End Region

#Region "Event Handlers"

	Private Sub RunButtonClick(ByVal sender As Object, ByVal e As EventArgs)
		' Keeps the sleeps off the UI thread; as a background thread it does not keep the process
		' alive after the window closes.
		_Sequence = New Threading.Thread(AddressOf I87k_DIO)
		_Sequence.IsBackground = True
		_Sequence.Start()

	End Sub

#End Region

End Class
