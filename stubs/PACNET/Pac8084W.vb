' Stand-in for the vendor's .NET wrapper pac8084WNet and for the 8084W counter card: only the
' members that 023 calls, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports Simulation

Namespace pac8084WNet

    ''' <summary>
    ''' An 8084W card (slotN.module=8084W) with 8 counter channels. Channel C counts the pulses that
    ''' the rack gives it (slotN.cntC, signed: the direction) since its last ClrCnt, in the mode that
    ''' SetChannelMode stored (slotN.modeC: 0 pulse/dir, 1 up/down, 2 frequency, 3 up counter,
    ''' 4 A/B phase); slotN.freqC is its frequency in Hz. A read in another mode than the channel's,
    ''' or on another slot or channel, changes nothing and returns non-zero.
    ''' </summary>
    Public Class pac8084W
        Private Const Channels As Integer = 8
        Private Const Wrap As Double = 4294967296.0

        Public Shared Function LibVersion() As UShort
            Return &H100
        End Function

        Public Shared Function LibDate() As String
            Return "Dec 15 2026"
        End Function

        Public Shared Function Init(slot As Integer) As Short
            Return If(Rack.HasModule(slot, "8084"), 0S, 1S)
        End Function

        Private Shared Function Reach(slot As Integer, channel As Integer, Optional mode As Integer = -1) As Boolean
            If Init(slot) <> 0 OrElse channel < 0 OrElse channel >= Channels Then Return False
            Return mode < 0 OrElse Rack.Number(Rack.SlotKey(slot, "mode" & channel)) = mode
        End Function

        ''' <summary>The pulses counted since the last ClrCnt.</summary>
        Private Shared Function Count(slot As Integer, channel As Integer) As Double
            Dim key As String = Rack.SlotKey(slot, "cnt" & channel)
            Return Rack.Number(key) - Rack.GetState(key & ".base", 0.0)
        End Function

        Public Shared Function SetChannelMode(slot As Integer, channel As Integer, mode As Short) As Short
            If Not Reach(slot, channel) OrElse mode < 0 OrElse mode > 4 Then Return 1
            Rack.SetValue(Rack.SlotKey(slot, "mode" & channel), mode.ToString())
            Return 0
        End Function

        Public Shared Function ClrCnt(slot As Integer, channel As Integer) As Short
            If Not Reach(slot, channel) Then Return 1
            Dim key As String = Rack.SlotKey(slot, "cnt" & channel)
            Rack.SetState(key & ".base", Rack.Number(key))
            Return 0
        End Function

        ''' <summary>A signed count as its 32-bit value and the count of 32-bit overflows.</summary>
        Private Shared Function Signed(slot As Integer, channel As Integer, mode As Integer, ByRef value As Integer, ByRef overflow As Short) As Short
            If Not Reach(slot, channel, mode) Then Return 1
            Dim n As Double = Count(slot, channel)
            Dim ov As Double = Math.Floor((n + Wrap / 2) / Wrap)
            overflow = CShort(ov)
            value = CInt(n - ov * Wrap)
            Return 0
        End Function

        Public Shared Function ReadPulseDir(slot As Integer, channel As Integer, ByRef value As Integer, ByRef overflow As Short) As Short
            Return Signed(slot, channel, 0, value, overflow)
        End Function

        Public Shared Function ReadUpDown(slot As Integer, channel As Integer, ByRef value As Integer, ByRef overflow As Short) As Short
            Return Signed(slot, channel, 1, value, overflow)
        End Function

        Public Shared Function ReadABPhase(slot As Integer, channel As Integer, ByRef value As Integer, ByRef overflow As Short) As Short
            Return Signed(slot, channel, 4, value, overflow)
        End Function

        Public Shared Function ReadFreq(slot As Integer, channel As Integer, ByRef frequency As UInteger) As Short
            If Not Reach(slot, channel, 2) Then Return 1
            frequency = CUInt(Rack.Number(Rack.SlotKey(slot, "freq" & channel)))
            Return 0
        End Function

        ''' <summary>The up counter: the count's low 32 bits and its overflows.</summary>
        Public Shared Function ReadUpCnt(slot As Integer, channel As Integer, ByRef value As UInteger, ByRef overflow As UShort) As Short
            If Not Reach(slot, channel, 3) Then Return 1
            Dim n As Double = Math.Max(Count(slot, channel), 0)
            overflow = CUShort(Math.Floor(n / Wrap))
            value = CUInt(n - overflow * Wrap)
            Return 0
        End Function
    End Class
End Namespace
