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
        Me.txtLoop = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.cmdRun = New System.Windows.Forms.Button
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtLoop
        '
        Me.txtLoop.Location = New System.Drawing.Point(68, 175)
        Me.txtLoop.Name = "txtLoop"
        Me.txtLoop.Size = New System.Drawing.Size(74, 23)
        Me.txtLoop.TabIndex = 10
        Me.txtLoop.Text = "1000000"
        '
        'label1
        '
        Me.label1.Location = New System.Drawing.Point(19, 174)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(41, 19)
        Me.label1.Text = "Loop"
        '
        'textBox1
        '
        Me.textBox1.Location = New System.Drawing.Point(22, 25)
        Me.textBox1.Multiline = True
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(192, 144)
        Me.textBox1.TabIndex = 9
        Me.textBox1.Text = "for (i = 0; i< Loop ; i++)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    a" & _
            "=a*b*c;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    b=a*b/c;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    c" & _
            "=a/b*c;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OS_20" & _
            "080807_En = 3310 ms" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OS_20080917_En = 3365 ms"
        '
        'cmdRun
        '
        Me.cmdRun.Location = New System.Drawing.Point(148, 203)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(66, 23)
        Me.cmdRun.TabIndex = 8
        Me.cmdRun.Text = "Run"
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(22, 203)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(120, 23)
        Me.txtResult.TabIndex = 7
        Me.txtResult.Text = "0 ms"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(264, 261)
        Me.Controls.Add(Me.txtLoop)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.cmdRun)
        Me.Controls.Add(Me.txtResult)
        Me.Name = "Form1"
        Me.Text = "Query Performance"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents txtLoop As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents cmdRun As System.Windows.Forms.Button
    Private WithEvents txtResult As System.Windows.Forms.TextBox
End Class
