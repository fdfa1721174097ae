Imports Xunit
Imports GetMilliseconds

Public Class Part019Tests
    <Fact>
    Public Sub StartShowsTimeWithMillisecondsAndStopEndsIt()
        Using f As New Form1()
            f.Show()
            Dim shown As String = Nothing
            Dim timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       shown = Ctl(f, "TextBox1").Text
                                       Click(f, "Button1")
                                   End Sub
            timer.Start()
            Click(f, "Button1")
            Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d:\d{3}$", shown)
            Assert.Equal("Start", Ctl(f, "Button1").Text)
        End Using
    End Sub
End Class
