Imports Xunit
Imports QueryPerformance

''' <summary>
''' Times the form's loop for two loop counts and checks that the result is a number of milliseconds
''' that grows with the count.
''' </summary>
Public Class Part009Tests
    <Fact>
    Public Sub RunTimesTheLoopAndALargerCountTakesLonger()
        Using f As New Form1()
            f.Show()
            Ctl(f, "txtLoop").Text = "1000"
            Click(f, "cmdRun")
            Dim small As String = Ctl(f, "txtResult").Text
            Ctl(f, "txtLoop").Text = "20000000"
            Click(f, "cmdRun")
            Dim large As String = Ctl(f, "txtResult").Text
            Assert.Matches("^[0-9.]+ ms$", small)
            ' Only the number before the space is compared.
            Assert.True(Double.Parse(large.Split(" "c)(0)) > Double.Parse(small.Split(" "c)(0)), small & " / " & large)
        End Using
    End Sub
End Class
