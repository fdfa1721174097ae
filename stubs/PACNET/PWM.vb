' Stand-in for the vendor's .NET library PACNET (its PWM members) and for an 87K PWM module:
' only the members that 012 calls, simulated over the rack file (Rack.vb). Not the vendor's code.
Imports Simulation

Namespace PACNET

    ''' <summary>
    ''' An 87K PWM module (slotN.pwm_channels channels). Each channel keeps its frequency (1 Hz to
    ''' 500 kHz), duty cycle (0.1 to 99.9 %), pulse count and mode (0 burst count, 1 continuous);
    ''' SavePWMConfig stores them in the rack, where they are found again after a restart.
    ''' </summary>
    Public Class PWM
        Friend Const MinFrequency As UInteger = 1, MaxFrequency As UInteger = 500000
        Friend Const MinDuty As Single = 0.1, MaxDuty As Single = 99.9
        Private Shared ReadOnly Settings As String() = {"freq", "duty", "count", "mode"}

        Private Shared Function ReachChannel(handle As IntPtr, slot As Integer, channel As Integer) As Boolean
            If Not PAC_IO.Reach(handle, slot) Then Return False
            Dim count As Integer = PAC_IO.Channels(slot, "pwm")
            If count = 0 Then Return ErrHandling.Fail(ErrCode.NotSupported)
            If channel < 0 OrElse channel >= count Then Return ErrHandling.Fail(ErrCode.ChannelMismatch)
            Return True
        End Function

        ''' <summary>The channel's setting: as last set, else as saved in the rack, else 0.</summary>
        Private Shared Function Setting(slot As Integer, channel As Integer, name As String) As Double
            Dim key As String = Rack.SlotKey(slot, "pwm" & channel & "." & name)
            Return Rack.GetState(key, Rack.Number(key))
        End Function

        Private Shared Function SetSetting(handle As IntPtr, slot As Integer, channel As Integer, name As String, value As Double, inRange As Boolean) As Boolean
            If Not ReachChannel(handle, slot, channel) Then Return False
            If Not inRange Then Return ErrHandling.Fail(ErrCode.ValueOutOfRange)
            Rack.SetState(Rack.SlotKey(slot, "pwm" & channel & "." & name), value)
            Return True
        End Function

        Public Shared Function SetPWMFrequency(handle As IntPtr, slot As Integer, channel As Short, frequency As UInteger) As Boolean
            Return SetSetting(handle, slot, channel, "freq", frequency, frequency >= MinFrequency AndAlso frequency <= MaxFrequency)
        End Function

        Public Shared Function SetPWMDuty(handle As IntPtr, slot As Integer, channel As Short, duty As Single) As Boolean
            Return SetSetting(handle, slot, channel, "duty", duty, duty >= MinDuty AndAlso duty <= MaxDuty)
        End Function

        Public Shared Function SetPWMPulseCount(handle As IntPtr, slot As Integer, channel As Short, count As Integer) As Boolean
            Return SetSetting(handle, slot, channel, "count", count, count >= 0)
        End Function

        Public Shared Function SetPWMMode(handle As IntPtr, slot As Integer, channel As Short, mode As Short) As Boolean
            Return SetSetting(handle, slot, channel, "mode", mode, mode = 0 OrElse mode = 1)
        End Function

        Public Shared Function GetPWMFrequency(handle As IntPtr, slot As Integer, channel As Short, ByRef frequency As UInteger) As Boolean
            If Not ReachChannel(handle, slot, channel) Then Return False
            frequency = CUInt(Setting(slot, channel, "freq"))
            Return True
        End Function

        Public Shared Function GetPWMDuty(handle As IntPtr, slot As Integer, channel As Short, ByRef duty As Single) As Boolean
            If Not ReachChannel(handle, slot, channel) Then Return False
            duty = CSng(Setting(slot, channel, "duty"))
            Return True
        End Function

        Public Shared Function GetPWMPulseCount(handle As IntPtr, slot As Integer, channel As Short, ByRef count As Integer) As Boolean
            If Not ReachChannel(handle, slot, channel) Then Return False
            count = CInt(Setting(slot, channel, "count"))
            Return True
        End Function

        Public Shared Function GetPWMMode(handle As IntPtr, slot As Integer, channel As Short, ByRef mode As Integer) As Boolean
            If Not ReachChannel(handle, slot, channel) Then Return False
            mode = CInt(Setting(slot, channel, "mode"))
            Return True
        End Function

        ''' <summary>Starts the channels whose bits are set in mask and stops the others (slotN.pwm.running).</summary>
        Public Shared Function SetPWMStart(handle As IntPtr, slot As Integer, mask As Short) As Boolean
            If Not ReachChannel(handle, slot, 0) Then Return False
            Rack.SetHex(Rack.SlotKey(slot, "pwm.running"), mask And ((1 << PAC_IO.Channels(slot, "pwm")) - 1))
            Return True
        End Function

        ''' <summary>Per channel: 1 when its PWM runs, and its DI level (slotN.di).</summary>
        Public Shared Function GetPWMDIOStatus(handle As IntPtr, slot As Integer, running As Byte(), di As Byte()) As Boolean
            If Not ReachChannel(handle, slot, 0) Then Return False
            Dim runBits As Long = CLng(Rack.Number(Rack.SlotKey(slot, "pwm.running")))
            Dim diBits As Long = CLng(Rack.Number(Rack.SlotKey(slot, "di")))
            For ch As Integer = 0 To Math.Min(PAC_IO.Channels(slot, "pwm"), running.Length) - 1
                running(ch) = CByte((runBits >> ch) And 1)
                If ch < di.Length Then di(ch) = CByte((diBits >> ch) And 1)
            Next
            Return True
        End Function

        ''' <summary>Stores every channel's settings in the rack (slotN.pwmC.freq, duty, count, mode).</summary>
        Public Shared Function SavePWMConfig(handle As IntPtr, slot As Integer) As Boolean
            If Not ReachChannel(handle, slot, 0) Then Return False
            For ch As Integer = 0 To PAC_IO.Channels(slot, "pwm") - 1
                For Each name As String In Settings
                    Rack.SetNumber(Rack.SlotKey(slot, "pwm" & ch & "." & name), Setting(slot, ch, name))
                Next
            Next
            Return True
        End Function
    End Class
End Namespace
