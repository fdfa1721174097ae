' A Windows Forms demo that writes, clears and reads the digital outputs of the I/O module in the
' slot picked in cmbDOSlot, and stores that module's power-on value, safe value and watchdog
' settings. Each button handler parses the slot into the shared iSlot field, opens a UART handle
' with an empty name, makes one PAC_IO call and then closes the handle. Output values typed into
' txtbDOValue are parsed as hexadecimal.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms
Imports PACNET
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Slot number of the target module; every handler overwrites it from cmbDOSlot before using
	''' it, so no handler depends on an earlier value.
	''' </summary>
	Private iSlot As Integer

	''' <summary>
	''' Native WinPacSDK.dll entry points; only this first one is bound through an Alias to a
	''' differently named export.
	''' </summary>
	Declare Function pac_slot_inp Lib "WinPacSDK.dll" Alias "_pac_slot_inp" (ByVal slot As Integer, ByVal addr As Integer) As Integer
	Declare Function pac_LastOutputSource Lib "WinPacSDK.dll" (ByVal slot As Integer) As Int16
	Declare Function pac_GetWDTStatus Lib "WinPacSDK.dll" (ByVal slot As Integer, ByRef wdtStatus As Int16, ByRef wdtTimeout As Single) As Int16
	Declare Function pac_SetWDTConfig Lib "WinPacSDK.dll" (ByVal slot As Integer, ByVal enStatus As Int16, ByVal wdtTimeout As Single, ByVal ifWDT_Overwrite As Int32) As Int16
	Declare Function pac_ReadSafeValue Lib "WinPacSDK.dll" (ByVal slot As Integer, ByRef lValue As Int64) As Int16
	Declare Function pac_WriteSafeValue Lib "WinPacSDK.dll" (ByVal slot As Integer, ByVal lData As Int64) As Int16
	Declare Function pac_ReflashWDT Lib "WinPacSDK.dll" (ByVal slot As Integer) As Int16
	Declare Function pac_SetPowerOnEnStatus Lib "WinPacSDK.dll" (ByVal slot As Integer, ByVal enStatus As Int16) As Int16
	Declare Function pac_GetPowerOnEnStatus Lib "WinPacSDK.dll" (ByVal slot As Integer, ByRef enStatus As Int16) As Int16
	Declare Function pac_WritePowerOnValue Lib "WinPacSDK.dll" (ByVal slot As Integer, ByVal lData As Int64) As Int16
	Declare Function pac_ReadPowerOnValue Lib "WinPacSDK.dll" (ByVal slot As Integer, ByRef lValue As Int64) As Int16
	Declare Function ReturnIfWDTCanOverWritwDo Lib "WinPacSDK.dll" (ByVal slot As Integer) As Integer

	''' <summary>
	''' Constructor of the class. 
	''' </summary>
	Public Sub New()
		'
		' The InitializeComponent() call is required for Windows Forms designer support.
		'
		InitializeComponent()
	End Sub

	' .NET Entry point
	Public Shared Sub Main()
		Application.Run(My.Forms.Form1)
	End Sub

	Private Sub btnWriteDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteDO.Click
		Dim iRet As Integer = 0
		Dim hCom As IntPtr

		hCom = UART.Open("")
		Try
			iSlot = System.Convert.ToInt32(cmbDOSlot.Text)

			iRet = Sys.GetModuleType(iSlot)

			' Only the module type codes listed in the cases lead to a write; any other code is
			' shown in a message box and nothing is written.
			Select Case iRet
				Case &HE0, &HC0, &H80
					' The value text is parsed in base 16, so "FF" becomes 255; text that is not
					' valid hex throws before the write, and the Finally block still closes the
					' handle.
					PAC_IO.WriteDO(hCom, iSlot, System.Convert.ToInt32(txtbDOChannels.Text), System.Convert.ToUInt32(txtbDOValue.Text, 16))
				Case &H81
					PAC_IO.WriteDO(hCom, iSlot, System.Convert.ToInt32(txtbDOChannels.Text), System.Convert.ToUInt32(txtbDOValue.Text, 16))
				Case Else
					MessageBox.Show("No module or module is wriong" + iRet.ToString)
			End Select
		Finally
			UART.Close(hCom)
		End Try
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Selecting the first entry gives cmbDOSlot a parsable slot number before any button is
		' clicked.
		cmbDOSlot.SelectedIndex = 0
	End Sub

	Private Sub btnClearDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearDO.Click
		Dim hCom As IntPtr

		hCom = UART.Open("")
		Try
			iSlot = System.Convert.ToInt32(cmbDOSlot.Text)
			' Writes zero to the outputs, then sets the value box to "0" so it matches what was
			' written.
			PAC_IO.WriteDO(hCom, iSlot, System.Convert.ToInt32(txtbDOChannels.Text), 0)

			txtbDOValue.Text = "0"
		Finally
			UART.Close(hCom)
		End Try
	End Sub

	Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
		iSlot = System.Convert.ToInt32(cmbDOSlot.Text)

		Dim hCom As IntPtr
		Dim outValue As UInt32 = 0
		hCom = UART.Open("")

		Try
			PAC_IO.ReadDO(hCom, iSlot, System.Convert.ToInt32(txtbDOChannels.Text), outValue)

			' ReadDO fills outValue by reference, and the result is shown in lowercase hex, so 255
			' appears as "ff", the same base as the input box.
			txtbReadDo.Text = outValue.ToString("x")
		Finally
			UART.Close(hCom)
		End Try
	End Sub

	Private Sub button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button4.Click
		Dim dr As DialogResult
		Dim hCom As IntPtr

		iSlot = System.Convert.ToInt32(cmbDOSlot.Text)

		hCom = UART.Open("")

		Try
			' The channel count is fixed at 32 here instead of being read from txtbDOChannels.
			PAC_IO.WriteModulePowerOnValueDO(hCom, iSlot, 32, System.Convert.ToUInt32(txtbDOValue.Text, 16))

			dr = MessageBox.Show("Power on value will show after reboot." + ControlChars.Lf + "Do you want to reboot now?", "Note", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
			' The DialogResult is compared by its name, so the reboot runs only when the user
			' clicks Yes.
			If dr.ToString = "Yes" Then
				Sys.Reboot()
			End If
		Finally
			UART.Close(hCom)
		End Try
	End Sub

	Private Sub butSetSafeValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSetSafeValue.Click
		Dim hCom As IntPtr
		Dim ifWTD_Overwrite As Integer = 0
		Dim wdtTimeout As Integer = 0

		hCom = UART.Open("")
		Try
			iSlot = System.Convert.ToInt32(cmbDOSlot.Text)

			' The safe value is stored first, and then the watchdog is enabled with an enable flag
			' of 1.
			PAC_IO.WriteModuleSafeValueDO(hCom, iSlot, 32, System.Convert.ToUInt32(txtbDOValue.Text, 16))

			If chkWTDOverwrite.Checked Then
				ifWTD_Overwrite = 1
			End If
			' The timeout text must fit an Int16, -32768 to 32767; other text throws before the
			' watchdog is configured.
			wdtTimeout = Int16.Parse(txtbWTDTimeout.Text)
			' The overwrite flag passed here is 1 only when chkWTDOverwrite is checked.
			PAC_IO.SetModuleWDTConfig(hCom, iSlot, 1, wdtTimeout, ifWTD_Overwrite)
		Finally
			UART.Close(hCom)
		End Try
	End Sub

	Private Sub butRefreshWTD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefreshWTD.Click
		Dim hCom As IntPtr

		iSlot = System.Convert.ToInt32(cmbDOSlot.Text)
		hCom = UART.Open("")
		' Refreshes the watchdog on the selected slot; this handler opens, refreshes and closes
		' the handle without a Try block.
		PAC_IO.RefreshModuleWDT(hCom, iSlot)
		UART.Close(hCom)

	End Sub
End Class
