<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.btnRead = New System.Windows.Forms.Button()
    Me.cboSlot = New System.Windows.Forms.ComboBox()
    Me.btnSavePWM = New System.Windows.Forms.Button()
    Me.lbDI7 = New System.Windows.Forms.Label()
    Me.lbDI1 = New System.Windows.Forms.Label()
    Me.lbDI6 = New System.Windows.Forms.Label()
    Me.lbDI5 = New System.Windows.Forms.Label()
    Me.lbDI4 = New System.Windows.Forms.Label()
    Me.lbDI3 = New System.Windows.Forms.Label()
    Me.lbDI2 = New System.Windows.Forms.Label()
    Me.pwm7 = New System.Windows.Forms.Label()
    Me.pwm6 = New System.Windows.Forms.Label()
    Me.pwm5 = New System.Windows.Forms.Label()
    Me.pwm1 = New System.Windows.Forms.Label()
    Me.pwm4 = New System.Windows.Forms.Label()
    Me.pwm3 = New System.Windows.Forms.Label()
    Me.pwm2 = New System.Windows.Forms.Label()
    Me.label18 = New System.Windows.Forms.Label()
    Me.lbDI0 = New System.Windows.Forms.Label()
    Me.pwm0 = New System.Windows.Forms.Label()
    Me.btnPWM7 = New System.Windows.Forms.Button()
    Me.btnPWM6 = New System.Windows.Forms.Button()
    Me.btnPWM5 = New System.Windows.Forms.Button()
    Me.btnPWM4 = New System.Windows.Forms.Button()
    Me.btnPWM3 = New System.Windows.Forms.Button()
    Me.btnPWM2 = New System.Windows.Forms.Button()
    Me.btnPWM1 = New System.Windows.Forms.Button()
    Me.btnPWM0 = New System.Windows.Forms.Button()
    Me.ckEnPWM7 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM6 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM5 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM4 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM3 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM2 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM1 = New System.Windows.Forms.CheckBox()
    Me.ckEnPWM0 = New System.Windows.Forms.CheckBox()
    Me.txtCnt7 = New System.Windows.Forms.TextBox()
    Me.txtCnt6 = New System.Windows.Forms.TextBox()
    Me.txtCnt5 = New System.Windows.Forms.TextBox()
    Me.txtCnt4 = New System.Windows.Forms.TextBox()
    Me.txtCnt3 = New System.Windows.Forms.TextBox()
    Me.label20 = New System.Windows.Forms.Label()
    Me.txtCnt2 = New System.Windows.Forms.TextBox()
    Me.txtCnt1 = New System.Windows.Forms.TextBox()
    Me.txtCnt0 = New System.Windows.Forms.TextBox()
    Me.label19 = New System.Windows.Forms.Label()
    Me.label8 = New System.Windows.Forms.Label()
    Me.cboMode7 = New System.Windows.Forms.ComboBox()
    Me.cboMode6 = New System.Windows.Forms.ComboBox()
    Me.cboMode5 = New System.Windows.Forms.ComboBox()
    Me.cboMode4 = New System.Windows.Forms.ComboBox()
    Me.cboMode3 = New System.Windows.Forms.ComboBox()
    Me.cboMode2 = New System.Windows.Forms.ComboBox()
    Me.cboMode1 = New System.Windows.Forms.ComboBox()
    Me.label7 = New System.Windows.Forms.Label()
    Me.label5 = New System.Windows.Forms.Label()
    Me.txtDuty7 = New System.Windows.Forms.TextBox()
    Me.txtDuty6 = New System.Windows.Forms.TextBox()
    Me.txtDuty5 = New System.Windows.Forms.TextBox()
    Me.txtDuty4 = New System.Windows.Forms.TextBox()
    Me.txtDuty3 = New System.Windows.Forms.TextBox()
    Me.txtDuty2 = New System.Windows.Forms.TextBox()
    Me.txtDuty1 = New System.Windows.Forms.TextBox()
    Me.txtDuty0 = New System.Windows.Forms.TextBox()
    Me.cboMode0 = New System.Windows.Forms.ComboBox()
    Me.txtHz7 = New System.Windows.Forms.TextBox()
    Me.lbPCh7 = New System.Windows.Forms.Label()
    Me.txtHz6 = New System.Windows.Forms.TextBox()
    Me.lbPCh6 = New System.Windows.Forms.Label()
    Me.txtHz5 = New System.Windows.Forms.TextBox()
    Me.lbPCh5 = New System.Windows.Forms.Label()
    Me.txtHz4 = New System.Windows.Forms.TextBox()
    Me.lbPCh4 = New System.Windows.Forms.Label()
    Me.txtHz3 = New System.Windows.Forms.TextBox()
    Me.lbPCh3 = New System.Windows.Forms.Label()
    Me.txtHz2 = New System.Windows.Forms.TextBox()
    Me.lbPCh2 = New System.Windows.Forms.Label()
    Me.txtHz1 = New System.Windows.Forms.TextBox()
    Me.lbPCh1 = New System.Windows.Forms.Label()
    Me.txtHz0 = New System.Windows.Forms.TextBox()
    Me.label3 = New System.Windows.Forms.Label()
    Me.lbPCh0 = New System.Windows.Forms.Label()
    Me.statusBar = New System.Windows.Forms.StatusBar()
    Me.label15 = New System.Windows.Forms.Label()
    Me.SuspendLayout()
    '
    'btnRead
    '
    Me.btnRead.Location = New System.Drawing.Point(453, 333)
    Me.btnRead.Name = "btnRead"
    Me.btnRead.Size = New System.Drawing.Size(182, 19)
    Me.btnRead.TabIndex = 873
    Me.btnRead.Tag = "0"
    Me.btnRead.Text = "Read PWM Activated and DI"
    '
    'cboSlot
    '
    Me.cboSlot.Items.Add("0")
    Me.cboSlot.Items.Add("1")
    Me.cboSlot.Items.Add("2")
    Me.cboSlot.Items.Add("3")
    Me.cboSlot.Items.Add("4")
    Me.cboSlot.Items.Add("5")
    Me.cboSlot.Items.Add("6")
    Me.cboSlot.Items.Add("7")
    Me.cboSlot.Location = New System.Drawing.Point(93, 10)
    Me.cboSlot.Name = "cboSlot"
    Me.cboSlot.Size = New System.Drawing.Size(111, 23)
    Me.cboSlot.TabIndex = 872
    '
    'btnSavePWM
    '
    Me.btnSavePWM.Location = New System.Drawing.Point(105, 333)
    Me.btnSavePWM.Name = "btnSavePWM"
    Me.btnSavePWM.Size = New System.Drawing.Size(182, 19)
    Me.btnSavePWM.TabIndex = 871
    Me.btnSavePWM.Tag = "0"
    Me.btnSavePWM.Text = "Save PWM Configurations"
    '
    'lbDI7
    '
    Me.lbDI7.Location = New System.Drawing.Point(576, 284)
    Me.lbDI7.Name = "lbDI7"
    Me.lbDI7.Size = New System.Drawing.Size(30, 15)
    Me.lbDI7.Tag = "7"
    Me.lbDI7.Text = "OFF"
    '
    'lbDI1
    '
    Me.lbDI1.Location = New System.Drawing.Point(576, 122)
    Me.lbDI1.Name = "lbDI1"
    Me.lbDI1.Size = New System.Drawing.Size(30, 15)
    Me.lbDI1.Tag = "1"
    Me.lbDI1.Text = "OFF"
    '
    'lbDI6
    '
    Me.lbDI6.Location = New System.Drawing.Point(576, 257)
    Me.lbDI6.Name = "lbDI6"
    Me.lbDI6.Size = New System.Drawing.Size(30, 15)
    Me.lbDI6.Tag = "6"
    Me.lbDI6.Text = "OFF"
    '
    'lbDI5
    '
    Me.lbDI5.Location = New System.Drawing.Point(576, 230)
    Me.lbDI5.Name = "lbDI5"
    Me.lbDI5.Size = New System.Drawing.Size(30, 15)
    Me.lbDI5.Tag = "5"
    Me.lbDI5.Text = "OFF"
    '
    'lbDI4
    '
    Me.lbDI4.Location = New System.Drawing.Point(576, 203)
    Me.lbDI4.Name = "lbDI4"
    Me.lbDI4.Size = New System.Drawing.Size(30, 15)
    Me.lbDI4.Tag = "4"
    Me.lbDI4.Text = "OFF"
    '
    'lbDI3
    '
    Me.lbDI3.Location = New System.Drawing.Point(576, 176)
    Me.lbDI3.Name = "lbDI3"
    Me.lbDI3.Size = New System.Drawing.Size(30, 15)
    Me.lbDI3.Tag = "3"
    Me.lbDI3.Text = "OFF"
    '
    'lbDI2
    '
    Me.lbDI2.Location = New System.Drawing.Point(576, 149)
    Me.lbDI2.Name = "lbDI2"
    Me.lbDI2.Size = New System.Drawing.Size(30, 15)
    Me.lbDI2.Tag = "2"
    Me.lbDI2.Text = "OFF"
    '
    'pwm7
    '
    Me.pwm7.Location = New System.Drawing.Point(511, 284)
    Me.pwm7.Name = "pwm7"
    Me.pwm7.Size = New System.Drawing.Size(30, 15)
    Me.pwm7.Tag = "7"
    Me.pwm7.Text = "OFF"
    '
    'pwm6
    '
    Me.pwm6.Location = New System.Drawing.Point(511, 257)
    Me.pwm6.Name = "pwm6"
    Me.pwm6.Size = New System.Drawing.Size(30, 15)
    Me.pwm6.Tag = "6"
    Me.pwm6.Text = "OFF"
    '
    'pwm5
    '
    Me.pwm5.Location = New System.Drawing.Point(511, 230)
    Me.pwm5.Name = "pwm5"
    Me.pwm5.Size = New System.Drawing.Size(30, 15)
    Me.pwm5.Tag = "5"
    Me.pwm5.Text = "OFF"
    '
    'pwm1
    '
    Me.pwm1.Location = New System.Drawing.Point(510, 122)
    Me.pwm1.Name = "pwm1"
    Me.pwm1.Size = New System.Drawing.Size(33, 15)
    Me.pwm1.Tag = "1"
    Me.pwm1.Text = "OFF"
    '
    'pwm4
    '
    Me.pwm4.Location = New System.Drawing.Point(510, 203)
    Me.pwm4.Name = "pwm4"
    Me.pwm4.Size = New System.Drawing.Size(33, 15)
    Me.pwm4.Tag = "4"
    Me.pwm4.Text = "OFF"
    '
    'pwm3
    '
    Me.pwm3.Location = New System.Drawing.Point(510, 176)
    Me.pwm3.Name = "pwm3"
    Me.pwm3.Size = New System.Drawing.Size(33, 15)
    Me.pwm3.Tag = "3"
    Me.pwm3.Text = "OFF"
    '
    'pwm2
    '
    Me.pwm2.Location = New System.Drawing.Point(510, 149)
    Me.pwm2.Name = "pwm2"
    Me.pwm2.Size = New System.Drawing.Size(33, 15)
    Me.pwm2.Tag = "2"
    Me.pwm2.Text = "OFF"
    '
    'label18
    '
    Me.label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label18.Location = New System.Drawing.Point(564, 75)
    Me.label18.Name = "label18"
    Me.label18.Size = New System.Drawing.Size(54, 14)
    Me.label18.Text = "DI Status"
    '
    'lbDI0
    '
    Me.lbDI0.Location = New System.Drawing.Point(576, 95)
    Me.lbDI0.Name = "lbDI0"
    Me.lbDI0.Size = New System.Drawing.Size(30, 15)
    Me.lbDI0.Tag = "0"
    Me.lbDI0.Text = "OFF"
    '
    'pwm0
    '
    Me.pwm0.Location = New System.Drawing.Point(511, 95)
    Me.pwm0.Name = "pwm0"
    Me.pwm0.Size = New System.Drawing.Size(30, 15)
    Me.pwm0.Tag = "0"
    Me.pwm0.Text = "OFF"
    '
    'btnPWM7
    '
    Me.btnPWM7.Location = New System.Drawing.Point(305, 282)
    Me.btnPWM7.Name = "btnPWM7"
    Me.btnPWM7.Size = New System.Drawing.Size(138, 19)
    Me.btnPWM7.TabIndex = 870
    Me.btnPWM7.Tag = "7"
    Me.btnPWM7.Text = "Apply PWM Settings"
    '
    'btnPWM6
    '
    Me.btnPWM6.Location = New System.Drawing.Point(306, 255)
    Me.btnPWM6.Name = "btnPWM6"
    Me.btnPWM6.Size = New System.Drawing.Size(137, 19)
    Me.btnPWM6.TabIndex = 869
    Me.btnPWM6.Tag = "6"
    Me.btnPWM6.Text = "Apply PWM Settings"
    '
    'btnPWM5
    '
    Me.btnPWM5.Location = New System.Drawing.Point(306, 228)
    Me.btnPWM5.Name = "btnPWM5"
    Me.btnPWM5.Size = New System.Drawing.Size(137, 19)
    Me.btnPWM5.TabIndex = 868
    Me.btnPWM5.Tag = "5"
    Me.btnPWM5.Text = "Apply PWM Settings"
    '
    'btnPWM4
    '
    Me.btnPWM4.Location = New System.Drawing.Point(306, 201)
    Me.btnPWM4.Name = "btnPWM4"
    Me.btnPWM4.Size = New System.Drawing.Size(138, 19)
    Me.btnPWM4.TabIndex = 867
    Me.btnPWM4.Tag = "4"
    Me.btnPWM4.Text = "Apply PWM Settings"
    '
    'btnPWM3
    '
    Me.btnPWM3.Location = New System.Drawing.Point(306, 174)
    Me.btnPWM3.Name = "btnPWM3"
    Me.btnPWM3.Size = New System.Drawing.Size(137, 19)
    Me.btnPWM3.TabIndex = 866
    Me.btnPWM3.Tag = "3"
    Me.btnPWM3.Text = "Apply PWM Settings"
    '
    'btnPWM2
    '
    Me.btnPWM2.Location = New System.Drawing.Point(306, 147)
    Me.btnPWM2.Name = "btnPWM2"
    Me.btnPWM2.Size = New System.Drawing.Size(138, 19)
    Me.btnPWM2.TabIndex = 865
    Me.btnPWM2.Tag = "2"
    Me.btnPWM2.Text = "Apply PWM Settings"
    '
    'btnPWM1
    '
    Me.btnPWM1.Location = New System.Drawing.Point(306, 120)
    Me.btnPWM1.Name = "btnPWM1"
    Me.btnPWM1.Size = New System.Drawing.Size(137, 19)
    Me.btnPWM1.TabIndex = 864
    Me.btnPWM1.Tag = "1"
    Me.btnPWM1.Text = "Apply PWM Settings"
    '
    'btnPWM0
    '
    Me.btnPWM0.Location = New System.Drawing.Point(306, 93)
    Me.btnPWM0.Name = "btnPWM0"
    Me.btnPWM0.Size = New System.Drawing.Size(138, 19)
    Me.btnPWM0.TabIndex = 863
    Me.btnPWM0.Tag = "0"
    Me.btnPWM0.Text = "Apply PWM Settings"
    '
    'ckEnPWM7
    '
    Me.ckEnPWM7.Location = New System.Drawing.Point(449, 280)
    Me.ckEnPWM7.Name = "ckEnPWM7"
    Me.ckEnPWM7.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM7.TabIndex = 862
    Me.ckEnPWM7.Tag = "7"
    '
    'ckEnPWM6
    '
    Me.ckEnPWM6.Location = New System.Drawing.Point(449, 253)
    Me.ckEnPWM6.Name = "ckEnPWM6"
    Me.ckEnPWM6.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM6.TabIndex = 861
    Me.ckEnPWM6.Tag = "6"
    '
    'ckEnPWM5
    '
    Me.ckEnPWM5.Location = New System.Drawing.Point(449, 226)
    Me.ckEnPWM5.Name = "ckEnPWM5"
    Me.ckEnPWM5.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM5.TabIndex = 860
    Me.ckEnPWM5.Tag = "5"
    '
    'ckEnPWM4
    '
    Me.ckEnPWM4.Location = New System.Drawing.Point(449, 199)
    Me.ckEnPWM4.Name = "ckEnPWM4"
    Me.ckEnPWM4.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM4.TabIndex = 859
    Me.ckEnPWM4.Tag = "4"
    '
    'ckEnPWM3
    '
    Me.ckEnPWM3.Location = New System.Drawing.Point(449, 172)
    Me.ckEnPWM3.Name = "ckEnPWM3"
    Me.ckEnPWM3.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM3.TabIndex = 858
    Me.ckEnPWM3.Tag = "3"
    '
    'ckEnPWM2
    '
    Me.ckEnPWM2.Location = New System.Drawing.Point(449, 145)
    Me.ckEnPWM2.Name = "ckEnPWM2"
    Me.ckEnPWM2.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM2.TabIndex = 857
    Me.ckEnPWM2.Tag = "2"
    '
    'ckEnPWM1
    '
    Me.ckEnPWM1.Location = New System.Drawing.Point(449, 118)
    Me.ckEnPWM1.Name = "ckEnPWM1"
    Me.ckEnPWM1.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM1.TabIndex = 856
    Me.ckEnPWM1.Tag = "1"
    '
    'ckEnPWM0
    '
    Me.ckEnPWM0.Location = New System.Drawing.Point(449, 91)
    Me.ckEnPWM0.Name = "ckEnPWM0"
    Me.ckEnPWM0.Size = New System.Drawing.Size(24, 22)
    Me.ckEnPWM0.TabIndex = 855
    Me.ckEnPWM0.Tag = "0"
    '
    'txtCnt7
    '
    Me.txtCnt7.Location = New System.Drawing.Point(241, 280)
    Me.txtCnt7.Name = "txtCnt7"
    Me.txtCnt7.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt7.TabIndex = 854
    Me.txtCnt7.Tag = "7"
    Me.txtCnt7.Text = "10000"
    '
    'txtCnt6
    '
    Me.txtCnt6.Location = New System.Drawing.Point(241, 253)
    Me.txtCnt6.Name = "txtCnt6"
    Me.txtCnt6.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt6.TabIndex = 853
    Me.txtCnt6.Tag = "6"
    Me.txtCnt6.Text = "10000"
    '
    'txtCnt5
    '
    Me.txtCnt5.Location = New System.Drawing.Point(241, 226)
    Me.txtCnt5.Name = "txtCnt5"
    Me.txtCnt5.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt5.TabIndex = 852
    Me.txtCnt5.Tag = "5"
    Me.txtCnt5.Text = "10000"
    '
    'txtCnt4
    '
    Me.txtCnt4.Location = New System.Drawing.Point(241, 199)
    Me.txtCnt4.Name = "txtCnt4"
    Me.txtCnt4.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt4.TabIndex = 851
    Me.txtCnt4.Tag = "4"
    Me.txtCnt4.Text = "10000"
    '
    'txtCnt3
    '
    Me.txtCnt3.Location = New System.Drawing.Point(241, 172)
    Me.txtCnt3.Name = "txtCnt3"
    Me.txtCnt3.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt3.TabIndex = 850
    Me.txtCnt3.Tag = "3"
    Me.txtCnt3.Text = "10000"
    '
    'label20
    '
    Me.label20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label20.Location = New System.Drawing.Point(494, 75)
    Me.label20.Name = "label20"
    Me.label20.Size = New System.Drawing.Size(64, 14)
    Me.label20.Text = "PWM Status"
    '
    'txtCnt2
    '
    Me.txtCnt2.Location = New System.Drawing.Point(241, 145)
    Me.txtCnt2.Name = "txtCnt2"
    Me.txtCnt2.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt2.TabIndex = 849
    Me.txtCnt2.Tag = "2"
    Me.txtCnt2.Text = "10000"
    '
    'txtCnt1
    '
    Me.txtCnt1.Location = New System.Drawing.Point(241, 118)
    Me.txtCnt1.Name = "txtCnt1"
    Me.txtCnt1.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt1.TabIndex = 848
    Me.txtCnt1.Tag = "1"
    Me.txtCnt1.Text = "10000"
    '
    'txtCnt0
    '
    Me.txtCnt0.Location = New System.Drawing.Point(241, 91)
    Me.txtCnt0.Name = "txtCnt0"
    Me.txtCnt0.Size = New System.Drawing.Size(56, 23)
    Me.txtCnt0.TabIndex = 847
    Me.txtCnt0.Tag = "0"
    Me.txtCnt0.Text = "10000"
    '
    'label19
    '
    Me.label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label19.Location = New System.Drawing.Point(239, 75)
    Me.label19.Name = "label19"
    Me.label19.Size = New System.Drawing.Size(65, 14)
    Me.label19.Text = "Burst Count"
    '
    'label8
    '
    Me.label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label8.Location = New System.Drawing.Point(431, 75)
    Me.label8.Name = "label8"
    Me.label8.Size = New System.Drawing.Size(57, 14)
    Me.label8.Text = "Start PWM"
    '
    'cboMode7
    '
    Me.cboMode7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode7.Items.Add("Burst Count")
    Me.cboMode7.Items.Add("Continuos")
    Me.cboMode7.Location = New System.Drawing.Point(148, 282)
    Me.cboMode7.Name = "cboMode7"
    Me.cboMode7.Size = New System.Drawing.Size(90, 19)
    Me.cboMode7.TabIndex = 846
    Me.cboMode7.Tag = "7"
    '
    'cboMode6
    '
    Me.cboMode6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode6.Items.Add("Burst Count")
    Me.cboMode6.Items.Add("Continuos")
    Me.cboMode6.Location = New System.Drawing.Point(148, 255)
    Me.cboMode6.Name = "cboMode6"
    Me.cboMode6.Size = New System.Drawing.Size(90, 19)
    Me.cboMode6.TabIndex = 845
    Me.cboMode6.Tag = "6"
    '
    'cboMode5
    '
    Me.cboMode5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode5.Items.Add("Burst Count")
    Me.cboMode5.Items.Add("Continuos")
    Me.cboMode5.Location = New System.Drawing.Point(148, 228)
    Me.cboMode5.Name = "cboMode5"
    Me.cboMode5.Size = New System.Drawing.Size(90, 19)
    Me.cboMode5.TabIndex = 844
    Me.cboMode5.Tag = "5"
    '
    'cboMode4
    '
    Me.cboMode4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode4.Items.Add("Burst Count")
    Me.cboMode4.Items.Add("Continuos")
    Me.cboMode4.Location = New System.Drawing.Point(148, 201)
    Me.cboMode4.Name = "cboMode4"
    Me.cboMode4.Size = New System.Drawing.Size(90, 19)
    Me.cboMode4.TabIndex = 843
    Me.cboMode4.Tag = "4"
    '
    'cboMode3
    '
    Me.cboMode3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode3.Items.Add("Burst Count")
    Me.cboMode3.Items.Add("Continuos")
    Me.cboMode3.Location = New System.Drawing.Point(148, 174)
    Me.cboMode3.Name = "cboMode3"
    Me.cboMode3.Size = New System.Drawing.Size(90, 19)
    Me.cboMode3.TabIndex = 842
    Me.cboMode3.Tag = "3"
    '
    'cboMode2
    '
    Me.cboMode2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode2.Items.Add("Burst Count")
    Me.cboMode2.Items.Add("Continuos")
    Me.cboMode2.Location = New System.Drawing.Point(148, 147)
    Me.cboMode2.Name = "cboMode2"
    Me.cboMode2.Size = New System.Drawing.Size(90, 19)
    Me.cboMode2.TabIndex = 841
    Me.cboMode2.Tag = "2"
    '
    'cboMode1
    '
    Me.cboMode1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode1.Items.Add("Burst Count")
    Me.cboMode1.Items.Add("Continuos")
    Me.cboMode1.Location = New System.Drawing.Point(148, 120)
    Me.cboMode1.Name = "cboMode1"
    Me.cboMode1.Size = New System.Drawing.Size(90, 19)
    Me.cboMode1.TabIndex = 840
    Me.cboMode1.Tag = "1"
    '
    'label7
    '
    Me.label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label7.Location = New System.Drawing.Point(115, 75)
    Me.label7.Name = "label7"
    Me.label7.Size = New System.Drawing.Size(36, 14)
    Me.label7.Text = "Duty"
    '
    'label5
    '
    Me.label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label5.Location = New System.Drawing.Point(32, 75)
    Me.label5.Name = "label5"
    Me.label5.Size = New System.Drawing.Size(81, 14)
    Me.label5.Text = "Frequency (Hz)"
    '
    'txtDuty7
    '
    Me.txtDuty7.Location = New System.Drawing.Point(115, 280)
    Me.txtDuty7.Name = "txtDuty7"
    Me.txtDuty7.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty7.TabIndex = 839
    Me.txtDuty7.Tag = "7"
    Me.txtDuty7.Text = "50"
    '
    'txtDuty6
    '
    Me.txtDuty6.Location = New System.Drawing.Point(115, 253)
    Me.txtDuty6.Name = "txtDuty6"
    Me.txtDuty6.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty6.TabIndex = 838
    Me.txtDuty6.Tag = "6"
    Me.txtDuty6.Text = "50"
    '
    'txtDuty5
    '
    Me.txtDuty5.Location = New System.Drawing.Point(115, 226)
    Me.txtDuty5.Name = "txtDuty5"
    Me.txtDuty5.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty5.TabIndex = 837
    Me.txtDuty5.Tag = "5"
    Me.txtDuty5.Text = "50"
    '
    'txtDuty4
    '
    Me.txtDuty4.Location = New System.Drawing.Point(115, 199)
    Me.txtDuty4.Name = "txtDuty4"
    Me.txtDuty4.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty4.TabIndex = 836
    Me.txtDuty4.Tag = "4"
    Me.txtDuty4.Text = "50"
    '
    'txtDuty3
    '
    Me.txtDuty3.Location = New System.Drawing.Point(115, 172)
    Me.txtDuty3.Name = "txtDuty3"
    Me.txtDuty3.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty3.TabIndex = 835
    Me.txtDuty3.Tag = "3"
    Me.txtDuty3.Text = "50"
    '
    'txtDuty2
    '
    Me.txtDuty2.Location = New System.Drawing.Point(115, 145)
    Me.txtDuty2.Name = "txtDuty2"
    Me.txtDuty2.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty2.TabIndex = 834
    Me.txtDuty2.Tag = "2"
    Me.txtDuty2.Text = "50"
    '
    'txtDuty1
    '
    Me.txtDuty1.Location = New System.Drawing.Point(115, 118)
    Me.txtDuty1.Name = "txtDuty1"
    Me.txtDuty1.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty1.TabIndex = 833
    Me.txtDuty1.Tag = "1"
    Me.txtDuty1.Text = "50"
    '
    'txtDuty0
    '
    Me.txtDuty0.Location = New System.Drawing.Point(115, 91)
    Me.txtDuty0.Name = "txtDuty0"
    Me.txtDuty0.Size = New System.Drawing.Size(29, 23)
    Me.txtDuty0.TabIndex = 832
    Me.txtDuty0.Tag = "0"
    Me.txtDuty0.Text = "50"
    '
    'cboMode0
    '
    Me.cboMode0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.cboMode0.Items.Add("Burst Count")
    Me.cboMode0.Items.Add("Continuos")
    Me.cboMode0.Location = New System.Drawing.Point(148, 93)
    Me.cboMode0.Name = "cboMode0"
    Me.cboMode0.Size = New System.Drawing.Size(90, 19)
    Me.cboMode0.TabIndex = 831
    Me.cboMode0.Tag = "0"
    '
    'txtHz7
    '
    Me.txtHz7.Location = New System.Drawing.Point(56, 280)
    Me.txtHz7.Name = "txtHz7"
    Me.txtHz7.Size = New System.Drawing.Size(55, 23)
    Me.txtHz7.TabIndex = 830
    Me.txtHz7.Tag = "7"
    Me.txtHz7.Text = "1000"
    '
    'lbPCh7
    '
    Me.lbPCh7.Location = New System.Drawing.Point(12, 282)
    Me.lbPCh7.Name = "lbPCh7"
    Me.lbPCh7.Size = New System.Drawing.Size(42, 18)
    Me.lbPCh7.Text = "CH:07"
    '
    'txtHz6
    '
    Me.txtHz6.Location = New System.Drawing.Point(56, 253)
    Me.txtHz6.Name = "txtHz6"
    Me.txtHz6.Size = New System.Drawing.Size(55, 23)
    Me.txtHz6.TabIndex = 829
    Me.txtHz6.Tag = "6"
    Me.txtHz6.Text = "1000"
    '
    'lbPCh6
    '
    Me.lbPCh6.Location = New System.Drawing.Point(12, 254)
    Me.lbPCh6.Name = "lbPCh6"
    Me.lbPCh6.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh6.Text = "CH:06"
    '
    'txtHz5
    '
    Me.txtHz5.Location = New System.Drawing.Point(56, 226)
    Me.txtHz5.Name = "txtHz5"
    Me.txtHz5.Size = New System.Drawing.Size(55, 23)
    Me.txtHz5.TabIndex = 828
    Me.txtHz5.Tag = "5"
    Me.txtHz5.Text = "1000"
    '
    'lbPCh5
    '
    Me.lbPCh5.Location = New System.Drawing.Point(12, 227)
    Me.lbPCh5.Name = "lbPCh5"
    Me.lbPCh5.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh5.Text = "CH:05"
    '
    'txtHz4
    '
    Me.txtHz4.Location = New System.Drawing.Point(56, 199)
    Me.txtHz4.Name = "txtHz4"
    Me.txtHz4.Size = New System.Drawing.Size(55, 23)
    Me.txtHz4.TabIndex = 827
    Me.txtHz4.Tag = "4"
    Me.txtHz4.Text = "1000"
    '
    'lbPCh4
    '
    Me.lbPCh4.Location = New System.Drawing.Point(12, 200)
    Me.lbPCh4.Name = "lbPCh4"
    Me.lbPCh4.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh4.Text = "CH:04"
    '
    'txtHz3
    '
    Me.txtHz3.Location = New System.Drawing.Point(56, 172)
    Me.txtHz3.Name = "txtHz3"
    Me.txtHz3.Size = New System.Drawing.Size(55, 23)
    Me.txtHz3.TabIndex = 826
    Me.txtHz3.Tag = "3"
    Me.txtHz3.Text = "1000"
    '
    'lbPCh3
    '
    Me.lbPCh3.Location = New System.Drawing.Point(12, 173)
    Me.lbPCh3.Name = "lbPCh3"
    Me.lbPCh3.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh3.Text = "CH:03"
    '
    'txtHz2
    '
    Me.txtHz2.Location = New System.Drawing.Point(56, 145)
    Me.txtHz2.Name = "txtHz2"
    Me.txtHz2.Size = New System.Drawing.Size(55, 23)
    Me.txtHz2.TabIndex = 825
    Me.txtHz2.Tag = "2"
    Me.txtHz2.Text = "1000"
    '
    'lbPCh2
    '
    Me.lbPCh2.Location = New System.Drawing.Point(12, 146)
    Me.lbPCh2.Name = "lbPCh2"
    Me.lbPCh2.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh2.Text = "CH:02"
    '
    'txtHz1
    '
    Me.txtHz1.Location = New System.Drawing.Point(56, 118)
    Me.txtHz1.Name = "txtHz1"
    Me.txtHz1.Size = New System.Drawing.Size(55, 23)
    Me.txtHz1.TabIndex = 824
    Me.txtHz1.Tag = "1"
    Me.txtHz1.Text = "1000"
    '
    'lbPCh1
    '
    Me.lbPCh1.Location = New System.Drawing.Point(12, 119)
    Me.lbPCh1.Name = "lbPCh1"
    Me.lbPCh1.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh1.Text = "CH:01"
    '
    'txtHz0
    '
    Me.txtHz0.Location = New System.Drawing.Point(56, 91)
    Me.txtHz0.Name = "txtHz0"
    Me.txtHz0.Size = New System.Drawing.Size(55, 23)
    Me.txtHz0.TabIndex = 823
    Me.txtHz0.Tag = "0"
    Me.txtHz0.Text = "1000"
    '
    'label3
    '
    Me.label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.label3.Location = New System.Drawing.Point(146, 75)
    Me.label3.Name = "label3"
    Me.label3.Size = New System.Drawing.Size(101, 14)
    Me.label3.Text = " PWM Pulse Mode"
    '
    'lbPCh0
    '
    Me.lbPCh0.Location = New System.Drawing.Point(12, 92)
    Me.lbPCh0.Name = "lbPCh0"
    Me.lbPCh0.Size = New System.Drawing.Size(42, 20)
    Me.lbPCh0.Text = "CH:00"
    '
    'statusBar
    '
    Me.statusBar.Location = New System.Drawing.Point(0, 374)
    Me.statusBar.Name = "statusBar"
    Me.statusBar.Size = New System.Drawing.Size(653, 24)
    '
    'label15
    '
    Me.label15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
    Me.label15.Location = New System.Drawing.Point(56, 10)
    Me.label15.Name = "label15"
    Me.label15.Size = New System.Drawing.Size(66, 22)
    Me.label15.Text = "Slot"
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(653, 398)
    Me.Controls.Add(Me.btnRead)
    Me.Controls.Add(Me.cboSlot)
    Me.Controls.Add(Me.btnSavePWM)
    Me.Controls.Add(Me.lbDI7)
    Me.Controls.Add(Me.lbDI1)
    Me.Controls.Add(Me.lbDI6)
    Me.Controls.Add(Me.lbDI5)
    Me.Controls.Add(Me.lbDI4)
    Me.Controls.Add(Me.lbDI3)
    Me.Controls.Add(Me.lbDI2)
    Me.Controls.Add(Me.pwm7)
    Me.Controls.Add(Me.pwm6)
    Me.Controls.Add(Me.pwm5)
    Me.Controls.Add(Me.pwm1)
    Me.Controls.Add(Me.pwm4)
    Me.Controls.Add(Me.pwm3)
    Me.Controls.Add(Me.pwm2)
    Me.Controls.Add(Me.label18)
    Me.Controls.Add(Me.lbDI0)
    Me.Controls.Add(Me.pwm0)
    Me.Controls.Add(Me.btnPWM7)
    Me.Controls.Add(Me.btnPWM6)
    Me.Controls.Add(Me.btnPWM5)
    Me.Controls.Add(Me.btnPWM4)
    Me.Controls.Add(Me.btnPWM3)
    Me.Controls.Add(Me.btnPWM2)
    Me.Controls.Add(Me.btnPWM1)
    Me.Controls.Add(Me.btnPWM0)
    Me.Controls.Add(Me.ckEnPWM7)
    Me.Controls.Add(Me.ckEnPWM6)
    Me.Controls.Add(Me.ckEnPWM5)
    Me.Controls.Add(Me.ckEnPWM4)
    Me.Controls.Add(Me.ckEnPWM3)
    Me.Controls.Add(Me.ckEnPWM2)
    Me.Controls.Add(Me.ckEnPWM1)
    Me.Controls.Add(Me.ckEnPWM0)
    Me.Controls.Add(Me.txtCnt7)
    Me.Controls.Add(Me.txtCnt6)
    Me.Controls.Add(Me.txtCnt5)
    Me.Controls.Add(Me.txtCnt4)
    Me.Controls.Add(Me.txtCnt3)
    Me.Controls.Add(Me.label20)
    Me.Controls.Add(Me.txtCnt2)
    Me.Controls.Add(Me.txtCnt1)
    Me.Controls.Add(Me.txtCnt0)
    Me.Controls.Add(Me.label19)
    Me.Controls.Add(Me.label8)
    Me.Controls.Add(Me.cboMode7)
    Me.Controls.Add(Me.cboMode6)
    Me.Controls.Add(Me.cboMode5)
    Me.Controls.Add(Me.cboMode4)
    Me.Controls.Add(Me.cboMode3)
    Me.Controls.Add(Me.cboMode2)
    Me.Controls.Add(Me.cboMode1)
    Me.Controls.Add(Me.label7)
    Me.Controls.Add(Me.label5)
    Me.Controls.Add(Me.txtDuty7)
    Me.Controls.Add(Me.txtDuty6)
    Me.Controls.Add(Me.txtDuty5)
    Me.Controls.Add(Me.txtDuty4)
    Me.Controls.Add(Me.txtDuty3)
    Me.Controls.Add(Me.txtDuty2)
    Me.Controls.Add(Me.txtDuty1)
    Me.Controls.Add(Me.txtDuty0)
    Me.Controls.Add(Me.cboMode0)
    Me.Controls.Add(Me.txtHz7)
    Me.Controls.Add(Me.lbPCh7)
    Me.Controls.Add(Me.txtHz6)
    Me.Controls.Add(Me.lbPCh6)
    Me.Controls.Add(Me.txtHz5)
    Me.Controls.Add(Me.lbPCh5)
    Me.Controls.Add(Me.txtHz4)
    Me.Controls.Add(Me.lbPCh4)
    Me.Controls.Add(Me.txtHz3)
    Me.Controls.Add(Me.lbPCh3)
    Me.Controls.Add(Me.txtHz2)
    Me.Controls.Add(Me.lbPCh2)
    Me.Controls.Add(Me.txtHz1)
    Me.Controls.Add(Me.lbPCh1)
    Me.Controls.Add(Me.txtHz0)
    Me.Controls.Add(Me.label3)
    Me.Controls.Add(Me.lbPCh0)
    Me.Controls.Add(Me.statusBar)
    Me.Controls.Add(Me.label15)
    Me.Name = "Form1"
    Me.Text = "87k_pwm"
    Me.ResumeLayout(False)

  End Sub
  Private WithEvents btnRead As System.Windows.Forms.Button
  Private WithEvents cboSlot As System.Windows.Forms.ComboBox
  Private WithEvents btnSavePWM As System.Windows.Forms.Button
  Private WithEvents lbDI7 As System.Windows.Forms.Label
  Private WithEvents lbDI1 As System.Windows.Forms.Label
  Private WithEvents lbDI6 As System.Windows.Forms.Label
  Private WithEvents lbDI5 As System.Windows.Forms.Label
  Private WithEvents lbDI4 As System.Windows.Forms.Label
  Private WithEvents lbDI3 As System.Windows.Forms.Label
  Private WithEvents lbDI2 As System.Windows.Forms.Label
  Private WithEvents pwm7 As System.Windows.Forms.Label
  Private WithEvents pwm6 As System.Windows.Forms.Label
  Private WithEvents pwm5 As System.Windows.Forms.Label
  Private WithEvents pwm1 As System.Windows.Forms.Label
  Private WithEvents pwm4 As System.Windows.Forms.Label
  Private WithEvents pwm3 As System.Windows.Forms.Label
  Private WithEvents pwm2 As System.Windows.Forms.Label
  Private WithEvents label18 As System.Windows.Forms.Label
  Private WithEvents lbDI0 As System.Windows.Forms.Label
  Private WithEvents pwm0 As System.Windows.Forms.Label
  Private WithEvents btnPWM7 As System.Windows.Forms.Button
  Private WithEvents btnPWM6 As System.Windows.Forms.Button
  Private WithEvents btnPWM5 As System.Windows.Forms.Button
  Private WithEvents btnPWM4 As System.Windows.Forms.Button
  Private WithEvents btnPWM3 As System.Windows.Forms.Button
  Private WithEvents btnPWM2 As System.Windows.Forms.Button
  Private WithEvents btnPWM1 As System.Windows.Forms.Button
  Private WithEvents btnPWM0 As System.Windows.Forms.Button
  Private WithEvents ckEnPWM7 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM6 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM5 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM4 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM3 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM2 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM1 As System.Windows.Forms.CheckBox
  Private WithEvents ckEnPWM0 As System.Windows.Forms.CheckBox
  Private WithEvents txtCnt7 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt6 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt5 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt4 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt3 As System.Windows.Forms.TextBox
  Private WithEvents label20 As System.Windows.Forms.Label
  Private WithEvents txtCnt2 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt1 As System.Windows.Forms.TextBox
  Private WithEvents txtCnt0 As System.Windows.Forms.TextBox
  Private WithEvents label19 As System.Windows.Forms.Label
  Private WithEvents label8 As System.Windows.Forms.Label
  Private WithEvents cboMode7 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode6 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode5 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode4 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode3 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode2 As System.Windows.Forms.ComboBox
  Private WithEvents cboMode1 As System.Windows.Forms.ComboBox
  Private WithEvents label7 As System.Windows.Forms.Label
  Private WithEvents label5 As System.Windows.Forms.Label
  Private WithEvents txtDuty7 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty6 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty5 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty4 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty3 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty2 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty1 As System.Windows.Forms.TextBox
  Private WithEvents txtDuty0 As System.Windows.Forms.TextBox
  Private WithEvents cboMode0 As System.Windows.Forms.ComboBox
  Private WithEvents txtHz7 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh7 As System.Windows.Forms.Label
  Private WithEvents txtHz6 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh6 As System.Windows.Forms.Label
  Private WithEvents txtHz5 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh5 As System.Windows.Forms.Label
  Private WithEvents txtHz4 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh4 As System.Windows.Forms.Label
  Private WithEvents txtHz3 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh3 As System.Windows.Forms.Label
  Private WithEvents txtHz2 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh2 As System.Windows.Forms.Label
  Private WithEvents txtHz1 As System.Windows.Forms.TextBox
  Private WithEvents lbPCh1 As System.Windows.Forms.Label
  Private WithEvents txtHz0 As System.Windows.Forms.TextBox
  Private WithEvents label3 As System.Windows.Forms.Label
  Private WithEvents lbPCh0 As System.Windows.Forms.Label
  Private WithEvents statusBar As System.Windows.Forms.StatusBar
  Private WithEvents label15 As System.Windows.Forms.Label

End Class
