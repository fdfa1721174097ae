Imports Xunit
Imports pac_i8050WDemo

Public Class Part016Tests
    ''' <summary>
    ''' Sets up a rack with 8050W modules in slots 0 and 2, where slot 0 reports firmware 12 and
    ''' only input bit 0 set, then shows a fresh form, so every test here starts from this state.
    ''' </summary>
    Private Function Shown() As Form1
        UseRack("slot0.module=8050W", "slot0.firmware=12", "slot0.di=0x0001", "slot2.module=8050W")
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Private Function Box(f As Form, name As String) As CheckBox
        Return CType(Ctl(f, name), CheckBox)
    End Function

    ''' <summary>True when the channel's lamp shows the bright image (input at 1).</summary>
    Private Function Lit(f As Form, channel As Integer) As Boolean
        ' The bright image is told apart from the dark one by the green value of the pixel at (5,
        ' 5) being above 128.
        Return CType(CType(Ctl(f, "ptbDI" & channel), PictureBox).Image, Bitmap).GetPixel(5, 5).G > 128
    End Function

    <Fact>
    Public Sub BasicInformationShowsTheVersions()
        Using f = Shown()
            Click(f, "btnBasicInfor")
            Assert.Equal("Firmware(lattice) version: 12" & vbLf & "Library version: 100" & vbLf & "Net version:1.0.0 (stand-in)", Ctl(f, "lblShowInfor").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LampsFollowTheInputsOfTheInputChannels()
        Using f = Shown()
            ' The wait gives the form time to read the inputs, and with di 0x0001 only channel 0
            ' is high.
            Pause(800)
            Assert.Equal({True, False}, {Lit(f, 0), Lit(f, 1)})
            Box(f, "chkDO0_Config").Checked = True
            SetRack("slot0.di", "0x0002")
            Pause(800)
            ' Di 0x0002 sets only bit 1, yet channel 0 is still expected lit, so the test expects
            ' a channel configured as an output to keep its lamp rather than follow the input.
            Assert.Equal({True, True}, {Lit(f, 0), Lit(f, 1)})
        End Using
    End Sub

    <Fact>
    Public Sub ConfigBoxesMakeChannelsOutputsAndBack()
        Using f = Shown()
            Box(f, "chkDO3_Config").Checked = True
            ' Checking channel 3's config box sets only bit 3, which is 1 shifted left 3, or 0x8.
            Assert.Equal("0x8", RackValue("slot0.udio.config"))
            Assert.False(Ctl(f, "ptbDI3").Visible)
            Assert.True(Ctl(f, "chkDO3").Enabled)
            Click(f, "btnSelectAll_DOConfig")
            Assert.Equal("0xFFFF", RackValue("slot0.udio.config"))
            Box(f, "chkDO3_Config").Checked = False
            ' Unchecking channel 3 after select-all clears only bit 3, so 0xFFFF less 0x8 gives
            ' 0xFFF7.
            Assert.Equal("0xFFF7", RackValue("slot0.udio.config"))
            Assert.True(Ctl(f, "ptbDI3").Visible)
            Assert.False(Ctl(f, "chkDO3").Enabled)
            Click(f, "btnClearAll_DOConfig")
            Assert.Equal("0x0", RackValue("slot0.udio.config"))
        End Using
    End Sub

    <Fact>
    Public Sub DOBoxesSetOrClearOnlyTheirBit()
        Using f = Shown()
            Box(f, "chkDO3").Checked = True
            Box(f, "chkDO5").Checked = True
            ' Bits 3 and 5 together give 0x08 + 0x20 = 0x28.
            Assert.Equal("0x28", RackValue("slot0.do"))
            Box(f, "chkDO3").Checked = False
            Assert.Equal("0x20", RackValue("slot0.do"))
            Click(f, "btnSelectAll_DOWrite")
            Assert.Equal("0xFFFF", RackValue("slot0.do"))
            Click(f, "btnClearAll_DOWrite")
            Assert.Equal("0x0", RackValue("slot0.do"))
        End Using
    End Sub

    <Fact>
    Public Sub AnotherSlotTakesTheLaterReadsAndWrites()
        Using f = Shown()
            Pick(f, "cmbSlot", 2)
            Box(f, "chkDO0_Config").Checked = True
            Box(f, "chkDO0").Checked = True
            ' After slot 2 is picked, the config and output writes go to slot 2 keys, and the slot
            ' 0 keys stay unwritten.
            Assert.Equal({"0x1", "0x1", Nothing, Nothing}, {RackValue("slot2.udio.config"), RackValue("slot2.do"), RackValue("slot0.udio.config"), RackValue("slot0.do")})
            Pick(f, "cmbSlot", 4)
            Box(f, "chkDO1").Checked = True
            Click(f, "btnBasicInfor")
            ' Slot 4 holds no module, so the info reads firmware 0 and the checked DO box leaves
            ' no slot4.do value.
            Assert.StartsWith("Firmware(lattice) version: 0", Ctl(f, "lblShowInfor").Text)
            Assert.Null(RackValue("slot4.do"))
        End Using
    End Sub
End Class
