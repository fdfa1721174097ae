''' <summary>
''' Measures intervals in milliseconds with the Windows CE performance counter in coredll.dll: Start
''' and Stop each record a raw count, and ElapsedTime scales their difference by the tick frequency
''' read once at construction. Stop may be called repeatedly against one Start.
''' </summary>
Public Class HighResolutionTimer

    Public startCount As Long
    Public stopCount As Long
    Public frequency As Long

    Private Declare Auto Function QueryPerformanceCounter Lib "coredll.dll" (ByRef performanceCount As Long) As Boolean
    Private Declare Auto Function QueryPerformanceFrequency Lib "coredll.dll" (ByRef frequency As Long) As Boolean

    Public Sub New()
        ' Get the number of ticks per second
        QueryPerformanceFrequency(frequency)
    End Sub

    Public Sub Start()
        QueryPerformanceCounter(startCount)
    End Sub

    Public Sub [Stop]()
        QueryPerformanceCounter(stopCount)

    End Sub

    ReadOnly Property ElapsedTime() As Single
        Get
            Return (stopCount - startCount) * 1000.0! / frequency
        End Get
    End Property

End Class
