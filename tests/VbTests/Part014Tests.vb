Imports Xunit
Imports I87K_di_cnt

''' <summary>
''' Checks the 87051 DI and counter form with two sets of buttons that do the same jobs. Shown gives
''' slot 0 sixteen inputs, DI 0x8001 and counter 1 at 40, and picks slot 0 before any click.
''' </summary>
Public Class Part014Tests
    Private Function Shown() As Form1
        UseRack("slot0.module=87051", "slot0.di_channels=16", "slot0.di=0x8001", "slot0.cnt1=40")
        Dim f As New Form1()
        f.Show()
        Pick(f, "cmbSlot", 0)
        Return f
    End Function

    <Fact>
    Public Sub ReadDIReadCounterAndClear()
        Using f = Shown()
            Click(f, "btnWrite")
            ' btnWrite reads the inputs, 0x8001, and shows them as 8001.
            Assert.Equal("8001", Ctl(f, "txtValue").Text)
            Click(f, "button2")
            Assert.Equal("40", Ctl(f, "textBox1").Text)
            Click(f, "button3")
            SetRack("slot0.cnt1", "47")
            Click(f, "button2")
            ' Counting resumes from the cleared value: the rack went from 40 to 47, so the box
            ' shows 47 - 40 = 7.
            Assert.Equal("7", Ctl(f, "textBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MFButtonsReadDIReadCounterAndClear()
        Using f = Shown()
            Click(f, "Button5")
            Assert.Equal("8001", Ctl(f, "txtValue").Text)
            Click(f, "Button1")
            SetRack("slot0.cnt1", "45")
            Click(f, "Button4")
            ' Same as above through Button1 and Button4: 45 - 40 = 5.
            Assert.Equal("5", Ctl(f, "textBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACounterChannelOrChannelCountTheModuleLacksShowsTheErrorBox()
        Using f = Shown()
            Ctl(f, "txtDICNTChannel").Text = "16"
            ' Counter channel 16 and a channel count of 8 do not fit the 16-channel module, and
            ' each opens a ChannelMismatch box.
            Assert.StartsWith("ChannelMismatch", BoxOf(f, "button2"))
            Ctl(f, "txtChannel").Text = "8"
            Assert.StartsWith("ChannelMismatch", BoxOf(f, "btnWrite"))
        End Using
    End Sub
End Class
