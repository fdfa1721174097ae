Imports PACNET

''' <summary>
''' Description of Form1.
''' </summary>
Public Partial Class Form1
	
	'parameters for read and write AO channel
	Dim iSlot, iCurrentCh, iTotalCh As Integer
	''' <summary>
	''' The read handlers declare a local fValue that hides this field, so a read never overwrites
	''' the value typed for the next write.
	''' </summary>
	Dim fValue As Single

	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	''' <summary>
	''' Main function
	''' </summary>
	Public Shared Sub Main()
		'run form1
		Application.Run(My.Forms.Form1)
	End Sub
	
	''' <summary>
	''' Each click opens and closes its own connection; no handle is kept between clicks.
	''' </summary>
	Private Sub btnWrite_Click(sender As Object, e As EventArgs) Handles btnWrite.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Write Analog output
		Dim bRtn As Boolean = PACNET.PAC_IO.WriteAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			' An error code with no matching ErrCode member prints as its decimal number, followed
			' by the hex form, e.g. 255 gives "0xFF".
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
		'Get user input
		GetTxtValue()
		
		'Ready to read Analog output
		Dim fValue As Single = 0.0F
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Read analog output value
		Dim bRtn As Boolean = PACNET.PAC_IO.ReadAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
		
		' If ReadAO fails, fValue keeps its 0 and "Read AO: 0" is still shown after the error box.
		txtRead.Text = "Read AO: " & fValue.ToString()
	End Sub
	
	Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Clear analog output
		Dim bRtn As Boolean = PACNET.PAC_IO.WriteAO(hConn, iSlot, iCurrentCh, iTotalCh, 0.0F)
		' Clearing writes 0.0 rather than the typed value. The box is then reset to "0", so the
		' next Write sends 0 unless the user edits it.
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
		
		'Clear screen
		txtValue.Text = "0"
	End Sub
	
	Private Sub btnCfgWDT_Click(sender As Object, e As EventArgs) Handles btnCfgWDT.Click
		'Variables declaration
		Dim iTimeout As Integer = 0
		
		'Get user input
		GetTxtValue()
		' The timeout is in 0.1 s units, per the label: the default 50 means 5 seconds.
		iTimeout = Convert.ToInt32(txtbWTDTimeout.Text)
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Configure WDT
		Dim bRtn As Boolean = PACNET.PAC_IO.SetModuleWDTConfig(hConn, iSlot, 1, iTimeout, 0)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	Private Sub btnGetWDT_Click(sender As Object, e As EventArgs) Handles btnGetWDT.Click
		Dim iState, iTimeout As Integer
		Dim bStatus As Short
		iState = 0
		iTimeout = 0
		bStatus = 0
		
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Get WDT configurations
		Dim bRtn As Boolean = PACNET.PAC_IO.GetModuleWDTConfig(hConn, iSlot, bStatus, iTimeout, iState)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
		
		' A failed read leaves the box as it is.
		If bRtn Then txtbWTDTimeout.Text = iTimeout.ToString()
	End Sub
	
	Private Sub btnRestWDT_Click(sender As Object, e As EventArgs) Handles btnRestWDT.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Reset WDT
		Dim bRtn As Boolean = PACNET.PAC_IO.ResetModuleWDT(hConn, iSlot)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	Private Sub btnRefreshWDT_Click(sender As Object, e As EventArgs) Handles btnRefreshWDT.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Refresh WDT
		Dim bRtn As Boolean = PACNET.PAC_IO.RefreshModuleWDT(hConn, iSlot)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	Private Sub btnReadPower_Click(sender As Object, e As EventArgs) Handles btnReadPower.Click
		'Variable declaration
		Dim sCMD As String
		' The reply is written into byRCV, and its length is passed as the receive buffer size.
		Dim byRCV As Byte() = New Byte(59) {}
		
		'Prepare CMD to read
		sCMD = "$00M"
		
		'Get Textbox value
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Change slot
		PACNET.Sys.ChangeSlot(Convert.ToByte(cmbDOSlot.Text))
		
		'Send "get module name cmd" to check if the module supports the AO power on function
		Dim bRtn As Boolean = PACNET.UART.SendCmdExt(hConn, PACNET.MISC.AnsiString(sCMD), 4UI, byRCV, CUInt(byRCV.Length))
		' The 4UI passed above is the byte length of "$00M" and must change with sCMD. The command
		' holds no slot, so ChangeSlot must run before SendCmdExt.
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error QCode: 0x" & errCode.ToString("X")
			' This branch closes the connection itself because the Else branch closes its own;
			' each path must close hConn exactly once.
			MessageBox.Show(text)
			
			'Disconnect
			PACNET.UART.Close(hConn)
		Else
			' The reply to "$00M" is read as a string whose module name starts at index 3, so a
			' reply shorter than 8 characters makes Substring throw. This check only shows a
			' warning; the power-on read below still runs.
			If PACNET.MISC.WideString(byRCV).Substring(3, 5).Equals("87016") Then
				MessageBox.Show("The following modules do not support Read_AO_Power_On function" & vbLf & vbCr & "I-87016(W)" & vbLf & vbCr & vbLf & vbCr & vbLf & vbCr & "Your module is I-" & PACNET.MISC.WideString(byRCV).Substring(3, 5))
			End If
			
			'If true, ready to read module power on value AO
			Dim fValue As Single = 0.0F
			bRtn = PACNET.PAC_IO.ReadModulePowerOnValueAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
			If (Not bRtn) Then
				Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
				Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
				MessageBox.Show(text)
			End If
			
			'Disconnect
			PACNET.UART.Close(hConn)
			
			' On failure this shows 0, the value fValue was set to before the read.
			txtRead.Text = "Read PowerOn ValueAO: " & fValue.ToString()
		End If
	End Sub
	
	Private Sub btnWritePower_Click(sender As Object, e As EventArgs) Handles btnWritePower.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Write Analog output
		Dim bRtn As Boolean = PACNET.PAC_IO.WriteModulePowerOnValueAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	Private Sub btnReadSafe_Click(sender As Object, e As EventArgs) Handles btnReadSafe.Click
		'Get Textbox value
		GetTxtValue()
		
		'Ready to read safe value
		Dim fValue As Single = 0.0F
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Read module safe value AO
		Dim bRtn As Boolean = PACNET.PAC_IO.ReadModuleSafeValueAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
		
		txtRead.Text = "Read Safe ValueAO: " & fValue.ToString()
	End Sub
	
	Private Sub btnWriteSafe_Click(sender As Object, e As EventArgs) Handles btnWriteSafe.Click
		'Get user input
		GetTxtValue()
		
		'Connect to the device
		Dim hConn As IntPtr = PACNET.UART.Open("")
		
		'Write Analog output
		Dim bRtn As Boolean = PACNET.PAC_IO.WriteModuleSafeValueAO(hConn, iSlot, iCurrentCh, iTotalCh, fValue)
		If (Not bRtn) Then
			Dim errCode As UInt32 = PACNET.ErrHandling.GetLastError()
			Dim text As String = CType(errCode, PACNET.ErrCode).ToString() & vbLf & "Error Code: 0x" & errCode.ToString("X")
			MessageBox.Show(text)
		End If
		
		'Disconnect
		PACNET.UART.Close(hConn)
	End Sub
	
	''' <summary>
	''' Every handler calls this before UART.Open, so a FormatException from empty or non-numeric
	''' text is thrown before any connection exists. Convert.ToSingle uses the current culture's
	''' decimal separator.
	''' </summary>
	Private Sub GetTxtValue()
		'retrieve parameters and represent to textbox	
		iSlot = Convert.ToInt32(cmbDOSlot.Text)
		iCurrentCh = Convert.ToInt32(txtCurrentCH.Text)
		iTotalCh = Convert.ToInt32(txtTotalCH.Text)
		fValue = Convert.ToSingle(txtValue.Text)
	End Sub
	
	Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' Index 3 selects item "3"; GetTxtValue parses the combo's Text, so the slot number is the
		' item text.
		cmbDOSlot.SelectedIndex = 3
	End Sub
End Class
