Imports PACNET

Public Class Form1

  Private hPort As IntPtr
  ''' <summary>
  ''' One entry per channel, 0 or 1, holding the start state last requested from this form or read
  ''' from the module.
  ''' </summary>
  Private Shared pwmStartBit(7) As Byte
  Private Shared Byactivated As Boolean = False
  ''' <summary>
  ''' Slot 7 is used until cboSlot changes it.
  ''' </summary>
  Dim slotIndex As Integer = 7
  'save setting to 87k module
  Private Sub btnSavePWM_Click(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles btnSavePWM.Click
    hPort = UART.Open("")
    Dim success As Boolean = PWM.SavePWMConfig(hPort, slotIndex)
    If (success = False) Then
      Dim errorCode As UInteger
      Dim lastError As ErrCode
      errorCode = ErrHandling.GetLastError
      ' The enum name shows the error by name; an undefined code shows as its number.
      lastError = errorCode
      MessageBox.Show(lastError.ToString + _
      vbLf + "Error Code: 0x" + errorCode.ToString("X"))
    End If
    UART.Close(hPort)
  End Sub
  'ReadPWMDI
  Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
    ReadPWM_DIStatus()
  End Sub
  'System sets the check box enable or disable for the first time
  Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
    Byactivated = True
  End Sub
  'Configuration all PWM channel parameters
  Private Sub ConfigPWMSettings(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles btnPWM0.Click, btnPWM1.Click, btnPWM2.Click, btnPWM3.Click, btnPWM4.Click, btnPWM5.Click, btnPWM6.Click, btnPWM7.Click
    Dim Index As Short = 0
    ' The Tag holds the channel number 0 to 7, which indexes the eight-control arrays.
    Index = Short.Parse(CType(sender, Button).Tag.ToString())
    Dim success As Boolean = False
    Dim TXTCnts() As TextBox = {txtCnt0, txtCnt1, txtCnt2, txtCnt3, _
                                txtCnt4, txtCnt5, txtCnt6, txtCnt7}
    Dim txtHzs() As TextBox = {txtHz0, txtHz1, txtHz2, txtHz3, _
                               txtHz4, txtHz5, txtHz6, txtHz7}
    Dim txtDuty() As TextBox = {txtDuty0, txtDuty1, txtDuty2, txtDuty3, _
                                txtDuty4, txtDuty5, txtDuty6, txtDuty7}
    Dim cboModes() As ComboBox = {cboMode0, cboMode1, cboMode2, cboMode3, _
                                  cboMode4, cboMode5, cboMode6, cboMode7}
    'Step 1:Set PWM Frequency
    hPort = UART.Open("")
    Try
      ' Convert.ToUInt32 throws on empty or non-numeric text; Finally still closes the port.
      success = PWM.SetPWMFrequency(hPort, slotIndex, Index, Convert.ToUInt32(txtHzs(Index).Text))
      ' A failed step shows the error and sends none of the steps after it.
      If (success = False) Then
        Dim errorCode As UInteger
        Dim lastError As ErrCode
        errorCode = ErrHandling.GetLastError
        lastError = errorCode
        MessageBox.Show(lastError.ToString + vbLf + "Error Code: 0x" + errorCode.ToString("X"))
      Else
        'Step 2:Set PWM Duty Cycle
        success = PWM.SetPWMDuty(hPort, slotIndex, Index, Convert.ToSingle(txtDuty(Index).Text))

        'Step 3:Set PWM Pulse Count
        If success Then success = PWM.SetPWMPulseCount(hPort, slotIndex, Index, Convert.ToInt32(TXTCnts(Index).Text))

        'Step 4:Set PWM Mode
        If success Then success = PWM.SetPWMMode(hPort, slotIndex, Index, CShort(cboModes(Index).SelectedIndex))
        If (success = False) Then
          Dim errorCode As UInteger = ErrHandling.GetLastError
          MessageBox.Show(CType(errorCode, ErrCode).ToString + vbLf + "Error Code: 0x" + errorCode.ToString("X"))
        End If

        ' The read-back uses the port opened above, so it must run before UART.Close.
        GetPWMConfig(Index)
      End If
    Finally
      UART.Close(hPort)
    End Try
  End Sub
  'Read all of the PWM parameters into the labels
  Private Sub GetPWMConfig(ByVal chIndex As Short)
    ' This uses hPort as opened by the caller and does not open or close the port itself.
    Dim TXTCnts() As TextBox = {txtCnt0, txtCnt1, txtCnt2, txtCnt3, _
                                txtCnt4, txtCnt5, txtCnt6, txtCnt7}
    Dim txtHzs() As TextBox = {txtHz0, txtHz1, txtHz2, txtHz3, _
                               txtHz4, txtHz5, txtHz6, txtHz7}
    Dim txtDuty() As TextBox = {txtDuty0, txtDuty1, txtDuty2, txtDuty3, _
                                txtDuty4, txtDuty5, txtDuty6, txtDuty7}
    Dim cboModes() As ComboBox = {cboMode0, cboMode1, cboMode2, cboMode3, _
                                  cboMode4, cboMode5, cboMode6, cboMode7}
    Dim pFreq As UInteger = 0
    Dim success As Boolean = False
    'Step 1:Get the PWM Frequency and read into the label
    success = PWM.GetPWMFrequency(hPort, slotIndex, chIndex, pFreq)
    If (success = False) Then
      Dim errorCode As UInteger
      Dim lastError As ErrCode
      errorCode = ErrHandling.GetLastError
      lastError = errorCode
      MessageBox.Show(lastError.ToString + vbLf + "Error Code: 0x" + errorCode.ToString("X"))
      ' On failure the other boxes keep the values typed in.
      Exit Sub
    Else
      txtHzs(chIndex).Text = pFreq.ToString
    End If
    'Step 2:Get the PWM Duty Cycle and read into the label
    Dim Duty As Single = 0
    success = PWM.GetPWMDuty(hPort, slotIndex, chIndex, Duty)
    ' For example, 50 shows as "50.0" and 7.5 as "07.5". A failed read keeps the box as it is.
    If success Then txtDuty(chIndex).Text = String.Format("{0:00.0}", Duty)

    'Step 3:Get the PWM Pulse Count and read into the label
    Dim pulseCount As Integer = 0
    success = PWM.GetPWMPulseCount(hPort, slotIndex, chIndex, pulseCount)
    If success Then TXTCnts(chIndex).Text = pulseCount.ToString

    'Step 4:Get PWM Mode
    Dim mode As Integer = 0
    success = PWM.GetPWMMode(hPort, slotIndex, chIndex, mode)
    ' Mode 0 selects "Burst Count" and 1 selects "Continuos", the same mapping used by SetPWMMode.
    If success Then cboModes(chIndex).SelectedIndex = mode

  End Sub
  'Set PWM Enable
  Private Sub EnablePWM(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles ckEnPWM7.CheckStateChanged, ckEnPWM6.CheckStateChanged, _
                                                                 ckEnPWM5.CheckStateChanged, ckEnPWM4.CheckStateChanged, _
                                                                 ckEnPWM3.CheckStateChanged, ckEnPWM2.CheckStateChanged, _
                                                                 ckEnPWM1.CheckStateChanged, ckEnPWM0.CheckStateChanged
    ' Check changes made before the form is first activated are not sent to the module.
    If Byactivated = False Then
      Exit Sub
    End If
    Dim Index As Short = 0
    Index = Short.Parse(CType(sender, CheckBox).Tag.ToString())
    Dim success As Boolean = False
    Dim check As CheckBox = CType(sender, CheckBox)
    Dim Data As Short = 0
    If check.Checked Then
      pwmStartBit(Index) = 1
    Else
      pwmStartBit(Index) = 0
    End If
    Dim i As Integer = 0
    While i < 8
      ' Bit i of Data is set when channel i is checked. For example, channels 0 and 2 give 1 + 4 =
      ' 5. The whole mask is sent each time, so the other channels keep their last requested
      ' state.
      Data += pwmStartBit(i) << i
      i += 1
    End While
    hPort = UART.Open("")
    success = PWM.SetPWMStart(hPort, slotIndex, Data)
    If (success = False) Then
      Dim errorCode As UInteger
      Dim lastError As ErrCode
      errorCode = ErrHandling.GetLastError
      lastError = errorCode
      MessageBox.Show(lastError.ToString + _
      vbLf + "Error Code: 0x" + errorCode.ToString("X"))
    End If
    UART.Close(hPort)
  End Sub
  'Read PWM and DI status.
  Private Sub ReadPWM_DIStatus()
    Dim lbDIs() As Label = {lbDI0, lbDI1, lbDI2, lbDI3, _
                            lbDI4, lbDI5, lbDI6, lbDI7}
    Dim lbPWMs() As Label = {pwm0, pwm1, pwm2, pwm3, _
                             pwm4, pwm5, pwm6, pwm7}
    Dim CheckBox() As CheckBox = {ckEnPWM0, ckEnPWM1, ckEnPWM2, ckEnPWM3, _
                                  ckEnPWM4, ckEnPWM5, ckEnPWM6, ckEnPWM7}
    Dim PWMStartStatus(7) As Byte
    Dim DIStatus(7) As Byte
    Dim success As Boolean = False
    hPort = UART.Open("")
    success = PWM.GetPWMDIOStatus(hPort, slotIndex, PWMStartStatus, DIStatus)
    ' The status arrays are already filled, so the port is closed before the labels are updated.
    UART.Close(hPort)
    If (success = False) Then
      Dim errorCode As UInteger
      Dim lastError As ErrCode
      errorCode = ErrHandling.GetLastError
      lastError = errorCode
      MessageBox.Show(lastError.ToString + _
      vbLf + "Error Code: 0x" + errorCode.ToString("X"))
    Else
      Dim i As Integer = 0
      While i < 8
        ' The mask sent by EnablePWM starts from the channels the module runs.
        pwmStartBit(i) = PWMStartStatus(i)
        If PWMStartStatus(i) = 1 Then
          lbPWMs(i).Text = "ON"
          lbPWMs(i).BackColor = Color.Red
          ' Byactivated is cleared while Checked is set so EnablePWM exits early, and showing the
          ' read status sends no start command back to the module.
          Byactivated = False
          CheckBox(i).Checked = True
          Byactivated = True
        Else
          lbPWMs(i).Text = "OFF"
          lbPWMs(i).BackColor = Color.Gray
          Byactivated = False
          CheckBox(i).Checked = False
          Byactivated = True
        End If
        If DIStatus(i) = 1 Then
          lbDIs(i).Text = "ON"
          lbDIs(i).BackColor = Color.Green
        Else
          lbDIs(i).Text = "OFF"
          lbDIs(i).BackColor = Color.Gray
        End If
        i += 1
      End While
    End If
  End Sub
  'Change Slot
  Private Sub cboSlot_SelectedIndexChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                            Handles cboSlot.SelectedIndexChanged
    ' The items are "0" to "7" in order, so the index equals the slot number.
    slotIndex = cboSlot.SelectedIndex
  End Sub
End Class
