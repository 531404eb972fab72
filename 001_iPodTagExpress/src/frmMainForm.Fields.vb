' Holds the shared state of the main form's partial class: flags, counters, typed data sets, tint
' colours, undo stacks, path caches and a large block of SettingControl instances that code
' elsewhere in the class reads and updates. Every field is initialized where it is declared, and
' Visual Basic runs these initializers before the constructor body. That means every field already
' exists when InitializeComponent builds the designer controls. The constructor only builds that
' layout, and Dispose releases the component container before handing off to the base Form.
Imports System.ComponentModel
Imports System.Drawing.Imaging

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

#Region "Local Variables"

#Region "Private"

    ''' <summary>
    ''' Each of these flags starts False for a new form, and nothing in this file sets them again,
    ''' so any later value comes from code in other parts of the class.
    ''' </summary>
    Private _isLookupPaused As Boolean = False
    Private _isSortedAscending As Boolean = False
    Private _isDragging As Boolean = False
    Private _cancelRequested As Boolean = False
    Private _isCoverChanged As Boolean = False
    Private _hasUpdates As Boolean = False
    ''' <summary>
    ''' Artwork defaults to JPEG encoding, and ImageFormat is the reason System.Drawing.Imaging is
    ''' imported.
    ''' </summary>
    Private _artworkFormat As ImageFormat = ImageFormat.Jpeg
    Private ShowHiddenTags As Boolean = False
    Private AutoSyncOnConnect As Boolean = False
    Private ConfirmDelete As Boolean = False
    Private ShowStatusBar As Boolean = False
    Private CompactView As Boolean = False
    Private EnableLogging As Boolean = False
    Private ShowGridLines As Boolean = False
    ''' <summary>
    ''' Each form instance creates its own empty typed data sets, so rows loaded into one open form
    ''' are not visible to another.
    ''' </summary>
    Private _albumResultsData As dsAlbumResults = New dsAlbumResults()
    Private _albumDetailsData As dsAlbumDetails = New dsAlbumDetails()
    ''' <summary>
    ''' These counters start at zero for every new form instance.
    ''' </summary>
    Private _renamedCount As Integer = 0
    Private _changedCount As Integer = 0
    Private _copyCount As Integer = 0
    ''' <summary>
    ''' This is a Visual Basic Collection, which is indexed from 1 rather than 0, so loops over it
    ''' run from 1 to Count.
    ''' </summary>
    Private _clonedItems As Collection = New Collection()
    ''' <summary>
    ''' By default fingerprint values are preferred (True) and catalogue values are not (False).
    ''' </summary>
    Private _preferFingerprintValues As Boolean = True
    Private _preferCatalogueValues As Boolean = False

    ''' <summary>
    ''' This starts True because field initializers run before InitializeComponent. Any event
    ''' handler that fires while the designer controls are being built therefore reads True here.
    ''' </summary>
    Public booIsFormInitializing As Boolean = True
    ''' <summary>
    ''' These button colours are Public, so other forms and classes can read or change them.
    ''' </summary>
    Public clrBtnHoverColor As Color = Color.PowderBlue
    Public clrBtnBackColor As Color = Color.LightGray
    ''' <summary>
    ''' The non-generic Stack holds Object items, so anything popped from it needs a cast, while its
    ''' companion stack is typed to Integer.
    ''' </summary>
    Public stackUndo As Stack = New Stack()
    Public stackUndoElements As Stack(Of Integer) = New Stack(Of Integer)()
    ''' <summary>
    ''' This starts as String.Empty rather than Nothing, so calls such as Length or comparisons on
    ''' it work without a null check.
    ''' </summary>
    Public m_strCurrentPlaylist As String = String.Empty

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the class bind to this viewer's events. The
    ''' viewer is created with the main form, before InitializeComponent runs. Assigning a different
    ''' instance to the field moves those handlers from the old viewer to the new one.
    ''' </summary>
    Friend WithEvents ArtworkViewer As frmArtworkViewer = New frmArtworkViewer()

    ''' <summary>
    ''' FromArgb takes alpha first, so an alpha of 128 out of 255 gives about 50 percent opacity.
    ''' These four tints are therefore drawn half-transparent over whatever lies beneath them.
    ''' </summary>
    Private _infoTint As Color = Color.FromArgb(128, 230, 238, 255)
    Private _playlistColor As Color = Color.FromArgb(128, 184, 238, 184)
    Private _editorColor As Color = Color.FromArgb(128, 240, 240, 184)
    Private _errorTint As Color = Color.FromArgb(128, 240, 184, 184)

    ''' <summary>
    ''' Each SettingControl field gets its own new instance at construction, so no two of these
    ''' fields start out referring to the same object.
    ''' </summary>
    Private SavedTop As SettingControl = New SettingControl()
    Private SavedLeft As SettingControl = New SettingControl()
    Private SavedWidth As SettingControl = New SettingControl()
    Private SavedHeight As SettingControl = New SettingControl()
    Private StartMaximized As SettingControl = New SettingControl()
    Private SettingControl06 As SettingControl = New SettingControl()
    Private SettingControl07 As SettingControl = New SettingControl()
    Private SettingControl08 As SettingControl = New SettingControl()
    Private SettingControl09 As SettingControl = New SettingControl()
    Private SettingControl10 As SettingControl = New SettingControl()
    Private SettingControl11 As SettingControl = New SettingControl()
    Private SettingControl12 As SettingControl = New SettingControl()
    Private SettingControl13 As SettingControl = New SettingControl()
    Private _filterSlotButton14 As SettingControl = New SettingControl()
    Private SettingControl14 As SettingControl = New SettingControl()
    Private SettingControl15 As SettingControl = New SettingControl()
    Private SettingControl16 As SettingControl = New SettingControl()
    Private SettingControl17 As SettingControl = New SettingControl()
    Private SettingControl18 As SettingControl = New SettingControl()
    Private SettingControl19 As SettingControl = New SettingControl()
    Private SettingControl20 As SettingControl = New SettingControl()
    Private SettingControl21 As SettingControl = New SettingControl()
    Private SettingControl22 As SettingControl = New SettingControl()
    Private SettingControl23 As SettingControl = New SettingControl()
    Private SettingControl24 As SettingControl = New SettingControl()
    Private SettingControl25 As SettingControl = New SettingControl()
    Private SettingControl26 As SettingControl = New SettingControl()
    Private SettingControl27 As SettingControl = New SettingControl()
    Private SettingControl28 As SettingControl = New SettingControl()
    Private SettingControl29 As SettingControl = New SettingControl()
    Private SettingControl30 As SettingControl = New SettingControl()
    Private SettingControl31 As SettingControl = New SettingControl()
    Private SettingControl32 As SettingControl = New SettingControl()
    Private SettingControl33 As SettingControl = New SettingControl()
    Private SettingControl34 As SettingControl = New SettingControl()
    Private SettingControl35 As SettingControl = New SettingControl()
    Private SettingControl36 As SettingControl = New SettingControl()
    Private SettingControl37 As SettingControl = New SettingControl()
    Private SettingControl38 As SettingControl = New SettingControl()
    Private SettingControl39 As SettingControl = New SettingControl()
    Private SettingControl40 As SettingControl = New SettingControl()
    Private SettingControl41 As SettingControl = New SettingControl()
    Private SettingControl42 As SettingControl = New SettingControl()
    Private SettingControl43 As SettingControl = New SettingControl()
    Private SettingControl44 As SettingControl = New SettingControl()
    Private SettingControl45 As SettingControl = New SettingControl()
    Private SettingControl46 As SettingControl = New SettingControl()
    Private SettingControl47 As SettingControl = New SettingControl()
    Private SettingControl48 As SettingControl = New SettingControl()
    Private SettingControl49 As SettingControl = New SettingControl()
    Private SettingControl50 As SettingControl = New SettingControl()
    Private SettingControl51 As SettingControl = New SettingControl()
    Private SettingControl52 As SettingControl = New SettingControl()
    Private SettingControl53 As SettingControl = New SettingControl()
    Private SettingControl54 As SettingControl = New SettingControl()
    Private SettingControl55 As SettingControl = New SettingControl()
    Private SettingControl56 As SettingControl = New SettingControl()
    Private SettingControl57 As SettingControl = New SettingControl()
    Private SettingControl58 As SettingControl = New SettingControl()
    Private SettingControl59 As SettingControl = New SettingControl()
    Private LastFolderPath As SettingControl = New SettingControl()
    Private LastImportPath As SettingControl = New SettingControl()
    Private SettingControl62 As SettingControl = New SettingControl()
    Private SettingControl63 As SettingControl = New SettingControl()
    Private LicenseSetting As SettingControl = New SettingControl()

    ''' <summary>
    ''' These are Friend, unlike the Private block above, so other types in the same assembly can
    ''' reach them directly.
    ''' </summary>
    Friend FilterSlotButton66 As SettingControl = New SettingControl()
    Friend FilterSlotButton67 As SettingControl = New SettingControl()
    Friend FilterSlotButton68 As SettingControl = New SettingControl()
    Friend FilterSlotButton69 As SettingControl = New SettingControl()
    Friend FilterSlotButton70 As SettingControl = New SettingControl()
    Friend FilterSlotButton71 As SettingControl = New SettingControl()
    Friend FilterSlotButton72 As SettingControl = New SettingControl()
    Friend FilterSlotButton73 As SettingControl = New SettingControl()
    Friend FilterSlotButton74 As SettingControl = New SettingControl()
    Friend FilterSlotButton75 As SettingControl = New SettingControl()
    Friend FilterSlotButton76 As SettingControl = New SettingControl()
    Friend FilterSlotButton77 As SettingControl = New SettingControl()
    Friend FilterSlotButton78 As SettingControl = New SettingControl()
    Friend FilterSlotButton79 As SettingControl = New SettingControl()
    Friend FilterSlotButton80 As SettingControl = New SettingControl()
    Friend FilterSlotButton81 As SettingControl = New SettingControl()
    Friend FilterSlotButton82 As SettingControl = New SettingControl()
    Friend FilterSlotButton83 As SettingControl = New SettingControl()
    Friend FilterSlotButton84 As SettingControl = New SettingControl()
    Friend FilterSlotButton85 As SettingControl = New SettingControl()
    Friend FilterSlotButton86 As SettingControl = New SettingControl()
    Friend FilterSlotButton87 As SettingControl = New SettingControl()
    Friend FilterSlotButton88 As SettingControl = New SettingControl()
    Friend FilterSlotButton89 As SettingControl = New SettingControl()
    Friend FilterSlotButton90 As SettingControl = New SettingControl()
    Friend FilterSlotButton91 As SettingControl = New SettingControl()
    Friend FilterSlotButton92 As SettingControl = New SettingControl()
    Friend FilterSlotButton93 As SettingControl = New SettingControl()
    Friend FilterSlotButton94 As SettingControl = New SettingControl()
    Friend FilterSlotButton95 As SettingControl = New SettingControl()
    Friend FilterSlotButton96 As SettingControl = New SettingControl()
    Friend FilterSlotButton97 As SettingControl = New SettingControl()
    Friend FilterSlotButton98 As SettingControl = New SettingControl()
    Friend FilterSlotButton99 As SettingControl = New SettingControl()
    Friend FilterSlotButton100 As SettingControl = New SettingControl()
    Friend FilterSlotButton101 As SettingControl = New SettingControl()
    Friend FilterSlotButton102 As SettingControl = New SettingControl()
    Friend FilterSlotButton103 As SettingControl = New SettingControl()
    Friend FilterSlotButton104 As SettingControl = New SettingControl()
    Friend FilterSlotButton105 As SettingControl = New SettingControl()
    Friend FilterSlotButton106 As SettingControl = New SettingControl()
    Friend FilterSlotButton107 As SettingControl = New SettingControl()
    Friend FilterSlotButton108 As SettingControl = New SettingControl()
    Friend FilterSlotButton109 As SettingControl = New SettingControl()
    Friend FilterSlotButton110 As SettingControl = New SettingControl()
    Friend FilterSlotButton111 As SettingControl = New SettingControl()
    Friend FilterSlotButton112 As SettingControl = New SettingControl()
    Friend FilterSlotButton113 As SettingControl = New SettingControl()
    Friend FilterSlotButton114 As SettingControl = New SettingControl()
    Friend FilterSlotButton115 As SettingControl = New SettingControl()
    Friend FilterSlotButton116 As SettingControl = New SettingControl()
    Friend FilterSlotButton117 As SettingControl = New SettingControl()
    Friend FilterSlotButton118 As SettingControl = New SettingControl()
    Friend FilterSlotButton119 As SettingControl = New SettingControl()
    Friend FilterSlotButton120 As SettingControl = New SettingControl()
    Friend FilterSlotButton121 As SettingControl = New SettingControl()

    ''' <summary>
    ''' A count of 0 and empty path caches are the starting values, which hold until other code in
    ''' the class fills them.
    ''' </summary>
    Private MaxVisibleRows As Integer = 0
    Private LastFolderPathCache As String = String.Empty
    Private LastImportPathCache As String = String.Empty
    Public m_strCurrentPlayingFile As String = String.Empty

    Private AutoRefresh As Boolean = False
    Private RememberWindowSize As Boolean = False
    Private PendingOuSetting As Boolean = False
    Private UseFastMode As Boolean = False
    ''' <summary>
    ''' This flag is Friend, so other types in the assembly can set it, unlike the Private flags
    ''' around it.
    ''' </summary>
    Friend DisableAutoPlay As Boolean = False

    Private ConnectedMode As Boolean = False
    Private _groupMode As String = String.Empty

    ''' <summary>
    ''' In Visual Basic the number in New String(n) {} is an upper bound, not a length. So _genres
    ''' starts with one element and _artworkPaths with two, and every element is Nothing until
    ''' assigned.
    ''' </summary>
    Private _genres() As String = New String(0) {}
    Private _artworkPaths() As String = New String(1) {}

    Private _hasChanges As Boolean = False
    Private _isClosing As Boolean = False

#End Region

#End Region

    ''' <summary>
    ''' The designer controls exist only after InitializeComponent has run, so any code added here
    ''' that touches them must come after this call.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method instead of stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' The Finally block guarantees the base Form still runs its own cleanup even if disposing
        ' the component container throws.
        Try

            ' disposing is False when this runs from the finalizer, and in that case other managed
            ' objects must not be touched. The container is released only on an explicit Dispose,
            ' and only if it was created.
            If disposing AndAlso _componentContainer IsNot Nothing Then
                _componentContainer.Dispose()
            End If

        Finally

            ' Passing disposing through lets the base Form apply the same
            ' explicit-versus-finalizer distinction to its own resources.
            MyBase.Dispose(disposing)

        End Try

    End Sub

End Class
