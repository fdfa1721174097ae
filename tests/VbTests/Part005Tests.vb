Imports Xunit
Imports I87k_do_poweron_safe

''' <summary>
''' Exercises the 87057 digital output form: writes, reads and clears the outputs, the power-on and
''' safe values, and the watchdog, each checked against the rack or the txtRead box. Shown puts a
''' 16-channel output module in slot 3 and a DI-only 87051 in slot 2, so the error test can reach a
''' wrong module and an empty slot by picking slots.
''' </summary>
Public Class Part005Tests
    Private Function Shown() As Form1
        UseRack("slot3.module=87057", "slot3.do_channels=16", "slot2.module=87051", "slot2.di_channels=16")
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub WriteReadAndClearDO()
        Using f = Shown()
            ' Five hex digits are typed, but the rack keeps 0xFF0F: 0x1FF0F cut to the module's 16
            ' channels.
            Ctl(f, "txtValue").Text = "1ff0f"
            Click(f, "btnWrite")
            Assert.Equal("0xFF0F", RackValue("slot3.do"))
            Click(f, "btnRead")
            ' Reads come back in lower-case hex without a prefix, while the rack stores upper case
            ' with 0x.
            Assert.Equal("ReadDO(HEX): ff0f", Ctl(f, "txtRead").Text)
            Click(f, "btnClear")
            Assert.Equal("0x0", RackValue("slot3.do"))
            Assert.Equal("0", Ctl(f, "txtValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MFButtonsWriteReadAndClearTheSameOutputsAndValues()
        Using f = Shown()
            Ctl(f, "txtValue").Text = "12"
            ' In click order, the numbered buttons write DO, read DO, write the power-on value,
            ' read it, write the safe value, read it, and clear.
            Click(f, "Button7")
            Click(f, "Button5")
            Assert.Equal("ReadDO(HEX): 12", Ctl(f, "txtRead").Text)
            Click(f, "Button3")
            Click(f, "Button2")
            Assert.Equal("Read PowerOn ValueDO(HEX): 12", Ctl(f, "txtRead").Text)
            Ctl(f, "txtValue").Text = "34"
            Click(f, "Button4")
            Click(f, "Button1")
            Assert.Equal("Read Safe ValueDO(HEX): 34", Ctl(f, "txtRead").Text)
            Click(f, "Button6")
            ' Clearing zeroes only the outputs; the power-on and safe values stay 0x12 and 0x34.
            Assert.Equal({"0x0", "0x12", "0x34"}, {RackValue("slot3.do"), RackValue("slot3.do.poweron"), RackValue("slot3.do.safe")})
        End Using
    End Sub

    <Fact>
    Public Sub PowerOnAndSafeValuesAreStoredAndReadBack()
        Using f = Shown()
            Ctl(f, "txtValue").Text = "a"
            Click(f, "btnWritePower")
            Ctl(f, "txtValue").Text = "b"
            Click(f, "btnWriteSafe")
            Click(f, "btnReadPower")
            Assert.Equal("Read PowerOn ValueDO(HEX): a", Ctl(f, "txtRead").Text)
            Click(f, "btnReadSafe")
            Assert.Equal("Read Safe ValueDO(HEX): b", Ctl(f, "txtRead").Text)
            Assert.Equal({"0xA", "0xB"}, {RackValue("slot3.do.poweron"), RackValue("slot3.do.safe")})
        End Using
    End Sub

    <Fact>
    Public Sub WatchdogTimesOutToTheSafeValueAndHoldsTheOutputsUntilReset()
        Using f = Shown()
            Ctl(f, "txtValue").Text = "5"
            Click(f, "btnWriteSafe")
            Ctl(f, "txtbWTDTimeout").Text = "4"
            ' The timeout box is cleared before the read, so the 4 shown afterwards must come from
            ' the module.
            Click(f, "btnCfgWDT")
            Ctl(f, "txtbWTDTimeout").Text = ""
            Click(f, "btnGetWDT")
            Assert.Equal("4", Ctl(f, "txtbWTDTimeout").Text)
            Pause(250)
            Click(f, "btnRefreshWDT")
            Pause(250)
            ' The refresh at 250 ms keeps the watchdog from expiring by 500 ms; 400 ms later it
            ' has expired and the outputs hold the safe value 5.
            Assert.Null(RackValue("slot3.wdt.expired"))
            Pause(400)
            Assert.Equal("0x5", RackValue("slot3.do"))
            Ctl(f, "txtValue").Text = "ff"
            ' While the watchdog is expired, a write opens a WatchdogTimeout box and leaves the
            ' outputs at 0x5.
            Assert.StartsWith("WatchdogTimeout", BoxOf(f, "btnWrite"))
            Click(f, "btnRestWDT")
            ' After the reset, the write opens no box, so BoxOf returns Nothing and the outputs
            ' take 0xFF.
            Assert.Null(BoxOf(f, "btnWrite"))
            Assert.Equal("0xFF", RackValue("slot3.do"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptySlotWrongModuleAndWrongChannelCountShowTheErrorBox()
        Using f = Shown()
            Pick(f, "cmbSlot", 5)
            ' Slot 5 is empty, slot 2 has only inputs, and 8 channels do not match slot 3's 16;
            ' each opens its own error box.
            Assert.Equal("ModuleNotFound" & vbLf & "Error Code: 0x2001", BoxOf(f, "btnWrite").Trim())
            Pick(f, "cmbSlot", 2)
            Assert.StartsWith("NotSupported", BoxOf(f, "btnRead"))
            Pick(f, "cmbSlot", 3)
            Ctl(f, "txtChannels").Text = "8"
            Assert.StartsWith("ChannelMismatch", BoxOf(f, "btnReadPower"))
        End Using
    End Sub
End Class
