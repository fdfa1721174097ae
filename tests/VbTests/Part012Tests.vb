Imports Xunit
Imports I87k_pwm

''' <summary>
''' Checks the PWM form: applying one channel's frequency, duty, count and mode, the enable boxes
''' that set the running mask, reading the running channels and DI, saving to the rack, and the
''' errors for out-of-range values and wrong slots. Shown puts an 8-channel 87088 with DI 0x81 in
''' slot 7 and a DO-only 87057 in slot 3. It then raises Activated on the form before returning it.
''' </summary>
Public Class Part012Tests
    Private Function Shown() As Form1
        UseRack("slot7.module=87088", "slot7.pwm_channels=8", "slot7.di=0x81", "slot3.module=87057", "slot3.do_channels=16")
        Dim f As New Form1()
        f.Show()
        ' Under Xvfb no window manager activates the window, so the test does it as one would.
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
        Return f
    End Function

    Private Function Channel(f As Form, ch As Integer) As String()
        ' Returns the channel's frequency, duty, count and mode index, all as text, so a whole
        ' channel can be compared at once.
        Return {Ctl(f, "txtHz" & ch).Text, Ctl(f, "txtDuty" & ch).Text, Ctl(f, "txtCnt" & ch).Text, CType(Ctl(f, "cboMode" & ch), ComboBox).SelectedIndex.ToString()}
    End Function

    <Fact>
    Public Sub ApplySetsTheChannelAndShowsWhatTheModuleHolds()
        Using f = Shown()
            Ctl(f, "txtHz2").Text = "2000"
            Ctl(f, "txtDuty2").Text = "7.5"
            Ctl(f, "txtCnt2").Text = "300"
            Pick(f, "cboMode2", 1)
            Click(f, "btnPWM2")
            ' The duty typed as 7.5 comes back as 07.5, so the boxes show what the form read back.
            Assert.Equal({"2000", "07.5", "300", "1"}, Channel(f, 2))
            ' A duty out of range is refused; the box then shows the duty the module kept.
            Ctl(f, "txtDuty2").Text = "150"
            ' BoxOf joins several boxes with |, so an exact match also shows that only one box
            ' opened.
            Assert.Equal("ValueOutOfRange" & vbLf & "Error Code: 0x2006", BoxOf(f, "btnPWM2"))
            Assert.Equal({"2000", "07.5", "300", "1"}, Channel(f, 2))
        End Using
    End Sub

    <Fact>
    Public Sub AFrequencyOutOfRangeShowsTheErrorBoxAndSendsNothingElse()
        Using f = Shown()
            Ctl(f, "txtHz0").Text = "600000"
            Assert.Equal("ValueOutOfRange" & vbLf & "Error Code: 0x2006", BoxOf(f, "btnPWM0"))
            Click(f, "btnSavePWM")
            ' Saving after the refused frequency stores 0 for channel 0's frequency and count, so
            ' the refusal left them unset.
            Assert.Equal({"0", "0"}, {RackValue("slot7.pwm0.freq"), RackValue("slot7.pwm0.count")})
            ' An empty box throws, and the port is closed all the same.
            Dim open As Integer = OpenUarts()
            Ctl(f, "txtHz0").Text = ""
            Assert.Throws(Of FormatException)(Sub() Click(f, "btnPWM0"))
            ' An equal handle count shows the port was closed even though parsing threw.
            Assert.Equal(open, OpenUarts())
        End Using
    End Sub

    <Fact>
    Public Sub EnableBoxesSetTheRunningMask()
        Using f = Shown()
            ' Every Form1 shares the start bits; reading the module sets them as it runs (none).
            Click(f, "btnRead")
            ClickAsPerson(Ctl(f, "ckEnPWM1"))
            ' Ticking channel 1 sets bit 1 (0x2); adding channel 3 gives 0x2 Or 0x8 = 0xA;
            ' unticking channel 1 leaves 0x8.
            Assert.Equal("0x2", RackValue("slot7.pwm.running"))
            ClickAsPerson(Ctl(f, "ckEnPWM3"))
            Assert.Equal("0xA", RackValue("slot7.pwm.running"))
            ClickAsPerson(Ctl(f, "ckEnPWM1"))
            Assert.Equal("0x8", RackValue("slot7.pwm.running"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadShowsRunningChannelsAndDIWithoutSendingBack()
        Using f = Shown()
            SetRack("slot7.pwm.running", "0x5")
            Click(f, "btnRead")
            ' Mask 0x5 means channels 0 and 2 run; DI 0x81 turns on inputs 0 and 7 only.
            Assert.Equal({"ON", "OFF", "ON"}, {Ctl(f, "pwm0").Text, Ctl(f, "pwm1").Text, Ctl(f, "pwm2").Text})
            Assert.Equal({"ON", "OFF", "ON"}, {Ctl(f, "lbDI0").Text, Ctl(f, "lbDI1").Text, Ctl(f, "lbDI7").Text})
            Assert.True(CType(Ctl(f, "ckEnPWM2"), CheckBox).Checked)
            ' Reading ticks the boxes but writes nothing back, so the mask stays 0x5.
            Assert.Equal("0x5", RackValue("slot7.pwm.running"))
            ' Ticking another channel keeps the ones the module runs.
            ClickAsPerson(Ctl(f, "ckEnPWM1"))
            ' 0x5 Or 0x2 = 0x7.
            Assert.Equal("0x7", RackValue("slot7.pwm.running"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveStoresTheSettingsInTheRack()
        Using f = Shown()
            Ctl(f, "txtHz5").Text = "123"
            Pick(f, "cboMode5", 0)
            Click(f, "btnPWM5")
            Click(f, "btnSavePWM")
            ' Only the frequency and mode were set, yet duty and count are saved as 50 and 10000.
            Assert.Equal({"123", "50", "10000", "0"}, {RackValue("slot7.pwm5.freq"), RackValue("slot7.pwm5.duty"), RackValue("slot7.pwm5.count"), RackValue("slot7.pwm5.mode")})
        End Using
    End Sub

    <Fact>
    Public Sub ASlotWithoutAPWMModuleShowsTheErrorBoxOnce()
        Using f = Shown()
            Pick(f, "cboSlot", 3)
            ' Slot 3 holds a module without PWM, which gives code 0x2002; slot 4 is empty, which
            ' gives 0x2001.
            Assert.Equal("NotSupported" & vbLf & "Error Code: 0x2002", BoxOf(f, "btnPWM0"))
            Pick(f, "cboSlot", 4)
            Assert.Equal("ModuleNotFound" & vbLf & "Error Code: 0x2001", BoxOf(f, "btnRead"))
        End Using
    End Sub
End Class
