Imports Xunit
Imports I87k_basic

''' <summary>
''' Opens the port, sends command strings to the picked slot's module and checks the reply box, then
''' checks the errors after closing and on an empty slot.
''' </summary>
Public Class Part006Tests
    <Fact>
    Public Sub OpenSendAndCloseTalkToTheSlotsModule()
        UseRack("slot1.module=87051", "slot1.di_channels=16")
        Using f As New Form1()
            f.Show()
            Click(f, "btnOpen")
            Assert.True(Ctl(f, "btnClose").Enabled)
            Pick(f, "cmbSlot", 1)
            Ctl(f, "txtSend").Text = "$01M"
            Click(f, "btnSend")
            ' $01M returns the module name, 87051, after !01; #01 returns ?01.
            Assert.Equal("!0187051", Ctl(f, "txtRespone").Text)
            Ctl(f, "txtSend").Text = "#01"
            Click(f, "btnSend")
            Assert.Equal("?01", Ctl(f, "txtRespone").Text)
            Click(f, "btnClose")
            Assert.True(Ctl(f, "btnOpen").Enabled)
            ' After Close, a send opens an InvalidHandle box.
            Assert.StartsWith("InvalidHandle", BoxOf(f, "btnSend"))
        End Using
    End Sub

    <Fact>
    Public Sub SendToAnEmptySlotTimesOut()
        UseRack("slot1.module=87051")
        Using f As New Form1()
            f.Show()
            Click(f, "btnOpen")
            Pick(f, "cmbSlot", 0)
            Ctl(f, "txtSend").Text = "$00M"
            ' Slot 0 holds no module, so the send ends in TimeOut with code 0x2004.
            Assert.Equal("TimeOut" & vbLf & "Error Code: 0x2004", BoxOf(f, "btnSend").Trim())
        End Using
    End Sub
End Class
