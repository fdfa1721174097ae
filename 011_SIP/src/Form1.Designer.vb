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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.button4 = New System.Windows.Forms.Button()
        Me.button3 = New System.Windows.Forms.Button()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'button4
        '
        Me.button4.Location = New System.Drawing.Point(167, 114)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(88, 36)
        Me.button4.TabIndex = 12
        Me.button4.Text = "Hide"
        '
        'button3
        '
        Me.button3.Location = New System.Drawing.Point(167, 43)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(88, 32)
        Me.button3.TabIndex = 11
        Me.button3.Text = "Hide"
        '
        'button2
        '
        Me.button2.Location = New System.Drawing.Point(45, 114)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(90, 36)
        Me.button2.TabIndex = 10
        Me.button2.Text = "Show"
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(45, 43)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(90, 33)
        Me.button1.TabIndex = 9
        Me.button1.Text = "Show"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(13, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(63, 19)
        Me.label1.Text = "Keyboard"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 19)
        Me.Label2.Text = "LargeKB"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(302, 183)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.button4)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "Show/Hide SIP"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents button4 As System.Windows.Forms.Button
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
End Class
