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

    ''' <summary>The rack file's lines, read without keeping the stand-ins from replacing it.</summary>
    Private Function RackLines() As String()
        Using reader As New StreamReader(New FileStream(Environment.GetEnvironmentVariable("PAC_RACK"), FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete))
            Return reader.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    ''' <summary>The value of key in the current rack file, or Nothing.</summary>
    Public Function RackValue(key As String) As String
        For Each line As String In RackLines()
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return Nothing
    End Function

    ''' <summary>Sets key=value in the current rack file, as a person editing it would.</summary>
    Public Sub SetRack(key As String, value As String)
        Dim path As String = Environment.GetEnvironmentVariable("PAC_RACK")
        Dim lines As List(Of String) = RackLines().Where(Function(l) Not l.StartsWith(key & "=")).ToList()
        lines.Add(key & "=" & value)
        File.WriteAllLines(path & ".edit", lines)
        File.Replace(path & ".edit", path, Nothing)
    End Sub

    ''' <summary>How many UART handles the stand-in holds open; a handler that leaks one leaves it higher.</summary>
    Public Function OpenUarts() As Integer
        Return CType(GetType(PACNET.UART).GetField("OpenHandles", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), HashSet(Of Long)).Count
    End Function

    Public Function Ctl(form As Control, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Sub Click(form As Control, name As String)
        CType(Ctl(form, name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Clicks a control as a person does: a check box then raises CheckStateChanged under Mono,
    ''' and a label its Click.
    ''' </summary>
    Public Sub ClickAsPerson(target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Public Sub Pick(form As Control, name As String, index As Integer)
        CType(Ctl(form, name), ComboBox).SelectedIndex = index
    End Sub

    ''' <summary>Lets the form's timers and the stand-ins' polls run for ms milliseconds.</summary>
    Public Sub Pause(ms As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Clicks the button that ends the program (Application.Exit), answering the message box it
    ''' opens when answer is given, and checks that the form closed. Under Mono, Exit leaves a quit
    ''' message that would end the next modal loop (a later test's message box), so a short dialog
    ''' takes it.
    ''' </summary>
    Public Sub ClickExit(form As Form, name As String, Optional answer As String = Nothing)
        If answer Is Nothing Then Click(form, name) Else BoxOf(form, name, answer)
        Assert.False(form.Visible)
        Using dialog As New Form()
            Dim timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub() dialog.Close()
            timer.Start()
            dialog.ShowDialog()
            timer.Stop()
        End Using
    End Sub

    ''' <summary>Clicks the button and answers the message box it opens; returns the box's text.</summary>
    Public Function BoxOf(form As Control, name As String, Optional answer As String = Nothing) As String
        Return WithMessageBox(Sub() Click(form, name), answer)
    End Function

    ''' <summary>
    ''' Runs action while a timer answers the message box it opens (with the button whose text is
    ''' answer, or by closing it); returns the boxes' texts joined by |, or Nothing when none opened. Mono's
    ''' message box keeps its text and buttons in the fields msgbox_text and buttons.
    ''' </summary>
    Public Function WithMessageBox(action As Action, Optional answer As String = Nothing) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name.Contains("MessageBox") Then
                                           text &= If(text Is Nothing, "", "|") & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                           If answer Is Nothing Then
                                               f.Close()
                                           Else
                                               CType(f.GetType().GetField("buttons", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = answer).PerformClick()
                                           End If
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
