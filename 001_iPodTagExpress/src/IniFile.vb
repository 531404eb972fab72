''' <summary>
''' Wraps the Windows ANSI private-profile API for the one INI path given at construction. Strings,
''' integers and booleans are read with caller defaults. Every write goes through WriteString, which
''' is then followed by a cache flush. Booleans are stored as integers, with True as -1 and False as
''' 0, so ReadBool treats only -1 as true.
''' </summary>
Friend NotInheritable Class IniFile
    Private strFilename As String

    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Ansi Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' This is the same WritePrivateProfileStringA entry point, declared with integer arguments so
    ''' zeros can be passed for section, key and value. With all three null, the API flushes its
    ''' cached copy of the file to disk.
    ''' </summary>
    Private Declare Ansi Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    Public Sub New(ByVal Filename As String)
        strFilename = Filename
    End Sub

    Public Function GetIniFile() As String
        Return strFilename
    End Function

    Public Function ReadString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        ' Mono throws when it copies a Nothing string back from the call; an empty default reads the same.
        If DefaultValue Is Nothing Then DefaultValue = String.Empty
        ' Values longer than 255 characters come back truncated to the buffer.
        Dim objResult As New System.Text.StringBuilder(256)
        Dim intCharCount As Integer = GetPrivateProfileString(Section, Key, DefaultValue, objResult, objResult.Capacity, strFilename)
        Dim strResult As String = Nothing
        ' A zero count returns Nothing, not an empty string, so a missing key with an empty
        ' default and an empty stored value both read as Nothing.
        If intCharCount > 0 Then strResult = Left(objResult.ToString(), intCharCount)
        Return strResult
    End Function

    Public Function ReadInt(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Integer) As Integer
        Return GetPrivateProfileInt(Section, Key, DefaultValue, strFilename)
    End Function

    Public Function ReadBool(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Boolean) As Boolean
        Dim intValue As Integer = GetPrivateProfileInt(Section, Key, CInt(DefaultValue), strFilename)
        ' Only -1 counts as true; a stored 1 reads as False. A True default passes CInt(True),
        ' which is -1, so it survives a missing key.
        If intValue = -1 Then
            Return True
        End If
        Return False
    End Function

    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        WritePrivateProfileString(Section, Key, Value, strFilename)
        Flush()
    End Sub

    Public Sub WriteInt(ByVal Section As String, ByVal Key As String, ByVal Value As Integer)
        WriteString(Section, Key, CStr(Value))
        Flush()
    End Sub

    Public Sub WriteBool(ByVal Section As String, ByVal Key As String, ByVal Value As Boolean)
        ' CInt(True) is -1, so True is written as "-1", which is the value ReadBool tests for.
        WriteString(Section, Key, CStr(CInt(Value)))
        Flush()
    End Sub

    Private Sub Flush()
        FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub
End Class
