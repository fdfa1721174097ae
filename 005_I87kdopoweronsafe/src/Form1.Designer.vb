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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnGetWDT = New System.Windows.Forms.Button()
        Me.btnReadSafe = New System.Windows.Forms.Button()
        Me.btnReadPower = New System.Windows.Forms.Button()
        Me.btnCfgWDT = New System.Windows.Forms.Button()
        Me.btnRestWDT = New System.Windows.Forms.Button()
        Me.txtRead = New System.Windows.Forms.TextBox()
        Me.labWTDTimeout = New System.Windows.Forms.Label()
        Me.txtbWTDTimeout = New System.Windows.Forms.TextBox()
        Me.btnWritePower = New System.Windows.Forms.Button()
        Me.btnRefreshWDT = New System.Windows.Forms.Button()
        Me.btnWriteSafe = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnWrite = New System.Windows.Forms.Button()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.txtChannels = New System.Windows.Forms.TextBox()
        Me.cmbSlot = New System.Windows.Forms.ComboBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.textBox2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnGetWDT
        '
        Me.btnGetWDT.Location = New System.Drawing.Point(140, 346)
        Me.btnGetWDT.Name = "btnGetWDT"
        Me.btnGetWDT.Size = New System.Drawing.Size(113, 39)
        Me.btnGetWDT.TabIndex = 77
        Me.btnGetWDT.Text = "Get WDT Config"
        '
        'btnReadSafe
        '
        Me.btnReadSafe.Location = New System.Drawing.Point(276, 124)
        Me.btnReadSafe.Name = "btnReadSafe"
        Me.btnReadSafe.Size = New System.Drawing.Size(157, 39)
        Me.btnReadSafe.TabIndex = 76
        Me.btnReadSafe.Text = "Read Safe ValueDO"
        '
        'btnReadPower
        '
        Me.btnReadPower.Location = New System.Drawing.Point(276, 13)
        Me.btnReadPower.Name = "btnReadPower"
        Me.btnReadPower.Size = New System.Drawing.Size(157, 39)
        Me.btnReadPower.TabIndex = 75
        Me.btnReadPower.Text = "Read PowerOn ValueDO"
        '
        'btnCfgWDT
        '
        Me.btnCfgWDT.Location = New System.Drawing.Point(12, 346)
        Me.btnCfgWDT.Name = "btnCfgWDT"
        Me.btnCfgWDT.Size = New System.Drawing.Size(113, 39)
        Me.btnCfgWDT.TabIndex = 74
        Me.btnCfgWDT.Text = "Config WDT"
        '
        'btnRestWDT
        '
        Me.btnRestWDT.Location = New System.Drawing.Point(12, 391)
        Me.btnRestWDT.Name = "btnRestWDT"
        Me.btnRestWDT.Size = New System.Drawing.Size(113, 39)
        Me.btnRestWDT.TabIndex = 73
        Me.btnRestWDT.Text = "Reset WDT"
        '
        'txtRead
        '
        Me.txtRead.Location = New System.Drawing.Point(12, 139)
        Me.txtRead.Multiline = True
        Me.txtRead.Name = "txtRead"
        Me.txtRead.Size = New System.Drawing.Size(246, 39)
        Me.txtRead.TabIndex = 72
        '
        'labWTDTimeout
        '
        Me.labWTDTimeout.Location = New System.Drawing.Point(12, 291)
        Me.labWTDTimeout.Name = "labWTDTimeout"
        Me.labWTDTimeout.Size = New System.Drawing.Size(125, 25)
        Me.labWTDTimeout.Text = "WTDTimeout (0.1s)"
        '
        'txtbWTDTimeout
        '
        Me.txtbWTDTimeout.Location = New System.Drawing.Point(140, 290)
        Me.txtbWTDTimeout.Name = "txtbWTDTimeout"
        Me.txtbWTDTimeout.Size = New System.Drawing.Size(113, 23)
        Me.txtbWTDTimeout.TabIndex = 71
        Me.txtbWTDTimeout.Text = "50"
        '
        'btnWritePower
        '
        Me.btnWritePower.Location = New System.Drawing.Point(276, 58)
        Me.btnWritePower.Name = "btnWritePower"
        Me.btnWritePower.Size = New System.Drawing.Size(157, 39)
        Me.btnWritePower.TabIndex = 70
        Me.btnWritePower.Text = "Write PowerOn ValueDO"
        '
        'btnRefreshWDT
        '
        Me.btnRefreshWDT.Location = New System.Drawing.Point(140, 391)
        Me.btnRefreshWDT.Name = "btnRefreshWDT"
        Me.btnRefreshWDT.Size = New System.Drawing.Size(113, 39)
        Me.btnRefreshWDT.TabIndex = 69
        Me.btnRefreshWDT.Text = "Refresh WTD"
        '
        'btnWriteSafe
        '
        Me.btnWriteSafe.Location = New System.Drawing.Point(276, 169)
        Me.btnWriteSafe.Name = "btnWriteSafe"
        Me.btnWriteSafe.Size = New System.Drawing.Size(157, 39)
        Me.btnWriteSafe.TabIndex = 68
        Me.btnWriteSafe.Text = "Write Safe ValueDO"
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(140, 193)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(118, 37)
        Me.btnRead.TabIndex = 67
        Me.btnRead.Text = "Read DO"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(12, 236)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(118, 37)
        Me.btnClear.TabIndex = 66
        Me.btnClear.Text = "Clear"
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(12, 193)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(118, 37)
        Me.btnWrite.TabIndex = 65
        Me.btnWrite.Text = "Write DO"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(140, 97)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(118, 23)
        Me.txtValue.TabIndex = 64
        Me.txtValue.Text = "ffff"
        '
        'txtChannels
        '
        Me.txtChannels.Location = New System.Drawing.Point(140, 55)
        Me.txtChannels.Name = "txtChannels"
        Me.txtChannels.Size = New System.Drawing.Size(118, 23)
        Me.txtChannels.TabIndex = 63
        Me.txtChannels.Text = "16"
        '
        'cmbSlot
        '
        Me.cmbSlot.Items.Add("0")
        Me.cmbSlot.Items.Add("1")
        Me.cmbSlot.Items.Add("2")
        Me.cmbSlot.Items.Add("3")
        Me.cmbSlot.Items.Add("4")
        Me.cmbSlot.Items.Add("5")
        Me.cmbSlot.Items.Add("6")
        Me.cmbSlot.Items.Add("7")
        Me.cmbSlot.Location = New System.Drawing.Point(140, 13)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New System.Drawing.Size(118, 23)
        Me.cmbSlot.TabIndex = 62
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(12, 96)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(96, 25)
        Me.label3.Text = "DO Value(Hex)"
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(12, 54)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(96, 25)
        Me.label2.Text = "Total Channels"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(12, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(81, 25)
        Me.label1.Text = "Slot"
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(472, 339)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(196, 39)
        Me.Button1.TabIndex = 88
        Me.Button1.Text = "Read Safe ValueDO_MF"
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(472, 228)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(196, 39)
        Me.Button2.TabIndex = 87
        Me.Button2.Text = "Read PowerOn ValueDO_MF"
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Blue
        Me.Button3.Location = New System.Drawing.Point(472, 273)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(196, 39)
        Me.Button3.TabIndex = 86
        Me.Button3.Text = "Write PowerOn ValueDO_MF"
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Blue
        Me.Button4.Location = New System.Drawing.Point(472, 384)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(196, 39)
        Me.Button4.TabIndex = 85
        Me.Button4.Text = "Write Safe ValueDO_MF"
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(285, 293)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(118, 37)
        Me.Button5.TabIndex = 84
        Me.Button5.Text = "Read DO_MF"
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Blue
        Me.Button6.Location = New System.Drawing.Point(285, 379)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(118, 37)
        Me.Button6.TabIndex = 83
        Me.Button6.Text = "Clear_MF"
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Blue
        Me.Button7.Location = New System.Drawing.Point(285, 336)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(118, 37)
        Me.Button7.TabIndex = 82
        Me.Button7.Text = "Write DO_MF"
        '
        'textBox2
        '
        Me.textBox2.Location = New System.Drawing.Point(439, 21)
        Me.textBox2.Multiline = True
        Me.textBox2.Name = "textBox2"
        Me.textBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textBox2.Size = New System.Drawing.Size(286, 187)
        Me.textBox2.TabIndex = 89
        Me.textBox2.Text = resources.GetString("textBox2.Text")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(754, 444)
        Me.Controls.Add(Me.textBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.btnGetWDT)
        Me.Controls.Add(Me.btnReadSafe)
        Me.Controls.Add(Me.btnReadPower)
        Me.Controls.Add(Me.btnCfgWDT)
        Me.Controls.Add(Me.btnRestWDT)
        Me.Controls.Add(Me.txtRead)
        Me.Controls.Add(Me.labWTDTimeout)
        Me.Controls.Add(Me.txtbWTDTimeout)
        Me.Controls.Add(Me.btnWritePower)
        Me.Controls.Add(Me.btnRefreshWDT)
        Me.Controls.Add(Me.btnWriteSafe)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnWrite)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtChannels)
        Me.Controls.Add(Me.cmbSlot)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Name = "Form1"
        Me.Text = "87k_do_poweron_safe"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnGetWDT As System.Windows.Forms.Button
    Private WithEvents btnReadSafe As System.Windows.Forms.Button
    Private WithEvents btnReadPower As System.Windows.Forms.Button
    Private WithEvents btnCfgWDT As System.Windows.Forms.Button
    Private WithEvents btnRestWDT As System.Windows.Forms.Button
    Private WithEvents txtRead As System.Windows.Forms.TextBox
    Private WithEvents labWTDTimeout As System.Windows.Forms.Label
    Private WithEvents txtbWTDTimeout As System.Windows.Forms.TextBox
    Private WithEvents btnWritePower As System.Windows.Forms.Button
    Private WithEvents btnRefreshWDT As System.Windows.Forms.Button
    Private WithEvents btnWriteSafe As System.Windows.Forms.Button
    Private WithEvents btnRead As System.Windows.Forms.Button
    Private WithEvents btnClear As System.Windows.Forms.Button
    Private WithEvents btnWrite As System.Windows.Forms.Button
    Private WithEvents txtValue As System.Windows.Forms.TextBox
    Private WithEvents txtChannels As System.Windows.Forms.TextBox
    Private WithEvents cmbSlot As System.Windows.Forms.ComboBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents Button3 As System.Windows.Forms.Button
    Private WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents Button5 As System.Windows.Forms.Button
    Private WithEvents Button6 As System.Windows.Forms.Button
    Private WithEvents Button7 As System.Windows.Forms.Button
    Private WithEvents textBox2 As System.Windows.Forms.TextBox

End Class
