' Stand-in for the vendor's .NET wrapper pac8093WNet and for the 8093W encoder card: only the
' members that 024 calls, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports Simulation

Namespace pac8093WNet

    ''' <summary>
    ''' An 8093W card (slotN.module=8093W, firmware slotN.firmware) with 3 encoder channels. Channel
    ''' C counts the rack's pulses (slotN.cntC) in the mode stored by SetChannelMode (slotN.modeC:
    ''' 0 stop, 1 CW/CCW, 2 dir/pulse, 3 A/B phase), from the value that ResetEncoder (0) or
    ''' SetPreset last gave it. Its Z index is slotN.zC; while latching is enabled
    ''' (slotN.latchC.enable) a Z index seen at 1 sets the latched index (slotN.latchC) until
    ''' ClearLatchedIndex. slotN.xorC keeps its XOR bit, slotN.freqC is its frequency in Hz. A
    ''' channel number the card doesn't have changes nothing.
    ''' </summary>
    Public Class pac8093W
        Private Const Channels As Integer = 3

        Shared Sub New()
            SyncLock Rack.Gate
                Rack.Pollers.Add(AddressOf WatchIndexes)
            End SyncLock
        End Sub

        Private Shared Function Key(slot As Integer, name As String, channel As Integer) As String
            Return Rack.SlotKey(slot, name & channel)
        End Function

        Private Shared Function Reach(slot As Integer, channel As Integer) As Boolean
            Return Rack.HasModule(slot, "8093") AndAlso channel >= 0 AndAlso channel < Channels
        End Function

        Public Shared Function LibVersion() As UShort
            Return &H100
        End Function

        Public Shared Function LibDate() As String
            Return "Dec 15 2026"
        End Function

        Public Shared Function Init(slot As Short) As Short
            Return If(Rack.HasModule(slot, "8093"), 0S, 1S)
        End Function

        Public Shared Function FirmwareVersion(slot As Integer) As UShort
            Return If(Rack.HasModule(slot, "8093"), CUShort(Rack.Number(Rack.SlotKey(slot, "firmware"))), 0US)
        End Function

        ''' <summary>The pulses the channel has seen; frozen while its mode is 0 (stop).</summary>
        Private Shared Function Pulses(slot As Integer, channel As Integer) As Double
            If Rack.Number(Key(slot, "mode", channel)) = 0 Then Return Rack.GetState(Key(slot, "cnt", channel) & ".stopped", 0.0)
            Return Rack.Number(Key(slot, "cnt", channel))
        End Function

        ''' <summary>Makes the channel's encoder value start again from value.</summary>
        Private Shared Sub StartFrom(slot As Integer, channel As Integer, value As Integer)
            Rack.SetState(Key(slot, "cnt", channel) & ".base", Pulses(slot, channel) - value)
        End Sub

        Public Shared Sub SetChannelMode(slot As Integer, channel As Integer, mode As Integer)
            If Not Reach(slot, channel) OrElse mode < 0 OrElse mode > 3 Then Return
            Rack.SetState(Key(slot, "cnt", channel) & ".stopped", Rack.Number(Key(slot, "cnt", channel)))
            Rack.SetValue(Key(slot, "mode", channel), mode.ToString())
        End Sub

        Public Shared Sub ResetEncoder(slot As Integer, channel As Integer)
            If Reach(slot, channel) Then StartFrom(slot, channel, 0)
        End Sub

        Public Shared Sub SetPreset(slot As Integer, channel As Integer, value As Integer)
            If Reach(slot, channel) Then StartFrom(slot, channel, value)
        End Sub

        Public Shared Sub ReadEncoder(slot As Integer, channel As Integer, ByRef value As Integer)
            If Reach(slot, channel) Then value = CInt(Pulses(slot, channel) - Rack.GetState(Key(slot, "cnt", channel) & ".base", 0.0))
        End Sub

        Public Shared Sub ReadIndex(slot As Integer, channel As Integer, ByRef index As Integer)
            If Reach(slot, channel) Then index = CInt(Rack.Number(Key(slot, "z", channel)))
        End Sub

        Public Shared Sub SetIndexLatchStatus(slot As Integer, channel As Integer, enable As Integer)
            If Reach(slot, channel) Then Rack.SetValue(Key(slot, "latch", channel) & ".enable", If(enable <> 0, "1", "0"))
        End Sub

        Public Shared Sub GetIndexLatchStatus(slot As Integer, channel As Integer, ByRef latched As Integer, ByRef enable As Integer)
            If Not Reach(slot, channel) Then Return
            WatchIndexes()
            latched = CInt(Rack.Number(Key(slot, "latch", channel)))
            enable = CInt(Rack.Number(Key(slot, "latch", channel) & ".enable"))
        End Sub

        Public Shared Sub ClearLatchedIndex(slot As Integer, channel As Integer)
            If Reach(slot, channel) Then Rack.SetValue(Key(slot, "latch", channel), "0")
        End Sub

        Public Shared Sub SetXor(slot As Integer, channel As Integer, value As Integer)
            If Reach(slot, channel) Then Rack.SetValue(Key(slot, "xor", channel), If(value <> 0, "1", "0"))
        End Sub

        Public Shared Sub ReadXor(slot As Integer, channel As Integer, ByRef value As Integer)
            If Reach(slot, channel) Then value = CInt(Rack.Number(Key(slot, "xor", channel)))
        End Sub

        Public Shared Sub ReadFreq(slot As Integer, channel As Integer, ByRef frequency As Single)
            If Reach(slot, channel) Then frequency = CSng(Rack.Number(Key(slot, "freq", channel)))
        End Sub

        ''' <summary>On every poll: a Z index at 1 on a channel that latches sets its latched index.</summary>
        Private Shared Sub WatchIndexes()
            For slot As Integer = 0 To 7
                If Not Rack.Text(Rack.SlotKey(slot, "module")).StartsWith("8093") Then Continue For
                For channel As Integer = 0 To Channels - 1
                    If Rack.Number(Key(slot, "latch", channel) & ".enable") <> 0 AndAlso Rack.Number(Key(slot, "z", channel)) <> 0 _
                        AndAlso Rack.Number(Key(slot, "latch", channel)) = 0 Then Rack.SetValue(Key(slot, "latch", channel), "1")
                Next
            Next
        End Sub
    End Class
End Namespace
