''' <summary>
''' The one SystemUtilities helper that the forms share.
''' </summary>
Module SharedState
    Friend ReadOnly SharedInstance As New SystemUtilities
End Module
