<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label15 = New System.Windows.Forms.Label()
        Me.txtTotalCnt = New System.Windows.Forms.TextBox()
        Me.label13 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.label11 = New System.Windows.Forms.Label()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.txtCh7_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh6_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh5_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh4_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh3_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh2_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh1_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh0_FEC = New System.Windows.Forms.TextBox()
        Me.txtCh7_REC = New System.Windows.Forms.TextBox()
        Me.txtCh6_REC = New System.Windows.Forms.TextBox()
        Me.txtCh5_REC = New System.Windows.Forms.TextBox()
        Me.txtCh4_REC = New System.Windows.Forms.TextBox()
        Me.txtCh3_REC = New System.Windows.Forms.TextBox()
        Me.txtCh2_REC = New System.Windows.Forms.TextBox()
        Me.txtCh1_REC = New System.Windows.Forms.TextBox()
        Me.timer1 = New System.Windows.Forms.Timer()
        Me.txtCh0_REC = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnClearCnt = New System.Windows.Forms.Button()
        Me.txtInit = New System.Windows.Forms.Button()
        Me.cmbTriggerType = New System.Windows.Forms.ComboBox()
        Me.cmbSlot = New System.Windows.Forms.ComboBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'label15
        '
        Me.label15.Location = New System.Drawing.Point(43, 238)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(78, 20)
        Me.label15.Text = "Total count"
        '
        'txtTotalCnt
        '
        Me.txtTotalCnt.Location = New System.Drawing.Point(176, 238)
        Me.txtTotalCnt.Name = "txtTotalCnt"
        Me.txtTotalCnt.Size = New System.Drawing.Size(118, 23)
        Me.txtTotalCnt.TabIndex = 101
        '
        'label13
        '
        Me.label13.Location = New System.Drawing.Point(22, 139)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(32, 20)
        Me.label13.Text = "Ch4"
        '
        'label14
        '
        Me.label14.Location = New System.Drawing.Point(22, 110)
        Me.label14.Name = "label14"
        Me.label14.Size = New System.Drawing.Size(32, 20)
        Me.label14.Text = "Ch0"
        '
        'label11
        '
        Me.label11.Location = New System.Drawing.Point(327, 139)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(32, 20)
        Me.label11.Text = "Ch7"
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(327, 110)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(32, 20)
        Me.label12.Text = "Ch3"
        '
        'label10
        '
        Me.label10.Location = New System.Drawing.Point(327, 64)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(32, 20)
        Me.label10.Text = "Ch7"
        '
        'label9
        '
        Me.label9.Location = New System.Drawing.Point(22, 64)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(32, 20)
        Me.label9.Text = "Ch4"
        '
        'label8
        '
        Me.label8.Location = New System.Drawing.Point(327, 35)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(32, 20)
        Me.label8.Text = "Ch3"
        '
        'label7
        '
        Me.label7.Location = New System.Drawing.Point(22, 35)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(32, 20)
        Me.label7.Text = "Ch0"
        '
        'txtCh7_FEC
        '
        Me.txtCh7_FEC.Location = New System.Drawing.Point(260, 139)
        Me.txtCh7_FEC.Name = "txtCh7_FEC"
        Me.txtCh7_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh7_FEC.TabIndex = 100
        '
        'txtCh6_FEC
        '
        Me.txtCh6_FEC.Location = New System.Drawing.Point(193, 139)
        Me.txtCh6_FEC.Name = "txtCh6_FEC"
        Me.txtCh6_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh6_FEC.TabIndex = 99
        '
        'txtCh5_FEC
        '
        Me.txtCh5_FEC.Location = New System.Drawing.Point(126, 139)
        Me.txtCh5_FEC.Name = "txtCh5_FEC"
        Me.txtCh5_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh5_FEC.TabIndex = 98
        '
        'txtCh4_FEC
        '
        Me.txtCh4_FEC.Location = New System.Drawing.Point(59, 139)
        Me.txtCh4_FEC.Name = "txtCh4_FEC"
        Me.txtCh4_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh4_FEC.TabIndex = 97
        '
        'txtCh3_FEC
        '
        Me.txtCh3_FEC.Location = New System.Drawing.Point(260, 110)
        Me.txtCh3_FEC.Name = "txtCh3_FEC"
        Me.txtCh3_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh3_FEC.TabIndex = 96
        '
        'txtCh2_FEC
        '
        Me.txtCh2_FEC.Location = New System.Drawing.Point(193, 110)
        Me.txtCh2_FEC.Name = "txtCh2_FEC"
        Me.txtCh2_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh2_FEC.TabIndex = 95
        '
        'txtCh1_FEC
        '
        Me.txtCh1_FEC.Location = New System.Drawing.Point(126, 110)
        Me.txtCh1_FEC.Name = "txtCh1_FEC"
        Me.txtCh1_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh1_FEC.TabIndex = 94
        '
        'txtCh0_FEC
        '
        Me.txtCh0_FEC.Location = New System.Drawing.Point(59, 110)
        Me.txtCh0_FEC.Name = "txtCh0_FEC"
        Me.txtCh0_FEC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh0_FEC.TabIndex = 93
        '
        'txtCh7_REC
        '
        Me.txtCh7_REC.Location = New System.Drawing.Point(260, 64)
        Me.txtCh7_REC.Name = "txtCh7_REC"
        Me.txtCh7_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh7_REC.TabIndex = 92
        '
        'txtCh6_REC
        '
        Me.txtCh6_REC.Location = New System.Drawing.Point(193, 64)
        Me.txtCh6_REC.Name = "txtCh6_REC"
        Me.txtCh6_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh6_REC.TabIndex = 91
        '
        'txtCh5_REC
        '
        Me.txtCh5_REC.Location = New System.Drawing.Point(126, 64)
        Me.txtCh5_REC.Name = "txtCh5_REC"
        Me.txtCh5_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh5_REC.TabIndex = 90
        '
        'txtCh4_REC
        '
        Me.txtCh4_REC.Location = New System.Drawing.Point(59, 64)
        Me.txtCh4_REC.Name = "txtCh4_REC"
        Me.txtCh4_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh4_REC.TabIndex = 89
        '
        'txtCh3_REC
        '
        Me.txtCh3_REC.Location = New System.Drawing.Point(260, 35)
        Me.txtCh3_REC.Name = "txtCh3_REC"
        Me.txtCh3_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh3_REC.TabIndex = 88
        '
        'txtCh2_REC
        '
        Me.txtCh2_REC.Location = New System.Drawing.Point(193, 35)
        Me.txtCh2_REC.Name = "txtCh2_REC"
        Me.txtCh2_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh2_REC.TabIndex = 87
        '
        'txtCh1_REC
        '
        Me.txtCh1_REC.Location = New System.Drawing.Point(126, 35)
        Me.txtCh1_REC.Name = "txtCh1_REC"
        Me.txtCh1_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh1_REC.TabIndex = 86
        '
        'timer1
        '
        Me.timer1.Interval = 1000
        '
        'txtCh0_REC
        '
        Me.txtCh0_REC.Location = New System.Drawing.Point(59, 35)
        Me.txtCh0_REC.Name = "txtCh0_REC"
        Me.txtCh0_REC.Size = New System.Drawing.Size(61, 23)
        Me.txtCh0_REC.TabIndex = 85
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(59, 91)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(117, 20)
        Me.label6.Text = "Falling Edge count"
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(59, 12)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(117, 20)
        Me.label5.Text = "Rising Edge count"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(59, 389)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(245, 36)
        Me.btnStop.TabIndex = 84
        Me.btnStop.Text = "Stop"
        '
        'btnClearCnt
        '
        Me.btnClearCnt.Location = New System.Drawing.Point(59, 347)
        Me.btnClearCnt.Name = "btnClearCnt"
        Me.btnClearCnt.Size = New System.Drawing.Size(245, 36)
        Me.btnClearCnt.TabIndex = 83
        Me.btnClearCnt.Text = "Clear count"
        '
        'txtInit
        '
        Me.txtInit.Location = New System.Drawing.Point(59, 305)
        Me.txtInit.Name = "txtInit"
        Me.txtInit.Size = New System.Drawing.Size(245, 36)
        Me.txtInit.TabIndex = 82
        Me.txtInit.Text = "Init I-8048W"
        '
        'cmbTriggerType
        '
        Me.cmbTriggerType.Items.Add((CType("0 (Rising edge)", String)))
        Me.cmbTriggerType.Items.Add((CType("1 (Falling edge)", String)))
        Me.cmbTriggerType.Location = New System.Drawing.Point(176, 202)
        Me.cmbTriggerType.Name = "cmbTriggerType"
        Me.cmbTriggerType.Size = New System.Drawing.Size(118, 23)
        Me.cmbTriggerType.TabIndex = 81
        '
        'cmbSlot
        '
        Me.cmbSlot.Items.Add((CType("0", String)))
        Me.cmbSlot.Items.Add((CType("1", String)))
        Me.cmbSlot.Items.Add((CType("2", String)))
        Me.cmbSlot.Items.Add((CType("3", String)))
        Me.cmbSlot.Items.Add((CType("4", String)))
        Me.cmbSlot.Items.Add((CType("5", String)))
        Me.cmbSlot.Items.Add((CType("6", String)))
        Me.cmbSlot.Items.Add((CType("7", String)))
        Me.cmbSlot.Location = New System.Drawing.Point(176, 168)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New System.Drawing.Size(118, 23)
        Me.cmbSlot.TabIndex = 80
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(43, 203)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(135, 20)
        Me.label3.Text = "i8048W Trigger Type"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(140, 171)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(38, 20)
        Me.label2.Text = "Slot"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(379, 457)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.txtTotalCnt)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.label14)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.txtCh7_FEC)
        Me.Controls.Add(Me.txtCh6_FEC)
        Me.Controls.Add(Me.txtCh5_FEC)
        Me.Controls.Add(Me.txtCh4_FEC)
        Me.Controls.Add(Me.txtCh3_FEC)
        Me.Controls.Add(Me.txtCh2_FEC)
        Me.Controls.Add(Me.txtCh1_FEC)
        Me.Controls.Add(Me.txtCh0_FEC)
        Me.Controls.Add(Me.txtCh7_REC)
        Me.Controls.Add(Me.txtCh6_REC)
        Me.Controls.Add(Me.txtCh5_REC)
        Me.Controls.Add(Me.txtCh4_REC)
        Me.Controls.Add(Me.txtCh3_REC)
        Me.Controls.Add(Me.txtCh2_REC)
        Me.Controls.Add(Me.txtCh1_REC)
        Me.Controls.Add(Me.txtCh0_REC)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnClearCnt)
        Me.Controls.Add(Me.txtInit)
        Me.Controls.Add(Me.cmbTriggerType)
        Me.Controls.Add(Me.cmbSlot)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Name = "Form1"
        Me.Text = "i8048W"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents label15 As System.Windows.Forms.Label
    Private WithEvents txtTotalCnt As System.Windows.Forms.TextBox
    Private WithEvents label13 As System.Windows.Forms.Label
    Private WithEvents label14 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents txtCh7_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh6_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh5_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh4_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh3_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh2_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh1_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh0_FEC As System.Windows.Forms.TextBox
    Private WithEvents txtCh7_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh6_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh5_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh4_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh3_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh2_REC As System.Windows.Forms.TextBox
    Private WithEvents txtCh1_REC As System.Windows.Forms.TextBox
    Private WithEvents timer1 As System.Windows.Forms.Timer
    Private WithEvents txtCh0_REC As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents btnStop As System.Windows.Forms.Button
    Private WithEvents btnClearCnt As System.Windows.Forms.Button
    Private WithEvents txtInit As System.Windows.Forms.Button
    Private WithEvents cmbTriggerType As System.Windows.Forms.ComboBox
    Private WithEvents cmbSlot As System.Windows.Forms.ComboBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
End Class
