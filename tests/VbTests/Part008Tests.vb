Imports Xunit
Imports I87k_dio_latch

''' <summary>
''' Checks the 87055 latch form: outputs written from hex text, the DI and DO values with their
''' latches read back, and clearing. It also checks that bad text throws before any UART handle
''' opens, and that a DI-only module opens an error box.
''' </summary>
Public Class Part008Tests
    Private Function Values(f As Form) As String()
        ' txtDOLowValu is the control's own name.
        Return {"txtDIValue", "txtDOValue", "txtDIHighValue", "txtDOHighValue", "txtDILowValue", "txtDOLowValu"}.Select(Function(n) Ctl(f, n).Text).ToArray()
    End Function

    <Fact>
    Public Sub WriteDOThenReadDIOAndLatchesThenClear()
        UseRack("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8", "slot0.di=0x81")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            Click(f, "btnClear")
            Ctl(f, "txtDOWriteValue").Text = "3"
            Click(f, "btnWriteDo")
            Assert.Equal("0x3", RackValue("slot0.do"))
            Ctl(f, "txtDOWriteValue").Text = "2"
            Click(f, "btnWriteDo")
            Click(f, "btnReadDIOValue")
            ' DI 0x81 gives high 81 and low 7E, its 8-bit complement; DO was 3 and then 2, so its
            ' high latch is 3 Or 2 = 3, and its low latch reads FF.
            Assert.Equal({"81", "2", "81", "3", "7E", "FF"}, Values(f))
            Click(f, "btnClear")
            Assert.Equal({"81", "2", "0", "0", "0", "0"}, Values(f))
            Click(f, "btnReadDIOValue")
            ' After the second clear, DO stays at 2, so its latches are 2 and FD.
            Assert.Equal({"81", "2", "81", "2", "7E", "FD"}, Values(f))
        End Using
    End Sub

    <Fact>
    Public Sub TextThatIsNoNumberThrowsBeforeThePortOpens()
        UseRack("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            Dim open As Integer = OpenUarts()
            Ctl(f, "txtDIChannel").Text = ""
            Assert.Throws(Of InvalidCastException)(Sub() Click(f, "btnReadDIOValue"))
            Ctl(f, "txtDOWriteValue").Text = "XYZ"
            Assert.Throws(Of FormatException)(Sub() Click(f, "btnWriteDo"))
            ' An equal handle count shows that neither exception left a UART handle open.
            Assert.Equal(open, OpenUarts())
        End Using
    End Sub

    <Fact>
    Public Sub ReadOnADIOnlyModuleShowsTheErrorBox()
        UseRack("slot0.module=87051", "slot0.di_channels=8")
        Using f As New Form1()
            f.Show()
            Pick(f, "cmbSlot", 0)
            ' The DI-only 87051 opens a NotSupported box when the clear is clicked.
            Assert.StartsWith("NotSupported", WithMessageBox(Sub() Click(f, "btnClear")))
        End Using
    End Sub
End Class
