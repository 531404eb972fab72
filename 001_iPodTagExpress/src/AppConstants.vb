''' <summary>
''' Fixed texts of the main window's panels and status cells.
''' </summary>
Module AppConstants
    ' Compared with lower-cased playlist names, so it stays lower case.
    Public Const NEW_PLAYLIST_FORM_TITLE As String = "new playlist"
    Public Const CHANGED_TAGS As String = "Changed"
    Public Const DISK_ITEM_CHECKED As String = "Sync"
    Public Const BASE_TEXT_REMOVE_IPOD As String = "It is now safe to disconnect the iPod."
    Public Const BASE_TEXT_NO_IPOD As String = "No iPod connected."
    Public Const BASE_TEXT_IPOD_CONNECTED As String = "Reading the iPod..."
    ' The suffix of the what's-new file that frmChangeLog removes once the notes are logged.
    Public Const strChngLogFile As String = ".xml"
End Module
