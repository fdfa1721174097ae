<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.button5 = New System.Windows.Forms.Button()
        Me.button4 = New System.Windows.Forms.Button()
        Me.button3 = New System.Windows.Forms.Button()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        ' 
        ' button5
        ' 
        Me.button5.Location = New System.Drawing.Point(183, 49)
        Me.button5.Name = "button5"
        Me.button5.Size = New System.Drawing.Size(113, 35)
        Me.button5.TabIndex = 9
        Me.button5.Text = "Get Power Status"
        ' 
        ' button4
        ' 
        Me.button4.Location = New System.Drawing.Point(58, 49)
        Me.button4.Name = "button4"
        Me.button4.Size = New System.Drawing.Size(119, 35)
        Me.button4.TabIndex = 8
        Me.button4.Text = "Set Power Status"
        ' 
        ' button3
        ' 
        Me.button3.Location = New System.Drawing.Point(238, 8)
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(109, 35)
        Me.button3.TabIndex = 7
        Me.button3.Text = "ViewPAC"
        ' 
        ' button2
        ' 
        Me.button2.Location = New System.Drawing.Point(123, 8)
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(109, 35)
        Me.button2.TabIndex = 6
        Me.button2.Text = "WP8x3x"
        ' 
        ' button1
        ' 
        Me.button1.Location = New System.Drawing.Point(8, 8)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(109, 35)
        Me.button1.TabIndex = 5
        Me.button1.Text = "WP8x4x"
        ' 
        ' Form1
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0F, 96.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(355, 92)
        Me.Controls.Add(Me.button5)
        Me.Controls.Add(Me.button4)
        Me.Controls.Add(Me.button3)
        Me.Controls.Add(Me.button2)
        Me.Controls.Add(Me.button1)
        Me.Name = "Form1"
        Me.Text = "SetDisplayPowerStatus_VB"
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private WithEvents button5 As System.Windows.Forms.Button
    Private WithEvents button4 As System.Windows.Forms.Button
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
End Class
