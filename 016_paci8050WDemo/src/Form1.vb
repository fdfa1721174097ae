' Shows and drives one 16-channel digital I/O module in a chosen slot through the pac8050W calls
' of pac_i8050WNet. The slot field is set from the combo box and is the only state shared by every
' hardware call. A timer polls the input word and paints one picture per channel. Per-channel
' config boxes set or clear one bit of a 16-bit configuration word, and per-channel output boxes
' set or clear one bit of a 16-bit output word. Each of these writes reads the whole word, changes
' one bit and writes it back. A checked config box hides that channel's input picture, removes it
' from polling and enables its output box.
#Region "Using directives"
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports pac_i8050WNet
#End Region

Public Partial Class Form1
	Inherits Form

	''' <summary>
	''' Runs the message loop on the My.Forms default instance, so the form is created on that first
	''' access rather than by an explicit New here.
	''' </summary>
	Public Shared Sub Main()
		Application.Run(My.Forms.Form1)
	End Sub

	Public Sub New()
		' The InitializeComponent() call is required for Windows Forms designer support.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Slot number passed to every pac8050W call. It starts at 0 and is replaced from the combo box
	''' text whenever the selection changes, including the selection made in Form1_Load.
	''' </summary>
	Dim slot As Byte = 0

	Private Sub btnBasicInfor_Click(sender As Object, e As EventArgs) Handles btnBasicInfor.Click
		Dim ver As UInt16 = pac8050W.GetFirmwareVersion(slot)
		Dim Libver As UInt16 = pac8050W.GetLibVersion()
		Dim NetVer As String = pac8050W.GetNetVersion()

		' Firmware version is shown in decimal and the library version in hexadecimal without a
		' prefix, so a Libver of &H0105 (261) appears as 105. vbLf separates the three lines in
		' the label.
		lblShowInfor.Text = "Firmware(lattice) version: " + ver.ToString() + vbLf + "Library version: " + Convert.ToString(CInt(Libver), 16) + vbLf + _
		"Net version:" + NetVer

	End Sub

	Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' The timer starts before the slot is chosen, but Tick is dispatched on the UI thread, so
		' no tick runs until Load returns and the slot has been set.
		timerDI.Enabled = True
		' When the box starts with no selection, moving from -1 to 0 raises SelectedIndexChanged,
		' which sets slot from the first item.
		cmbSlot.SelectedIndex = 0
	End Sub

	Private Sub cmbSlot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSlot.SelectedIndexChanged
		' The item text must parse as a whole number from 0 to 255. Otherwise Convert.ToByte
		' throws FormatException or OverflowException and slot keeps its old value.
		slot = Convert.ToByte(cmbSlot.SelectedItem.ToString())
	End Sub


	''' <summary>
	''' Each polled channel n is tested with mask 1 &lt;&lt; n, for example &amp;H0400 for channel
	''' 10. A nonzero result shows imageList1.Images(1) and zero shows Images(0). UDIO_DI16 is
	''' called separately per channel, so one tick may read the inputs up to 16 times.
	''' </summary>
	Private Sub timerDI_Tick(sender As Object, e As EventArgs) Handles timerDI.Tick
		' A checked config box skips the channel, leaving its hidden picture at whatever it last
		' showed.
		If chkDO0_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0001) > 0 Then
				ptbDI0.Image = imageList1.Images(1)
			Else
				ptbDI0.Image = imageList1.Images(0)
			End If
		End If
		If chkDO1_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0002) > 0 Then
				ptbDI1.Image = imageList1.Images(1)
			Else
				ptbDI1.Image = imageList1.Images(0)
			End If
		End If
		If chkDO2_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0004) > 0 Then
				ptbDI2.Image = imageList1.Images(1)
			Else
				ptbDI2.Image = imageList1.Images(0)
			End If
		End If
		If chkDO3_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0008) > 0 Then
				ptbDI3.Image = imageList1.Images(1)
			Else
				ptbDI3.Image = imageList1.Images(0)
			End If
		End If
		If chkDO4_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0010) > 0 Then
				ptbDI4.Image = imageList1.Images(1)
			Else
				ptbDI4.Image = imageList1.Images(0)
			End If
		End If
		If chkDO5_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0020) > 0 Then
				ptbDI5.Image = imageList1.Images(1)
			Else
				ptbDI5.Image = imageList1.Images(0)
			End If
		End If
		If chkDO6_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0040) > 0 Then
				ptbDI6.Image = imageList1.Images(1)
			Else
				ptbDI6.Image = imageList1.Images(0)
			End If
		End If
		If chkDO7_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0080) > 0 Then
				ptbDI7.Image = imageList1.Images(1)
			Else
				ptbDI7.Image = imageList1.Images(0)
			End If
		End If
		If chkDO8_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0100) > 0 Then
				ptbDI8.Image = imageList1.Images(1)
			Else
				ptbDI8.Image = imageList1.Images(0)
			End If
		End If
		If chkDO9_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0200) > 0 Then
				ptbDI9.Image = imageList1.Images(1)
			Else
				ptbDI9.Image = imageList1.Images(0)
			End If
		End If
		If chkDO10_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0400) > 0 Then
				ptbDI10.Image = imageList1.Images(1)
			Else
				ptbDI10.Image = imageList1.Images(0)
			End If
		End If
		If chkDO11_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H0800) > 0 Then
				ptbDI11.Image = imageList1.Images(1)
			Else
				ptbDI11.Image = imageList1.Images(0)
			End If
		End If
		If chkDO12_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H1000) > 0 Then
				ptbDI12.Image = imageList1.Images(1)
			Else
				ptbDI12.Image = imageList1.Images(0)
			End If
		End If
		If chkDO13_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H2000) > 0 Then
				ptbDI13.Image = imageList1.Images(1)
			Else
				ptbDI13.Image = imageList1.Images(0)
			End If
		End If
		If chkDO14_Config.Checked = False Then
			If (pac8050W.UDIO_DI16(slot) And &H4000) > 0 Then
				ptbDI14.Image = imageList1.Images(1)
			Else
				ptbDI14.Image = imageList1.Images(0)
			End If
		End If
		If chkDO15_Config.Checked = False Then
			' &H8000 is the top bit, channel 15. As a VB Integer literal it is the positive value
			' 32768, so the > 0 test treats it like the lower masks.
			If (pac8050W.UDIO_DI16(slot) And &H8000) > 0 Then
				ptbDI15.Image = imageList1.Images(1)
			Else
				ptbDI15.Image = imageList1.Images(0)
			End If
		End If
	End Sub

	''' <summary>
	''' Sets (bitvlaue 1) or clears (bitvlaue 0) bit ch of the configuration word by
	''' read-modify-write, leaving the other 15 bits as read. A ch outside 0..15, or any other
	''' bitvlaue, makes no hardware call. Example: a read of &amp;H0005 with ch 3 and bitvlaue 1
	''' writes &amp;H000D, while the same read with ch 0 and bitvlaue 0 writes &amp;H0004. The slot
	''' parameter shadows the field, and callers pass the field.
	''' </summary>
	Private Sub DO_Config(slot As Byte, ch As Int32, bitvlaue As Int32)
		Dim config_weite As Int32
		If (ch >= 0 AndAlso ch < 16) Then
			If bitvlaue = 1 Then
				config_weite = pac8050W.UDIO_ReadConfig_16(slot)
				config_weite = config_weite Or (1 << ch)
				pac8050W.UDIO_WriteConfig_16(slot, CUShort(config_weite))
			ElseIf bitvlaue = 0 Then
				config_weite = pac8050W.UDIO_ReadConfig_16(slot)
				' Not(1 << ch) is a negative Int32 mask with only bit ch clear. And-ing it with a
				' read value that fits in 16 bits keeps the result non-negative and within 16
				' bits, so CUShort does not overflow.
				config_weite = config_weite And Not(1 << ch)
				pac8050W.UDIO_WriteConfig_16(slot, CUShort(config_weite))
			End If
		End If
	End Sub

	''' <summary>
	''' Checking the box sets the channel's config bit, hides its input picture and enables its
	''' output box. Unchecking clears the bit, shows the picture and disables the output box,
	''' without changing that box's Checked state or the output word. The handlers for channels 1 to
	''' 15 repeat this with their own channel number.
	''' </summary>
	Private Sub chkDO0_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO0_Config.CheckedChanged
		If chkDO0_Config.Checked = True Then
			DO_Config(slot, 0, 1)
			ptbDI0.Visible = False
			chkDO0.Enabled = True
		Else
			DO_Config(slot, 0, 0)
			ptbDI0.Visible = True
			chkDO0.Enabled = False
		End If
	End Sub

	Private Sub chkDO1_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO1_Config.CheckedChanged
		If chkDO1_Config.Checked = True Then
			DO_Config(slot, 1, 1)
			ptbDI1.Visible = False
			chkDO1.Enabled = True
		Else
			DO_Config(slot, 1, 0)
			ptbDI1.Visible = True
			chkDO1.Enabled = False
		End If
	End Sub

	Private Sub chkDO2_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO2_Config.CheckedChanged
		If chkDO2_Config.Checked = True Then
			DO_Config(slot, 2, 1)
			ptbDI2.Visible = False
			chkDO2.Enabled = True
		Else
			DO_Config(slot, 2, 0)
			ptbDI2.Visible = True
			chkDO2.Enabled = False
		End If
	End Sub

	Private Sub chkDO3_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO3_Config.CheckedChanged
		If chkDO3_Config.Checked = True Then
			DO_Config(slot, 3, 1)
			ptbDI3.Visible = False
			chkDO3.Enabled = True
		Else
			DO_Config(slot, 3, 0)
			ptbDI3.Visible = True
			chkDO3.Enabled = False
		End If
	End Sub

	Private Sub chkDO4_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO4_Config.CheckedChanged
		If chkDO4_Config.Checked = True Then
			DO_Config(slot, 4, 1)
			ptbDI4.Visible = False
			chkDO4.Enabled = True
		Else
			DO_Config(slot, 4, 0)
			ptbDI4.Visible = True
			chkDO4.Enabled = False
		End If
	End Sub

	Private Sub chkDO5_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO5_Config.CheckedChanged
		If chkDO5_Config.Checked = True Then
			DO_Config(slot, 5, 1)
			ptbDI5.Visible = False
			chkDO5.Enabled = True
		Else
			DO_Config(slot, 5, 0)
			ptbDI5.Visible = True
			chkDO5.Enabled = False
		End If
	End Sub

	Private Sub chkDO6_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO6_Config.CheckedChanged
		If chkDO6_Config.Checked = True Then
			DO_Config(slot, 6, 1)
			ptbDI6.Visible = False
			chkDO6.Enabled = True
		Else
			DO_Config(slot, 6, 0)
			ptbDI6.Visible = True
			chkDO6.Enabled = False
		End If
	End Sub

	Private Sub chkDO7_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO7_Config.CheckedChanged
		If chkDO7_Config.Checked = True Then
			DO_Config(slot, 7, 1)
			ptbDI7.Visible = False
			chkDO7.Enabled = True
		Else
			DO_Config(slot, 7, 0)
			ptbDI7.Visible = True
			chkDO7.Enabled = False
		End If
	End Sub
	
	Private Sub chkDO8_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO8_Config.CheckedChanged
		If chkDO8_Config.Checked = True Then
			DO_Config(slot, 8, 1)
			ptbDI8.Visible = False
			chkDO8.Enabled = True
		Else
			DO_Config(slot, 8, 0)
			ptbDI8.Visible = True
			chkDO8.Enabled = False
		End If
	End Sub

	Private Sub chkDO9_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO9_Config.CheckedChanged
		If chkDO9_Config.Checked = True Then
			DO_Config(slot, 9, 1)
			ptbDI9.Visible = False
			chkDO9.Enabled = True
		Else
			DO_Config(slot, 9, 0)
			ptbDI9.Visible = True
			chkDO9.Enabled = False
		End If
	End Sub

	Private Sub chkDO10_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO10_Config.CheckedChanged
		If chkDO10_Config.Checked = True Then
			DO_Config(slot, 10, 1)
			ptbDI10.Visible = False
			chkDO10.Enabled = True
		Else
			DO_Config(slot, 10, 0)
			ptbDI10.Visible = True
			chkDO10.Enabled = False
		End If
	End Sub

	Private Sub chkDO11_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO11_Config.CheckedChanged
		If chkDO11_Config.Checked = True Then
			DO_Config(slot, 11, 1)
			ptbDI11.Visible = False
			chkDO11.Enabled = True
		Else
			DO_Config(slot, 11, 0)
			ptbDI11.Visible = True
			chkDO11.Enabled = False
		End If
	End Sub

	Private Sub chkDO12_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO12_Config.CheckedChanged
		If chkDO12_Config.Checked = True Then
			DO_Config(slot, 12, 1)
			ptbDI12.Visible = False
			chkDO12.Enabled = True
		Else
			DO_Config(slot, 12, 0)
			ptbDI12.Visible = True
			chkDO12.Enabled = False
		End If
	End Sub

	Private Sub chkDO13_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO13_Config.CheckedChanged
		If chkDO13_Config.Checked = True Then
			DO_Config(slot, 13, 1)
			ptbDI13.Visible = False
			chkDO13.Enabled = True
		Else
			DO_Config(slot, 13, 0)
			ptbDI13.Visible = True
			chkDO13.Enabled = False
		End If
	End Sub

	Private Sub chkDO14_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO14_Config.CheckedChanged
		If chkDO14_Config.Checked = True Then
			DO_Config(slot, 14, 1)
			ptbDI14.Visible = False
			chkDO14.Enabled = True
		Else
			DO_Config(slot, 14, 0)
			ptbDI14.Visible = True
			chkDO14.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Channel 15 maps to 1 &lt;&lt; 15 = 32768 (&amp;H8000) in the configuration word, the largest
	''' mask, which still fits CUShort.
	''' </summary>
	Private Sub chkDO15_Config_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO15_Config.CheckedChanged
		If chkDO15_Config.Checked = True Then
			DO_Config(slot, 15, 1)
			ptbDI15.Visible = False
			chkDO15.Enabled = True
		Else
			DO_Config(slot, 15, 0)
			ptbDI15.Visible = True
			chkDO15.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Setting Checked raises CheckedChanged even from code, so each box that changes does its
	''' own register read and write through DO_Config. Boxes already checked raise no event and
	''' cause no write.
	''' </summary>
	Private Sub btnSelectAll_DOConfig_Click(sender As Object, e As EventArgs) Handles btnSelectAll_DOConfig.Click
		chkDO0_Config.Checked = True
		chkDO1_Config.Checked = True
		chkDO2_Config.Checked = True
		chkDO3_Config.Checked = True
		chkDO4_Config.Checked = True
		chkDO5_Config.Checked = True
		chkDO6_Config.Checked = True
		chkDO7_Config.Checked = True
		chkDO8_Config.Checked = True
		chkDO9_Config.Checked = True
		chkDO10_Config.Checked = True
		chkDO11_Config.Checked = True
		chkDO12_Config.Checked = True
		chkDO13_Config.Checked = True
		chkDO14_Config.Checked = True
		chkDO15_Config.Checked = True
	End Sub

	''' <summary>
	''' Each box that goes from checked to unchecked raises its handler, which clears that channel's
	''' config bit and disables its output box. Boxes already clear cause no write.
	''' </summary>
	Private Sub btnClearAll_DOConfig_Click(sender As Object, e As EventArgs) Handles btnClearAll_DOConfig.Click
		chkDO0_Config.Checked = False
		chkDO1_Config.Checked = False
		chkDO2_Config.Checked = False
		chkDO3_Config.Checked = False
		chkDO4_Config.Checked = False
		chkDO5_Config.Checked = False
		chkDO6_Config.Checked = False
		chkDO7_Config.Checked = False
		chkDO8_Config.Checked = False
		chkDO9_Config.Checked = False
		chkDO10_Config.Checked = False
		chkDO11_Config.Checked = False
		chkDO12_Config.Checked = False
		chkDO13_Config.Checked = False
		chkDO14_Config.Checked = False
		chkDO15_Config.Checked = False
	End Sub

	''' <summary>
	''' Read-modify-write of one bit in the output word, keeping the other 15 bits as read. The word
	''' is read before the range check, so an out-of-range channel costs a read but no write.
	''' Example: a read of &amp;H00F0 with channel 2 and bitvalue 1 writes &amp;H00F4, while the
	''' same read with channel 4 and bitvalue 0 writes &amp;H00E0.
	''' </summary>
	Private Sub pac_i8050W_UDIO_WriteDOBit16(slot As Byte, channel As Int32, bitvalue As Int32)
		Dim data As UInt16 = pac8050W.UDIO_ReadDO16(slot)
		Dim write_data As Int32
		If (channel >= 0 AndAlso channel < 16) Then
			If bitvalue = 1 Then
				write_data = data Or (1 << channel)
				pac8050W.UDIO_WriteDO16(slot, CUShort(write_data))
			ElseIf bitvalue = 0 Then

				write_data = data And Not(1 << channel)
				pac8050W.UDIO_WriteDO16(slot, CUShort(write_data))
			End If
		End If
	End Sub
	''' <summary>
	''' Repeats the channel and value checks and forwards a literal 1 or 0, so only channels 0..15
	''' with values 0 or 1 reach the output write.
	''' </summary>
	Private Sub DO_Bit(slot As Byte, ch As Int32, bitvalue As Int32)
		If (ch >= 0 AndAlso ch < 16) Then
			If bitvalue = 1 Then
				pac_i8050W_UDIO_WriteDOBit16(slot, ch, 1)
			ElseIf bitvalue = 0 Then
				pac_i8050W_UDIO_WriteDOBit16(slot, ch, 0)
			End If
		End If
	End Sub
	''' <summary>
	''' Maps the box's Checked state to the channel's output bit, writing 1 when checked and 0 when
	''' unchecked. The output word is read fresh on every call, so bits changed by other boxes in
	''' between are kept. The handlers for channels 1 to 15 repeat this with their own channel
	''' number.
	''' </summary>
	Private Sub chkDO0_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO0.CheckedChanged
		If chkDO0.Checked = True Then
			DO_Bit(slot, 0, 1)
		Else
			DO_Bit(slot, 0, 0)
		End If
	End Sub

	Private Sub chkDO1_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO1.CheckedChanged
		If chkDO1.Checked = True Then
			DO_Bit(slot, 1, 1)
		Else
			DO_Bit(slot, 1, 0)
		End If
	End Sub

	Private Sub chkDO2_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO2.CheckedChanged
		If chkDO2.Checked = True Then
			DO_Bit(slot, 2, 1)
		Else
			DO_Bit(slot, 2, 0)
		End If
	End Sub

	Private Sub chkDO3_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO3.CheckedChanged
		If chkDO3.Checked = True Then
			DO_Bit(slot, 3, 1)
		Else
			DO_Bit(slot, 3, 0)
		End If
	End Sub

	Private Sub chkDO4_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO4.CheckedChanged
		If chkDO4.Checked = True Then
			DO_Bit(slot, 4, 1)
		Else
			DO_Bit(slot, 4, 0)
		End If
	End Sub

	Private Sub chkDO5_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO5.CheckedChanged
		If chkDO5.Checked = True Then
			DO_Bit(slot, 5, 1)
		Else
			DO_Bit(slot, 5, 0)
		End If
	End Sub

	Private Sub chkDO6_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO6.CheckedChanged
		If chkDO6.Checked = True Then
			DO_Bit(slot, 6, 1)
		Else
			DO_Bit(slot, 6, 0)
		End If
	End Sub

	Private Sub chkDO7_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO7.CheckedChanged
		If chkDO7.Checked = True Then
			DO_Bit(slot, 7, 1)
		Else
			DO_Bit(slot, 7, 0)
		End If
	End Sub
	
	Private Sub chkDO8_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO8.CheckedChanged
		If chkDO8.Checked = True Then
			DO_Bit(slot, 8, 1)
		Else
			DO_Bit(slot, 8, 0)
		End If
	End Sub

	Private Sub chkDO9_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO9.CheckedChanged
		If chkDO9.Checked = True Then
			DO_Bit(slot, 9, 1)
		Else
			DO_Bit(slot, 9, 0)
		End If
	End Sub

	Private Sub chkDO10_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO10.CheckedChanged
		If chkDO10.Checked = True Then
			DO_Bit(slot, 10, 1)
		Else
			DO_Bit(slot, 10, 0)
		End If
	End Sub

	Private Sub chkDO11_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO11.CheckedChanged
		If chkDO11.Checked = True Then
			DO_Bit(slot, 11, 1)
		Else
			DO_Bit(slot, 11, 0)
		End If
	End Sub

	Private Sub chkDO12_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO12.CheckedChanged
		If chkDO12.Checked = True Then
			DO_Bit(slot, 12, 1)
		Else
			DO_Bit(slot, 12, 0)
		End If
	End Sub

	Private Sub chkDO13_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO13.CheckedChanged
		If chkDO13.Checked = True Then
			DO_Bit(slot, 13, 1)
		Else
			DO_Bit(slot, 13, 0)
		End If
	End Sub

	Private Sub chkDO14_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO14.CheckedChanged
		If chkDO14.Checked = True Then
			DO_Bit(slot, 14, 1)
		Else
			DO_Bit(slot, 14, 0)
		End If
	End Sub

	''' <summary>
	''' Channel 15 is the top bit of the 16-bit output word, 1 &lt;&lt; 15 = &amp;H8000.
	''' </summary>
	Private Sub chkDO15_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDO15.CheckedChanged
		If chkDO15.Checked = True Then
			DO_Bit(slot, 15, 1)
		Else
			DO_Bit(slot, 15, 0)
		End If
	End Sub

	''' <summary>
	''' Disabled boxes still raise CheckedChanged when set from code. These writes therefore also
	''' reach channels that are currently inputs.
	''' </summary>
	Private Sub btnSelectAll_DOWrite_Click(sender As Object, e As EventArgs) Handles btnSelectAll_DOWrite.Click
		chkDO0.Checked = True
		chkDO1.Checked = True
		chkDO2.Checked = True
		chkDO3.Checked = True
		chkDO4.Checked = True
		chkDO5.Checked = True
		chkDO6.Checked = True
		chkDO7.Checked = True
		chkDO8.Checked = True
		chkDO9.Checked = True
		chkDO10.Checked = True
		chkDO11.Checked = True
		chkDO12.Checked = True
		chkDO13.Checked = True
		chkDO14.Checked = True
		chkDO15.Checked = True
	End Sub

	''' <summary>
	''' Each box that changes clears its own bit by a separate read-modify-write, so up to 16 writes
	''' occur. Boxes already unchecked raise no event, so their bits in the output word are not
	''' touched.
	''' </summary>
	Private Sub btnClearAll_DOWrite_Click(sender As Object, e As EventArgs) Handles btnClearAll_DOWrite.Click
		chkDO0.Checked = False
		chkDO1.Checked = False
		chkDO2.Checked = False
		chkDO3.Checked = False
		chkDO4.Checked = False
		chkDO5.Checked = False
		chkDO6.Checked = False
		chkDO7.Checked = False
		chkDO8.Checked = False
		chkDO9.Checked = False
		chkDO10.Checked = False
		chkDO11.Checked = False
		chkDO12.Checked = False
		chkDO13.Checked = False
		chkDO14.Checked = False
		chkDO15.Checked = False
	End Sub

End Class
