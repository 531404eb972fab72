Namespace My.Resources

    ''' <summary>
    ''' Strings of the "General" group, kept in the program's Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module General
        Friend ReadOnly Property Item_ConvertingStatus() As String
            Get
                Return LocalizedStrings.GetResourceManager().GetString("General_Item_ConvertingStatus", LocalizedStrings.GetCulture())
            End Get
        End Property

        Friend ReadOnly Property DateDelimeter() As String
            Get
                Return LocalizedStrings.GetResourceManager().GetString("General_DateDelimeter", LocalizedStrings.GetCulture())
            End Get
        End Property
    End Module

    ''' <summary>
    ''' Strings of the "iPod" group, kept in the program's Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module iPod
        Friend ReadOnly Property Info_UndoTags() As String
            Get
                Return LocalizedStrings.GetResourceManager().GetString("iPod_Info_UndoTags", LocalizedStrings.GetCulture())
            End Get
        End Property
    End Module

End Namespace

Namespace ID3.My.Resources

    ''' <summary>
    ''' Strings of the "ID3" group, kept in the program's Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module ID3
        Friend ReadOnly Property Filetype_MP3() As String
            Get
                Return Global.iPodTagExpress.My.Resources.LocalizedStrings.GetResourceManager().GetString("ID3_Filetype_MP3", Global.iPodTagExpress.My.Resources.LocalizedStrings.GetCulture())
            End Get
        End Property
    End Module

End Namespace
