Imports PACNET

''' <summary>
''' Registered I/O devices over the PACNET library. A device "87k_DIO" is the 87K DIO module of
''' the slot that its name ends with ("DIO0": slot 0) on the backplane port; the handle that
''' RegisterDeviceEx returns addresses it in the other calls.
''' </summary>
Public Class PACDIO
	''' <summary>Error numbers of RegisterDeviceEx.</summary>
	Public Const ErrUnknownType As Integer = -1, ErrNoPort As Integer = -2, ErrNoModule As Integer = -3, ErrNotDIO As Integer = -4

	Private Class Device
		Public Port As IntPtr
		Public Slot, DIChannels, DOChannels As Integer
	End Class

	Private Shared ReadOnly Devices As New List(Of Device)

	''' <summary>
	''' Registers the device and returns its handle (0 or more), or a negative error number. The
	''' options "INIT=v;" give the outputs' start value.
	''' </summary>
	Public Shared Function RegisterDeviceEx(ByVal name As String, ByVal type As String, ByVal port As String, ByVal options As String, ByVal flags As Integer) As Integer
		If type <> "87k_DIO" Then Return ErrUnknownType
		Dim device As New Device With {.Slot = Convert.ToInt32(name.Substring(name.TrimEnd("0123456789".ToCharArray()).Length))}
		device.Port = UART.Open(port)
		If device.Port = New IntPtr(-1) Then Return ErrNoPort
		' The module answers $00M with its name; an 87K name starts with 87.
		Dim answer(31) As Byte
		Sys.ChangeSlot(CByte(device.Slot))
		If Not UART.SendCmdExt(device.Port, MISC.AnsiString("$00M"), 4UI, answer, CUInt(answer.Length)) OrElse Not MISC.WideString(answer).StartsWith("!0087") Then
			UART.Close(device.Port)
			Return ErrNoModule
		End If
		' The library takes only the module's own channel counts, so they are found by trying them.
		Dim value As UInt32
		device.DIChannels = Enumerable.Range(1, 32).FirstOrDefault(Function(n) PAC_IO.ReadDI(device.Port, device.Slot, n, value))
		device.DOChannels = Enumerable.Range(1, 32).FirstOrDefault(Function(n) PAC_IO.ReadDO(device.Port, device.Slot, n, value))
		If device.DIChannels = 0 OrElse device.DOChannels = 0 Then
			UART.Close(device.Port)
			Return ErrNotDIO
		End If
		For Each setting As String In options.Split(";"c)
			If setting.StartsWith("INIT=") Then PAC_IO.WriteDO(device.Port, device.Slot, device.DOChannels, Convert.ToUInt32(setting.Substring(5)))
		Next
		SyncLock Devices
			Devices.Add(device)
			Return Devices.Count - 1
		End SyncLock
	End Function

	Private Shared Function Find(ByVal handle As Integer) As Device
		SyncLock Devices
			Return If(handle >= 0 AndAlso handle < Devices.Count, Devices(handle), Nothing)
		End SyncLock
	End Function

	''' <summary>Starts the device's input latches afresh.</summary>
	Public Shared Sub SetUpLatches(ByVal handle As Integer)
		Dim device As Device = Find(handle)
		If device IsNot Nothing Then PAC_IO.ClearDIOLatch(device.Port, device.Slot)
	End Sub

	''' <summary>Switches the output bit at location "ON" or "OFF".</summary>
	Public Shared Sub SetBitString(ByVal value As String, ByVal location As Integer, ByVal handle As Integer)
		Dim device As Device = Find(handle)
		If device Is Nothing Then Return
		Dim outputs As UInt32
		PAC_IO.ReadDO(device.Port, device.Slot, device.DOChannels, outputs)
		If value = "ON" Then outputs = outputs Or (1UI << location) Else outputs = outputs And Not (1UI << location)
		PAC_IO.WriteDO(device.Port, device.Slot, device.DOChannels, outputs)
	End Sub

	''' <summary>Releases the device and its port.</summary>
	Public Shared Sub UnRegisterDevice(ByVal handle As Integer)
		Dim device As Device = Find(handle)
		If device Is Nothing Then Return
		UART.Close(device.Port)
		SyncLock Devices
			Devices(handle) = Nothing
		End SyncLock
	End Sub
End Class
