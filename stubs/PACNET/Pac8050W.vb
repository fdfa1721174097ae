' Stand-in for the vendor's .NET wrapper pac_i8050WNet and for the 8050W universal DIO card: only
' the members that 016 calls, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports Simulation

Namespace pac_i8050WNet

    ''' <summary>
    ''' An 8050W card (slotN.module=8050W): 16 channels, each an input or an output as its bit in the
    ''' direction register says (slotN.udio.config, bit set = output). The outputs are slotN.do, the
    ''' input levels slotN.di. On a slot without the card the reads return 0 and the writes do
    ''' nothing.
    ''' </summary>
    Public Class pac8050W
        Private Const LibVersion As UShort = &H100
        Private Const NetVersion As String = "1.0.0 (stand-in)"

        Private Shared Function Present(slot As Byte) As Boolean
            Rack.Sync()
            Return Rack.Text(Rack.SlotKey(slot, "module")).StartsWith("8050")
        End Function

        Private Shared Function Word(slot As Byte, name As String) As UShort
            If Not Present(slot) Then Return 0
            Return CUShort(CLng(Rack.Number(Rack.SlotKey(slot, name))) And &HFFFF)
        End Function

        Public Shared Function GetFirmwareVersion(slot As Byte) As UShort
            Return Word(slot, "firmware")
        End Function

        Public Shared Function GetLibVersion() As UShort
            Return LibVersion
        End Function

        Public Shared Function GetNetVersion() As String
            Return NetVersion
        End Function

        Public Shared Function UDIO_DI16(slot As Byte) As UShort
            Return Word(slot, "di")
        End Function

        Public Shared Function UDIO_ReadConfig_16(slot As Byte) As UShort
            Return Word(slot, "udio.config")
        End Function

        Public Shared Sub UDIO_WriteConfig_16(slot As Byte, config As UShort)
            If Present(slot) Then Rack.SetHex(Rack.SlotKey(slot, "udio.config"), config)
        End Sub

        Public Shared Function UDIO_ReadDO16(slot As Byte) As UShort
            Return Word(slot, "do")
        End Function

        Public Shared Sub UDIO_WriteDO16(slot As Byte, value As UShort)
            If Present(slot) Then Rack.SetHex(Rack.SlotKey(slot, "do"), value)
        End Sub
    End Class
End Namespace
