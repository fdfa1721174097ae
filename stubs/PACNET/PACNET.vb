' Stand-in for the vendor's .NET library PACNET and for the I/O modules behind it: only the members
' that the programs call, in the forms they call them, simulated over the rack file (Rack.vb).
' Not the vendor's code; the error numbers and module rules are this stand-in's own.
Imports System.Collections.Generic
Imports Simulation

Namespace PACNET

    ''' <summary>The errors that the simulated hardware reports through ErrHandling.GetLastError.</summary>
    Public Enum ErrCode As UInteger
        NoError = 0
        PortNotFound = &H1001
        InvalidHandle = &H1002
        ModuleNotFound = &H2001
        NotSupported = &H2002
        ChannelMismatch = &H2003
        TimeOut = &H2004
        WatchdogTimeout = &H2005
        ValueOutOfRange = &H2006
    End Enum

    Public Class ErrHandling
        Friend Shared Last As ErrCode

        Public Shared Function GetLastError() As UInteger
            Return Last
        End Function

        ''' <summary>The last error of the interrupt card calls (pac_i8048WNet).</summary>
        Public Shared Function pac_GetLastError() As UInteger
            Return Last
        End Function

        ''' <summary>Records the error and returns False, for the calls that fail with it.</summary>
        Friend Shared Function Fail(code As ErrCode) As Boolean
            Last = code
            Return False
        End Function
    End Class

    Public Class MISC
        ''' <summary>The text as NUL-ended ASCII bytes.</summary>
        Public Shared Function AnsiString(text As String) As Byte()
            Return System.Text.Encoding.ASCII.GetBytes(text & ControlChars.NullChar)
        End Function

        ''' <summary>The NUL-ended ASCII bytes as text.</summary>
        Public Shared Function WideString(bytes As Byte()) As String
            Dim n As Integer = Array.IndexOf(bytes, CByte(0))
            Return System.Text.Encoding.ASCII.GetString(bytes, 0, If(n < 0, bytes.Length, n))
        End Function
    End Class

    ''' <summary>The backplane's serial port, through which the 87K modules answer.</summary>
    Public Class UART
        Private Shared ReadOnly OpenHandles As New HashSet(Of Long)
        Private Shared nextHandle As Long = 1

        ''' <summary>"" opens the backplane port; the simulated controller has no other port.</summary>
        Public Shared Function Open(port As String) As IntPtr
            ErrHandling.Last = ErrCode.NoError
            If port <> "" Then
                ErrHandling.Fail(ErrCode.PortNotFound)
                Return New IntPtr(-1)
            End If
            SyncLock OpenHandles
                OpenHandles.Add(nextHandle)
                nextHandle += 1
                Return New IntPtr(nextHandle - 1)
            End SyncLock
        End Function

        Public Shared Function Close(handle As IntPtr) As Boolean
            SyncLock OpenHandles
                Return OpenHandles.Remove(handle.ToInt64())
            End SyncLock
        End Function

        Friend Shared Function IsOpen(handle As IntPtr) As Boolean
            SyncLock OpenHandles
                Return OpenHandles.Contains(handle.ToInt64())
            End SyncLock
        End Function

        ''' <summary>
        ''' Sends an ASCII command to the 87K module of the slot that Sys.ChangeSlot picked and copies
        ''' its NUL-ended answer into response: "$AAM" answers "!AA" and the module name, any other
        ''' command "?AA". An empty slot, or a module without a serial interface, never answers.
        ''' </summary>
        Public Shared Function SendCmdExt(handle As IntPtr, command As Byte(), commandLength As UInteger, response As Byte(), responseLength As UInteger) As Boolean
            Rack.Sync()
            ErrHandling.Last = ErrCode.NoError
            If Not IsOpen(handle) Then Return ErrHandling.Fail(ErrCode.InvalidHandle)
            Dim name As String = Rack.Text(Rack.SlotKey(Sys.CurrentSlot, "module"))
            If Not name.StartsWith("87") Then Return ErrHandling.Fail(ErrCode.TimeOut)
            Dim cmd As String = System.Text.Encoding.ASCII.GetString(command, 0, CInt(Math.Min(commandLength, command.Length)))
            Dim address As String = If(cmd.Length >= 3, cmd.Substring(1, 2), "")
            Dim answer As String = If(cmd.Length = 4 AndAlso cmd(0) = "$"c AndAlso cmd(3) = "M"c, "!" & address & name, "?" & address)
            Dim bytes As Byte() = MISC.AnsiString(answer)
            Array.Copy(bytes, response, CInt(Math.Min(Math.Min(bytes.Length, responseLength), response.Length)))
            Return True
        End Function
    End Class

    Public Class Backplane
        ''' <summary>The backplane's interrupt retrigger setting, as last set.</summary>
        Friend Shared Retrigger As Byte

        Public Shared Sub pac_EnableRetrigger(value As Byte)
            Retrigger = value
        End Sub
    End Class

    Public Class Sys
        Friend Shared CurrentSlot As Integer

        ''' <summary>Picks the slot whose 87K module UART.SendCmdExt talks to.</summary>
        Public Shared Sub ChangeSlot(slot As Byte)
            CurrentSlot = slot
        End Sub

        ''' <summary>The module type code that the rack gives the slot (slotN.type), 0 for an empty slot.</summary>
        Public Shared Function GetModuleType(slot As Integer) As Integer
            Rack.Sync()
            If Not Rack.Has(Rack.SlotKey(slot, "module")) Then Return 0
            Return CInt(Rack.Number(Rack.SlotKey(slot, "type")))
        End Function

        ''' <summary>
        ''' Restarts the controller: every output takes its power-on value, the watchdogs restart and
        ''' the program ends.
        ''' </summary>
        Public Shared Sub Reboot()
            Rack.Sync()
            For slot As Integer = 0 To 7
                If Rack.Has(Rack.SlotKey(slot, "do.poweron")) Then Rack.SetValue(Rack.SlotKey(slot, "do"), Rack.Text(Rack.SlotKey(slot, "do.poweron")))
                For ch As Integer = 0 To CInt(Rack.Number(Rack.SlotKey(slot, "ao_channels"))) - 1
                    If Rack.Has(Rack.SlotKey(slot, "ao" & ch & ".poweron")) Then Rack.SetValue(Rack.SlotKey(slot, "ao" & ch), Rack.Text(Rack.SlotKey(slot, "ao" & ch & ".poweron")))
                Next
                If Rack.Has(Rack.SlotKey(slot, "wdt.expired")) Then Rack.SetValue(Rack.SlotKey(slot, "wdt.expired"), "0")
            Next
            SyncLock Rack.Gate
                Rack.State.Clear()
            End SyncLock
            Application.Exit()
        End Sub
    End Class

    ''' <summary>
    ''' Digital and analog I/O of the modules in the slots. A module is described by the rack:
    ''' slotN.module (its name: 87xxx for an 87K module, which answers only on an open UART handle),
    ''' slotN.di_channels, do_channels, ao_channels (how many channels of each kind it has).
    ''' </summary>
    Public Class PAC_IO

        Shared Sub New()
            SyncLock Rack.Gate
                Rack.Pollers.Add(AddressOf SampleLatches)
                Rack.Pollers.Add(AddressOf CheckWatchdogs)
            End SyncLock
        End Sub

        Private Shared Function Key(slot As Integer, name As String) As String
            Return Rack.SlotKey(slot, name)
        End Function

        ''' <summary>
        ''' True when the slot holds a module that answers on this handle and, for a kind ("di",
        ''' "do", "ao"), has exactly count channels of it; otherwise records the error.
        ''' </summary>
        Friend Shared Function Reach(handle As IntPtr, slot As Integer, Optional kind As String = Nothing, Optional count As Integer = 0) As Boolean
            Rack.Sync()
            ErrHandling.Last = ErrCode.NoError
            Dim name As String = Rack.Text(Key(slot, "module"))
            If name = "" Then Return ErrHandling.Fail(ErrCode.ModuleNotFound)
            If name.StartsWith("87") AndAlso Not UART.IsOpen(handle) Then Return ErrHandling.Fail(ErrCode.InvalidHandle)
            If kind Is Nothing Then Return True
            Dim have As Integer = Channels(slot, kind)
            If have = 0 Then Return ErrHandling.Fail(ErrCode.NotSupported)
            If count <> have Then Return ErrHandling.Fail(ErrCode.ChannelMismatch)
            Return True
        End Function

        ''' <summary>Reach for one channel of a module with totalChannels channels of that kind.</summary>
        Private Shared Function ReachChannel(handle As IntPtr, slot As Integer, kind As String, channel As Integer, totalChannels As Integer) As Boolean
            If Not Reach(handle, slot, kind, totalChannels) Then Return False
            If channel < 0 OrElse channel >= totalChannels Then Return ErrHandling.Fail(ErrCode.ChannelMismatch)
            Return True
        End Function

        Friend Shared Function Channels(slot As Integer, kind As String) As Integer
            Return CInt(Rack.Number(Key(slot, kind & "_channels")))
        End Function

        Private Shared Function Mask(count As Integer) As Long
            Return (1L << count) - 1
        End Function

        Private Shared Function Bits(slot As Integer, name As String, count As Integer) As Long
            Return CLng(Rack.Number(Key(slot, name))) And Mask(count)
        End Function

        ''' <summary>
        ''' Outputs can't be written while the watchdog has timed out, unless its overwrite flag
        ''' is set; ResetModuleWDT ends the timeout.
        ''' </summary>
        Private Shared Function OutputsHeld(slot As Integer) As Boolean
            CheckWatchdogs()
            If Rack.Number(Key(slot, "wdt.expired")) = 0 OrElse Rack.Number(Key(slot, "wdt.overwrite")) <> 0 Then Return False
            Return Not ErrHandling.Fail(ErrCode.WatchdogTimeout)
        End Function

        ' ---- Digital output ----

        Public Shared Function WriteDO(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            If Not Reach(handle, slot, "do", totalChannels) OrElse OutputsHeld(slot) Then Return False
            Rack.SetHex(Key(slot, "do"), value And Mask(totalChannels))
            SampleLatches()
            Return True
        End Function

        Public Shared Function ReadDO(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDOValue(handle, slot, totalChannels, "do", value)
        End Function

        Public Shared Function WriteDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            Return WriteDO(handle, slot, totalChannels, value)
        End Function

        Public Shared Function ReadDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDO(handle, slot, totalChannels, value)
        End Function

        ' ---- Digital input, latches, counters ----

        Public Shared Function ReadDI(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            If Not Reach(handle, slot, "di", totalChannels) Then Return False
            value = CUInt(Bits(slot, "di", totalChannels))
            Return True
        End Function

        Public Shared Function ReadDI_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDI(handle, slot, totalChannels, value)
        End Function

        Public Shared Function ReadDIO(handle As IntPtr, slot As Integer, diChannels As Integer, doChannels As Integer, ByRef diValue As UInteger, ByRef doValue As UInteger) As Boolean
            If Not Reach(handle, slot, "di", diChannels) OrElse Not Reach(handle, slot, "do", doChannels) Then Return False
            diValue = CUInt(Bits(slot, "di", diChannels))
            doValue = CUInt(Bits(slot, "do", doChannels))
            Return True
        End Function

        ''' <summary>
        ''' The high latch (latchType 1) gathers the bits seen at 1, the low latch (0) the bits seen
        ''' at 0, since the last clear; they are sampled on every poll, at a clear, after a write and
        ''' before a read.
        ''' </summary>
        Private Shared Sub SampleLatches()
            For slot As Integer = 0 To 7
                For Each kind As String In {"di", "do"}
                    Dim count As Integer = Channels(slot, kind)
                    If count = 0 Then Continue For
                    Dim level As Long = Bits(slot, kind, count)
                    Dim name As String = Key(slot, kind & ".latch")
                    Rack.SetState(name & "1", Rack.GetState(name & "1", 0L) Or level)
                    Rack.SetState(name & "0", Rack.GetState(name & "0", 0L) Or (Not level And Mask(count)))
                Next
            Next
        End Sub

        Private Shared Function Latch(slot As Integer, kind As String, latchType As Integer) As UInteger
            SampleLatches()
            Return CUInt(Rack.GetState(Key(slot, kind & ".latch") & If(latchType = 0, "0", "1"), 0L))
        End Function

        ''' <summary>Starts the latches again from the levels seen now.</summary>
        Private Shared Sub ClearLatch(slot As Integer, kind As String)
            Rack.SetState(Key(slot, kind & ".latch1"), 0L)
            Rack.SetState(Key(slot, kind & ".latch0"), 0L)
            SampleLatches()
        End Sub

        Public Shared Function ReadDILatch(handle As IntPtr, slot As Integer, totalChannels As Integer, latchType As Integer, ByRef value As UInteger) As Boolean
            If Not Reach(handle, slot, "di", totalChannels) Then Return False
            value = Latch(slot, "di", latchType)
            Return True
        End Function

        Public Shared Function ClearDILatch(handle As IntPtr, slot As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            If Channels(slot, "di") = 0 Then Return ErrHandling.Fail(ErrCode.NotSupported)
            ClearLatch(slot, "di")
            Return True
        End Function

        Public Shared Function ReadDIOLatch(handle As IntPtr, slot As Integer, diChannels As Integer, doChannels As Integer, latchType As Integer, ByRef diLatch As UInteger, ByRef doLatch As UInteger) As Boolean
            If Not Reach(handle, slot, "di", diChannels) OrElse Not Reach(handle, slot, "do", doChannels) Then Return False
            diLatch = Latch(slot, "di", latchType)
            doLatch = Latch(slot, "do", latchType)
            Return True
        End Function

        Public Shared Function ClearDIOLatch(handle As IntPtr, slot As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            If Channels(slot, "di") = 0 OrElse Channels(slot, "do") = 0 Then Return ErrHandling.Fail(ErrCode.NotSupported)
            ClearLatch(slot, "di")
            ClearLatch(slot, "do")
            Return True
        End Function

        ''' <summary>
        ''' A DI channel's counter: the pulses that the rack gives the input (slotN.cntC) since the
        ''' last clear.
        ''' </summary>
        Public Shared Function ReadDICNT(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            If Not ReachChannel(handle, slot, "di", channel, totalChannels) Then Return False
            value = CUInt(Rack.Number(Key(slot, "cnt" & channel)) - Rack.GetState(Key(slot, "cnt" & channel & ".base"), 0.0))
            Return True
        End Function

        Public Shared Function ClearDICNT(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer) As Boolean
            If Not ReachChannel(handle, slot, "di", channel, totalChannels) Then Return False
            Rack.SetState(Key(slot, "cnt" & channel & ".base"), Rack.Number(Key(slot, "cnt" & channel)))
            Return True
        End Function

        Public Shared Function ReadDICNT_MF(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDICNT(handle, slot, channel, totalChannels, value)
        End Function

        Public Shared Function ClearDICNT_MF(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer) As Boolean
            Return ClearDICNT(handle, slot, channel, totalChannels)
        End Function

        ' ---- Analog output ----

        ''' <summary>Keeps an AO channel's value in the rack: its output (suffix ""), or a stored value (".poweron", ".safe").</summary>
        Private Shared Function WriteAOValue(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, suffix As String, value As Single) As Boolean
            If Not ReachChannel(handle, slot, "ao", channel, totalChannels) Then Return False
            Rack.SetNumber(Key(slot, "ao" & channel & suffix), value)
            Return True
        End Function

        Private Shared Function ReadAOValue(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, suffix As String, ByRef value As Single) As Boolean
            If Not ReachChannel(handle, slot, "ao", channel, totalChannels) Then Return False
            value = CSng(Rack.Number(Key(slot, "ao" & channel & suffix)))
            Return True
        End Function

        Public Shared Function WriteAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, value As Single) As Boolean
            If Not ReachChannel(handle, slot, "ao", channel, totalChannels) OrElse OutputsHeld(slot) Then Return False
            Rack.SetNumber(Key(slot, "ao" & channel), value)
            Return True
        End Function

        Public Shared Function ReadAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, ByRef value As Single) As Boolean
            Return ReadAOValue(handle, slot, channel, totalChannels, "", value)
        End Function

        ' ---- Power-on and safe values, kept in the rack ----

        ''' <summary>Keeps a DO word in the rack under name ("do", "do.poweron", "do.safe").</summary>
        Private Shared Function WriteDOValue(handle As IntPtr, slot As Integer, totalChannels As Integer, name As String, value As UInteger) As Boolean
            If Not Reach(handle, slot, "do", totalChannels) Then Return False
            Rack.SetHex(Key(slot, name), value And Mask(totalChannels))
            Return True
        End Function

        Private Shared Function ReadDOValue(handle As IntPtr, slot As Integer, totalChannels As Integer, name As String, ByRef value As UInteger) As Boolean
            If Not Reach(handle, slot, "do", totalChannels) Then Return False
            value = CUInt(Bits(slot, name, totalChannels))
            Return True
        End Function

        Public Shared Function WriteModulePowerOnValueDO(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            Return WriteDOValue(handle, slot, totalChannels, "do.poweron", value)
        End Function

        Public Shared Function ReadModulePowerOnValueDO(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDOValue(handle, slot, totalChannels, "do.poweron", value)
        End Function

        Public Shared Function WriteModuleSafeValueDO(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            Return WriteDOValue(handle, slot, totalChannels, "do.safe", value)
        End Function

        Public Shared Function ReadModuleSafeValueDO(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadDOValue(handle, slot, totalChannels, "do.safe", value)
        End Function

        Public Shared Function WriteModulePowerOnValueDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            Return WriteModulePowerOnValueDO(handle, slot, totalChannels, value)
        End Function

        Public Shared Function ReadModulePowerOnValueDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadModulePowerOnValueDO(handle, slot, totalChannels, value)
        End Function

        Public Shared Function WriteModuleSafeValueDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, value As UInteger) As Boolean
            Return WriteModuleSafeValueDO(handle, slot, totalChannels, value)
        End Function

        Public Shared Function ReadModuleSafeValueDO_MF(handle As IntPtr, slot As Integer, totalChannels As Integer, ByRef value As UInteger) As Boolean
            Return ReadModuleSafeValueDO(handle, slot, totalChannels, value)
        End Function

        Public Shared Function WriteModulePowerOnValueAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, value As Single) As Boolean
            Return WriteAOValue(handle, slot, channel, totalChannels, ".poweron", value)
        End Function

        Public Shared Function ReadModulePowerOnValueAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, ByRef value As Single) As Boolean
            Return ReadAOValue(handle, slot, channel, totalChannels, ".poweron", value)
        End Function

        Public Shared Function WriteModuleSafeValueAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, value As Single) As Boolean
            Return WriteAOValue(handle, slot, channel, totalChannels, ".safe", value)
        End Function

        Public Shared Function ReadModuleSafeValueAO(handle As IntPtr, slot As Integer, channel As Integer, totalChannels As Integer, ByRef value As Single) As Boolean
            Return ReadAOValue(handle, slot, channel, totalChannels, ".safe", value)
        End Function

        ' ---- Module watchdog ----

        ''' <summary>
        ''' Enables (enable 1) or disables the module's watchdog with its timeout: 0.1 s units on an
        ''' 87K module, seconds on the others. overwrite 1 lets the host write outputs after a timeout.
        ''' </summary>
        Public Shared Function SetModuleWDTConfig(handle As IntPtr, slot As Integer, enable As Short, timeout As Integer, overwrite As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            ' Refreshed first, so that a poll between these writes finds no stale timeout.
            Rack.SetState(Key(slot, "wdt.refreshed"), DateTime.UtcNow)
            Rack.SetValue(Key(slot, "wdt.enable"), enable.ToString())
            Rack.SetValue(Key(slot, "wdt.timeout"), timeout.ToString())
            Rack.SetValue(Key(slot, "wdt.overwrite"), overwrite.ToString())
            Return True
        End Function

        Public Shared Function GetModuleWDTConfig(handle As IntPtr, slot As Integer, ByRef enable As Short, ByRef timeout As Integer, ByRef overwrite As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            enable = CShort(Rack.Number(Key(slot, "wdt.enable")))
            timeout = CInt(Rack.Number(Key(slot, "wdt.timeout")))
            overwrite = CInt(Rack.Number(Key(slot, "wdt.overwrite")))
            Return True
        End Function

        ''' <summary>The host's sign of life: starts the watchdog's timeout again.</summary>
        Public Shared Function RefreshModuleWDT(handle As IntPtr, slot As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            Rack.SetState(Key(slot, "wdt.refreshed"), DateTime.UtcNow)
            Return True
        End Function

        ''' <summary>Ends a watchdog timeout, so that the host can write the outputs again.</summary>
        Public Shared Function ResetModuleWDT(handle As IntPtr, slot As Integer) As Boolean
            If Not Reach(handle, slot) Then Return False
            Rack.SetState(Key(slot, "wdt.refreshed"), DateTime.UtcNow)
            Rack.SetValue(Key(slot, "wdt.expired"), "0")
            Return True
        End Function

        ''' <summary>0 while the watchdog is off, 2 while it is on, -1 when no module answers.</summary>
        Public Shared Function GetModuleLastOutputSource(handle As IntPtr, slot As Integer) As Short
            If Not Reach(handle, slot) Then Return -1
            Return CShort(If(Rack.Number(Key(slot, "wdt.enable")) <> 0, 2, 0))
        End Function

        ''' <summary>
        ''' A watchdog that saw no refresh within its timeout sets slotN.wdt.expired and puts the
        ''' module's safe values on its outputs.
        ''' </summary>
        Private Shared Sub CheckWatchdogs()
            For slot As Integer = 0 To 7
                If Rack.Number(Key(slot, "wdt.enable")) = 0 OrElse Rack.Number(Key(slot, "wdt.expired")) <> 0 Then Continue For
                Dim unit As Double = If(Rack.Text(Key(slot, "module")).StartsWith("87"), 0.1, 1)
                Dim refreshed As DateTime = Rack.GetState(Key(slot, "wdt.refreshed"), DateTime.MinValue)
                If refreshed = DateTime.MinValue Then Rack.SetState(Key(slot, "wdt.refreshed"), DateTime.UtcNow) : Continue For
                If (DateTime.UtcNow - refreshed).TotalSeconds < Rack.Number(Key(slot, "wdt.timeout")) * unit Then Continue For
                Rack.SetValue(Key(slot, "wdt.expired"), "1")
                If Channels(slot, "do") > 0 Then Rack.SetHex(Key(slot, "do"), CLng(Rack.Number(Key(slot, "do.safe"))))
                For ch As Integer = 0 To Channels(slot, "ao") - 1
                    Rack.SetNumber(Key(slot, "ao" & ch), Rack.Number(Key(slot, "ao" & ch & ".safe")))
                Next
            Next
        End Sub
    End Class
End Namespace
