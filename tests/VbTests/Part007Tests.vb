Imports Xunit
Imports I87k_di_latch

''' <summary>
''' Checks that the high and low latches of a 16-channel 87051 gather input changes between clears,
''' and that clearing an empty slot opens an error box.
''' </summary>
Public Class Part007Tests
    <Fact>
    Public Sub ReadShowsDIAndLatchesThatGatherSinceTheLastClear()
        UseRack("slot0.module=87051", "slot0.di_channels=16", "slot0.di=0x0005")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            Click(f, "btnClear")
            Click(f, "btnRead")
            ' After the clear, input 0x0005 sets the high latch to 5 and the low latch to its
            ' 16-bit complement, FFFA.
            Assert.Equal({"5", "5", "FFFA"}, {Ctl(f, "txtDIValue").Text, Ctl(f, "txtHighValue").Text, Ctl(f, "txtLowValue").Text})
            SetRack("slot0.di", "0x0003")
            Pause(200)
            SetRack("slot0.di", "0x0001")
            Pause(200)
            Click(f, "btnRead")
            ' The inputs went 5, 3, 1, so the high latch is 5 Or 3 Or 1 = 7 and the low latch is
            ' FFFA Or FFFC Or FFFE = FFFE.
            Assert.Equal({"1", "7", "FFFE"}, {Ctl(f, "txtDIValue").Text, Ctl(f, "txtHighValue").Text, Ctl(f, "txtLowValue").Text})
            Click(f, "btnClear")
            Assert.Equal({"0", "0", "0"}, {Ctl(f, "txtDIValue").Text, Ctl(f, "txtHighValue").Text, Ctl(f, "txtLowValue").Text})
            Click(f, "btnRead")
            ' After the clear, the latches start again from the current input 1, giving high 1 and
            ' low FFFE.
            Assert.Equal({"1", "1", "FFFE"}, {Ctl(f, "txtDIValue").Text, Ctl(f, "txtHighValue").Text, Ctl(f, "txtLowValue").Text})
        End Using
    End Sub

    <Fact>
    Public Sub ClearOnAnEmptySlotShowsTheErrorBox()
        UseRack()
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 4)
            Assert.StartsWith("ModuleNotFound", BoxOf(f, "btnClear"))
        End Using
    End Sub
End Class
