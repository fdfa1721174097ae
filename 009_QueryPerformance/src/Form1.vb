' Times a floating-point arithmetic loop, repeated as many times as typed in txtLoop, by reading
' HiResTimer before and after it, then shows the elapsed milliseconds in txtResult.
Imports System
Imports QueryPerformance.QueryPerformance

Public Class Form1
    Private Sub cmdRun_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdRun_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRun.Click
        Dim a As Single
        Dim b As Single
        Dim c As Single
        Dim i As Long
        Dim m2 As Long
        Dim m3 As Long = 0
        Dim qt As New HiResTimer
        Dim loop1 As Long = Convert.ToInt64(txtLoop.Text)

        txtResult.Text = "0 ms"
        a = 10
        b = 20
        c = 30
        m2 = qt.Value '取得開始時間
        For i = 0 To loop1 - 1
            a = a * b * c
            b = a * b / c
            c = a / b * c
        Next
        m3 = qt.Value '取得結束時間

        ' Tick difference × 1000 ÷ ticks per second gives milliseconds; e.g. 5000 ticks at
        ' frequency 1,000,000 gives 5 ms. Creating qt sets the shared frequency first, falling
        ' back to 1000 when milliseconds are counted instead.
        txtResult.Text = Convert.ToString(((m3 - m2) * 1000) / HiResTimer.frequency) & " ms"
    End Sub
End Class
