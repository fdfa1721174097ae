' Reads or clears digital inputs and input counters on a remote I/O module, one button per
' operation. Every handler follows the same sequence: convert slot and channel from the form's
' text controls, open a UART pipe with an empty name, make one PAC_IO call, close the pipe, then
' either display the result or report the library's last error. No state is kept between clicks,
' and each click opens and closes its own pipe, so the buttons can be pressed in any order.
Imports PACNET

Public Class Form1

    Private Sub btnWrite_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- read DI example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        ' An empty name is passed to Open, and the returned handle is used only for this one call
        ' before being released below.
        hPipe = UART.Open("")

        value = 0
        ' ReadDI fills value by reference and returns False on failure, leaving the details to
        ' ErrHandling.
        bResult = PAC_IO.ReadDI(hPipe, slot, channel, value)

        ' Closing before the result check releases the pipe on both the success and the failure
        ' path, since the failure branch exits early.
        UART.Close(hPipe)

        If bResult = False Then ' read DI fail
            lerr = ErrHandling.GetLastError()
            ' The code is cast to ErrCode for its name and also shown in hex, so 255 appears as
            ' 0xFF. A code with no matching enum member shows its number in place of the name.
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        ' DI state is shown in hex, so a value of 32769 displays as 8001.
        txtValue.Text = value.ToString("X")

    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click

        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim dinchannel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- read DI counter example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        ' The counter calls also take a channel number from txtDICNTChannel, passed ahead of the
        ' one from txtChannel.
        dinchannel = txtDICNTChannel.Text

        hPipe = UART.Open("")

        value = 0
        ' ReadDICNT writes the count into value by reference.
        bResult = PAC_IO.ReadDICNT(hPipe, slot, dinchannel, channel, value)

        UART.Close(hPipe)

        If bResult = False Then ' read DI counter fail
            lerr = ErrHandling.GetLastError()
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        ' Unlike the DI reads, the count is shown in decimal and goes to textBox1 rather than
        ' txtValue.
        textBox1.Text = value.ToString()

    End Sub

    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click

        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim dinchannel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- clear DI counter example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        dinchannel = txtDICNTChannel.Text

        hPipe = UART.Open("")

        ' -- clear DI counter
        value = 0
        ' Clearing returns no value, so only the Boolean result is checked.
        bResult = PAC_IO.ClearDICNT(hPipe, slot, dinchannel, channel)

        UART.Close(hPipe)

        If bResult = False Then ' clear DI counter fail
            lerr = ErrHandling.GetLastError()
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        ' On success txtValue is emptied, while textBox1, where counts are shown, keeps its
        ' previous text.
        txtValue.Text = ""

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- read DI example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        hPipe = UART.Open("")

        value = 0
        ' Same flow as btnWrite_Click_1 but through ReadDI_MF, with the result shown in hex in
        ' txtValue.
        bResult = PAC_IO.ReadDI_MF(hPipe, slot, channel, value)

        UART.Close(hPipe)

        If bResult = False Then ' read DI fail
            lerr = ErrHandling.GetLastError()
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        txtValue.Text = value.ToString("X")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim dinchannel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- clear DI counter example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        dinchannel = txtDICNTChannel.Text

        hPipe = UART.Open("")

        ' -- clear DI counter
        value = 0
        ' The _MF clear variant takes the same slot and channel arguments, in the same order, as
        ' ClearDICNT.
        bResult = PAC_IO.ClearDICNT_MF(hPipe, slot, dinchannel, channel)

        UART.Close(hPipe)

        If bResult = False Then ' clear DI counter fail
            lerr = ErrHandling.GetLastError()
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        txtValue.Text = ""
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim hPipe As System.IntPtr
        Dim channel As Integer
        Dim dinchannel As Integer
        Dim slot As Integer
        Dim bResult As Boolean
        Dim lerr As UInteger

        Dim value As UInteger

        ' -- read DI counter example in 87K-DIO16 module, CH16, slot 0 --
        slot = cmbSlot.Text
        channel = txtChannel.Text
        dinchannel = txtDICNTChannel.Text

        hPipe = UART.Open("")

        value = 0
        ' Mirrors button2_Click through ReadDICNT_MF, and the count again goes to textBox1 in
        ' decimal.
        bResult = PAC_IO.ReadDICNT_MF(hPipe, slot, dinchannel, channel, value)

        UART.Close(hPipe)

        If bResult = False Then ' read DI counter fail
            lerr = ErrHandling.GetLastError()
            MessageBox.Show(CType(lerr, ErrCode).ToString() & ControlChars.Lf & "Error Code: " & "0x" & lerr.ToString("X"))
            Exit Sub
        End If

        textBox1.Text = value.ToString()
    End Sub


End Class
'================================End of Form1.vb
