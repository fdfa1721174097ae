Imports PACNET
''' <summary>
''' Test form for one digital output module. Blue buttons (Button1 to Button7) repeat the plain DO
''' actions through the _MF command set.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Slot, channel count and output value are set only by GetTextValue and are refreshed on each
    ''' click.
    ''' </summary>
    Private iSlot As Integer
    Private iTotalCh As Integer
    Private lDO_Value As UInt32

    ''' <summary>
    ''' Like every handler, this opens the port, issues one command, reports any failure, and closes
    ''' the port again. No handle is kept between clicks.
    ''' </summary>
    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        GetTextValue()
        'Open communication and retrieve a handle

        Dim pnHandle As IntPtr = UART.Open("")



        'Call the main command
        Dim bRet As Boolean = PAC_IO.WriteDO(pnHandle, iSlot, iTotalCh, lDO_Value)
        'Check for Errors


        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()

            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        GetTextValue()
        Dim returnVal As UInt32 = 0
        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.ReadDO(pnHandle, iSlot, iTotalCh, returnVal)

        ' CType to ErrCode and then ToString shows the enum name. If the code has no matching
        ' member, ToString prints the number instead, and the hex form follows it.
        If Not bRet Then

            'Call failed, retreive the last error code from the driver

            Dim nErr As UInt32 = ErrHandling.GetLastError()

            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
        ' This is written even when ReadDO failed, so the box then shows 0 unless the driver
        ' changed returnVal. "x" gives lowercase hex without leading zeros, so 0x00FF shows as
        ' "ff".
        txtRead.Text = "ReadDO(HEX): " & returnVal.ToString("x")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        ' Clear is simply a write of 0 to every output of the slot.
        Dim bRet As Boolean = PAC_IO.WriteDO(pnHandle, iSlot, iTotalCh, 0)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
        ' The value box is reset whether or not the write succeeded. A following Write DO click
        ' then sends 0.
        txtValue.Text = "0"
    End Sub

    Private Sub btnCfgWDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCfgWDT.Click
        GetTextValue()
        Dim wdtTimeOut As Int32 = 0
        ' The label gives the unit as 0.1 s, so the default 50 means 5 seconds. This parse runs
        ' before the port opens, so bad text throws without leaving a handle.
        wdtTimeOut = Convert.ToInt32(txtbWTDTimeout.Text)
        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.SetModuleWDTConfig(pnHandle, iSlot, 1, wdtTimeOut, 0)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication   
        UART.Close(pnHandle)
    End Sub

    Private Sub btnGetWDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetWDT.Click
        GetTextValue()
        Dim wdtTimeOut As Int32 = 0
        Dim wdtParam As Int32 = 0
        Dim sCmd As Int16 = 0
        Dim pnHandle As IntPtr = UART.Open("")
        ' Only the timeout is shown. sCmd and wdtParam are filled by the driver but not displayed.
        Dim bRet As Boolean = PAC_IO.GetModuleWDTConfig(pnHandle, iSlot, sCmd, wdtTimeOut, wdtParam)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication
        UART.Close(pnHandle)
        ' A failed call leaves the box as it is.
        If bRet Then txtbWTDTimeout.Text = wdtTimeOut.ToString
    End Sub

    ''' <summary>
    ''' Sends the reset for the selected slot. The timeout box is not read here.
    ''' </summary>
    Private Sub btnRestWDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestWDT.Click
        GetTextValue()
        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.ResetModuleWDT(pnHandle, iSlot)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
    End Sub

    ''' <summary>
    ''' Sends the refresh for the selected slot only. Nothing repeats it automatically.
    ''' </summary>
    Private Sub btnRefreshWDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshWDT.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.RefreshModuleWDT(pnHandle, iSlot)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If

        'close communication
        UART.Close(pnHandle)
    End Sub

    Private Sub btnReadPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadPower.Click
        GetTextValue()
        ' Int64 is used here, while ReadDO uses UInt32. A negative result would print as 16 hex
        ' digits of two's complement.
        Dim Value As Int64 = 0
        Dim bRet As Boolean
        Dim pnHandle As IntPtr = UART.Open("")
        bRet = PAC_IO.ReadModulePowerOnValueDO(pnHandle, iSlot, iTotalCh, Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If

        'close communication
        UART.Close(pnHandle)
        ' Shown even when the call failed. Compare against a fresh write before trusting it.
        txtRead.Text = "Read PowerOn ValueDO(HEX): " & Value.ToString("x")
    End Sub

    Private Sub btnWritePower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWritePower.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.WriteModulePowerOnValueDO(pnHandle, iSlot, iTotalCh, lDO_Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication
        UART.Close(pnHandle)
    End Sub

    Private Sub btnReadSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadSafe.Click
        GetTextValue()
        Dim Value As Int64 = 0
        Dim bRet As Boolean
        Dim pnHandle As IntPtr = UART.Open("")
        bRet = PAC_IO.ReadModuleSafeValueDO(pnHandle, iSlot, iTotalCh, Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If

        'close communication
        UART.Close(pnHandle)
        ' Shown even when the call failed. In that case it holds 0 unless the driver wrote Value.
        txtRead.Text = "Read Safe ValueDO(HEX): " & Value.ToString("x")
    End Sub

    Private Sub btnWriteSafe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteSafe.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.WriteModuleSafeValueDO(pnHandle, iSlot, iTotalCh, lDO_Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication
        UART.Close(pnHandle)
    End Sub
    ''' <summary>
    ''' Parses all three inputs on every click, even for actions that ignore some of them. A non-hex
    ''' value in the value box therefore also stops Read, WDT and power-on reads. Convert throws on
    ''' bad text before UART.Open runs, so no handle is left open.
    ''' </summary>
    Private Sub GetTextValue()
        iSlot = Convert.ToInt32(cmbSlot.Text)
        ' The value box is read as base 16, so the default "ffff" becomes 65535 (0xFFFF).
        lDO_Value = Convert.ToUInt32(txtValue.Text, 16)
        iTotalCh = Convert.ToInt32(txtChannels.Text)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 3 is the item "3", so slot 3 is preselected. The list holds slots 0 to 7.
        Me.cmbSlot.SelectedIndex = 3
    End Sub
    ''' <summary>
    ''' Alternate-command counterpart of btnRead_Click, with the same display and the same failure
    ''' behaviour.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GetTextValue()
        Dim returnVal As UInt32 = 0
        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.ReadDO_MF(pnHandle, iSlot, iTotalCh, returnVal)

        If Not bRet Then

            'Call failed, retreive the last error code from the driver

            Dim nErr As UInt32 = ErrHandling.GetLastError()

            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
        ' Uses the same prefix as the plain read, so the box does not say which command set
        ' produced it.
        txtRead.Text = "ReadDO(HEX): " & returnVal.ToString("x")
    End Sub

    ''' <summary>
    ''' Alternate-command counterpart of btnWrite_Click.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        GetTextValue()

        'Open communication and retrieve a handle

        Dim pnHandle As IntPtr = UART.Open("")



        'Call the main command
        Dim bRet As Boolean = PAC_IO.WriteDO_MF(pnHandle, iSlot, iTotalCh, lDO_Value)
        'Check for Errors


        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()

            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
    End Sub

    ''' <summary>
    ''' Alternate-command counterpart of btnClear_Click. Like it, this resets the value box to "0"
    ''' regardless of the result.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.WriteDO_MF(pnHandle, iSlot, iTotalCh, 0)

        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user

            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication 
        UART.Close(pnHandle)
        txtValue.Text = "0"
    End Sub

    ''' <summary>
    ''' Alternate-command counterpart of btnReadPower_Click.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GetTextValue()
        Dim Value As Int64 = 0
        Dim bRet As Boolean
        Dim pnHandle As IntPtr = UART.Open("")
        bRet = PAC_IO.ReadModulePowerOnValueDO_MF(pnHandle, iSlot, iTotalCh, Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If

        'close communication 
        UART.Close(pnHandle)
        txtRead.Text = "Read PowerOn ValueDO(HEX): " & Value.ToString("x")
    End Sub

    ''' <summary>
    ''' Alternate-command counterpart of btnWritePower_Click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.WriteModulePowerOnValueDO_MF(pnHandle, iSlot, iTotalCh, lDO_Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication
        UART.Close(pnHandle)
    End Sub
    ''' <summary>
    ''' Alternate-command counterpart of btnReadSafe_Click.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GetTextValue()
        Dim Value As Int64 = 0
        Dim bRet As Boolean
        Dim pnHandle As IntPtr = UART.Open("")
        bRet = PAC_IO.ReadModuleSafeValueDO_MF(pnHandle, iSlot, iTotalCh, Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If

        'close communication
        UART.Close(pnHandle)
        txtRead.Text = "Read Safe ValueDO(HEX): " & Value.ToString("x")
    End Sub

    ''' <summary>
    ''' Alternate-command counterpart of btnWriteSafe_Click.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        GetTextValue()

        Dim pnHandle As IntPtr = UART.Open("")
        Dim bRet As Boolean = PAC_IO.WriteModuleSafeValueDO_MF(pnHandle, iSlot, iTotalCh, lDO_Value)
        If Not bRet Then
            'Call failed, retreive the last error code from the driver
            Dim nErr As UInt32 = ErrHandling.GetLastError()
            'Show a message to the user
            MessageBox.Show(CType(nErr, ErrCode).ToString() & vbLf & "Error Code: 0x" & nErr.ToString("X"))
        End If
        'close communication
        UART.Close(pnHandle)
    End Sub
End Class
