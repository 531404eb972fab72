Namespace My.Resources
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module LocalizedStrings
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '''<summary>
    '''  Returns the cached ResourceManager instance used by this module.
    '''</summary>
    Friend Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("iPodTagExpress.Resources", GetType(LocalizedStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource module.
    '''</summary>
    Friend Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    Friend Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    Friend ReadOnly Property XMLMissformedMessage() As String
        Get
            Return GetResourceManager().GetString("XMLMissformedMessage", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property XMLMissformedTitle() As String
        Get
            Return GetResourceManager().GetString("XMLMissformedTitle", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property LibraryName() As String
        Get
            Return GetResourceManager().GetString("LibraryName", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property LibraryPlaylistDescription() As String
        Get
            Return GetResourceManager().GetString("LibraryPlaylistDescription", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property MakeUnknownItem() As String
        Get
            Return GetResourceManager().GetString("MakeUnknownItem", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property ModelUnknownItem() As String
        Get
            Return GetResourceManager().GetString("ModelUnknownItem", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property CoverArtFileName() As String
        Get
            Return GetResourceManager().GetString("CoverArtFileName", resourceCulture)
        End Get
    End Property

    Friend ReadOnly Property FirmwareUnknownItem() As String
        Get
            Return GetResourceManager().GetString("FirmwareUnknownItem", resourceCulture)
        End Get
    End Property
End Module
End Namespace
