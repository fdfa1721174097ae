''' <summary>
''' Adds milliseconds to DateTime.Now by timing from a known second boundary on the shared
''' high-resolution timer. The constructor or ReNew must run first to start the timer and store
''' where the next boundary fell; Now subtracts that offset, and Calibrate corrects it by the error
''' Now shows at later boundaries.
''' </summary>
Public Class CEDateTime

    Private Shared m_offset As Integer = 0
    ''' <summary>
    ''' Only the constructor and ReNew start it; Now just stops it, so readings keep measuring from
    ''' that start.
    ''' </summary>
    Public Shared tTick As New HighResolutionTimer

    Public Sub New()
        tTick.Start()

        Dim ss As Integer = DateTime.Now.Second
        Dim ss2 As Integer

        Do
            ss2 = DateTime.Now.Second

            If ss <> ss2 Then
                tTick.Stop()
                ' Stop here and calculate offset
                m_offset = tTick.ElapsedTime Mod 1000
                Exit Do
            End If

        Loop

    End Sub

    Public Shared Sub ReNew()
        tTick.Start()

        Dim ss As Integer = DateTime.Now.Second
        Dim ss2 As Integer

        Do
            ss2 = DateTime.Now.Second

            If ss <> ss2 Then
                tTick.Stop()
                ' Stop here and calculate offset
                m_offset = tTick.ElapsedTime Mod 1000
                Exit Do
            End If

        Loop
    End Sub

    Public Shared ReadOnly Property Now() As DateTime
        Get

            tTick.Stop()
            ' Get milliseconds
            Dim m As Integer
            Dim ms As Integer
            Dim mydatetime As DateTime

            ms = tTick.ElapsedTime Mod 1000
            mydatetime = DateTime.Now

            ' E.g. offset 300, elapsed 5250: ms 250 is below the offset, so m = 1000 - 50 = 950
            ' past the boundary at 4300.
            If ms >= m_offset Then
                m = ms - m_offset
            Else
                m = 1000 - (m_offset - ms)
            End If

            Dim ct As New DateTime(mydatetime.Year, mydatetime.Month, _
            mydatetime.Day, mydatetime.Hour, _
            mydatetime.Minute, mydatetime.Second, _
            m)

            Return ct
        End Get
    End Property

    Public Sub Calibrate(ByVal seconds As Integer)
        Dim i As Integer
        Dim ss As Integer = Now.Second
        Dim tot_offset As Integer = 0
        i = seconds
        Dim t As DateTime
        Dim ss2 As Integer
        Do While i > 0

            'loop for that second
            t = Now
            ss2 = t.Second

            If ss <> ss2 Then
                i -= 1

                ' Readings above 500 are taken as early, e.g. 990 counts as -10, so errors either
                ' side of the boundary average toward zero.
                If t.Millisecond > 500 Then
                    tot_offset += (t.Millisecond - 1000)
                Else
                    tot_offset += (t.Millisecond)
                End If

                ss = t.Second
            End If

        Loop

        ' Average rounded away from zero: a total of -5 over 2 seconds gives -2.5, floored to -3.
        If tot_offset < 0 Then
            m_offset += CInt(Math.Floor(tot_offset / CSng(seconds)))
        Else
            m_offset += CInt(Math.Ceiling(tot_offset / CSng(seconds)))
        End If
        ' Wrapped back into 0 to 999, so Now's millisecond stays in range.
        m_offset = (m_offset + 1000) Mod 1000

    End Sub

End Class
