Public Class HighResolutionTimer

    Public start_Renamed As Long
    Public stop_Renamed As Long
    Public frequency As Long

    Private Declare Auto Function QueryPerformanceCounter Lib "coredll.dll" (ByRef performanceCount As Long) As Boolean
    Private Declare Auto Function QueryPerformanceFrequency Lib "coredll.dll" (ByRef frequency As Long) As Boolean

    Public Sub New()
        ' Get the number of ticks per second
        QueryPerformanceFrequency(frequency)
    End Sub

    Public Sub Start()
        QueryPerformanceCounter(start_Renamed)
    End Sub

    ''' <summary>
    ''' Only the stop count is replaced, so repeated calls keep measuring from the same Start.
    ''' </summary>
    Public Sub [Stop]()
        QueryPerformanceCounter(stop_Renamed)

    End Sub

    ReadOnly Property ElapsedTime() As Single
        Get
            Dim elaps As Single
            ' Ticks to milliseconds: 7,159,090 ticks at 3,579,545 per second give 2000.
            elaps = ((stop_Renamed - start_Renamed) * (1000.0!)) / frequency
            Return elaps
        End Get
    End Property

End Class
