' Windows form that drives digital I/O through PACNET.PAC_IO, using a slot and channel numbers
' typed into its controls. Write sends a hex value to an output channel, Clear sends zero to it,
' and Read shows an input channel's value as hex. Each handler parses its text fields first, so
' non-numeric input throws before any I/O call. When a call returns False, the handler shows the
' last error by enum name and hex code and stops.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Shared Sub Main()
        ' Runs the default My.Forms instance of this form as the application's main window.
        Application.Run(My.Forms.Form1)
    End Sub
    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Dim _slot As Integer = CInt(Me.cmbSlot.Text)
        Dim _channel As Integer = CInt(Me.txtDOChannel.Text)
        ' Parsed as base 16, so "FF" writes 255.
        Dim _value As UInt32 = Convert.ToUInt32(Me.txtDOValue.Text, 16)
        Dim _rslt As Boolean = PACNET.PAC_IO.WriteDO(0, _slot, _channel, _value)
        If _rslt = False Then
            ' Read straight after the failed call; casting to ErrCode shows a member name, or the
            ' bare number when no member matches.
            Dim _errorvalue As UInt32 = PACNET.ErrHandling.GetLastError()
            MessageBox.Show(CType(_errorvalue, PACNET.ErrCode).ToString() + vbLf + "Error Code: 0x" + _errorvalue.ToString("X"))
            Return
        End If
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim _slot As Integer = CInt(Me.cmbSlot.Text)
        Dim _channel As Integer = CInt(Me.txtDOChannel.Text)
        ' Same path as Write, but the value is fixed at zero.
        Dim _rslt As Boolean = PACNET.PAC_IO.WriteDO(0, _slot, _channel, 0)
        If _rslt = False Then
            Dim _errorvalue As UInt32 = PACNET.ErrHandling.GetLastError()
            MessageBox.Show(CType(_errorvalue, PACNET.ErrCode).ToString() + vbLf + "Error Code: 0x" + _errorvalue.ToString("X"))
            Return
        End If
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim _slot As Integer = CInt(Me.cmbSlot.Text)
        Dim _do_channel As Integer = CInt(Me.txtDOChannel.Text)
        Dim _di_channel As Integer = CInt(Me.txtDIChannel.Text)
        Dim _value As UInt32
        ' _value is shown only when ReadDI returns True.
        Dim _rslt As Boolean = PACNET.PAC_IO.ReadDI(0, _slot, _di_channel, _value)
        If _rslt = False Then
            Dim _errorvalue As UInt32 = PACNET.ErrHandling.GetLastError()
            MessageBox.Show(CType(_errorvalue, PACNET.ErrCode).ToString() + vbLf + "Error Code: 0x" + _errorvalue.ToString("X"))
            Return
        Else
            ' Shown as uppercase hex without a prefix, so 255 appears as "FF".
            Me.txtDIValue.Text = _value.ToString("X")
        End If
    End Sub

End Class
