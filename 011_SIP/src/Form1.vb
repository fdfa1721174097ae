' Toggles the device's soft input panel from four buttons: two pick an input method by exact name
' and show the panel, and two hide it. All handlers share one InputPanel, so the latest click sets
' its state.
Imports Microsoft.WindowsCE.Forms

Partial Public Class Form1

    Private sipPanel As New InputPanel()

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    Private Sub button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button1.Click
        ' When no installed method matches the name, nothing changes and the panel keeps its
        ' earlier state.
        For Each method As InputMethod In sipPanel.InputMethods
            If method.Name = "Keyboard" Then
                sipPanel.Enabled = True
                sipPanel.CurrentInputMethod = method
            End If
        Next
    End Sub

    Private Sub button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button2.Click
        For Each method As InputMethod In sipPanel.InputMethods
            If method.Name = "LargeKB" Then
                sipPanel.Enabled = True
                sipPanel.CurrentInputMethod = method
            End If
        Next
    End Sub

    Private Sub button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button3.Click
        sipPanel.Enabled = False
    End Sub

    Private Sub button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles button4.Click
        sipPanel.Enabled = False
    End Sub
End Class
