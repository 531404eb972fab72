''' <summary>
''' Three public Boolean flags, each False until other code sets it.
''' </summary>
Module UpdateFlags
    Public SkipUpdateCheck As Boolean = False
    Public ShowUpdateDialogs As Boolean = False
    Public ForceDownload As Boolean = False
End Module
