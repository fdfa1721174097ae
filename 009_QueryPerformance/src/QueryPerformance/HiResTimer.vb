Option Strict Off
Option Explicit On
Imports System
Imports System.Runtime.InteropServices

Namespace QueryPerformance

    ''' <summary>
    ''' Counts come from the performance counter or, failing that, TickCount milliseconds; only
    ''' differences of Value mean anything, divided by frequency.
    ''' </summary>
    Public Class HiResTimer

        ' Private Declarations
        Private Declare Function QueryPerformanceCounter Lib "coredll.dll" (ByRef count As Long) As Integer
        Private Declare Function QueryPerformanceFrequency Lib "coredll.dll" (ByRef frequency As Long) As Integer
        Private Shared isPerfCounterSupported As Boolean = False
        ''' <summary>
        ''' Shared and rewritten by each constructor; defaults to 1000 to match TickCount
        ''' milliseconds.
        ''' </summary>
        Public Shared frequency As Long = 1000

        Public Sub New()
            Dim retVal As Integer
            ' Query for high-performance counter support, as well as the counter frequency
            retVal = QueryPerformanceFrequency(frequency)
            ' A failed call or a reported frequency of exactly 1000 keeps the timer on TickCount.
            If retVal <> 0 AndAlso frequency <> 1000 Then
                ' high-performance counter is supported
                isPerfCounterSupported = True
            Else
                ' high-performance counter is not supported
                frequency = 1000
            End If
        End Sub

        ' Returns the value of the high-performance counter if supported, or TickCount (in ms) if not
        ReadOnly Property Value() As Long
            Get
                Dim count As Long = 0

                If isPerfCounterSupported Then
                    QueryPerformanceCounter(count)
                    Return count
                Else
                    Return Environment.TickCount
                End If
            End Get
        End Property

    End Class
End Namespace
