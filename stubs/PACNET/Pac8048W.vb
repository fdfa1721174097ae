' Stand-in for the vendor's .NET wrapper pac_i8048WNet and for the 8048W interrupt DI card: only
' the members that 003 and 015 call, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports System.Collections.Generic
Imports System.Threading
Imports PACNET
Imports Simulation

Namespace pac_i8048WNet

    ''' <summary>
    ''' An 8048W card (slotN.module=8048W): 8 inputs whose levels are slotN.di. While an ISR is
    ''' installed, every enabled rising or falling edge seen in the rack sets that channel's flag
    ''' and calls the callback on the ISR's own thread, as an interrupt would.
    ''' </summary>
    Public Class pac8048W
        Public Delegate Function PAC_CALLBACK_FUNC() As Integer

        Private Const Channels As Integer = 8
        Private Shared ReadOnly Isrs As New Dictionary(Of Integer, Isr)

        ''' <summary>An installed interrupt routine: its callback and the thread that runs it.</summary>
        Private Class Isr
            Friend Callback As PAC_CALLBACK_FUNC
            Friend ReadOnly Signal As New AutoResetEvent(False)
            Friend Stopped As Boolean
            Friend Sub Run()
                While True
                    Signal.WaitOne()
                    If Stopped Then Return
                    Callback()
                End While
            End Sub
        End Class

        Shared Sub New()
            SyncLock Rack.Gate
                Rack.Pollers.Add(AddressOf WatchEdges)
            End SyncLock
        End Sub

        Private Shared Function Key(slot As Integer, name As String) As String
            Return Rack.SlotKey(slot, "8048." & name)
        End Function

        Private Shared Function Present(slot As Integer) As Boolean
            Rack.Sync()
            ErrHandling.Last = ErrCode.NoError
            If Rack.Text(Rack.SlotKey(slot, "module")).StartsWith("8048") Then Return True
            Return ErrHandling.Fail(ErrCode.ModuleNotFound)
        End Function

        Private Shared Function Levels(slot As Integer) As Integer
            Return CInt(Rack.Number(Rack.SlotKey(slot, "di"))) And &HFF
        End Function

        Private Shared Function Bits(slot As Integer, name As String) As Integer
            Return Rack.GetState(Key(slot, name), 0)
        End Function

        Private Shared Sub SetBit(slot As Integer, name As String, channel As Integer, value As Boolean)
            Dim mask As Integer = 1 << channel
            Rack.SetState(Key(slot, name), If(value, Bits(slot, name) Or mask, Bits(slot, name) And Not mask))
        End Sub

        ''' <summary>0 when the rack holds an 8048W in the slot, the error number otherwise.</summary>
        Public Shared Function Init(slot As Integer) As Integer
            If Not Present(slot) Then Return CInt(ErrHandling.Last)
            Rack.SetState(Key(slot, "last"), Levels(slot))
            Return 0
        End Function

        Public Shared Sub Set_RisingReg(slot As Integer, channel As Integer, enable As Integer)
            If Present(slot) AndAlso channel >= 0 AndAlso channel < Channels Then SetBit(slot, "risingEnable", channel, enable <> 0)
        End Sub

        Public Shared Sub Set_FallingReg(slot As Integer, channel As Integer, enable As Integer)
            If Present(slot) AndAlso channel >= 0 AndAlso channel < Channels Then SetBit(slot, "fallingEnable", channel, enable <> 0)
        End Sub

        Public Shared Function Read_RisingReg(slot As Integer, channel As Integer) As Integer
            Return (Bits(slot, "rising") >> channel) And 1
        End Function

        Public Shared Function Read_FallingReg(slot As Integer, channel As Integer) As Integer
            Return (Bits(slot, "falling") >> channel) And 1
        End Function

        ''' <summary>Clears the channel's edge flags, so that it can interrupt again.</summary>
        Public Shared Sub UnFreezeINT(slot As Integer, channel As Integer)
            SyncLock Rack.Gate
                SetBit(slot, "rising", channel, False)
                SetBit(slot, "falling", channel, False)
            End SyncLock
        End Sub

        Public Shared Function DI_ALL(slot As Integer) As Integer
            If Not Present(slot) Then Return 0
            Return Levels(slot)
        End Function

        Public Shared Sub InstallISR(slot As Integer, callback As PAC_CALLBACK_FUNC, priority As Integer)
            If Not Present(slot) Then Return
            UnInstallISR(slot)
            Dim isr As New Isr With {.Callback = callback}
            SyncLock Rack.Gate
                Isrs(slot) = isr
                Rack.SetState(Key(slot, "last"), Levels(slot))
            End SyncLock
            Dim thread As New Thread(AddressOf isr.Run) With {.IsBackground = True}
            thread.Start()
            ErrHandling.Last = ErrCode.NoError
        End Sub

        Public Shared Sub UnInstallISR(slot As Integer)
            SyncLock Rack.Gate
                Dim isr As Isr = Nothing
                If Not Isrs.TryGetValue(slot, isr) Then Return
                Isrs.Remove(slot)
                isr.Stopped = True
                isr.Signal.Set()
            End SyncLock
        End Sub

        ''' <summary>On every poll: the edges since the last poll raise the slot's interrupt.</summary>
        Private Shared Sub WatchEdges()
            For Each slot As Integer In Isrs.Keys
                Dim now As Integer = Levels(slot)
                Dim last As Integer = Bits(slot, "last")
                Rack.SetState(Key(slot, "last"), now)
                Dim rising As Integer = now And Not last And Bits(slot, "risingEnable")
                Dim falling As Integer = last And Not now And Bits(slot, "fallingEnable")
                If rising = 0 AndAlso falling = 0 Then Continue For
                Rack.SetState(Key(slot, "rising"), Bits(slot, "rising") Or rising)
                Rack.SetState(Key(slot, "falling"), Bits(slot, "falling") Or falling)
                Isrs(slot).Signal.Set()
            Next
        End Sub
    End Class
End Namespace
