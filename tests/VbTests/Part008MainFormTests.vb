Imports Xunit
Imports I87k_dio_latch

''' <summary>
''' Checks MainForm, which sets up the DIO module as it opens, reports the result in InfoTextBox,
''' switches outputs on a schedule from its Start label, and releases its device handle on close.
''' Shown writes the given rack lines before building the form, so each form sees only its own rack.
''' </summary>
Public Class Part008MainFormTests
    Private Function Shown(ParamArray rack() As String) As MainForm
        UseRack(rack)
        Dim f As New MainForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub MessagesSayWhetherTheDIOModuleInitialized()
        Using f = Shown("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8", "slot0.do=0xFF")
            Assert.Equal("PASS: DioInit", Ctl(f, "InfoTextBox").Text.Trim())
            ' A successful init leaves the outputs at 0x0 even though the rack started at 0xFF.
            Assert.Equal("0x0", RackValue("slot0.do"))
        End Using
        Using f = Shown("slot0.module=87051", "slot0.di_channels=8")
            ' A DI-only module and an empty rack report different error numbers, ErrNotDIO and
            ' ErrNoModule.
            Assert.Equal("FAIL: DioInit. Error#" & PACDIO.ErrNotDIO, Ctl(f, "InfoTextBox").Text.Trim())
        End Using
        Using f = Shown()
            Assert.Equal("FAIL: DioInit. Error#" & PACDIO.ErrNoModule, Ctl(f, "InfoTextBox").Text.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub StartSwitchesTheFirstOutputThenTheSecondThenBothOff()
        Using f = Shown("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8")
            ' Start is a label, so ClickAsPerson raises its Click event directly.
            Dim start As Label = f.Controls.OfType(Of Label)().Single(Function(l) l.Text = "Start")
            ClickAsPerson(start)
            Pause(500)
            ' Checked at 0.5 s, 1.5 s and 3.5 s after Start: bit 0 on, then bit 1 on, then all
            ' off.
            Assert.Equal("0x1", RackValue("slot0.do"))
            Pause(1000)
            Assert.Equal("0x2", RackValue("slot0.do"))
            Pause(2000)
            Assert.Equal("0x0", RackValue("slot0.do"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingUnregistersTheDevice()
        Dim f = Shown("slot0.module=87055", "slot0.di_channels=8", "slot0.do_channels=8")
        ' The handle is read from the private field so the test can use it after the form closes.
        Dim handle As Integer = CInt(GetType(MainForm).GetField("_DioSS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
        PACDIO.SetBitString("ON", 2, handle)
        Assert.Equal("0x4", RackValue("slot0.do"))
        f.Close()
        PACDIO.SetBitString("ON", 3, handle)
        ' Turning bit 3 on would make 0xC; the rack stays 0x4, so the closed form's handle no
        ' longer reaches the module.
        Assert.Equal("0x4", RackValue("slot0.do"))
    End Sub
End Class
