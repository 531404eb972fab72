''' <summary>
''' A Panel that paints through an off-screen buffer, so it and its children do not flicker while
''' the window is resized or their colours change.
''' </summary>
Public NotInheritable Class DoubleBufferedPanel
    Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub

End Class
