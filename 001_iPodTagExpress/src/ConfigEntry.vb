''' <summary>
''' Holds one typed setting, found by section and key through an IniFile opened with _entryName,
''' plus a cached value. GetValue returns the cached value, converted by the branch for its type.
''' When nothing is cached, GetValue reads the key with the caller's default and caches the result.
''' SetValue either only caches a value or, with Save, writes it through the matching IniFile writer
''' and then clears the cache, so the next GetValue reads the file again. A type name that matches
''' none of the three resolved names makes reads return Nothing and writes do nothing.
''' </summary>
Friend NotInheritable Class ConfigEntry
    Private _entryName As String
    Private _sectionName As String
    Private _keyName As String
    Private _valueTypeName As String
    Private _value As Object

    Public Sub New()
    End Sub

    Public Function GetEntryName() As String
        Return _entryName
    End Function

    Public Sub SetEntryName(ByVal value As String)
        _entryName = value
    End Sub

    Public Function GetSectionName() As String
        Return _sectionName
    End Function

    Public Sub SetSectionName(ByVal value As String)
        _sectionName = value
    End Sub

    Public Function GetKeyName() As String
        Return _keyName
    End Function

    Public Sub SetKeyName(ByVal value As String)
        _keyName = value
    End Sub

    Public Function GetValueTypeName() As String
        Return _valueTypeName
    End Function

    Public Sub SetValueTypeName(ByVal value As String)
        _valueTypeName = value
    End Sub

    ''' <summary>
    ''' DefaultValue is converted with the same CStr, CInt or CBool as the entry's type before the
    ''' read, so it must be convertible even when the key exists; for example, an integer entry
    ''' given "abc" throws InvalidCastException.
    ''' </summary>
    Public Function GetValue(ByVal DefaultValue As Object) As Object
        If _value IsNot Nothing Then
            Select Case _valueTypeName
                Case StringResolver.ResolveString(-1449024157)
                    Return CStr(_value)
                Case StringResolver.ResolveString(-1449027130)
                    Return CInt(_value)
                Case StringResolver.ResolveString(-1449027198)
                    Return CBool(_value)
            End Select
            Return Nothing
        End If
        ' A new IniFile is created for each uncached read and for each save, and the entry keeps
        ' no IniFile between calls.
        Dim Ini As New IniFile(_entryName)
        Select Case _valueTypeName
            Case StringResolver.ResolveString(-1449024157)
                _value = Ini.ReadString(_sectionName, _keyName, CStr(DefaultValue))
            Case StringResolver.ResolveString(-1449027130)
                _value = Ini.ReadInt(_sectionName, _keyName, CInt(DefaultValue))
            Case StringResolver.ResolveString(-1449027198)
                _value = Ini.ReadBool(_sectionName, _keyName, CBool(DefaultValue))
        End Select
        Return _value
    End Function

    ''' <summary>
    ''' Without Save, NewValue is only cached: later GetValue calls return it, and nothing reaches
    ''' the file.
    ''' </summary>
    Public Sub SetValue(ByVal NewValue As Object, ByVal Save As Boolean)
        _value = NewValue
        If Save Then
            If _value IsNot Nothing Then
                Dim Ini As New IniFile(_entryName)
                Select Case _valueTypeName
                    Case StringResolver.ResolveString(-1449024157)
                        Ini.WriteString(_sectionName, _keyName, CStr(_value))
                    Case StringResolver.ResolveString(-1449027130)
                        Ini.WriteInt(_sectionName, _keyName, CInt(_value))
                    Case StringResolver.ResolveString(-1449027198)
                        Ini.WriteBool(_sectionName, _keyName, CBool(_value))
                End Select
                _value = Nothing
            Else
                ' Saving Nothing throws with a message built from the section and key; _value has
                ' already been set to Nothing, so the cache ends up empty anyway.
                Throw New Exception(StringResolver.ResolveString(-1449003091) & _sectionName & StringResolver.ResolveString(-1449003125) & _keyName & StringResolver.ResolveString(-1449003152))
            End If
        End If
    End Sub
End Class
