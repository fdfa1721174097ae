<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.InfoTextBox = New System.Windows.Forms.TextBox()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.PictureBox2 = New System.Windows.Forms.PictureBox()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'InfoTextBox
		'
		Me.InfoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.InfoTextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
		Me.InfoTextBox.Location = New System.Drawing.Point(33, 450)
		Me.InfoTextBox.Multiline = True
		Me.InfoTextBox.Name = "InfoTextBox"
		Me.InfoTextBox.ReadOnly = True
		Me.InfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.InfoTextBox.Size = New System.Drawing.Size(238, 150)
		Me.InfoTextBox.TabIndex = 240
		'
		'GroupBox1
		'
		Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1.Location = New System.Drawing.Point(12, 418)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(644, 220)
		Me.GroupBox1.TabIndex = 243
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Messages"
		'
		'GroupBox2
		'
		Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox2.Location = New System.Drawing.Point(451, 21)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(205, 391)
		Me.GroupBox2.TabIndex = 244
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Latches"
		'
		'PictureBox1
		'
		Me.PictureBox1.Location = New System.Drawing.Point(312, 21)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(133, 47)
		Me.PictureBox1.TabIndex = 246
		Me.PictureBox1.TabStop = False
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.Location = New System.Drawing.Point(13, 21)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(150, 66)
		Me.PictureBox2.TabIndex = 245
		Me.PictureBox2.TabStop = False
		'
		'MainForm
		'
		Me.AcceptButton = Me.OkButton
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(670, 644)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.PictureBox2)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.InfoTextBox)
		Me.Controls.Add(Me.GroupBox1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "7186C Sample"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private WithEvents OkButton As System.Windows.Forms.Button
	Private WithEvents InfoTextBox As System.Windows.Forms.TextBox
	Private WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Private WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Private WithEvents PictureBox2 As System.Windows.Forms.PictureBox

End Class
