Imports Xunit
Imports SetDisplayPowerStatus_VB

''' <summary>
''' Drives the display-power form against a rack that holds one power state per device key, and
''' checks what its buttons print to the console. Each test writes its rack before building the form
''' and captures output with ConsoleOf, so only the clicked button's lines are compared.
''' </summary>
Public Class Part002Tests
    ''' <summary>
    ''' Device keys are written as power. followed by the name; the first test's rack has no entry
    ''' for Ddi, so reading it fails.
    ''' </summary>
    Const Ddi As String = "{EB91C7C9-8BF6-4a2d-9AB8-69724EED97D1}\\Windows\ddi.dll"
    Const Mq200 As String = "{EB91C7C9-8BF6-4a2d-9AB8-69724EED97D1}\\Windows\ddi_mq200.dll"

    <Fact>
    Public Sub GetPowerStatusReadsThePickedDeviceAndReportsAMissingOne()
        UseRack("power." & Mq200 & "=D2")
        Using f As New Form1()
            f.Show()
            ' Before any device is picked, button5 reads Ddi; after button2 it reads the device
            ' whose rack value is D2, which is Mq200.
            Dim missing As String = ConsoleOf(Sub() Click(f, "button5"))
            Click(f, "button2")
            Dim picked As String = ConsoleOf(Sub() Click(f, "button5"))
            Assert.Equal("GetDevicePower(" & Ddi & ") was unsuccessful", missing.Trim())
            Assert.Equal("Power state for is D2", picked.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub SetPowerStatusRunsD4ThenD0()
        UseRack("power." & Ddi & "=D1")
        Using f As New Form1()
            f.Show()
            Click(f, "button1")
            Dim text As String = ConsoleOf(Sub() Click(f, "button4"))
            ' Each line is trimmed after splitting on line feeds, so the six lines must appear in
            ' exactly this order, starting from the D1 the rack held.
            Assert.Equal({"Power state for is D1", "/////////////D4///////////", "Power state for is D4",
                          "/////////////D0///////////", "Power state for is D0", "//////////////////////////"},
                         text.Trim().Split({vbLf}, StringSplitOptions.None).Select(Function(s) s.Trim()))
        End Using
    End Sub

    <Fact>
    Public Sub SetPowerStatusAfterViewPacAlsoRunsD3ThenD0()
        UseRack("power.BKL1:=D0")
        Using f As New Form1()
            f.Show()
            Click(f, "button3")
            Dim text As String = ConsoleOf(Sub() Click(f, "button4"))
            ' Carriage returns are removed so the check holds whatever line ending the console
            ' uses; the rack ends at D0 because the sequence finishes there.
            Assert.Contains("/////////////D3///////////" & vbLf & "Power state for is D3" & vbLf & "/////////////D0///////////" & vbLf & "Power state for is D0", text.Replace(vbCr, ""))
            Assert.Equal("D0", RackValue("power.BKL1:"))
        End Using
    End Sub
End Class
