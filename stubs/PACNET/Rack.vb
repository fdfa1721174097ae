' Stand-in for the controller's hardware: the simulated rack file of ../shared/RACK.md, shared by
' every stand-in in this project. Not the vendor's code.
Imports System.IO
Imports System.Collections.Generic

Namespace Simulation

    ''' <summary>
    ''' The rack file's keys and values, read again whenever the file changed on disk, and the
    ''' hardware's state that lives only while the program runs (latches, counter bases, timers).
    ''' A poll every 20 ms reloads the file and runs the registered pollers, so that inputs changed
    ''' by hand are seen even between calls.
    ''' </summary>
    Friend Module Rack
        Friend ReadOnly Gate As New Object()
        ''' <summary>Hardware state that is not in the file; emptied when PAC_RACK names another file.</summary>
        Friend ReadOnly State As New Dictionary(Of String, Object)
        ''' <summary>Run on every poll (not on every call), under Gate, after the file was reloaded.</summary>
        Friend ReadOnly Pollers As New List(Of Action)
        Private ReadOnly Values As New Dictionary(Of String, String)
        Private loadedPath As String
        Private loadedStamp As String
        Private ticker As Threading.Timer

        Friend Function FilePath() As String
            Dim p As String = Environment.GetEnvironmentVariable("PAC_RACK")
            If String.IsNullOrEmpty(p) Then p = "rack.txt"
            Return Path.GetFullPath(p)
        End Function

        ''' <summary>Reloads the file if it changed, and starts the poll on first use.</summary>
        Friend Sub Sync()
            SyncLock Gate
                If ticker Is Nothing Then ticker = New Threading.Timer(AddressOf Poll, Nothing, 20, 20)
                Dim p As String = FilePath()
                Dim info As New FileInfo(p)
                Dim stamp As String = If(info.Exists, info.LastWriteTimeUtc.Ticks & "/" & info.Length, "")
                If p <> loadedPath Then State.Clear()
                If p <> loadedPath OrElse stamp <> loadedStamp Then
                    Values.Clear()
                    If info.Exists Then
                        For Each line As String In ReadLines(p)
                            Dim eq As Integer = line.IndexOf("="c)
                            If eq > 0 AndAlso Not line.StartsWith("#") Then Values(line.Substring(0, eq).Trim()) = line.Substring(eq + 1).Trim()
                        Next
                    End If
                    loadedPath = p
                    loadedStamp = stamp
                End If
            End SyncLock
        End Sub

        ''' <summary>Every 20 ms: reloads the file and runs the pollers.</summary>
        Private Sub Poll(unused As Object)
            SyncLock Gate
                Sync()
                For Each poller As Action In Pollers.ToArray()
                    poller()
                Next
            End SyncLock
        End Sub

        Friend Function Text(key As String) As String
            SyncLock Gate
                If loadedPath Is Nothing Then Sync()
                Dim v As String = Nothing
                Return If(Values.TryGetValue(key, v), v, "")
            End SyncLock
        End Function

        ''' <summary>The number under key (decimal, or hexadecimal with 0x), or def when missing.</summary>
        Friend Function Number(key As String, Optional def As Double = 0) As Double
            Dim v As String = Text(key)
            If v = "" Then Return def
            If v.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt64(v.Substring(2), 16)
            Return Double.Parse(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        Friend Function Has(key As String) As Boolean
            Return Text(key) <> ""
        End Function

        ''' <summary>The file's lines, read without keeping others from writing or replacing it.</summary>
        Private Function ReadLines(p As String) As String()
            Using reader As New StreamReader(New FileStream(p, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete))
                Dim text As String = reader.ReadToEnd().TrimEnd(ControlChars.Cr, ControlChars.Lf)
                Return If(text = "", New String() {}, text.Split({vbCrLf, vbLf}, StringSplitOptions.None))
            End Using
        End Function

        ''' <summary>Writes key=value to the file, replacing its line or adding one, keeping the others.</summary>
        Friend Sub SetValue(key As String, value As String)
            SyncLock Gate
                Dim p As String = FilePath()
                Dim lines As New List(Of String)
                If File.Exists(p) Then lines.AddRange(ReadLines(p))
                Dim i As Integer = lines.FindLastIndex(Function(l) Not l.StartsWith("#") AndAlso l.StartsWith(key & "="))
                If i >= 0 Then lines(i) = key & "=" & value Else lines.Add(key & "=" & value)
                ' Written beside it and renamed over it, so that no reader sees half a file.
                File.WriteAllLines(p & ".tmp", lines)
                If File.Exists(p) Then File.Replace(p & ".tmp", p, Nothing) Else File.Move(p & ".tmp", p)
                Values(key) = value
            End SyncLock
        End Sub

        Friend Sub SetHex(key As String, value As Long)
            SetValue(key, "0x" & value.ToString("X"))
        End Sub

        Friend Sub SetNumber(key As String, value As Double)
            SetValue(key, value.ToString("R", Globalization.CultureInfo.InvariantCulture))
        End Sub

        ''' <summary>The key of a slot's setting: SlotKey(3, "do") is "slot3.do".</summary>
        Friend Function SlotKey(slot As Integer, name As String) As String
            Return "slot" & slot & "." & name
        End Function

        ''' <summary>True when the slot holds a module whose name starts with prefix ("8024" for 8024W).</summary>
        Friend Function HasModule(slot As Integer, prefix As String) As Boolean
            Sync()
            Return Text(SlotKey(slot, "module")).StartsWith(prefix)
        End Function

        Friend Function GetState(Of T)(key As String, def As T) As T
            SyncLock Gate
                Dim v As Object = Nothing
                Return If(State.TryGetValue(key, v), CType(v, T), def)
            End SyncLock
        End Function

        Friend Sub SetState(key As String, value As Object)
            SyncLock Gate
                State(key) = value
            End SyncLock
        End Sub
    End Module
End Namespace
