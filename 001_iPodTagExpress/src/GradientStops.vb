''' <summary>
''' Holds an array of Colors and an array of Single positions. The setters store the caller's array
''' references, so later changes to those arrays show through. ToString returns one fixed resolved
''' string, whatever the contents.
''' </summary>
Friend NotInheritable Class GradientStops
    Private colorsField() As System.Drawing.Color
    Private positionsField() As Single
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The two arrays are not checked against each other, and arrays of different lengths are
    ''' accepted as given.
    ''' </summary>
    Public Sub New(ByVal colors() As System.Drawing.Color, ByVal positions() As Single)
        MyBase.New()
        SetColors(colors)
        SetPositions(positions)
    End Sub
    Public Function GetColors() As System.Drawing.Color()
        Return Me.colorsField
    End Function
    Public Sub SetColors(ByVal Value As System.Drawing.Color())
        Me.colorsField = Value
    End Sub
    Public Function GetPositions() As Single()
        Return Me.positionsField
    End Function
    Public Sub SetPositions(ByVal Value As Single())
        Me.positionsField = Value
    End Sub
    Public Overrides Function ToString() As String
        Return StringResolver.ResolveString(-1449002739)
    End Function
End Class
