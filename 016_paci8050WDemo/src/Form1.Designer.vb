<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Me.components IsNot Nothing Then
				Me.components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.label19 = New System.Windows.Forms.Label()
		Me.chkDO9_Config = New System.Windows.Forms.CheckBox()
		Me.btnClearAll_DOConfig = New System.Windows.Forms.Button()
		Me.btnSelectAll_DOConfig = New System.Windows.Forms.Button()
		Me.chkDO2_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO1_Config = New System.Windows.Forms.CheckBox()
		Me.panel2 = New System.Windows.Forms.Panel()
		Me.chkDO0_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO12_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO3_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO13_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO14_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO15_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO7_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO8_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO6_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO10_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO5_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO11_Config = New System.Windows.Forms.CheckBox()
		Me.chkDO4_Config = New System.Windows.Forms.CheckBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.chkDO9 = New System.Windows.Forms.CheckBox()
		Me.panel3 = New System.Windows.Forms.Panel()
		Me.label20 = New System.Windows.Forms.Label()
		Me.btnClearAll_DOWrite = New System.Windows.Forms.Button()
		Me.chkDO4 = New System.Windows.Forms.CheckBox()
		Me.btnSelectAll_DOWrite = New System.Windows.Forms.Button()
		Me.chkDO11 = New System.Windows.Forms.CheckBox()
		Me.chkDO5 = New System.Windows.Forms.CheckBox()
		Me.chkDO0 = New System.Windows.Forms.CheckBox()
		Me.chkDO10 = New System.Windows.Forms.CheckBox()
		Me.chkDO12 = New System.Windows.Forms.CheckBox()
		Me.chkDO6 = New System.Windows.Forms.CheckBox()
		Me.chkDO3 = New System.Windows.Forms.CheckBox()
		Me.chkDO8 = New System.Windows.Forms.CheckBox()
		Me.chkDO13 = New System.Windows.Forms.CheckBox()
		Me.chkDO7 = New System.Windows.Forms.CheckBox()
		Me.chkDO2 = New System.Windows.Forms.CheckBox()
		Me.chkDO15 = New System.Windows.Forms.CheckBox()
		Me.chkDO14 = New System.Windows.Forms.CheckBox()
		Me.chkDO1 = New System.Windows.Forms.CheckBox()
		Me.imageList1 = New System.Windows.Forms.ImageList()
		Me.timerDI = New System.Windows.Forms.Timer()
		Me.lblShowInfor = New System.Windows.Forms.Label()
		Me.btnBasicInfor = New System.Windows.Forms.Button()
		Me.label18 = New System.Windows.Forms.Label()
		Me.cmbSlot = New System.Windows.Forms.ComboBox()
		Me.label14 = New System.Windows.Forms.Label()
		Me.label8 = New System.Windows.Forms.Label()
		Me.ptbDI15 = New System.Windows.Forms.PictureBox()
		Me.ptbDI0 = New System.Windows.Forms.PictureBox()
		Me.label15 = New System.Windows.Forms.Label()
		Me.label2 = New System.Windows.Forms.Label()
		Me.ptbDI14 = New System.Windows.Forms.PictureBox()
		Me.ptbDI1 = New System.Windows.Forms.PictureBox()
		Me.label16 = New System.Windows.Forms.Label()
		Me.label3 = New System.Windows.Forms.Label()
		Me.ptbDI13 = New System.Windows.Forms.PictureBox()
		Me.ptbDI2 = New System.Windows.Forms.PictureBox()
		Me.label17 = New System.Windows.Forms.Label()
		Me.label5 = New System.Windows.Forms.Label()
		Me.ptbDI12 = New System.Windows.Forms.PictureBox()
		Me.ptbDI3 = New System.Windows.Forms.PictureBox()
		Me.label10 = New System.Windows.Forms.Label()
		Me.label4 = New System.Windows.Forms.Label()
		Me.ptbDI11 = New System.Windows.Forms.PictureBox()
		Me.panel1 = New System.Windows.Forms.Panel()
		Me.ptbDI4 = New System.Windows.Forms.PictureBox()
		Me.label11 = New System.Windows.Forms.Label()
		Me.label9 = New System.Windows.Forms.Label()
		Me.ptbDI10 = New System.Windows.Forms.PictureBox()
		Me.ptbDI5 = New System.Windows.Forms.PictureBox()
		Me.label12 = New System.Windows.Forms.Label()
		Me.ptbDI6 = New System.Windows.Forms.PictureBox()
		Me.ptbDI9 = New System.Windows.Forms.PictureBox()
		Me.label7 = New System.Windows.Forms.Label()
		Me.label13 = New System.Windows.Forms.Label()
		Me.ptbDI7 = New System.Windows.Forms.PictureBox()
		Me.ptbDI8 = New System.Windows.Forms.PictureBox()
		Me.label6 = New System.Windows.Forms.Label()
		Me.panel2.SuspendLayout()
		Me.panel3.SuspendLayout()
		Me.panel1.SuspendLayout()
		Me.SuspendLayout()
		' 
		' label19
		' 
		Me.label19.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.label19.Location = New System.Drawing.Point(0, 0)
		Me.label19.Name = "label19"
		Me.label19.Size = New System.Drawing.Size(192, 20)
		Me.label19.Text = "Digital Output Configuration"
		' 
		' chkDO9_Config
		' 
		Me.chkDO9_Config.Location = New System.Drawing.Point(80, 75)
		Me.chkDO9_Config.Name = "chkDO9_Config"
		Me.chkDO9_Config.Size = New System.Drawing.Size(64, 20)
		Me.chkDO9_Config.TabIndex = 77
		Me.chkDO9_Config.Text = "DO9"
		' 
		' btnClearAll_DOConfig
		' 
		Me.btnClearAll_DOConfig.Location = New System.Drawing.Point(183, 127)
		Me.btnClearAll_DOConfig.Name = "btnClearAll_DOConfig"
		Me.btnClearAll_DOConfig.Size = New System.Drawing.Size(99, 35)
		Me.btnClearAll_DOConfig.TabIndex = 94
		Me.btnClearAll_DOConfig.Text = "Clear all"
		' 
		' btnSelectAll_DOConfig
		' 
		Me.btnSelectAll_DOConfig.Location = New System.Drawing.Point(9, 127)
		Me.btnSelectAll_DOConfig.Name = "btnSelectAll_DOConfig"
		Me.btnSelectAll_DOConfig.Size = New System.Drawing.Size(99, 35)
		Me.btnSelectAll_DOConfig.TabIndex = 90
		Me.btnSelectAll_DOConfig.Text = "Select all"
		' 
		' chkDO2_Config
		' 
		Me.chkDO2_Config.Location = New System.Drawing.Point(150, 23)
		Me.chkDO2_Config.Name = "chkDO2_Config"
		Me.chkDO2_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO2_Config.TabIndex = 85
		Me.chkDO2_Config.Text = "DO2"
		' 
		' chkDO1_Config
		' 
		Me.chkDO1_Config.Location = New System.Drawing.Point(80, 23)
		Me.chkDO1_Config.Name = "chkDO1_Config"
		Me.chkDO1_Config.Size = New System.Drawing.Size(64, 20)
		Me.chkDO1_Config.TabIndex = 84
		Me.chkDO1_Config.Text = "DO1"
		' 
		' panel2
		' 
		Me.panel2.BackColor = System.Drawing.Color.PaleGoldenrod
		Me.panel2.Controls.Add(Me.label19)
		Me.panel2.Controls.Add(Me.chkDO9_Config)
		Me.panel2.Controls.Add(Me.btnClearAll_DOConfig)
		Me.panel2.Controls.Add(Me.chkDO0_Config)
		Me.panel2.Controls.Add(Me.btnSelectAll_DOConfig)
		Me.panel2.Controls.Add(Me.chkDO12_Config)
		Me.panel2.Controls.Add(Me.chkDO3_Config)
		Me.panel2.Controls.Add(Me.chkDO13_Config)
		Me.panel2.Controls.Add(Me.chkDO2_Config)
		Me.panel2.Controls.Add(Me.chkDO14_Config)
		Me.panel2.Controls.Add(Me.chkDO1_Config)
		Me.panel2.Controls.Add(Me.chkDO15_Config)
		Me.panel2.Controls.Add(Me.chkDO7_Config)
		Me.panel2.Controls.Add(Me.chkDO8_Config)
		Me.panel2.Controls.Add(Me.chkDO6_Config)
		Me.panel2.Controls.Add(Me.chkDO10_Config)
		Me.panel2.Controls.Add(Me.chkDO5_Config)
		Me.panel2.Controls.Add(Me.chkDO11_Config)
		Me.panel2.Controls.Add(Me.chkDO4_Config)
		Me.panel2.Location = New System.Drawing.Point(322, 47)
		Me.panel2.Name = "panel2"
		Me.panel2.Size = New System.Drawing.Size(293, 174)
		' 
		' chkDO0_Config
		' 
		Me.chkDO0_Config.Location = New System.Drawing.Point(9, 23)
		Me.chkDO0_Config.Name = "chkDO0_Config"
		Me.chkDO0_Config.Size = New System.Drawing.Size(60, 20)
		Me.chkDO0_Config.TabIndex = 68
		Me.chkDO0_Config.Text = "DO0"
		' 
		' chkDO12_Config
		' 
		Me.chkDO12_Config.Location = New System.Drawing.Point(9, 101)
		Me.chkDO12_Config.Name = "chkDO12_Config"
		Me.chkDO12_Config.Size = New System.Drawing.Size(65, 20)
		Me.chkDO12_Config.TabIndex = 69
		Me.chkDO12_Config.Text = "DO12"
		' 
		' chkDO3_Config
		' 
		Me.chkDO3_Config.Location = New System.Drawing.Point(219, 23)
		Me.chkDO3_Config.Name = "chkDO3_Config"
		Me.chkDO3_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO3_Config.TabIndex = 86
		Me.chkDO3_Config.Text = "DO3"
		' 
		' chkDO13_Config
		' 
		Me.chkDO13_Config.Location = New System.Drawing.Point(80, 101)
		Me.chkDO13_Config.Name = "chkDO13_Config"
		Me.chkDO13_Config.Size = New System.Drawing.Size(64, 20)
		Me.chkDO13_Config.TabIndex = 70
		Me.chkDO13_Config.Text = "DO13"
		' 
		' chkDO14_Config
		' 
		Me.chkDO14_Config.Location = New System.Drawing.Point(150, 101)
		Me.chkDO14_Config.Name = "chkDO14_Config"
		Me.chkDO14_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO14_Config.TabIndex = 71
		Me.chkDO14_Config.Text = "DO14"
		' 
		' chkDO15_Config
		' 
		Me.chkDO15_Config.Location = New System.Drawing.Point(219, 101)
		Me.chkDO15_Config.Name = "chkDO15_Config"
		Me.chkDO15_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO15_Config.TabIndex = 72
		Me.chkDO15_Config.Text = "DO15"
		' 
		' chkDO7_Config
		' 
		Me.chkDO7_Config.Location = New System.Drawing.Point(219, 49)
		Me.chkDO7_Config.Name = "chkDO7_Config"
		Me.chkDO7_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO7_Config.TabIndex = 83
		Me.chkDO7_Config.Text = "DO7"
		' 
		' chkDO8_Config
		' 
		Me.chkDO8_Config.Location = New System.Drawing.Point(9, 75)
		Me.chkDO8_Config.Name = "chkDO8_Config"
		Me.chkDO8_Config.Size = New System.Drawing.Size(65, 20)
		Me.chkDO8_Config.TabIndex = 76
		Me.chkDO8_Config.Text = "DO8"
		' 
		' chkDO6_Config
		' 
		Me.chkDO6_Config.Location = New System.Drawing.Point(150, 49)
		Me.chkDO6_Config.Name = "chkDO6_Config"
		Me.chkDO6_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO6_Config.TabIndex = 82
		Me.chkDO6_Config.Text = "DO6"
		' 
		' chkDO10_Config
		' 
		Me.chkDO10_Config.Location = New System.Drawing.Point(150, 75)
		Me.chkDO10_Config.Name = "chkDO10_Config"
		Me.chkDO10_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO10_Config.TabIndex = 78
		Me.chkDO10_Config.Text = "DO10"
		' 
		' chkDO5_Config
		' 
		Me.chkDO5_Config.Location = New System.Drawing.Point(80, 49)
		Me.chkDO5_Config.Name = "chkDO5_Config"
		Me.chkDO5_Config.Size = New System.Drawing.Size(64, 20)
		Me.chkDO5_Config.TabIndex = 81
		Me.chkDO5_Config.Text = "DO5"
		' 
		' chkDO11_Config
		' 
		Me.chkDO11_Config.Location = New System.Drawing.Point(219, 75)
		Me.chkDO11_Config.Name = "chkDO11_Config"
		Me.chkDO11_Config.Size = New System.Drawing.Size(63, 20)
		Me.chkDO11_Config.TabIndex = 79
		Me.chkDO11_Config.Text = "DO11"
		' 
		' chkDO4_Config
		' 
		Me.chkDO4_Config.Location = New System.Drawing.Point(9, 49)
		Me.chkDO4_Config.Name = "chkDO4_Config"
		Me.chkDO4_Config.Size = New System.Drawing.Size(65, 20)
		Me.chkDO4_Config.TabIndex = 80
		Me.chkDO4_Config.Text = "DO4"
		' 
		' label1
		' 
		Me.label1.Location = New System.Drawing.Point(23, 50)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(32, 20)
		Me.label1.Text = "Slot"
		' 
		' chkDO9
		' 
		Me.chkDO9.Enabled = False
		Me.chkDO9.Location = New System.Drawing.Point(82, 85)
		Me.chkDO9.Name = "chkDO9"
		Me.chkDO9.Size = New System.Drawing.Size(64, 20)
		Me.chkDO9.TabIndex = 102
		Me.chkDO9.Text = "DO9"
		' 
		' panel3
		' 
		Me.panel3.BackColor = System.Drawing.Color.PaleGreen
		Me.panel3.Controls.Add(Me.label20)
		Me.panel3.Controls.Add(Me.chkDO9)
		Me.panel3.Controls.Add(Me.btnClearAll_DOWrite)
		Me.panel3.Controls.Add(Me.chkDO4)
		Me.panel3.Controls.Add(Me.btnSelectAll_DOWrite)
		Me.panel3.Controls.Add(Me.chkDO11)
		Me.panel3.Controls.Add(Me.chkDO5)
		Me.panel3.Controls.Add(Me.chkDO0)
		Me.panel3.Controls.Add(Me.chkDO10)
		Me.panel3.Controls.Add(Me.chkDO12)
		Me.panel3.Controls.Add(Me.chkDO6)
		Me.panel3.Controls.Add(Me.chkDO3)
		Me.panel3.Controls.Add(Me.chkDO8)
		Me.panel3.Controls.Add(Me.chkDO13)
		Me.panel3.Controls.Add(Me.chkDO7)
		Me.panel3.Controls.Add(Me.chkDO2)
		Me.panel3.Controls.Add(Me.chkDO15)
		Me.panel3.Controls.Add(Me.chkDO14)
		Me.panel3.Controls.Add(Me.chkDO1)
		Me.panel3.Location = New System.Drawing.Point(322, 227)
		Me.panel3.Name = "panel3"
		Me.panel3.Size = New System.Drawing.Size(293, 180)
		' 
		' label20
		' 
		Me.label20.BackColor = System.Drawing.Color.PaleGreen
		Me.label20.Location = New System.Drawing.Point(0, 0)
		Me.label20.Name = "label20"
		Me.label20.Size = New System.Drawing.Size(170, 20)
		Me.label20.Text = "Digital Output"
		' 
		' btnClearAll_DOWrite
		' 
		Me.btnClearAll_DOWrite.Location = New System.Drawing.Point(185, 137)
		Me.btnClearAll_DOWrite.Name = "btnClearAll_DOWrite"
		Me.btnClearAll_DOWrite.Size = New System.Drawing.Size(99, 35)
		Me.btnClearAll_DOWrite.TabIndex = 117
		Me.btnClearAll_DOWrite.Text = "Clear all"
		' 
		' chkDO4
		' 
		Me.chkDO4.Enabled = False
		Me.chkDO4.Location = New System.Drawing.Point(9, 59)
		Me.chkDO4.Name = "chkDO4"
		Me.chkDO4.Size = New System.Drawing.Size(54, 20)
		Me.chkDO4.TabIndex = 105
		Me.chkDO4.Text = "DO4"
		' 
		' btnSelectAll_DOWrite
		' 
		Me.btnSelectAll_DOWrite.Location = New System.Drawing.Point(9, 137)
		Me.btnSelectAll_DOWrite.Name = "btnSelectAll_DOWrite"
		Me.btnSelectAll_DOWrite.Size = New System.Drawing.Size(99, 35)
		Me.btnSelectAll_DOWrite.TabIndex = 116
		Me.btnSelectAll_DOWrite.Text = "Select all"
		' 
		' chkDO11
		' 
		Me.chkDO11.Enabled = False
		Me.chkDO11.Location = New System.Drawing.Point(221, 85)
		Me.chkDO11.Name = "chkDO11"
		Me.chkDO11.Size = New System.Drawing.Size(63, 20)
		Me.chkDO11.TabIndex = 104
		Me.chkDO11.Text = "DO11"
		' 
		' chkDO5
		' 
		Me.chkDO5.Enabled = False
		Me.chkDO5.Location = New System.Drawing.Point(82, 59)
		Me.chkDO5.Name = "chkDO5"
		Me.chkDO5.Size = New System.Drawing.Size(64, 20)
		Me.chkDO5.TabIndex = 106
		Me.chkDO5.Text = "DO5"
		' 
		' chkDO0
		' 
		Me.chkDO0.Enabled = False
		Me.chkDO0.Location = New System.Drawing.Point(9, 33)
		Me.chkDO0.Name = "chkDO0"
		Me.chkDO0.Size = New System.Drawing.Size(54, 20)
		Me.chkDO0.TabIndex = 96
		Me.chkDO0.Text = "DO0"
		' 
		' chkDO10
		' 
		Me.chkDO10.Enabled = False
		Me.chkDO10.Location = New System.Drawing.Point(152, 85)
		Me.chkDO10.Name = "chkDO10"
		Me.chkDO10.Size = New System.Drawing.Size(63, 20)
		Me.chkDO10.TabIndex = 103
		Me.chkDO10.Text = "DO10"
		' 
		' chkDO12
		' 
		Me.chkDO12.Enabled = False
		Me.chkDO12.Location = New System.Drawing.Point(9, 111)
		Me.chkDO12.Name = "chkDO12"
		Me.chkDO12.Size = New System.Drawing.Size(65, 20)
		Me.chkDO12.TabIndex = 97
		Me.chkDO12.Text = "DO12"
		' 
		' chkDO6
		' 
		Me.chkDO6.Enabled = False
		Me.chkDO6.Location = New System.Drawing.Point(152, 59)
		Me.chkDO6.Name = "chkDO6"
		Me.chkDO6.Size = New System.Drawing.Size(63, 20)
		Me.chkDO6.TabIndex = 107
		Me.chkDO6.Text = "DO6"
		' 
		' chkDO3
		' 
		Me.chkDO3.Enabled = False
		Me.chkDO3.Location = New System.Drawing.Point(221, 33)
		Me.chkDO3.Name = "chkDO3"
		Me.chkDO3.Size = New System.Drawing.Size(63, 20)
		Me.chkDO3.TabIndex = 111
		Me.chkDO3.Text = "DO3"
		' 
		' chkDO8
		' 
		Me.chkDO8.Enabled = False
		Me.chkDO8.Location = New System.Drawing.Point(9, 85)
		Me.chkDO8.Name = "chkDO8"
		Me.chkDO8.Size = New System.Drawing.Size(54, 20)
		Me.chkDO8.TabIndex = 101
		Me.chkDO8.Text = "DO8"
		' 
		' chkDO13
		' 
		Me.chkDO13.Enabled = False
		Me.chkDO13.Location = New System.Drawing.Point(82, 111)
		Me.chkDO13.Name = "chkDO13"
		Me.chkDO13.Size = New System.Drawing.Size(64, 20)
		Me.chkDO13.TabIndex = 98
		Me.chkDO13.Text = "DO13"
		' 
		' chkDO7
		' 
		Me.chkDO7.Enabled = False
		Me.chkDO7.Location = New System.Drawing.Point(221, 59)
		Me.chkDO7.Name = "chkDO7"
		Me.chkDO7.Size = New System.Drawing.Size(63, 20)
		Me.chkDO7.TabIndex = 108
		Me.chkDO7.Text = "DO7"
		' 
		' chkDO2
		' 
		Me.chkDO2.Enabled = False
		Me.chkDO2.Location = New System.Drawing.Point(152, 33)
		Me.chkDO2.Name = "chkDO2"
		Me.chkDO2.Size = New System.Drawing.Size(63, 20)
		Me.chkDO2.TabIndex = 110
		Me.chkDO2.Text = "DO2"
		' 
		' chkDO15
		' 
		Me.chkDO15.Enabled = False
		Me.chkDO15.Location = New System.Drawing.Point(221, 111)
		Me.chkDO15.Name = "chkDO15"
		Me.chkDO15.Size = New System.Drawing.Size(63, 20)
		Me.chkDO15.TabIndex = 100
		Me.chkDO15.Text = "DO15"
		' 
		' chkDO14
		' 
		Me.chkDO14.Enabled = False
		Me.chkDO14.Location = New System.Drawing.Point(152, 111)
		Me.chkDO14.Name = "chkDO14"
		Me.chkDO14.Size = New System.Drawing.Size(63, 20)
		Me.chkDO14.TabIndex = 99
		Me.chkDO14.Text = "DO14"
		' 
		' chkDO1
		' 
		Me.chkDO1.Enabled = False
		Me.chkDO1.Location = New System.Drawing.Point(82, 33)
		Me.chkDO1.Name = "chkDO1"
		Me.chkDO1.Size = New System.Drawing.Size(64, 20)
		Me.chkDO1.TabIndex = 109
		Me.chkDO1.Text = "DO1"
		' 
		' imageList1
		' 
		Me.imageList1.Images.Clear()
		Me.imageList1.Images.Add(DirectCast(resources.GetObject("resource"), System.Drawing.Image))
		Me.imageList1.Images.Add(DirectCast(resources.GetObject("resource1"), System.Drawing.Image))
		' 
		' timerDI
		' 
		Me.timerDI.Interval = 700
		' 
		' lblShowInfor
		' 
		Me.lblShowInfor.Location = New System.Drawing.Point(23, 122)
		Me.lblShowInfor.Name = "lblShowInfor"
		Me.lblShowInfor.Size = New System.Drawing.Size(165, 56)
		' 
		' btnBasicInfor
		' 
		Me.btnBasicInfor.Location = New System.Drawing.Point(23, 76)
		Me.btnBasicInfor.Name = "btnBasicInfor"
		Me.btnBasicInfor.Size = New System.Drawing.Size(165, 34)
		Me.btnBasicInfor.TabIndex = 8
		Me.btnBasicInfor.Text = "8050W basic information"
		' 
		' label18
		' 
		Me.label18.BackColor = System.Drawing.SystemColors.Desktop
		Me.label18.Location = New System.Drawing.Point(3, 3)
		Me.label18.Name = "label18"
		Me.label18.Size = New System.Drawing.Size(87, 20)
		Me.label18.Text = "Digital Input"
		' 
		' cmbSlot
		' 
		Me.cmbSlot.Items.Add("0")
		Me.cmbSlot.Items.Add("1")
		Me.cmbSlot.Items.Add("2")
		Me.cmbSlot.Items.Add("3")
		Me.cmbSlot.Items.Add("4")
		Me.cmbSlot.Items.Add("5")
		Me.cmbSlot.Items.Add("6")
		Me.cmbSlot.Items.Add("7")
		Me.cmbSlot.Location = New System.Drawing.Point(61, 47)
		Me.cmbSlot.Name = "cmbSlot"
		Me.cmbSlot.Size = New System.Drawing.Size(51, 23)
		Me.cmbSlot.TabIndex = 6
		' 
		' label14
		' 
		Me.label14.Location = New System.Drawing.Point(239, 135)
		Me.label14.Name = "label14"
		Me.label14.Size = New System.Drawing.Size(36, 20)
		Me.label14.Text = "DI15"
		' 
		' label8
		' 
		Me.label8.Location = New System.Drawing.Point(102, 66)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(27, 20)
		Me.label8.Text = "DI5"
		' 
		' ptbDI15
		' 
		Me.ptbDI15.Image = DirectCast(resources.GetObject("ptbDI15.Image"), System.Drawing.Image)
		Me.ptbDI15.Location = New System.Drawing.Point(213, 135)
		Me.ptbDI15.Name = "ptbDI15"
		Me.ptbDI15.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI0
		' 
		Me.ptbDI0.Image = DirectCast(resources.GetObject("ptbDI0.Image"), System.Drawing.Image)
		Me.ptbDI0.Location = New System.Drawing.Point(8, 31)
		Me.ptbDI0.Name = "ptbDI0"
		Me.ptbDI0.Size = New System.Drawing.Size(20, 20)
		' 
		' label15
		' 
		Me.label15.Location = New System.Drawing.Point(171, 135)
		Me.label15.Name = "label15"
		Me.label15.Size = New System.Drawing.Size(36, 20)
		Me.label15.Text = "DI14"
		' 
		' label2
		' 
		Me.label2.Location = New System.Drawing.Point(34, 31)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(27, 20)
		Me.label2.Text = "DI0"
		' 
		' ptbDI14
		' 
		Me.ptbDI14.Image = DirectCast(resources.GetObject("ptbDI14.Image"), System.Drawing.Image)
		Me.ptbDI14.Location = New System.Drawing.Point(145, 135)
		Me.ptbDI14.Name = "ptbDI14"
		Me.ptbDI14.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI1
		' 
		Me.ptbDI1.Image = DirectCast(resources.GetObject("ptbDI1.Image"), System.Drawing.Image)
		Me.ptbDI1.Location = New System.Drawing.Point(76, 31)
		Me.ptbDI1.Name = "ptbDI1"
		Me.ptbDI1.Size = New System.Drawing.Size(20, 20)
		' 
		' label16
		' 
		Me.label16.Location = New System.Drawing.Point(102, 135)
		Me.label16.Name = "label16"
		Me.label16.Size = New System.Drawing.Size(36, 20)
		Me.label16.Text = "DI13"
		' 
		' label3
		' 
		Me.label3.Location = New System.Drawing.Point(102, 31)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(27, 20)
		Me.label3.Text = "DI1"
		' 
		' ptbDI13
		' 
		Me.ptbDI13.Image = DirectCast(resources.GetObject("ptbDI13.Image"), System.Drawing.Image)
		Me.ptbDI13.Location = New System.Drawing.Point(76, 135)
		Me.ptbDI13.Name = "ptbDI13"
		Me.ptbDI13.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI2
		' 
		Me.ptbDI2.Image = DirectCast(resources.GetObject("ptbDI2.Image"), System.Drawing.Image)
		Me.ptbDI2.Location = New System.Drawing.Point(145, 31)
		Me.ptbDI2.Name = "ptbDI2"
		Me.ptbDI2.Size = New System.Drawing.Size(20, 20)
		' 
		' label17
		' 
		Me.label17.Location = New System.Drawing.Point(34, 135)
		Me.label17.Name = "label17"
		Me.label17.Size = New System.Drawing.Size(34, 20)
		Me.label17.Text = "DI12"
		' 
		' label5
		' 
		Me.label5.Location = New System.Drawing.Point(171, 31)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(27, 20)
		Me.label5.Text = "DI2"
		' 
		' ptbDI12
		' 
		Me.ptbDI12.Image = DirectCast(resources.GetObject("ptbDI12.Image"), System.Drawing.Image)
		Me.ptbDI12.Location = New System.Drawing.Point(8, 135)
		Me.ptbDI12.Name = "ptbDI12"
		Me.ptbDI12.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI3
		' 
		Me.ptbDI3.Image = DirectCast(resources.GetObject("ptbDI3.Image"), System.Drawing.Image)
		Me.ptbDI3.Location = New System.Drawing.Point(213, 31)
		Me.ptbDI3.Name = "ptbDI3"
		Me.ptbDI3.Size = New System.Drawing.Size(20, 20)
		' 
		' label10
		' 
		Me.label10.Location = New System.Drawing.Point(239, 101)
		Me.label10.Name = "label10"
		Me.label10.Size = New System.Drawing.Size(36, 20)
		Me.label10.Text = "DI11"
		' 
		' label4
		' 
		Me.label4.Location = New System.Drawing.Point(239, 31)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(27, 20)
		Me.label4.Text = "DI3"
		' 
		' ptbDI11
		' 
		Me.ptbDI11.Image = DirectCast(resources.GetObject("ptbDI11.Image"), System.Drawing.Image)
		Me.ptbDI11.Location = New System.Drawing.Point(213, 101)
		Me.ptbDI11.Name = "ptbDI11"
		Me.ptbDI11.Size = New System.Drawing.Size(20, 20)
		' 
		' panel1
		' 
		Me.panel1.BackColor = System.Drawing.SystemColors.Desktop
		Me.panel1.Controls.Add(Me.label18)
		Me.panel1.Controls.Add(Me.label14)
		Me.panel1.Controls.Add(Me.label8)
		Me.panel1.Controls.Add(Me.ptbDI15)
		Me.panel1.Controls.Add(Me.ptbDI0)
		Me.panel1.Controls.Add(Me.label15)
		Me.panel1.Controls.Add(Me.label2)
		Me.panel1.Controls.Add(Me.ptbDI14)
		Me.panel1.Controls.Add(Me.ptbDI1)
		Me.panel1.Controls.Add(Me.label16)
		Me.panel1.Controls.Add(Me.label3)
		Me.panel1.Controls.Add(Me.ptbDI13)
		Me.panel1.Controls.Add(Me.ptbDI2)
		Me.panel1.Controls.Add(Me.label17)
		Me.panel1.Controls.Add(Me.label5)
		Me.panel1.Controls.Add(Me.ptbDI12)
		Me.panel1.Controls.Add(Me.ptbDI3)
		Me.panel1.Controls.Add(Me.label10)
		Me.panel1.Controls.Add(Me.label4)
		Me.panel1.Controls.Add(Me.ptbDI11)
		Me.panel1.Controls.Add(Me.ptbDI4)
		Me.panel1.Controls.Add(Me.label11)
		Me.panel1.Controls.Add(Me.label9)
		Me.panel1.Controls.Add(Me.ptbDI10)
		Me.panel1.Controls.Add(Me.ptbDI5)
		Me.panel1.Controls.Add(Me.label12)
		Me.panel1.Controls.Add(Me.ptbDI6)
		Me.panel1.Controls.Add(Me.ptbDI9)
		Me.panel1.Controls.Add(Me.label7)
		Me.panel1.Controls.Add(Me.label13)
		Me.panel1.Controls.Add(Me.ptbDI7)
		Me.panel1.Controls.Add(Me.ptbDI8)
		Me.panel1.Controls.Add(Me.label6)
		Me.panel1.Location = New System.Drawing.Point(23, 227)
		Me.panel1.Name = "panel1"
		Me.panel1.Size = New System.Drawing.Size(293, 179)
		' 
		' ptbDI4
		' 
		Me.ptbDI4.Image = DirectCast(resources.GetObject("ptbDI4.Image"), System.Drawing.Image)
		Me.ptbDI4.Location = New System.Drawing.Point(8, 66)
		Me.ptbDI4.Name = "ptbDI4"
		Me.ptbDI4.Size = New System.Drawing.Size(20, 20)
		' 
		' label11
		' 
		Me.label11.Location = New System.Drawing.Point(171, 101)
		Me.label11.Name = "label11"
		Me.label11.Size = New System.Drawing.Size(36, 20)
		Me.label11.Text = "DI10"
		' 
		' label9
		' 
		Me.label9.Location = New System.Drawing.Point(34, 66)
		Me.label9.Name = "label9"
		Me.label9.Size = New System.Drawing.Size(27, 20)
		Me.label9.Text = "DI4"
		' 
		' ptbDI10
		' 
		Me.ptbDI10.Image = DirectCast(resources.GetObject("ptbDI10.Image"), System.Drawing.Image)
		Me.ptbDI10.Location = New System.Drawing.Point(145, 101)
		Me.ptbDI10.Name = "ptbDI10"
		Me.ptbDI10.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI5
		' 
		Me.ptbDI5.Image = DirectCast(resources.GetObject("ptbDI5.Image"), System.Drawing.Image)
		Me.ptbDI5.Location = New System.Drawing.Point(76, 66)
		Me.ptbDI5.Name = "ptbDI5"
		Me.ptbDI5.Size = New System.Drawing.Size(20, 20)
		' 
		' label12
		' 
		Me.label12.Location = New System.Drawing.Point(102, 101)
		Me.label12.Name = "label12"
		Me.label12.Size = New System.Drawing.Size(27, 20)
		Me.label12.Text = "DI9"
		' 
		' ptbDI6
		' 
		Me.ptbDI6.Image = DirectCast(resources.GetObject("ptbDI6.Image"), System.Drawing.Image)
		Me.ptbDI6.Location = New System.Drawing.Point(145, 66)
		Me.ptbDI6.Name = "ptbDI6"
		Me.ptbDI6.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI9
		' 
		Me.ptbDI9.Image = DirectCast(resources.GetObject("ptbDI9.Image"), System.Drawing.Image)
		Me.ptbDI9.Location = New System.Drawing.Point(76, 101)
		Me.ptbDI9.Name = "ptbDI9"
		Me.ptbDI9.Size = New System.Drawing.Size(20, 20)
		' 
		' label7
		' 
		Me.label7.Location = New System.Drawing.Point(171, 66)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(27, 20)
		Me.label7.Text = "DI6"
		' 
		' label13
		' 
		Me.label13.Location = New System.Drawing.Point(34, 101)
		Me.label13.Name = "label13"
		Me.label13.Size = New System.Drawing.Size(27, 20)
		Me.label13.Text = "DI8"
		' 
		' ptbDI7
		' 
		Me.ptbDI7.Image = DirectCast(resources.GetObject("ptbDI7.Image"), System.Drawing.Image)
		Me.ptbDI7.Location = New System.Drawing.Point(213, 66)
		Me.ptbDI7.Name = "ptbDI7"
		Me.ptbDI7.Size = New System.Drawing.Size(20, 20)
		' 
		' ptbDI8
		' 
		Me.ptbDI8.Image = DirectCast(resources.GetObject("ptbDI8.Image"), System.Drawing.Image)
		Me.ptbDI8.Location = New System.Drawing.Point(8, 101)
		Me.ptbDI8.Name = "ptbDI8"
		Me.ptbDI8.Size = New System.Drawing.Size(20, 20)
		' 
		' label6
		' 
		Me.label6.Location = New System.Drawing.Point(239, 66)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(27, 20)
		Me.label6.Text = "DI7"
		' 
		' Form1
		' 
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96F, 96F)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(638, 455)
		Me.Controls.Add(Me.panel2)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.panel3)
		Me.Controls.Add(Me.lblShowInfor)
		Me.Controls.Add(Me.btnBasicInfor)
		Me.Controls.Add(Me.cmbSlot)
		Me.Controls.Add(Me.panel1)
		Me.Name = "Form1"
		Me.Text = "Pac-8050w Demo VB"
		Me.panel2.ResumeLayout(False)
		Me.panel3.ResumeLayout(False)
		Me.panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Private WithEvents label19 As System.Windows.Forms.Label
	Private WithEvents chkDO9_Config As System.Windows.Forms.CheckBox
	Private WithEvents btnClearAll_DOConfig As System.Windows.Forms.Button
	Private WithEvents btnSelectAll_DOConfig As System.Windows.Forms.Button
	Private WithEvents chkDO2_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO1_Config As System.Windows.Forms.CheckBox
	Private WithEvents panel2 As System.Windows.Forms.Panel
	Private WithEvents chkDO0_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO12_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO3_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO13_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO14_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO15_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO7_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO8_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO6_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO10_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO5_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO11_Config As System.Windows.Forms.CheckBox
	Private WithEvents chkDO4_Config As System.Windows.Forms.CheckBox
	Private WithEvents label1 As System.Windows.Forms.Label
	Private WithEvents chkDO9 As System.Windows.Forms.CheckBox
	Private WithEvents panel3 As System.Windows.Forms.Panel
	Private WithEvents label20 As System.Windows.Forms.Label
	Private WithEvents btnClearAll_DOWrite As System.Windows.Forms.Button
	Private WithEvents chkDO4 As System.Windows.Forms.CheckBox
	Private WithEvents btnSelectAll_DOWrite As System.Windows.Forms.Button
	Private WithEvents chkDO11 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO5 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO0 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO10 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO12 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO6 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO3 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO8 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO13 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO7 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO2 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO15 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO14 As System.Windows.Forms.CheckBox
	Private WithEvents chkDO1 As System.Windows.Forms.CheckBox
	Private WithEvents imageList1 As System.Windows.Forms.ImageList
	Private WithEvents timerDI As System.Windows.Forms.Timer
	Private WithEvents lblShowInfor As System.Windows.Forms.Label
	Private WithEvents btnBasicInfor As System.Windows.Forms.Button
	Private WithEvents label18 As System.Windows.Forms.Label
	Private WithEvents cmbSlot As System.Windows.Forms.ComboBox
	Private WithEvents label14 As System.Windows.Forms.Label
	Private WithEvents label8 As System.Windows.Forms.Label
	Private WithEvents ptbDI15 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI0 As System.Windows.Forms.PictureBox
	Private WithEvents label15 As System.Windows.Forms.Label
	Private WithEvents label2 As System.Windows.Forms.Label
	Private WithEvents ptbDI14 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI1 As System.Windows.Forms.PictureBox
	Private WithEvents label16 As System.Windows.Forms.Label
	Private WithEvents label3 As System.Windows.Forms.Label
	Private WithEvents ptbDI13 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI2 As System.Windows.Forms.PictureBox
	Private WithEvents label17 As System.Windows.Forms.Label
	Private WithEvents label5 As System.Windows.Forms.Label
	Private WithEvents ptbDI12 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI3 As System.Windows.Forms.PictureBox
	Private WithEvents label10 As System.Windows.Forms.Label
	Private WithEvents label4 As System.Windows.Forms.Label
	Private WithEvents ptbDI11 As System.Windows.Forms.PictureBox
	Private WithEvents panel1 As System.Windows.Forms.Panel
	Private WithEvents ptbDI4 As System.Windows.Forms.PictureBox
	Private WithEvents label11 As System.Windows.Forms.Label
	Private WithEvents label9 As System.Windows.Forms.Label
	Private WithEvents ptbDI10 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI5 As System.Windows.Forms.PictureBox
	Private WithEvents label12 As System.Windows.Forms.Label
	Private WithEvents ptbDI6 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI9 As System.Windows.Forms.PictureBox
	Private WithEvents label7 As System.Windows.Forms.Label
	Private WithEvents label13 As System.Windows.Forms.Label
	Private WithEvents ptbDI7 As System.Windows.Forms.PictureBox
	Private WithEvents ptbDI8 As System.Windows.Forms.PictureBox
	Private WithEvents label6 As System.Windows.Forms.Label
End Class
