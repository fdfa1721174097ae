' A Windows Forms tool that lets the user pick a device name with three buttons and then reads or
' cycles that device's power state through native power calls. The selection handlers write the
' shared fields szFullName and IdleState, and GetPowerstate and the button4 sequence read them.
' Button4 reads the state, sets D4, reads again, restores D0 and reads, then repeats the cycle
' with D3 only when IdleState is set. PowerAPI holds the P/Invoke declarations into coredll.dll
' that every power call goes through.
Imports System.Runtime.InteropServices

Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Runs the message loop on the default form instance, so the constructor and the Load handler
    ''' both run before any button can be clicked.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    ''' <summary>
    ''' Device name passed to every power call. Load gives it the same path as button1, so button4
    ''' and button5 have a target before any selection button is clicked.
    ''' </summary>
    Dim szFullName As String = Nothing
    Public POWER_NAME As Integer = 1
    Public ERROR_SUCCESS As Integer = 0
    ''' <summary>
    ''' Starts False and Load leaves it alone, so until button3 is clicked button4 runs only the D4
    ''' and D0 cycle.
    ''' </summary>
    Private IdleState As Boolean = False

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        szFullName = "{EB91C7C9-8BF6-4a2d-9AB8-69724EED97D1}\\Windows\ddi.dll"
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        szFullName = "{EB91C7C9-8BF6-4a2d-9AB8-69724EED97D1}\\Windows\ddi.dll"
        IdleState = False
    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
        szFullName = "{EB91C7C9-8BF6-4a2d-9AB8-69724EED97D1}\\Windows\ddi_mq200.dll"
        IdleState = False
    End Sub

    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
        szFullName = "BKL1:"
        ' Set only here, and cleared when a display model is picked, so only the backlight gets
        ' the D3 cycle in Set Power Status.
        IdleState = True
    End Sub

    ''' <summary>
    ''' The state is printed only when GetDevicePower returns ERROR_SUCCESS (0); any other return
    ''' prints the failure line instead. A value outside D0 to D4, such as Unspecified (-1), falls
    ''' through to the Else branch.
    ''' </summary>
    Private Sub GetPowerstate()
        Dim CurrentPowerState As PowerAPI.DevicePowerState
        If PowerAPI.GetDevicePower(szFullName, POWER_NAME, CurrentPowerState) = ERROR_SUCCESS Then
            If CurrentPowerState = PowerAPI.DevicePowerState.D0 Then
                Console.WriteLine("Power state for is D0")
            ElseIf CurrentPowerState = PowerAPI.DevicePowerState.D1 Then
                Console.WriteLine("Power state for is D1")
            ElseIf CurrentPowerState = PowerAPI.DevicePowerState.D2 Then
                Console.WriteLine("Power state for is D2")
            ElseIf CurrentPowerState = PowerAPI.DevicePowerState.D3 Then
                Console.WriteLine("Power state for is D3")
            ElseIf CurrentPowerState = PowerAPI.DevicePowerState.D4 Then
                Console.WriteLine("Power state for is D4")
            Else
                Console.WriteLine("Power state for " & szFullName & " isn't defined")
            End If
        Else
            Console.WriteLine("GetDevicePower(" & szFullName & ") was unsuccessful")
        End If
    End Sub

    Private Sub button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button4.Click
        ' Each Sleep is one second, so the base cycle takes about two seconds and the IdleState
        ' cycle adds about two more.
        GetPowerstate()
        System.Threading.Thread.Sleep(1000)
        Console.WriteLine("/////////////D4///////////")
        ' The return value is not checked here; the GetPowerstate call after the wait shows
        ' whether the change took effect.
        PowerAPI.SetDevicePower(szFullName, POWER_NAME, PowerAPI.DevicePowerState.D4)
        System.Threading.Thread.Sleep(1000)
        GetPowerstate()
        Console.WriteLine("/////////////D0///////////")
        ' Unlike after D4, there is no wait before the state is read back.
        PowerAPI.SetDevicePower(szFullName, POWER_NAME, PowerAPI.DevicePowerState.D0)
        GetPowerstate()
        Console.WriteLine("//////////////////////////")
        If IdleState Then
            System.Threading.Thread.Sleep(1000)
            Console.WriteLine("/////////////D3///////////")
            PowerAPI.SetDevicePower(szFullName, POWER_NAME, PowerAPI.DevicePowerState.D3)
            System.Threading.Thread.Sleep(1000)
            GetPowerstate()
            Console.WriteLine("/////////////D0///////////")
            PowerAPI.SetDevicePower(szFullName, POWER_NAME, PowerAPI.DevicePowerState.D0)
            GetPowerstate()
            Console.WriteLine("//////////////////////////")
        End If
    End Sub

    Private Sub button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button5.Click
        GetPowerstate()
    End Sub

    ''' <summary>
    ''' SetLastError is True on each declaration, so Marshal.GetLastWin32Error can return the native
    ''' error code after a failed call. DevicePowerNotify is declared but never called in this form.
    ''' </summary>
    Public Class PowerAPI

        ''' <summary>
        ''' Values are passed to the native calls as their integer codes. This form only ever sets
        ''' D0, D3 and D4.
        ''' </summary>
        Public Enum DevicePowerState
            Unspecified = -1
            D0 = 0
            D1 = 1
            D2 = 2
            D3 = 3
            D4 = 4
        End Enum

        <DllImport("coredll.dll", EntryPoint:="SetDevicePower", SetLastError:=True)> _
        Public Shared Function SetDevicePower( _
          ByVal pvDevice As String, _
          ByVal dwDeviceFlags As Integer, _
          ByVal DeviceState As DevicePowerState) As Integer
        End Function

        <DllImport("coredll.dll", EntryPoint:="GetDevicePower", SetLastError:=True)> _
        Public Shared Function GetDevicePower( _
          ByVal pvDevice As String, _
          ByVal dwDeviceFlags As Integer, _
          ByRef DeviceState As DevicePowerState) As Integer
        End Function

        <DllImport("coredll.dll", EntryPoint:="DevicePowerNotify", SetLastError:=True)> Public Shared Function DevicePowerNotify(ByVal device As String, ByVal state As DevicePowerState, ByVal flags As Integer) As Integer
        End Function
    End Class
End Class
