''' <summary>
''' Holds a label together with a visibility flag.
''' </summary>
Friend NotInheritable Class ItemInfo

	Private _Label As String = String.Empty
	''' <summary>
	''' Items start visible. The label is set only in the constructor.
	''' </summary>
	Private _Visible As Boolean = True

	Friend Sub New(ByVal e As String)
		_Label = e
	End Sub

	''' <summary>
	''' Gets the label.
	''' </summary>
	Public Function GetLabel() As String
		Return _Label
	End Function

	''' <summary>
	''' Gets a value indicating whether this item is visible.
	''' </summary>
	Public Function IsVisible() As Boolean
		Return _Visible
	End Function

	''' <summary>
	''' Sets the visibility value.
	''' </summary>
	Public Sub SetVisible(ByVal e As Boolean)
		_Visible = e
	End Sub

End Class
