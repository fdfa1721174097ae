' Stand-in for the vendor's .NET wrapper pac8024WNet and for the 8024W analog output card: only the
' members that 022 calls, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports Simulation

Namespace pac8024WNet

    ''' <summary>
    ''' An 8024W card (slotN.module=8024W) with 4 output channels. Each output is kept in the rack as
    ''' slotN.aoC (volts or mA) with slotN.aoC.type (voltage or current); the _Hex forms take the
    ''' signed 16-bit code of the range: -32768 to 32767 for -10 to +10 V, 0 to 32767 for 0 to 20 mA.
    ''' A call on another slot or channel changes nothing and returns non-zero.
    ''' </summary>
    Public Class pac8024W
        Private Const Channels As Integer = 4

        Public Shared Function LibVersion() As UShort
            Return &H100
        End Function

        Public Shared Function LibDate() As String
            Return "Dec 15 2026"
        End Function

        Public Shared Function Init(slot As Short) As Short
            Return If(Rack.HasModule(slot, "8024"), 0S, 1S)
        End Function

        Private Shared Function Output(slot As Short, channel As Short, value As Double, type As String) As Short
            If Init(slot) <> 0 OrElse channel < 0 OrElse channel >= Channels Then Return 1
            Rack.SetNumber(Rack.SlotKey(slot, "ao" & channel), value)
            Rack.SetValue(Rack.SlotKey(slot, "ao" & channel & ".type"), type)
            Return 0
        End Function

        Public Shared Function VoltageOut(slot As Short, channel As Short, volts As Single) As Short
            Return Output(slot, channel, volts, "voltage")
        End Function

        Public Shared Function CurrentOut(slot As Short, channel As Short, milliamps As Single) As Short
            Return Output(slot, channel, milliamps, "current")
        End Function

        Public Shared Function VoltageOut_Hex(slot As Short, channel As Short, code As Short) As Short
            Return Output(slot, channel, code * 10.0 / 32768, "voltage")
        End Function

        Public Shared Function CurrentOut_Hex(slot As Short, channel As Short, code As Short) As Short
            Return Output(slot, channel, code * 20.0 / 32768, "current")
        End Function
    End Class
End Namespace
