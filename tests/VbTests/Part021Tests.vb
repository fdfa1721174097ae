Imports Xunit

Public Class Part021Tests
    Private Function Shown() As _8041RW_demo_VB.Form1
        ' Slot 0 holds an 8041 output module of type 0xE0 and slot 1 an 8051 input module of type
        ' 0x40, while slot 2 is empty.
        UseRack("slot0.module=8041", "slot0.type=0xE0", "slot0.do_channels=32", "slot1.module=8051", "slot1.type=0x40", "slot1.di_channels=16")
        Dim f As New _8041RW_demo_VB.Form1()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub WriteReadAndClearDO()
        Using f = Shown()
            Ctl(f, "txtbDOValue").Text = "A5"
            Click(f, "btnWriteDO")
            Assert.Equal("0xA5", RackValue("slot0.do"))
            Click(f, "button1")
            ' The DO text is read as hex, so A5 is written as 0xA5, and the read back shows
            ' lowercase hex.
            Assert.Equal("a5", Ctl(f, "txtbReadDo").Text)
            Click(f, "btnClearDO")
            Assert.Equal("0x0", RackValue("slot0.do"))
            ' Clearing writes 0 and also resets the value box to 0.
            Assert.Equal("0", Ctl(f, "txtbDOValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub WriteDOOnAModuleThatIsNotADOTypeShowsTheMessage()
        Using f = Shown()
            Pick(f, "cmbDOSlot", 1)
            ' Slot 1's type 0x40 appears in decimal as 64 at the end of the message, and the empty
            ' slot 2 gives 0.
            Assert.Equal("No module or module is wriong64", BoxOf(f, "btnWriteDO").Trim())
            Pick(f, "cmbDOSlot", 2)
            Assert.Equal("No module or module is wriong0", BoxOf(f, "btnWriteDO").Trim())
        End Using
    End Sub

    <Fact>
    Public Sub SetPowerOnValueStoresItAndYesRestartsWithIt()
        Using f = Shown()
            Ctl(f, "txtbDOValue").Text = "3C"
            ' Answering No stores 0x3C as the power-on value without writing the outputs, and
            ' answering Yes restarts so the stored value is put on them.
            Assert.Contains("Do you want to reboot now?", BoxOf(f, "button4", "No"))
            Assert.Equal("0x3C", RackValue("slot0.do.poweron"))
            Assert.Null(RackValue("slot0.do"))
            ClickExit(f, "button4", "Yes")
            Assert.Equal("0x3C", RackValue("slot0.do"))
        End Using
    End Sub

    <Fact>
    Public Sub SetSafeValueConfiguresTheWatchdogWhichPutsItOnTheOutputsWithoutRefresh()
        Using f = Shown()
            Ctl(f, "txtbDOValue").Text = "F0"
            Ctl(f, "txtbWTDTimeout").Text = "1"
            CType(Ctl(f, "chkWTDOverwrite"), CheckBox).Checked = True
            Click(f, "butSetSafeValue")
            Assert.Equal({"0xF0", "1", "1", "1"}, {RackValue("slot0.do.safe"), RackValue("slot0.wdt.enable"), RackValue("slot0.wdt.timeout"), RackValue("slot0.wdt.overwrite")})
            For i As Integer = 1 To 4
                Pause(400)
                ' Refreshes 400 ms apart keep the watchdog from expiring, so the outputs stay
                ' unwritten.
                Click(f, "butRefreshWTD")
            Next
            Assert.Null(RackValue("slot0.do"))
            ' With no refresh for 1300 ms the watchdog expires and puts the safe value 0xF0 on the
            ' outputs.
            Pause(1300)
            Assert.Equal("0xF0", RackValue("slot0.do"))
            Assert.Equal("1", RackValue("slot0.wdt.expired"))
            ' The overwrite flag lets the host write the outputs after the timeout.
            Ctl(f, "txtbDOValue").Text = "1"
            Click(f, "btnWriteDO")
            Assert.Equal("0x1", RackValue("slot0.do"))
        End Using
    End Sub
End Class
