<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form
	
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
			If components IsNot Nothing Then
				components.Dispose()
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
		Me.txtbReadDo = New System.Windows.Forms.TextBox()
		Me.labWTDTimeout = New System.Windows.Forms.Label()
		Me.txtbWTDTimeout = New System.Windows.Forms.TextBox()
		Me.chkWTDOverwrite = New System.Windows.Forms.CheckBox()
		Me.button4 = New System.Windows.Forms.Button()
		Me.butRefreshWTD = New System.Windows.Forms.Button()
		Me.butSetSafeValue = New System.Windows.Forms.Button()
		Me.button1 = New System.Windows.Forms.Button()
		Me.btnClearDO = New System.Windows.Forms.Button()
		Me.btnWriteDO = New System.Windows.Forms.Button()
		Me.txtbDOValue = New System.Windows.Forms.TextBox()
		Me.txtbDOChannels = New System.Windows.Forms.TextBox()
		Me.cmbDOSlot = New System.Windows.Forms.ComboBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.label2 = New System.Windows.Forms.Label()
		Me.label1 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		' 
		' txtbReadDo
		' 
		Me.txtbReadDo.Location = New System.Drawing.Point(131, 202)
		Me.txtbReadDo.Name = "txtbReadDo"
		Me.txtbReadDo.Size = New System.Drawing.Size(113, 23)
		Me.txtbReadDo.TabIndex = 58
		' 
		' labWTDTimeout
		' 
		Me.labWTDTimeout.Location = New System.Drawing.Point(3, 308)
		Me.labWTDTimeout.Name = "labWTDTimeout"
		Me.labWTDTimeout.Size = New System.Drawing.Size(118, 25)
		Me.labWTDTimeout.Text = "WTDTimeout (s)"
		' 
		' txtbWTDTimeout
		' 
		Me.txtbWTDTimeout.Location = New System.Drawing.Point(131, 308)
		Me.txtbWTDTimeout.Name = "txtbWTDTimeout"
		Me.txtbWTDTimeout.Size = New System.Drawing.Size(113, 23)
		Me.txtbWTDTimeout.TabIndex = 57
		Me.txtbWTDTimeout.Text = "10"
		' 
		' chkWTDOverwrite
		' 
		Me.chkWTDOverwrite.Location = New System.Drawing.Point(3, 276)
		Me.chkWTDOverwrite.Name = "chkWTDOverwrite"
		Me.chkWTDOverwrite.Size = New System.Drawing.Size(225, 29)
		Me.chkWTDOverwrite.TabIndex = 56
		Me.chkWTDOverwrite.Text = "Enable WTD overwrite"
		' 
		' button4
		' 
		Me.button4.Location = New System.Drawing.Point(3, 231)
		Me.button4.Name = "button4"
		Me.button4.Size = New System.Drawing.Size(241, 39)
		Me.button4.TabIndex = 55
		Me.button4.Text = "Set Power On Value"
		' 
		' butRefreshWTD
		' 
		Me.butRefreshWTD.Location = New System.Drawing.Point(131, 337)
		Me.butRefreshWTD.Name = "butRefreshWTD"
		Me.butRefreshWTD.Size = New System.Drawing.Size(113, 39)
		Me.butRefreshWTD.TabIndex = 54
		Me.butRefreshWTD.Text = "Refresh WTD"
		' 
		' butSetSafeValue
		' 
		Me.butSetSafeValue.Location = New System.Drawing.Point(3, 336)
		Me.butSetSafeValue.Name = "butSetSafeValue"
		Me.butSetSafeValue.Size = New System.Drawing.Size(101, 39)
		Me.butSetSafeValue.TabIndex = 53
		Me.butSetSafeValue.Text = "Set safe value"
		' 
		' button1
		' 
		Me.button1.Location = New System.Drawing.Point(3, 188)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(118, 37)
		Me.button1.TabIndex = 52
		Me.button1.Text = "Read DO"
		' 
		' btnClearDO
		' 
		Me.btnClearDO.Location = New System.Drawing.Point(131, 145)
		Me.btnClearDO.Name = "btnClearDO"
		Me.btnClearDO.Size = New System.Drawing.Size(113, 37)
		Me.btnClearDO.TabIndex = 51
		Me.btnClearDO.Text = "Clear"
		' 
		' btnWriteDO
		' 
		Me.btnWriteDO.Location = New System.Drawing.Point(3, 145)
		Me.btnWriteDO.Name = "btnWriteDO"
		Me.btnWriteDO.Size = New System.Drawing.Size(118, 37)
		Me.btnWriteDO.TabIndex = 50
		Me.btnWriteDO.Text = "Write DO"
		' 
		' txtbDOValue
		' 
		Me.txtbDOValue.Location = New System.Drawing.Point(131, 103)
		Me.txtbDOValue.Name = "txtbDOValue"
		Me.txtbDOValue.Size = New System.Drawing.Size(113, 23)
		Me.txtbDOValue.TabIndex = 49
		Me.txtbDOValue.Text = "0"
		' 
		' txtbDOChannels
		' 
		Me.txtbDOChannels.Location = New System.Drawing.Point(131, 56)
		Me.txtbDOChannels.Name = "txtbDOChannels"
		Me.txtbDOChannels.Size = New System.Drawing.Size(113, 23)
		Me.txtbDOChannels.TabIndex = 48
		Me.txtbDOChannels.Text = "32"
		' 
		' cmbDOSlot
		' 
		Me.cmbDOSlot.Items.Add("0")
		Me.cmbDOSlot.Items.Add("1")
		Me.cmbDOSlot.Items.Add("2")
		Me.cmbDOSlot.Items.Add("3")
		Me.cmbDOSlot.Items.Add("4")
		Me.cmbDOSlot.Items.Add("5")
		Me.cmbDOSlot.Items.Add("6")
		Me.cmbDOSlot.Items.Add("7")
		Me.cmbDOSlot.Location = New System.Drawing.Point(131, 11)
		Me.cmbDOSlot.Name = "cmbDOSlot"
		Me.cmbDOSlot.Size = New System.Drawing.Size(113, 23)
		Me.cmbDOSlot.TabIndex = 47
		' 
		' label3
		' 
		Me.label3.Location = New System.Drawing.Point(3, 101)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(96, 25)
		Me.label3.Text = "DO Value(Hex)"
		' 
		' label2
		' 
		Me.label2.Location = New System.Drawing.Point(3, 54)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(96, 25)
		Me.label2.Text = "Total Channels"
		' 
		' label1
		' 
		Me.label1.Location = New System.Drawing.Point(3, 11)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(81, 25)
		Me.label1.Text = "Slot"
		' 
		' Form1
		' 
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(254, 384)
		Me.Controls.Add(Me.txtbReadDo)
		Me.Controls.Add(Me.labWTDTimeout)
		Me.Controls.Add(Me.txtbWTDTimeout)
		Me.Controls.Add(Me.chkWTDOverwrite)
		Me.Controls.Add(Me.button4)
		Me.Controls.Add(Me.butRefreshWTD)
		Me.Controls.Add(Me.butSetSafeValue)
		Me.Controls.Add(Me.button1)
		Me.Controls.Add(Me.btnClearDO)
		Me.Controls.Add(Me.btnWriteDO)
		Me.Controls.Add(Me.txtbDOValue)
		Me.Controls.Add(Me.txtbDOChannels)
		Me.Controls.Add(Me.cmbDOSlot)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.label1)
		Me.Name = "Form1"
		Me.Text = "8041RW_demo_VB"
		Me.ResumeLayout(False)
	End Sub
	Private WithEvents txtbReadDo As System.Windows.Forms.TextBox
	Private WithEvents labWTDTimeout As System.Windows.Forms.Label
	Private WithEvents txtbWTDTimeout As System.Windows.Forms.TextBox
	Private WithEvents chkWTDOverwrite As System.Windows.Forms.CheckBox
	Private WithEvents button4 As System.Windows.Forms.Button
	Private WithEvents butRefreshWTD As System.Windows.Forms.Button
	Private WithEvents butSetSafeValue As System.Windows.Forms.Button
	Private WithEvents button1 As System.Windows.Forms.Button
	Private WithEvents btnClearDO As System.Windows.Forms.Button
	Private WithEvents btnWriteDO As System.Windows.Forms.Button
	Private WithEvents txtbDOValue As System.Windows.Forms.TextBox
	Private WithEvents txtbDOChannels As System.Windows.Forms.TextBox
	Private WithEvents cmbDOSlot As System.Windows.Forms.ComboBox
	Private WithEvents label3 As System.Windows.Forms.Label
	Private WithEvents label2 As System.Windows.Forms.Label
	Private WithEvents label1 As System.Windows.Forms.Label
End Class
