Imports Xunit
Imports I87k_wdt_status

Public Class Part020Tests
    <Fact>
    Public Sub StatusBoxFollowsTheWatchdogConfiguredResetAndRefreshed()
        UseRack("slot1.module=87057", "slot1.do_channels=16")
        Using f As New Form1()
            f.Show()
            Click(f, "btnRefreshWDT")
            ' The wait lets the status box update after the refresh, and since no watchdog is
            ' configured yet it reads Disable.
            Pause(700)
            Assert.Equal("Disable", Ctl(f, "TextBox1").Text)
            Ctl(f, "txtbWTDTimeout").Text = "20"
            Click(f, "btnCfgWDT")
            Pause(700)
            Assert.Equal("Enable", Ctl(f, "TextBox1").Text)
            Ctl(f, "txtbWTDTimeout").Text = ""
            Click(f, "btnGetWDT")
            Assert.Equal("20", Ctl(f, "txtbWTDTimeout").Text)
            Click(f, "btnRestWDT")
            ' Resetting the watchdog is expected to leave it enabled in the rack.
            Assert.Equal("1", RackValue("slot1.wdt.enable"))
            SetRack("slot1.module", "")
            Pause(700)
            ' With the module removed from slot 1, the status poll gets no reply and shows CMD
            ' Time Out.
            Assert.Equal("CMD Time Out", Ctl(f, "TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigOnAnEmptySlotShowsTheErrorBox()
        ' No rack entries means slot 1 is empty, so configuring the watchdog reports
        ' ModuleNotFound.
        UseRack()
        Using f As New Form1()
            f.Show()
            Assert.StartsWith("ModuleNotFound", BoxOf(f, "btnCfgWDT"))
        End Using
    End Sub
End Class
