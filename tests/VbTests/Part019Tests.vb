Imports Xunit
Imports GetMilliseconds

Public Class Part019Tests
    <Fact>
    Public Sub StartShowsTimeWithMillisecondsAndStopEndsIt()
        Using f As New Form1()
            f.Show()
            Dim shown As String = Nothing
            Dim timer As New Timer With {.Interval = 300}
            ' Click blocks while the start loop runs, so this tick fires 300 ms later inside that
            ' loop, captures the shown time and clicks the button again to stop it.
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       shown = Ctl(f, "TextBox1").Text
                                       Click(f, "Button1")
                                   End Sub
            timer.Start()
            Click(f, "Button1")
            ' The pattern is a date and a time with a colon before three millisecond digits, and
            ' the label going back to Start shows that the loop stopped.
            Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d:\d{3}$", shown)
            Assert.Equal("Start", Ctl(f, "Button1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingWhileStartRunsEndsTheLoopAndClosesTheForm()
        Dim f As New Form1()
        f.Show()
        Dim ticks As Integer = 0
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then f.Close()
                                   ' A loop that runs on is stopped here, so the test fails rather than hangs.
                                   If ticks = 5 Then GetType(Form1).GetField("doInfiniteloop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, False)
                               End Sub
        timer.Start()
        Click(f, "Button1")
        timer.Stop()
        Assert.True(f.IsDisposed)
        ' Fewer than five ticks proves that closing the form ended the loop, not the fallback that
        ' clears the flag.
        Assert.True(ticks < 5)
    End Sub
End Class
