' Reads a digital input module's current input value and its high and low latch values over the
' serial port, shows each in hex, and clears the latches on demand. Each button handler opens the
' port, makes its calls in order, shows a failed call's error name and hex code without stopping,
' and then closes the port.
Imports PACNET
Public Class Form1
    Dim DIValue As Int32
    Dim HightValue As Int32 = 0
    Dim LowValue As Int32 = 0

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        'Read DI latch status and Value
        Dim slot As Int32
        Dim channel As Int32
        Dim hUart As IntPtr
        Dim result As Boolean
        Dim ret As UInteger

        ' Slot and channel come from the text boxes by implicit conversion, so non-numeric text
        ' throws before the port is opened.
        slot = cmbSlot.Text
        channel = txtChannel.Text
        hUart = UART.Open("")
        LowValue = 0

        'I87K read DI(HEX)
        result = PAC_IO.ReadDI(hUart, slot, channel, DIValue)
        If result = False Then
            ret = ErrHandling.GetLastError()
            MessageBox.Show((CType(ret, ErrCode)).ToString & Chr(10) & "Error Code: 0x" & ret.ToString("X"))
        End If
        txtDIValue.Text = DIValue.ToString("X")


        'I87K read DI Latch from 2 bank of I87K
        'Bank1 High
        result = PAC_IO.ReadDILatch(hUart, slot, channel, (1), HightValue)
        If result = False Then
            ret = ErrHandling.GetLastError()
            MessageBox.Show((CType(ret, ErrCode)).ToString & Chr(10) & "Error Code: 0x" & ret.ToString("X"))
        End If
        txtHighValue.Text = HightValue.ToString("X")

        'Read DI Latch Low
        result = PAC_IO.ReadDILatch(hUart, slot, channel, (0), LowValue)
        If result = False Then
            ret = ErrHandling.GetLastError()
            MessageBox.Show((CType(ret, ErrCode)).ToString & Chr(10) & "Error Code: 0x" & ret.ToString("X"))
        End If
        txtLowValue.Text = LowValue.ToString("X")
        ' Reached even after a failed call, because failures only show a message.
        UART.Close(hUart)

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim slot As Int32
        Dim hUart As IntPtr
        Dim result As Boolean
        Dim ret As UInteger

        slot = cmbSlot.Text
        hUart = UART.Open("")

        'Clear DI latch
        result = PAC_IO.ClearDILatch(hUart, slot)
        If result = False Then
            ret = ErrHandling.GetLastError()
            MessageBox.Show((CType(ret, ErrCode)).ToString & Chr(10) & "Error Code: 0x" & ret.ToString("X"))
        End If

        UART.Close(hUart)
        txtDIValue.Text = "0"
        txtHighValue.Text = "0"
        txtLowValue.Text = "0"
    End Sub

End Class
