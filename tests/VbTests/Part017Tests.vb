Imports Xunit
Imports I87k_ao_poweron_safe

Public Class Part017Tests
    ''' <summary>
    ''' Puts the named module in slot 3 with four AO channels and selects channel 2, so writes land
    ''' on the slot3.ao2 key.
    ''' </summary>
    Private Function Shown(name As String) As Form1
        UseRack("slot3.module=" & name, "slot3.ao_channels=4")
        Dim f As New Form1()
        f.Show()
        Ctl(f, "txtCurrentCH").Text = "2"
        Return f
    End Function

    <Fact>
    Public Sub WriteReadAndClearAO()
        Using f = Shown("87024")
            Ctl(f, "txtValue").Text = "1.5"
            Click(f, "btnWrite")
            Assert.Equal("1.5", RackValue("slot3.ao2"))
            Click(f, "btnRead")
            Assert.Equal("Read AO: 1.5", Ctl(f, "txtRead").Text)
            Click(f, "btnClear")
            Assert.Equal("0", RackValue("slot3.ao2"))
        End Using
    End Sub

    <Fact>
    Public Sub PowerOnAndSafeValuesAreStoredAndReadBack()
        Using f = Shown("87024")
            Ctl(f, "txtValue").Text = "2.5"
            Click(f, "btnWritePower")
            Ctl(f, "txtValue").Text = "-1"
            Click(f, "btnWriteSafe")
            ' Reading the power-on value shows no message box and returns 2.5 rather than the
            ' later safe value -1, so the two values are stored apart.
            Assert.Null(BoxOf(f, "btnReadPower"))
            Assert.Equal("Read PowerOn ValueAO: 2.5", Ctl(f, "txtRead").Text)
            Click(f, "btnReadSafe")
            Assert.Equal("Read Safe ValueAO: -1", Ctl(f, "txtRead").Text)
            ' An empty value box throws before the port is opened.
            Dim open As Integer = OpenUarts()
            Ctl(f, "txtValue").Text = ""
            Assert.Throws(Of FormatException)(Sub() Click(f, "btnReadPower"))
            Assert.Equal(open, OpenUarts())
        End Using
    End Sub

    <Fact>
    Public Sub ReadPowerOnWarnsOnAModuleWithoutThatFunction()
        Using f = Shown("87016")
            ' The 87016 lacks the power-on function, so reading it only shows a warning that names
            ' the module.
            Assert.Contains("Your module is I-87016", BoxOf(f, "btnReadPower"))
        End Using
    End Sub

    <Fact>
    Public Sub WatchdogPutsTheSafeValueOnTheOutputsUntilReset()
        Using f = Shown("87024")
            Ctl(f, "txtValue").Text = "0.5"
            Click(f, "btnWriteSafe")
            Ctl(f, "txtbWTDTimeout").Text = "3"
            Click(f, "btnCfgWDT")
            Click(f, "btnRefreshWDT")
            Ctl(f, "txtbWTDTimeout").Text = ""
            Click(f, "btnGetWDT")
            Assert.Equal("3", Ctl(f, "txtbWTDTimeout").Text)
            Pause(600)
            ' With no refresh after the watchdog is set, the stored safe value 0.5 reaches channel
            ' 2, and a write then reports WatchdogTimeout until the watchdog is reset.
            Assert.Equal("0.5", RackValue("slot3.ao2"))
            Assert.StartsWith("WatchdogTimeout", BoxOf(f, "btnWrite"))
            Click(f, "btnRestWDT")
            Assert.Null(BoxOf(f, "btnWrite"))
        End Using
    End Sub

    <Fact>
    Public Sub AChannelTheModuleLacksShowsTheErrorBox()
        Using f = Shown("87024")
            ' The module has channels 0 to 3, so channel 4 is out of range and a write reports
            ' ChannelMismatch.
            Ctl(f, "txtCurrentCH").Text = "4"
            Assert.StartsWith("ChannelMismatch", BoxOf(f, "btnWrite"))
        End Using
    End Sub
End Class
