Namespace PACControls

	''' <summary>
	''' The four numbers of a rectangle in the order MainForm passes them: left, top, right and
	''' bottom, so FPoint(33, 450, 270, 600) is the Messages box's area.
	''' </summary>
	Public Class FPoint
		Friend ReadOnly Left, Top, Right, Bottom As Integer

		Public Sub New(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
			Me.Left = left
			Me.Top = top
			Me.Right = right
			Me.Bottom = bottom
		End Sub

		''' <summary>The area between the two corners, whichever way round they are given.</summary>
		Friend Function Bounds() As Rectangle
			Return Rectangle.FromLTRB(Math.Min(Left, Right), Math.Min(Top, Bottom), Math.Max(Left, Right), Math.Max(Top, Bottom))
		End Function
	End Class

	''' <summary>
	''' A clickable label at a place on the form: the form adds Label to its controls, and a click
	''' on the label raises Click.
	''' </summary>
	Public Class ActiveButton
		Public ReadOnly Label As New Label()
		Public Event Click As EventHandler

		Public Sub New(ByVal location As FPoint)
			Label.Bounds = location.Bounds()
			Label.TextAlign = ContentAlignment.MiddleCenter
			AddHandler Label.Click, Sub(sender, e) RaiseEvent Click(Me, e)
		End Sub

		Public Property Text() As String
			Get
				Return Label.Text
			End Get
			Set(ByVal value As String)
				Label.Text = value
			End Set
		End Property

		Public Property BackColor() As Color
			Get
				Return Label.BackColor
			End Get
			Set(ByVal value As Color)
				Label.BackColor = value
			End Set
		End Property
	End Class
End Namespace
