Imports Xunit
Imports I8k_dio

''' <summary>
''' Checks that an 8K module is written, cleared and read through handle zero, and that an 87K
''' module in the same slot is refused on that handle.
''' </summary>
Public Class Part013Tests
    <Fact>
    Public Sub WriteClearAndReadDIOnAn8KModuleThroughHandleZero()
        UseRack("slot0.module=8055", "slot0.di_channels=8", "slot0.do_channels=8", "slot0.di=0x5A")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            Ctl(f, "txtDOValue").Text = "FF"
            Click(f, "btnWrite")
            ' The hex text FF is written as the output value 0xFF.
            Assert.Equal("0xFF", RackValue("slot0.do"))
            Click(f, "btnClear")
            Assert.Equal("0x0", RackValue("slot0.do"))
            Click(f, "btnRead")
            ' DI 0x5A is shown in upper-case hex without a prefix.
            Assert.Equal("5A", Ctl(f, "txtDIValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub An87KModuleDoesNotAnswerOnHandleZero()
        UseRack("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            ' An 87055 in slot 0 opens an InvalidHandle box on its first read.
            Assert.StartsWith("InvalidHandle", BoxOf(f, "btnRead"))
        End Using
    End Sub
End Class
