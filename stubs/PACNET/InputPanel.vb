' Stand-in for Microsoft.WindowsCE.Forms (the mobile .NET runtime's soft input panel) and for the
' controller's panel behind it: only the members that 011 calls, simulated over the rack file
' (Rack.vb). Not the runtime's code.
Imports Simulation

Namespace Microsoft.WindowsCE.Forms

    ''' <summary>An input method installed on the controller (a soft keyboard).</summary>
    Public Class InputMethod
        Private ReadOnly methodName As String

        Friend Sub New(name As String)
            methodName = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return methodName
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The soft input panel. The installed methods are the rack's sip.methods (names separated by
    ''' commas; missing or empty: none); whether the panel shows and which method it uses are kept in
    ''' sip.enabled (1 or 0) and sip.method.
    ''' </summary>
    Public Class InputPanel

        Public ReadOnly Property InputMethods As InputMethod()
            Get
                Rack.Sync()
                Return Rack.Text("sip.methods").Split(","c).Select(Function(n) n.Trim()).Where(Function(n) n <> "").Select(Function(n) New InputMethod(n)).ToArray()
            End Get
        End Property

        Public Property Enabled As Boolean
            Get
                Rack.Sync()
                Return Rack.Number("sip.enabled") <> 0
            End Get
            Set(value As Boolean)
                Rack.SetValue("sip.enabled", If(value, "1", "0"))
            End Set
        End Property

        Public Property CurrentInputMethod As InputMethod
            Get
                Rack.Sync()
                Return InputMethods.FirstOrDefault(Function(m) m.Name = Rack.Text("sip.method"))
            End Get
            Set(value As InputMethod)
                Rack.SetValue("sip.method", value.Name)
            End Set
        End Property
    End Class
End Namespace
