Imports Xunit
Imports SIP

''' <summary>
''' Checks the input panel form through the rack's sip.enabled and sip.method values after its four
''' buttons are clicked. The rack's sip.methods list decides which methods a show can pick.
''' </summary>
Public Class Part011Tests
    Private Function Panel() As String()
        Return {RackValue("sip.enabled"), RackValue("sip.method")}
    End Function

    <Fact>
    Public Sub ShowEnablesThePanelWithItsMethod()
        UseRack("sip.methods=Keyboard,LargeKB")
        Using f As New Form1()
            f.Show()
            Click(f, "button1")
            ' button1 shows Keyboard and button2 shows LargeKB, and each sets enabled to 1.
            Assert.Equal({"1", "Keyboard"}, Panel())
            Click(f, "button2")
            Assert.Equal({"1", "LargeKB"}, Panel())
        End Using
    End Sub

    <Fact>
    Public Sub EachHideHidesThePanelAndKeepsTheMethod()
        UseRack("sip.methods=Keyboard,LargeKB")
        Using f As New Form1()
            f.Show()
            Click(f, "button2")
            Click(f, "button3")
            ' button3 and button4 each hide the panel but leave the method the last show chose.
            Assert.Equal({"0", "LargeKB"}, Panel())
            Click(f, "button1")
            Click(f, "button4")
            Assert.Equal({"0", "Keyboard"}, Panel())
        End Using
    End Sub

    <Fact>
    Public Sub ShowOfAMethodTheControllerLacksChangesNothing()
        UseRack("sip.methods=Keyboard")
        Using f As New Form1()
            f.Show()
            Click(f, "button1")
            Click(f, "button3")
            Click(f, "button2")
            ' LargeKB is not in the list, so button2 leaves the panel hidden and the method at
            ' Keyboard.
            Assert.Equal({"0", "Keyboard"}, Panel())
        End Using
    End Sub
End Class
