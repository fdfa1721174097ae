' Opens a UART port through PACNET, sends the typed text as a command to the slot chosen in the
' combo box, and shows the reply. The handle that Open stores in hPort is reused by Send and
' Close. Open must therefore succeed before Send or Close act on a real port.
Imports PACNET
Public Class Form1
    Dim hPort As IntPtr
    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim ulErrCode As UInteger
        hPort = UART.Open("")
        ' A handle of -1 means the open failed. The error code is shown both by name and in hex,
        ' and the buttons stay as they were.
        If hPort = New IntPtr(-1) Then
            ulErrCode = ErrHandling.GetLastError()
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + ControlChars.Lf + "Error Code: 0x" + ulErrCode.ToString("X"))
            Return
        End If

        btnClose.Enabled = True
        btnOpen.Enabled = False

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        UART.Close(hPort)

        btnClose.Enabled = False
        btnOpen.Enabled = True
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim resStr As Byte()
        Dim ulErrCode As UInteger
        Dim bRet As Boolean
        ' ReDim with upper bound 20 creates 21 bytes, so resStr.Length passes 21 as the reply
        ' buffer size.
        ReDim resStr(20)
        ' The combo text must parse as an SByte, otherwise Convert throws before anything is sent.
        Sys.ChangeSlot(System.Convert.ToSByte(cmbSlot.Text))
        bRet = UART.SendCmdExt(hPort, PACNET.MISC.AnsiString(txtSend.Text), txtSend.Text.Length, resStr, resStr.Length)
        If Not bRet Then
            ulErrCode = ErrHandling.GetLastError()
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + vbLf + "Error Code: 0x" + ulErrCode.ToString("X"))
            Return
        End If
        txtRespone.Text = PACNET.MISC.WideString(resStr)
    End Sub
End Class
