' A Windows form that works the watchdog of an I/O module in a chosen slot through PACNET. Each
' button reads the slot, opens a UART handle with an empty port name and makes one PAC_IO call:
' set the timeout, read it back, reset or refresh. On failure it shows the error, then it closes
' the handle and starts Timer1. Each tick then polls the module's last output source for the slot
' held in iSlot.
Imports PACNET

Public Class Form1
    ''' <summary>
    ''' Slot number set by GetTxtValue on each button press; Timer1_Tick reuses it, so a new combo
    ''' choice reaches the timer only after a button press.
    ''' </summary>
    Dim iSlot As Integer
    Dim iCurrentCh As Integer
    Dim iTotalCh As Integer
    Dim fValue As Single

    Sub btnCfgWDT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCfgWDT.Click
        Dim hUART As IntPtr
        Dim iTimeout As Integer

        Call GetTxtValue()

        iTimeout = 0
        ' Non-numeric text makes Convert.ToInt32 throw here, before any handle is opened.
        iTimeout = Convert.ToInt32(txtbWTDTimeout.Text)

        hUART = UART.Open("")

        ' Passes 1 as the third argument and 0 as the flags, with the timeout taken from the text
        ' box.
        If PAC_IO.SetModuleWDTConfig(hUART, iSlot, 1, iTimeout, 0) = False Then

            Dim ulErrCode As UInteger
            ulErrCode = ErrHandling.GetLastError()
            ' The code is cast to ErrCode for a readable name, then also shown in hex, e.g. 255 as
            ' "0xFF".
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + vbLf + "Error Code: 0x" + ulErrCode.ToString("X"))

        End If
        UART.Close(hUART)

        Timer1.Enabled = True

    End Sub

    Sub btnGetWDT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetWDT.Click
        Dim hUART As IntPtr
        Dim iTimeout As Integer
        Dim iFlags As Integer

        Call GetTxtValue()

        iTimeout = 0
        iFlags = 0
        Dim iWDTStatus As Short
        iWDTStatus = 0

        hUART = UART.Open("")

        If PAC_IO.GetModuleWDTConfig(hUART, iSlot, iWDTStatus, iTimeout, iFlags) = False Then
            Dim ulErrCode As UInteger
            ulErrCode = ErrHandling.GetLastError()
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + vbLf + "Error Code: 0x" + ulErrCode.ToString("X"))

        Else
            ' A failed read leaves the box as it is.
            txtbWTDTimeout.Text = iTimeout.ToString()
        End If

        UART.Close(hUART)

        Timer1.Enabled = True

    End Sub

    Sub btnRestWDT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestWDT.Click
        Dim hUART As IntPtr

        Call GetTxtValue()

        hUART = UART.Open("")

        If PAC_IO.ResetModuleWDT(hUART, iSlot) = False Then
            Dim ulErrCode As UInteger
            ulErrCode = ErrHandling.GetLastError()
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + vbLf + "Error Code: 0x" + ulErrCode.ToString("X"))

        End If
        UART.Close(hUART)

        Timer1.Enabled = True

    End Sub

    Sub btnRefreshWDT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshWDT.Click
        Dim hUART As IntPtr

        Call GetTxtValue()

        hUART = UART.Open("")

        If PAC_IO.RefreshModuleWDT(hUART, iSlot) = False Then
            Dim ulErrCode As UInteger
            ulErrCode = ErrHandling.GetLastError()
            MessageBox.Show(CType(ulErrCode, ErrCode).ToString() + vbLf + "Error Code: 0x" + ulErrCode.ToString("X"))

        End If
        UART.Close(hUART)

        Timer1.Enabled = True

    End Sub

    Private Sub GetTxtValue()
        ' Throws if the combo text is not a whole number.
        iSlot = Convert.ToInt32(cmbDOSlot.Text)
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts on the second entry of the combo box.
        cmbDOSlot.SelectedIndex = 1

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim iWDTSource As Short
        Dim hUART As IntPtr
        hUART = UART.Open("")

        iWDTSource = PAC_IO.GetModuleLastOutputSource(hUART, iSlot)

        UART.Close(hUART)

        ' Any other value, such as 1, leaves TextBox1 showing its previous text.
        If iWDTSource = 0 Then
            TextBox1.Text = "Disable"
        ElseIf iWDTSource = 2 Then
            TextBox1.Text = "Enable"
        ElseIf iWDTSource = -1 Then
            TextBox1.Text = "CMD Time Out"
        End If

    End Sub

End Class
