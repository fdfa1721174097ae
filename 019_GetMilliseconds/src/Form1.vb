Public Class Form1

    Private cetime As CEDateTime
    Private doInfiniteloop As Boolean = True

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Blocks up to about one second, until the system clock's seconds change, to set the
        ' offset before Start.
        CEDateTime.ReNew()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Button1.Text = "Start" Then
            Button1.Text = "Stop"
            doInfiniteloop = True

            Dim t As String
            While doInfiniteloop
                t = CEDateTime.Now.ToString("yyyy-MM-dd HH:mm:ss:fff")
                TextBox1.Text = t
                ' Lets the Stop click run this handler nested; clearing the flag ends this loop.
                Application.DoEvents()
            End While
            ' Still "Stop" when Form1_FormClosing ended the loop: the close it held off is done now.
            If Button1.Text = "Stop" Then Close()
        Else
            doInfiniteloop = False
            Threading.Thread.Sleep(2)
            Button1.Text = "Start"
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' A close while Start runs ends the loop first; Button1_Click then closes the form.
        If Button1.Text = "Stop" AndAlso doInfiniteloop Then
            doInfiniteloop = False
            e.Cancel = True
        End If
    End Sub
End Class
