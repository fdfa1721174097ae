' Reads, clears and writes digital input and output values on an I/O module in the chosen slot
' through a UART handle. Each button handler opens the port with an empty name, makes its PAC_IO
' calls, and closes the port, so no handle is kept between clicks. When a call returns False, the
' handler shows the PACNET error name and its hex code, then carries on. Values are shown in hex.
Imports PACNET
Public Class Form1
    ''' <summary>
    ''' These fields outlive each click. The text boxes are filled from them whether or not the call
    ''' succeeded, so after a failure they show whatever the field then holds.
    ''' </summary>
    Dim DIValue As UInt32
    Dim DIHighLatchValue As UInt32
    Dim DILowLatchValue As UInt32
    Dim DOValue As UInt32
    Dim DOHighLatchValue As UInt32
    Dim DOLowLatchValue As UInt32
    Private Sub btnReadDIOValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadDIOValue.Click
        Dim hUart As IntPtr
        Dim Slot As Int32
        Dim DIChannel As Int32
        Dim DOChannel As Int32
        Dim status As Boolean

        ' Slot and channel text are converted implicitly to Int32, so an empty or non-numeric
        ' entry throws here, before the port is opened.
        Slot = cmbSlot.Text
        DIChannel = txtDIChannel.Text
        DOChannel = txtDOChannel.Text
        hUart = UART.Open("")
        status = PAC_IO.ReadDIO(hUart, Slot, DIChannel, DOChannel, DIValue, DOValue)
        ' A failed read does not stop the handler. The latch reads and the port close still run.
        If Not status Then
            Dim Rc As UInt32 = PACNET.ErrHandling.GetLastError
            MessageBox.Show(CType(Rc, PACNET.ErrCode).ToString & vbLf & "Error Code: 0x" & Rc.ToString("X"))
        End If
        txtDIValue.Text = DIValue.ToString("X")
        txtDOValue.Text = DOValue.ToString("X")

        'High latch value
        status = PAC_IO.ReadDIOLatch(hUart, Slot, DIChannel, DOChannel, 1, DIHighLatchValue, DOHighLatchValue)
        If Not status Then
            Dim Rc As UInt32 = PACNET.ErrHandling.GetLastError
            MessageBox.Show(CType(Rc, PACNET.ErrCode).ToString & vbLf & "Error Code: 0x" & Rc.ToString("X"))
        End If
        txtDIHighValue.Text = DIHighLatchValue.ToString("X")
        txtDOHighValue.Text = DOHighLatchValue.ToString("X")
        ' Only the high latch fields are zeroed after display. The low latch fields keep their
        ' last value until the next read.
        DIHighLatchValue = 0
        DOHighLatchValue = 0

        ' This is the same latch call as above, but with 0 in place of 1, so it returns the low
        ' latch values.
        status = PAC_IO.ReadDIOLatch(hUart, Slot, DIChannel, DOChannel, 0, DILowLatchValue, DOLowLatchValue)
        If Not status Then
            Dim Rc As UInt32 = PACNET.ErrHandling.GetLastError
            MessageBox.Show(CType(Rc, PACNET.ErrCode).ToString & vbLf & "Error Code: 0x" & Rc.ToString("X"))
        End If
        txtDILowValue.Text = DILowLatchValue.ToString("X")
        txtDOLowValu.Text = DOLowLatchValue.ToString("X")
        UART.Close(hUart)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim Slot As Int32
        Dim hUart As IntPtr
        Dim status As Boolean
        Slot = cmbSlot.Text

        hUart = UART.Open("")

        ' The clear takes only the slot, with no channel arguments.
        status = PAC_IO.ClearDIOLatch(hUart, Slot)
        If Not status Then
            Dim Rc As UInt32 = PACNET.ErrHandling.GetLastError
            MessageBox.Show(CType(Rc, PACNET.ErrCode).ToString & vbLf & "Error Code: 0x" & Rc.ToString("X"))
        End If

        ' The latch boxes are reset to "0" even when the clear call failed.
        txtDIHighValue.Text = "0"
        txtDOHighValue.Text = "0"
        txtDILowValue.Text = "0"
        txtDOLowValu.Text = "0"
        UART.Close(hUart)

    End Sub

    Private Sub btnWriteDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteDo.Click
        Dim Slot As Int32
        Dim DOChannel As Int32
        Dim WriteValue As UInt32
        Dim hUart As IntPtr
        Dim status As Boolean
        Slot = cmbSlot.Text
        DOChannel = txtDOChannel.Text
        ' Parses the text as hex, with no prefix needed: "1A" gives 26. Non-hex text or more than
        ' eight hex digits throws before the port is opened.
        WriteValue = Convert.ToUInt32(txtDOWriteValue.Text, 16)
        hUart = UART.Open("")

        ' The value goes to the channel typed in the DO channel box.
        status = PAC_IO.WriteDO(hUart, Slot, DOChannel, WriteValue)
        If Not status Then
            Dim Rc As UInt32 = PACNET.ErrHandling.GetLastError
            MessageBox.Show(CType(Rc, PACNET.ErrCode).ToString & vbLf & "Error Code: 0x" & Rc.ToString("X"))
        End If
        UART.Close(hUart)
    End Sub
End Class
