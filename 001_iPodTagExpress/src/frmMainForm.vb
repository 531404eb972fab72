' Declares the fields of the main form: its controls and components, plus the state used while the
' form runs. Every control field is declared WithEvents, so methods with Handles clauses can
' receive its events. The remaining fields start at their type defaults: Nothing for references, 0
' for integers and False for Booleans.
Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _componentContainer As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new object to this field moves any Handles-bound event
    ''' handlers to the new object. Setting the field to Nothing detaches those handlers.
    ''' </summary>
    Friend WithEvents _filterArtistBButton As System.Windows.Forms.Button
    Friend WithEvents _filterArtistAButton As System.Windows.Forms.Button
    Friend WithEvents _deviceModelAndSizeLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' GradientProgressBar is a custom control type. Declaring it WithEvents lets Handles clauses
    ''' bind to the events it exposes, just as they do for the standard controls.
    ''' </summary>
    Friend WithEvents _spaceConsumptionBar As GradientProgressBar
    Friend WithEvents _connectIPodButton As System.Windows.Forms.Button
    Friend WithEvents _mainProgressBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Tick handlers can therefore
    ''' update controls directly, but a long-running Tick handler blocks the form while it runs.
    ''' </summary>
    Friend WithEvents _mainTimer As System.Windows.Forms.Timer
    Friend WithEvents _musicLibraryTabPage As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Both grid panel fields share the custom GridPanelHeader type. Each is a separate instance
    ''' with its own events.
    ''' </summary>
    Friend WithEvents _musicLibraryGridPanel As GridPanelHeader
    Friend WithEvents _mainGridPanel As GridPanelHeader
    Friend WithEvents _reconnectIPodButton As System.Windows.Forms.Button
    Friend WithEvents _filterClickCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _playListTabPage As System.Windows.Forms.TabPage
    Friend WithEvents _playlistEditorGridPanel As GridPanelHeader
    Friend WithEvents _createM3uOnCopyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _playlistTabCopyTracksToPCButton As System.Windows.Forms.Button
    Friend WithEvents _playlistTabCopyPlaylistToPCButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The ToolStripMenuItem fields that follow are separate WithEvents fields. Each item's Click
    ''' needs its own Handles clause, or one handler that lists several items.
    ''' </summary>
    Friend WithEvents _editTracksContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _trackEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trackCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editGenreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trimReplaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyYearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyGenreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteYearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteGenreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trackNumberingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeArtistMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _normalizeGenreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _selectAllEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _undoEditsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _editYearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _albumArtworkPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents _reNumberTrackNumbersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _prefixTitleWithTrackNumberMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _appendTrackNumberToTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trimSpecialCharactersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trimArtistAlbumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trimCustomMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _trimReplaceTrackNumberMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _optionsIncrFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _playlistEditorMoveToTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _playlistClearPlaylistButton As System.Windows.Forms.Button
    Friend WithEvents _legendNoMatchFoundLabel As System.Windows.Forms.Label
    Friend WithEvents _revertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _checkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _unCheckMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _manualLookupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _copyAlbumSecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteAlbumSecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _sideLabel As System.Windows.Forms.Label
    Friend WithEvents _albumArtworkMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _onlineLookupSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _onlineLookupSelectNoneMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _playTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _devCreatePPCfgMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _registerProductMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _checkForUpdatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _createITunesImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deviceConsumptionLabel As System.Windows.Forms.Label
    Friend WithEvents _iDeviceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _syncPlayCountsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _optionsPreviewAddFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DoubleBufferedPanel is a custom panel type. It is used here for the playlists control panel
    ''' and the three divider panels declared below.
    ''' </summary>
    Friend WithEvents _playlistsControlPanel As DoubleBufferedPanel
    Friend WithEvents _playlistsNewPlaylistButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView shows columns only in Details view, and each column is a ColumnHeader field such
    ''' as the one on the next line.
    ''' </summary>
    Friend WithEvents _iPodSystemPlaylistListView As System.Windows.Forms.ListView
    Friend WithEvents _systemPlaylistColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _divPanel3 As DoubleBufferedPanel
    Friend WithEvents _purchaseRegistrationKeyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _divPanel2 As DoubleBufferedPanel
    Friend WithEvents _divPanel1 As DoubleBufferedPanel
    ''' <summary>
    ''' The name and track-number ColumnHeader fields that follow belong to this list view's
    ''' columns.
    ''' </summary>
    Friend WithEvents _playListsListView As System.Windows.Forms.ListView
    Friend WithEvents _playListNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _playListTagTrackNumColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _onlineLookupPlayTrackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _monoTouchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _refreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _viewArtistRolodexMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _optionsUseXpStyleButtonsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _viewToolTipsMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component serves many controls, because each control's tip text is stored by
    ''' control inside this single component.
    ''' </summary>
    Friend WithEvents _mainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents _helpProductRevisionHistoryMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region " Member declarations "
    ''' <summary>
    ''' Form level background worker for parallel processing threads.
    ''' </summary>
    ''' <remarks></remarks>
    Private _bgWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' This holds a ListViewItem reference, or Nothing until one is assigned. Code reading it must
    ''' handle Nothing.
    ''' </summary>
    Private _clipboardItem As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' The image field starts as Nothing. Any drawing or saving code has to check it first.
    ''' </summary>
    Private _albumArtImage As System.Drawing.Image
    ''' <summary>
    ''' This counter starts at 0 when the form is created.
    ''' </summary>
    Private _pendingCount As Int32
    ''' <summary>
    ''' The four last-filter strings start as Nothing, not as an empty string. In Visual Basic, the
    ''' = operator treats Nothing and "" as equal, but String.Equals and IsNothing do not. Keep that
    ''' in mind when comparing them.
    ''' </summary>
    Private _lastArtistFilter As String
    Private _lastGenreFilter As String
    Private _lastTitleFilter As String
    Private _lastAlbumFilter As String
    ''' <summary>
    ''' This Boolean flag starts as False. It stays False until some code sets it.
    ''' </summary>
    Private _isUpdatingTracks As Boolean
    ''' <summary>
    ''' This Process reference stays Nothing until a process object is assigned. Reading properties
    ''' such as HasExited through it before then throws a NullReferenceException.
    ''' </summary>
    Private _musicIpProcess As System.Diagnostics.Process
    ''' <summary>
    ''' Form in which to load for manual album cover selection.
    ''' </summary>
    ''' <remarks></remarks>
    Private _pickAlbumForm As frmPickAlbumFromMLS
    ''' <summary>
    ''' The index starts at 0, which is also a valid first list index. Code cannot tell "unset" from
    ''' "first item" unless it assigns a different starting value, such as -1.
    ''' </summary>
    Private _selectedListIndex As Int32
    ''' <summary>
    ''' This counter also starts at 0.
    ''' </summary>
    Private _syncCount As Int32
    ''' <summary>
    ''' Both album-info fields are Public. Any code holding a reference to the form can therefore
    ''' read or overwrite them without going through form methods.
    ''' </summary>
    Public structZuneAlbumInfoStructure As ZuneAlbumInfoStructure
    Public structMusicIPAlbumInfoStructure As MusicIPAlbumInfoStructure
    ''' <summary>
    ''' This field holds the current lookup state. It stays at its type default until assigned.
    ''' </summary>
    Private _currentLookup As AlbumLookupState
    ''' <summary>
    ''' Neither font field has an initializer, so each is Nothing until assigned. Using one as a
    ''' control's Font before then passes Nothing.
    ''' </summary>
    Private PrimaryFont As System.Drawing.Font
    Private SecondaryFont As System.Drawing.Font
    ''' <summary>
    ''' The focused-control and button fields only hold references to existing controls. Setting
    ''' them to Nothing does not remove or dispose those controls.
    ''' </summary>
    Private _focusedControl As System.Windows.Forms.Control
    Private _previousButton As System.Windows.Forms.Button
    Private _selectedButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A Color field with no assignment holds Color.Empty, for which IsEmpty is True. Check IsEmpty
    ''' before using these as real back colors.
    ''' </summary>
    Private PanelBackColor As System.Drawing.Color
    Private TabBackColor As System.Drawing.Color
    ''' <summary>
    ''' Because this field is Friend, any code in the same assembly can set it, not just this form.
    ''' It starts as False.
    ''' </summary>
    Friend IsAutoSync As Boolean
#End Region

End Class
