Imports Xunit
Imports pac_i8048W_vb_Dotnet

''' <summary>
''' Checks the 8048W edge counter form: the rack's slot 0 input level is edited step by step, and
''' the five count boxes are read after the form has had time to update. Shown must run first in
''' each test, since it writes the rack and picks rising (0) or falling (1) triggering before Init
''' is clicked.
''' </summary>
Public Class Part003Tests
    Private Function Shown(triggerType As Integer) As Form1
        UseRack("slot0.module=8048W", "slot0.di=0x00")
        Dim f As New Form1()
        f.Show()
        Pick(f, "cmbTriggerType", triggerType)
        Return f
    End Function

    ''' <summary>Sets the inputs one level after another, as a person editing the rack would.</summary>
    Private Sub Edges(ParamArray levels() As String)
        For Each level As String In levels
            SetRack("slot0.di", level)
            ' Pause lets the form's timers run between edits, so each level is seen as its own
            ' step.
            Pause(150)
        Next
    End Sub

    Private Function Counts(f As Form) As String()
        Return {Ctl(f, "txtCh0_REC").Text, Ctl(f, "txtCh1_REC").Text, Ctl(f, "txtCh0_FEC").Text, Ctl(f, "txtCh1_FEC").Text, Ctl(f, "txtTotalCnt").Text}
    End Function

    <Fact>
    Public Sub InitRisingCountsEachRisingEdgeAndClearStartsAgain()
        Using f = Shown(0)
            Click(f, "txtInit")
            Assert.True(Ctl(f, "btnStop").Enabled)
            Assert.False(Ctl(f, "txtInit").Enabled)
            Edges("0x03", "0x01", "0x03", "0x00")
            Pause(1100)
            ' Starting from 0x00, bit 0 goes 1,1,1,0, rising once, and bit 1 goes 1,0,1,0, rising
            ' twice, for a total of 3.
            Assert.Equal({"1", "2", "0", "0", "3"}, Counts(f))
            Click(f, "btnClearCnt")
            Pause(1100)
            Assert.Equal({"0", "0", "0", "0", "0"}, Counts(f))
        End Using
    End Sub

    <Fact>
    Public Sub InitFallingCountsEachFallingEdge()
        Using f = Shown(1)
            Click(f, "txtInit")
            Edges("0x03", "0x01", "0x00")
            Pause(1100)
            ' Bit 0 goes 1,1,0 and bit 1 goes 1,0,0, so each falls once, for a total of 2.
            Assert.Equal({"0", "0", "1", "1", "2"}, Counts(f))
        End Using
    End Sub

    <Fact>
    Public Sub StopAndCloseEndTheCounting()
        Dim f = Shown(0)
        Click(f, "txtInit")
        Click(f, "btnStop")
        Assert.True(Ctl(f, "txtInit").Enabled)
        Assert.False(Ctl(f, "btnStop").Enabled)
        Edges("0x01", "0x00")
        ' The array is read once by reflection, so the later checks look at the same array the
        ' form holds.
        Dim counts As UInteger() = CType(GetType(Form1).GetField("RisingEdgeCnt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), UInteger())
        Assert.Equal(0UI, counts(0))
        Click(f, "txtInit")
        f.Close()
        Edges("0x01", "0x00")
        ' After Init then Close, new edges leave the count at 0, so closing the form ends the
        ' counting as Stop does.
        Assert.Equal(0UI, counts(0))
    End Sub

    <Fact>
    Public Sub InitOnASlotWithoutAn8048WShowsTheFailure()
        Using f = Shown(0)
            Pick(f, "cmbSlot", 2)
            ' The box text begins with a space, and Init stays enabled after the failure.
            Assert.Equal(" pac8048W.Init failed", BoxOf(f, "txtInit"))
            Assert.True(Ctl(f, "txtInit").Enabled)
        End Using
    End Sub
End Class
