Imports System.IO

''' <summary>
''' Collects the files under a folder and all its subfolders that match either of two search
''' patterns (for example "*.mp3" and "*.m4a"), sorted by full path.
''' </summary>
Friend NotInheritable Class FileCollector
    Private ReadOnly _root As DirectoryInfo
    Private ReadOnly _patterns As String()
    Private ReadOnly _foundFiles As New List(Of String)

    Public Sub New(ByVal root As DirectoryInfo, ByVal firstPattern As String, ByVal secondPattern As String)
        _root = root
        _patterns = New String() {firstPattern, secondPattern}
    End Sub

    ''' <summary>
    ''' Searches again; folders whose names are given in excludedFolders (Nothing entries are
    ''' ignored) are skipped with everything below them.
    ''' </summary>
    Public Sub Initialize(ByVal ParamArray excludedFolders As String())
        _foundFiles.Clear()
        Collect(_root, excludedFolders)
        _foundFiles.Sort(StringComparer.OrdinalIgnoreCase)
    End Sub

    Private Sub Collect(ByVal folder As DirectoryInfo, ByVal excludedFolders As String())
        For Each pattern As String In _patterns
            For Each found As FileInfo In folder.GetFiles(pattern)
                If Not _foundFiles.Contains(found.FullName) Then _foundFiles.Add(found.FullName)
            Next
        Next
        For Each subFolder As DirectoryInfo In folder.GetDirectories()
            If Array.IndexOf(excludedFolders, subFolder.Name) < 0 Then Collect(subFolder, excludedFolders)
        Next
    End Sub

    Public Function GetFoundFiles() As List(Of String)
        Return _foundFiles
    End Function

End Class
