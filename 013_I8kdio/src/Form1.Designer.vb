<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents txtDIValue As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents txtDOValue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDOChannel As System.Windows.Forms.TextBox
    Friend WithEvents txtDIChannel As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSlot As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnRead = New System.Windows.Forms.Button
        Me.txtDIValue = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnWrite = New System.Windows.Forms.Button
        Me.txtDOValue = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtDOChannel = New System.Windows.Forms.TextBox
        Me.txtDIChannel = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbSlot = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnRead)
        Me.Panel3.Controls.Add(Me.txtDIValue)
        Me.Panel3.Location = New System.Drawing.Point(18, 309)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(346, 78)
        '
        'btnRead
        '
        Me.btnRead.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnRead.Location = New System.Drawing.Point(177, 18)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(133, 39)
        Me.btnRead.TabIndex = 15
        Me.btnRead.Text = "Read DI(HEX)"
        '
        'txtDIValue
        '
        Me.txtDIValue.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.txtDIValue.Location = New System.Drawing.Point(23, 18)
        Me.txtDIValue.Name = "txtDIValue"
        Me.txtDIValue.Size = New System.Drawing.Size(117, 32)
        Me.txtDIValue.TabIndex = 15
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnClear)
        Me.Panel2.Controls.Add(Me.btnWrite)
        Me.Panel2.Controls.Add(Me.txtDOValue)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(18, 177)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(346, 111)
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnClear.Location = New System.Drawing.Point(202, 57)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(107, 39)
        Me.btnClear.TabIndex = 14
        Me.btnClear.Text = "Clear"
        '
        'btnWrite
        '
        Me.btnWrite.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnWrite.Location = New System.Drawing.Point(21, 57)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(107, 39)
        Me.btnWrite.TabIndex = 13
        Me.btnWrite.Text = "Write DO"
        '
        'txtDOValue
        '
        Me.txtDOValue.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.txtDOValue.Location = New System.Drawing.Point(192, 12)
        Me.txtDOValue.Name = "txtDOValue"
        Me.txtDOValue.Size = New System.Drawing.Size(117, 32)
        Me.txtDOValue.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(21, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 30)
        Me.Label6.Text = "DO Value(HEX)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtDOChannel)
        Me.Panel1.Controls.Add(Me.txtDIChannel)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cmbSlot)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(18, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(346, 144)
        '
        'txtDOChannel
        '
        Me.txtDOChannel.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.txtDOChannel.Location = New System.Drawing.Point(193, 98)
        Me.txtDOChannel.Name = "txtDOChannel"
        Me.txtDOChannel.Size = New System.Drawing.Size(117, 32)
        Me.txtDOChannel.TabIndex = 10
        Me.txtDOChannel.Text = "8"
        '
        'txtDIChannel
        '
        Me.txtDIChannel.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.txtDIChannel.Location = New System.Drawing.Point(193, 60)
        Me.txtDIChannel.Name = "txtDIChannel"
        Me.txtDIChannel.Size = New System.Drawing.Size(117, 32)
        Me.txtDIChannel.TabIndex = 9
        Me.txtDIChannel.Text = "8"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(22, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 30)
        Me.Label5.Text = "DO Total Channel"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(23, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 30)
        Me.Label4.Text = "DI Total Channel"
        '
        'cmbSlot
        '
        Me.cmbSlot.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSlot.Items.Add("0")
        Me.cmbSlot.Items.Add("1")
        Me.cmbSlot.Items.Add("2")
        Me.cmbSlot.Items.Add("3")
        Me.cmbSlot.Items.Add("4")
        Me.cmbSlot.Items.Add("5")
        Me.cmbSlot.Items.Add("6")
        Me.cmbSlot.Items.Add("7")
        Me.cmbSlot.Location = New System.Drawing.Point(193, 19)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New System.Drawing.Size(117, 32)
        Me.cmbSlot.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(23, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 30)
        Me.Label3.Text = "slot"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(382, 422)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form1"
        Me.Text = "8k_dio"
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
