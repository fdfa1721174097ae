Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What every test does to a program: give it a rack, find and click its controls.</summary>
Public Module Helpers

    ''' <summary>Writes a fresh rack file with these lines and points PAC_RACK at it.</summary>
    Public Function UseRack(ParamArray lines() As String) As String
        Dim path As String = System.IO.Path.GetTempFileName()
        File.WriteAllLines(path, lines)
        Environment.SetEnvironmentVariable("PAC_RACK", path)
        Return path
    End Function

    ''' <summary>The value of key in the current rack file, or Nothing.</summary>
    Public Function RackValue(key As String) As String
        For Each line As String In File.ReadAllLines(Environment.GetEnvironmentVariable("PAC_RACK"))
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return Nothing
    End Function

    Public Function Ctl(form As Control, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Sub Click(form As Control, name As String)
        CType(Ctl(form, name), Button).PerformClick()
    End Sub

    ''' <summary>Runs action while a timer answers the message box it opens; returns the box's text.</summary>
    Public Function WithMessageBox(action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name.Contains("MessageBox") Then
                                           text = String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                                           timer.Stop()
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        Return text
    End Function

    ''' <summary>Console output of action.</summary>
    Public Function ConsoleOf(action As Action) As String
        Dim writer As New StringWriter()
        Dim old As TextWriter = Console.Out
        Console.SetOut(writer)
        Try
            action()
        Finally
            Console.SetOut(old)
        End Try
        Return writer.ToString()
    End Function
End Module
