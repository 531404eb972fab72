''' <summary>
''' The main window's layout. The form's code reaches these controls through the accessor functions
''' in frmMainForm.Accessors.vb and joins their events here.
''' </summary>
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._componentContainer = New System.ComponentModel.Container()
        Me._mainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me._fileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mainFileAddFilesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mainFileAddFoldersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mainFileBackupPlaylistsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mainFileRestorePlaylistsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._exitAppMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._selectAllEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._undoEditsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._albumArtworkMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._refreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewArtistRolodexMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewPlaylistsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewToolTipsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewOptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._groupListByMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._groupListByNoGroupingMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._groupListByArtistAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._groupListByArtistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._groupListByGenreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsIncrFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsPreviewAddFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsSetDisplayFontsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsSetDisplayFontsTrackListMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsSetDisplayFontsPlaylistsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsSetDisplayFontsPlaylistEditorMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsUseXpStyleButtonsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._iDeviceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._syncPlayCountsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._createITunesImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._monoTouchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._helpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._helpProductRevisionHistoryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._checkForUpdatesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._registerProductMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._purchaseRegistrationKeyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._aboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._developmentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._testErrorHandlerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._genAppGuidMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._devCreatePPCfgMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._iDeviceControlPanel = New DoubleBufferedPanel()
        Me._deviceModelAndSizeLabel = New System.Windows.Forms.Label()
        Me._spaceConsumptionBar = New GradientProgressBar()
        Me._deviceConsumptionLabel = New System.Windows.Forms.Label()
        Me._connectIPodButton = New System.Windows.Forms.Button()
        Me._addMusicToIPodButton = New System.Windows.Forms.Button()
        Me._copyFilteredMenuButton = New System.Windows.Forms.Button()
        Me._albumArtworkPictureBox = New System.Windows.Forms.PictureBox()
        Me._mainTabControl = New System.Windows.Forms.TabControl()
        Me._musicLibraryTabPage = New System.Windows.Forms.TabPage()
        Me._musicLibraryGridPanel = New GridPanelHeader()
        Me._filterTabPage = New System.Windows.Forms.TabPage()
        Me._tracksGridPanel = New GridPanelHeader()
        Me._filterPanelControl = New DoubleBufferedPanel()
        Me._playlistFilterTextBox = New System.Windows.Forms.TextBox()
        Me._playlistFilterByArtistButton = New System.Windows.Forms.Button()
        Me._playlistFilterByAlbumButton = New System.Windows.Forms.Button()
        Me._playlistFilterByTitleButton = New System.Windows.Forms.Button()
        Me._playlistFilterByGenreCombo = New System.Windows.Forms.ComboBox()
        Me._filterClickCaptionLabel = New System.Windows.Forms.Label()
        Me._filterRolodexPanel = New DoubleBufferedPanel()
        Me._filterArtistAllButton = New System.Windows.Forms.Button()
        Me._filterArtistNumericButton = New System.Windows.Forms.Button()
        Me._filterArtistAButton = New System.Windows.Forms.Button()
        Me._filterArtistBButton = New System.Windows.Forms.Button()
        Me._filterArtistCButton = New System.Windows.Forms.Button()
        Me._filterArtistDButton = New System.Windows.Forms.Button()
        Me._filterArtistEButton = New System.Windows.Forms.Button()
        Me._filterArtistFButton = New System.Windows.Forms.Button()
        Me._filterArtistGButton = New System.Windows.Forms.Button()
        Me._filterArtistHButton = New System.Windows.Forms.Button()
        Me._filterArtistIButton = New System.Windows.Forms.Button()
        Me._filterArtistJButton = New System.Windows.Forms.Button()
        Me._filterArtistKButton = New System.Windows.Forms.Button()
        Me._filterArtistLButton = New System.Windows.Forms.Button()
        Me._filterArtistMButton = New System.Windows.Forms.Button()
        Me._filterArtistNButton = New System.Windows.Forms.Button()
        Me._filterArtistOButton = New System.Windows.Forms.Button()
        Me._filterArtistPButton = New System.Windows.Forms.Button()
        Me._filterArtistQButton = New System.Windows.Forms.Button()
        Me._filterArtistRButton = New System.Windows.Forms.Button()
        Me._filterArtistSButton = New System.Windows.Forms.Button()
        Me._filterArtistTButton = New System.Windows.Forms.Button()
        Me._filterArtistUButton = New System.Windows.Forms.Button()
        Me._filterArtistVButton = New System.Windows.Forms.Button()
        Me._filterArtistWButton = New System.Windows.Forms.Button()
        Me._filterArtistXButton = New System.Windows.Forms.Button()
        Me._filterArtistYButton = New System.Windows.Forms.Button()
        Me._filterArtistZButton = New System.Windows.Forms.Button()
        Me._playListTabPage = New System.Windows.Forms.TabPage()
        Me._playlistEditorGridPanel = New GridPanelHeader()
        Me._playlistsSaveChangesButton = New System.Windows.Forms.Button()
        Me._playlistTabCopyTracksToPCButton = New System.Windows.Forms.Button()
        Me._playlistTabCopyPlaylistToPCButton = New System.Windows.Forms.Button()
        Me._createM3uOnCopyCheckBox = New System.Windows.Forms.CheckBox()
        Me._playlistsTabShuffleButton = New System.Windows.Forms.Button()
        Me._playlistsTabDeleteButton = New System.Windows.Forms.Button()
        Me._playlistClearPlaylistButton = New System.Windows.Forms.Button()
        Me._playListTotalTimeLabel = New System.Windows.Forms.Label()
        Me._onlineLookupTabPage = New System.Windows.Forms.TabPage()
        Me._onlineLookupGridPanel = New GridPanelHeader()
        Me._onlineLookupControlPanel = New DoubleBufferedPanel()
        Me._replaceOptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me._replaceArtistCheckBox = New System.Windows.Forms.CheckBox()
        Me._replaceAlbumCheckBox = New System.Windows.Forms.CheckBox()
        Me._replaceTitleCheckBox = New System.Windows.Forms.CheckBox()
        Me._replaceTrackNumCheckBox = New System.Windows.Forms.CheckBox()
        Me._replaceYearCheckBox = New System.Windows.Forms.CheckBox()
        Me._replaceGenreCheckBox = New System.Windows.Forms.CheckBox()
        Me._getAlbumArtCheckBox = New System.Windows.Forms.CheckBox()
        Me._lookupNowButton = New System.Windows.Forms.Button()
        Me._onlineLookupSyncChangesButton = New System.Windows.Forms.Button()
        Me._currentProgressBar = New ProgressBarPlus()
        Me._onlineLookupStatusLabel = New System.Windows.Forms.Label()
        Me._onlineLookupCurrentTrackLabel = New System.Windows.Forms.Label()
        Me._legendLabel = New System.Windows.Forms.Label()
        Me._legendCertainMatchLabel = New System.Windows.Forms.Label()
        Me._legendNoMatchFoundLabel = New System.Windows.Forms.Label()
        Me._onlineLookupThumbnailPictureBox = New System.Windows.Forms.PictureBox()
        Me._playListsPanel = New System.Windows.Forms.Panel()
        Me._playlistsControlPanel = New DoubleBufferedPanel()
        Me._sideLabel = New System.Windows.Forms.Label()
        Me._playlistsNewPlaylistButton = New System.Windows.Forms.Button()
        Me._divPanel1 = New DoubleBufferedPanel()
        Me._divPanel2 = New DoubleBufferedPanel()
        Me._divPanel3 = New DoubleBufferedPanel()
        Me._iPodSystemPlaylistListView = New System.Windows.Forms.ListView()
        Me._systemPlaylistColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListsListView = New System.Windows.Forms.ListView()
        Me._playListNameColumn = New System.Windows.Forms.ColumnHeader()
        Me._trackListControl = New TagListView()
        Me._relPathGroupColumn = New System.Windows.Forms.ColumnHeader()
        Me._itemTypeColumn = New System.Windows.Forms.ColumnHeader()
        Me._fullFileNameColumn = New System.Windows.Forms.ColumnHeader()
        Me._statusColumn = New System.Windows.Forms.ColumnHeader()
        Me._fileNameColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagArtistColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagAlbumColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagTrackNumColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagTitleColumn = New System.Windows.Forms.ColumnHeader()
        Me._durationColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagYearColumn = New System.Windows.Forms.ColumnHeader()
        Me._tagGenreColumn = New System.Windows.Forms.ColumnHeader()
        Me._artworkIndColumn = New System.Windows.Forms.ColumnHeader()
        Me._trackIdColumn = New System.Windows.Forms.ColumnHeader()
        Me._trackDbIdColumn = New System.Windows.Forms.ColumnHeader()
        Me._iPodPlayListEditorListView = New DragReorderListView()
        Me._playListTrackDbIdColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTrackIdColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagArtistColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagTitleColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListDurationColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagTrackNumColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagAlbumColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagYearColumn = New System.Windows.Forms.ColumnHeader()
        Me._playListTagGenreColumn = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn1 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn2 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn3 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn4 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn5 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn6 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn7 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn8 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn9 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn10 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn11 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn12 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn13 = New System.Windows.Forms.ColumnHeader()
        Me._trackColumn14 = New System.Windows.Forms.ColumnHeader()
        Me._mainGridPanel = New GridPanelHeader()
        Me._reconnectIPodButton = New System.Windows.Forms.Button()
        Me._mainProgressBar = New System.Windows.Forms.ProgressBar()
        Me._mainStatusBar = New System.Windows.Forms.StatusBar()
        Me._editTracksContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._trackEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editArtistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editTitleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editTrackNumberMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editYearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._editGenreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trackCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyArtistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyYearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyGenreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteArtistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteYearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteGenreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyAlbumSecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteAlbumSecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeArtistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeTitleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._normalizeGenreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trackNumberingMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._reNumberTrackNumbersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._prefixTitleWithTrackNumberMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._appendTrackNumberToTitleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trackNumberingTrimTitleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trimReplaceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trimSpecialCharactersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trimArtistAlbumMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trimCustomMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._trimReplaceTrackNumberMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._sortTracksByTrackNumberMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._firstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me._getTagInfoFromInternetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playTrackMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._addToPlaylistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyTracksToMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyTracksToSingleFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyTracksToStructuredFoldersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._removeSelectedTracksFromIDeviceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._secondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me._selectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._syncChangesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._onlineLookupTrackListContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._checkMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._unCheckMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._onlineLookupSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._onlineLookupSelectNoneMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._manualLookupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._revertMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyAlbumOnlineMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._pasteAlbumOnlineMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._onlineLookupPlayTrackMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._playlistsOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistsRenameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistsRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistsCopyToComputerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._playlistEditorPlayFileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorMoveToTopMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorMoveUpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorMoveToBottomMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorCopyToPlaylistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorMoveToPlaylistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorRemoveTracksMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorCopyTracksToPCMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._playlistEditorSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._addMusicContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._addFilesToIDeviceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._addFoldersToIDeviceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyFilteredContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._copyFilteredToCurrentPlaylistMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyFilteredToSingleFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._copyFilteredToStructuredFoldersMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._mainTimer = New System.Windows.Forms.Timer(Me._componentContainer)
        Me._mainToolTip = New System.Windows.Forms.ToolTip(Me._componentContainer)
        Me._mainImageList = New System.Windows.Forms.ImageList(Me._componentContainer)
        Me._addFilesOpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me._fontPicker = New System.Windows.Forms.FontDialog()
        Me._mainMenuStrip.SuspendLayout()
        Me._iDeviceControlPanel.SuspendLayout()
        Me._mainTabControl.SuspendLayout()
        Me._musicLibraryTabPage.SuspendLayout()
        Me._filterTabPage.SuspendLayout()
        Me._tracksGridPanel.SuspendLayout()
        Me._filterPanelControl.SuspendLayout()
        Me._filterRolodexPanel.SuspendLayout()
        Me._playListTabPage.SuspendLayout()
        Me._playlistEditorGridPanel.SuspendLayout()
        Me._onlineLookupTabPage.SuspendLayout()
        Me._onlineLookupGridPanel.SuspendLayout()
        Me._onlineLookupControlPanel.SuspendLayout()
        Me._replaceOptionsGroupBox.SuspendLayout()
        Me._playListsPanel.SuspendLayout()
        Me._playlistsControlPanel.SuspendLayout()
        Me._mainGridPanel.SuspendLayout()
        Me._editTracksContextMenu.SuspendLayout()
        Me._onlineLookupTrackListContextMenu.SuspendLayout()
        Me._playlistsContextMenu.SuspendLayout()
        Me._playlistEditorContextMenu.SuspendLayout()
        Me._addMusicContextMenu.SuspendLayout()
        Me._copyFilteredContextMenu.SuspendLayout()
        CType(Me._albumArtworkPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._onlineLookupThumbnailPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_mainMenuStrip
        '
        Me._mainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._fileMenuItem, Me._editMenuItem, Me._viewMenuItem, Me._optionsMenuItem, Me._iDeviceMenuItem, Me._helpMenuItem, Me._developmentMenuItem})
        Me._mainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me._mainMenuStrip.Name = "mainMenuStrip"
        Me._mainMenuStrip.Size = New System.Drawing.Size(1008, 24)
        Me._mainMenuStrip.TabIndex = 0
        '
        '_fileMenuItem
        '
        Me._fileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mainFileAddFilesMenuItem, Me._mainFileAddFoldersMenuItem, Me._mainFileBackupPlaylistsMenuItem, Me._mainFileRestorePlaylistsMenuItem, Me._exitAppMenuItem})
        Me._fileMenuItem.Name = "fileMenuItem"
        Me._fileMenuItem.Text = "File"
        '
        '_mainFileAddFilesMenuItem
        '
        Me._mainFileAddFilesMenuItem.Name = "mainFileAddFilesMenuItem"
        Me._mainFileAddFilesMenuItem.Text = "Add files..."
        AddHandler Me._mainFileAddFilesMenuItem.Click, AddressOf Me.OnSyncActionClick
        '
        '_mainFileAddFoldersMenuItem
        '
        Me._mainFileAddFoldersMenuItem.Name = "mainFileAddFoldersMenuItem"
        Me._mainFileAddFoldersMenuItem.Text = "Add folder..."
        AddHandler Me._mainFileAddFoldersMenuItem.Click, AddressOf Me.OnUnsyncActionClick
        '
        '_mainFileBackupPlaylistsMenuItem
        '
        Me._mainFileBackupPlaylistsMenuItem.Name = "mainFileBackupPlaylistsMenuItem"
        Me._mainFileBackupPlaylistsMenuItem.Text = "Back up playlists..."
        AddHandler Me._mainFileBackupPlaylistsMenuItem.Click, AddressOf Me.OnRefreshTracksClick
        '
        '_mainFileRestorePlaylistsMenuItem
        '
        Me._mainFileRestorePlaylistsMenuItem.Name = "mainFileRestorePlaylistsMenuItem"
        Me._mainFileRestorePlaylistsMenuItem.Text = "Restore playlists..."
        AddHandler Me._mainFileRestorePlaylistsMenuItem.Click, AddressOf Me.OnRefreshPlaylistsClick
        '
        '_exitAppMenuItem
        '
        Me._exitAppMenuItem.Name = "exitAppMenuItem"
        Me._exitAppMenuItem.Text = "Exit"
        AddHandler Me._exitAppMenuItem.Click, AddressOf Me.OnExitClick
        '
        '_editMenuItem
        '
        Me._editMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._selectAllEditMenuItem, Me._undoEditsMenuItem})
        Me._editMenuItem.Name = "editMenuItem"
        Me._editMenuItem.Text = "Edit"
        '
        '_selectAllEditMenuItem
        '
        Me._selectAllEditMenuItem.Name = "selectAllEditMenuItem"
        Me._selectAllEditMenuItem.Text = "Select all"
        AddHandler Me._selectAllEditMenuItem.Click, AddressOf Me.OnPlayAllClick
        '
        '_undoEditsMenuItem
        '
        Me._undoEditsMenuItem.Enabled = False
        Me._undoEditsMenuItem.Name = "undoEditsMenuItem"
        Me._undoEditsMenuItem.Text = "Undo"
        AddHandler Me._undoEditsMenuItem.Click, AddressOf Me.OnUndoClick
        '
        '_viewMenuItem
        '
        Me._viewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._albumArtworkMenuItem, Me._refreshMenuItem, Me._viewArtistRolodexMenuItem, Me._viewPlaylistsMenuItem, Me._viewToolTipsMenuItem, Me._viewOptionMenuItem, Me._groupListByMenuItem})
        Me._viewMenuItem.Name = "viewMenuItem"
        Me._viewMenuItem.Text = "View"
        '
        '_albumArtworkMenuItem
        '
        Me._albumArtworkMenuItem.Name = "albumArtworkMenuItem"
        Me._albumArtworkMenuItem.Text = "Album artwork"
        AddHandler Me._albumArtworkMenuItem.Click, AddressOf Me.OnArtworkToggle
        '
        '_refreshMenuItem
        '
        Me._refreshMenuItem.Name = "refreshMenuItem"
        Me._refreshMenuItem.Text = "Refresh"
        AddHandler Me._refreshMenuItem.Click, AddressOf Me.ReloadIpodTracks
        '
        '_viewArtistRolodexMenuItem
        '
        Me._viewArtistRolodexMenuItem.Name = "viewArtistRolodexMenuItem"
        Me._viewArtistRolodexMenuItem.Text = "Artist index"
        AddHandler Me._viewArtistRolodexMenuItem.Click, AddressOf Me.TogglePreviewPanel
        '
        '_viewPlaylistsMenuItem
        '
        Me._viewPlaylistsMenuItem.Name = "viewPlaylistsMenuItem"
        Me._viewPlaylistsMenuItem.Text = "Playlists"
        AddHandler Me._viewPlaylistsMenuItem.Click, AddressOf Me.OnToggleTabsClick
        '
        '_viewToolTipsMenuItem
        '
        Me._viewToolTipsMenuItem.Name = "viewToolTipsMenuItem"
        Me._viewToolTipsMenuItem.Text = "Tool tips"
        AddHandler Me._viewToolTipsMenuItem.Click, AddressOf Me.ToggleActiveOption
        '
        '_viewOptionMenuItem
        '
        Me._viewOptionMenuItem.Name = "viewOptionMenuItem"
        Me._viewOptionMenuItem.Text = "Device load mode"
        AddHandler Me._viewOptionMenuItem.Click, AddressOf Me.OnToggleOptionWClick
        '
        '_groupListByMenuItem
        '
        Me._groupListByMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._groupListByNoGroupingMenuItem, Me._groupListByArtistAlbumMenuItem, Me._groupListByArtistMenuItem, Me._groupListByGenreMenuItem})
        Me._groupListByMenuItem.Name = "groupListByMenuItem"
        Me._groupListByMenuItem.Text = "Group list by"
        '
        '_groupListByNoGroupingMenuItem
        '
        Me._groupListByNoGroupingMenuItem.Name = "groupListByNoGroupingMenuItem"
        Me._groupListByNoGroupingMenuItem.Text = StringResolver.ResolveString(-1449042788)
        AddHandler Me._groupListByNoGroupingMenuItem.Click, AddressOf Me.OnSortByDefaultClick
        '
        '_groupListByArtistAlbumMenuItem
        '
        Me._groupListByArtistAlbumMenuItem.Checked = True
        Me._groupListByArtistAlbumMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me._groupListByArtistAlbumMenuItem.Name = "groupListByArtistAlbumMenuItem"
        Me._groupListByArtistAlbumMenuItem.Text = StringResolver.ResolveString(-1449042837)
        AddHandler Me._groupListByArtistAlbumMenuItem.Click, AddressOf Me.OnSortByNameClick
        '
        '_groupListByArtistMenuItem
        '
        Me._groupListByArtistMenuItem.Name = "groupListByArtistMenuItem"
        Me._groupListByArtistMenuItem.Text = StringResolver.ResolveString(-1449058162)
        AddHandler Me._groupListByArtistMenuItem.Click, AddressOf Me.OnSortByArtistClick
        '
        '_groupListByGenreMenuItem
        '
        Me._groupListByGenreMenuItem.Name = "groupListByGenreMenuItem"
        Me._groupListByGenreMenuItem.Text = StringResolver.ResolveString(-1449063158)
        AddHandler Me._groupListByGenreMenuItem.Click, AddressOf Me.OnSortByAlbumClick
        '
        '_optionsMenuItem
        '
        Me._optionsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._optionsIncrFilterMenuItem, Me._optionsPreviewAddFolderMenuItem, Me._optionsSetDisplayFontsMenuItem, Me._optionsUseXpStyleButtonsMenuItem})
        Me._optionsMenuItem.Name = "optionsMenuItem"
        Me._optionsMenuItem.Text = "Options"
        '
        '_optionsIncrFilterMenuItem
        '
        Me._optionsIncrFilterMenuItem.Name = "optionsIncrFilterMenuItem"
        Me._optionsIncrFilterMenuItem.Text = "Filter as you type"
        AddHandler Me._optionsIncrFilterMenuItem.Click, AddressOf Me.OnToggleOptionGClick
        '
        '_optionsPreviewAddFolderMenuItem
        '
        Me._optionsPreviewAddFolderMenuItem.Name = "optionsPreviewAddFolderMenuItem"
        Me._optionsPreviewAddFolderMenuItem.Text = "Preview added folders"
        AddHandler Me._optionsPreviewAddFolderMenuItem.Click, AddressOf Me.OnOptionToggle
        '
        '_optionsSetDisplayFontsMenuItem
        '
        Me._optionsSetDisplayFontsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._optionsSetDisplayFontsTrackListMenuItem, Me._optionsSetDisplayFontsPlaylistsMenuItem, Me._optionsSetDisplayFontsPlaylistEditorMenuItem})
        Me._optionsSetDisplayFontsMenuItem.Name = "optionsSetDisplayFontsMenuItem"
        Me._optionsSetDisplayFontsMenuItem.Text = "Display fonts"
        '
        '_optionsSetDisplayFontsTrackListMenuItem
        '
        Me._optionsSetDisplayFontsTrackListMenuItem.Name = "optionsSetDisplayFontsTrackListMenuItem"
        Me._optionsSetDisplayFontsTrackListMenuItem.Text = "Track list..."
        AddHandler Me._optionsSetDisplayFontsTrackListMenuItem.Click, AddressOf Me.OnChooseListFontClick
        '
        '_optionsSetDisplayFontsPlaylistsMenuItem
        '
        Me._optionsSetDisplayFontsPlaylistsMenuItem.Name = "optionsSetDisplayFontsPlaylistsMenuItem"
        Me._optionsSetDisplayFontsPlaylistsMenuItem.Text = "Playlists..."
        AddHandler Me._optionsSetDisplayFontsPlaylistsMenuItem.Click, AddressOf Me.OnListFontChanged
        '
        '_optionsSetDisplayFontsPlaylistEditorMenuItem
        '
        Me._optionsSetDisplayFontsPlaylistEditorMenuItem.Name = "optionsSetDisplayFontsPlaylistEditorMenuItem"
        Me._optionsSetDisplayFontsPlaylistEditorMenuItem.Text = "Playlist editor..."
        AddHandler Me._optionsSetDisplayFontsPlaylistEditorMenuItem.Click, AddressOf Me.OnChooseTreeFontClick
        '
        '_optionsUseXpStyleButtonsMenuItem
        '
        Me._optionsUseXpStyleButtonsMenuItem.Name = "optionsUseXpStyleButtonsMenuItem"
        Me._optionsUseXpStyleButtonsMenuItem.Text = "XP style buttons"
        AddHandler Me._optionsUseXpStyleButtonsMenuItem.Click, AddressOf Me.ToggleSyncOption
        '
        '_iDeviceMenuItem
        '
        Me._iDeviceMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._syncPlayCountsMenuItem, Me._createITunesImportMenuItem, Me._monoTouchMenuItem})
        Me._iDeviceMenuItem.Name = "iDeviceMenuItem"
        Me._iDeviceMenuItem.Text = "iDevice"
        '
        '_syncPlayCountsMenuItem
        '
        Me._syncPlayCountsMenuItem.Name = "syncPlayCountsMenuItem"
        Me._syncPlayCountsMenuItem.Text = "Sync"
        AddHandler Me._syncPlayCountsMenuItem.Click, AddressOf Me.OnShowDeviceTracksClick
        '
        '_createITunesImportMenuItem
        '
        Me._createITunesImportMenuItem.Name = "createITunesImportMenuItem"
        Me._createITunesImportMenuItem.Text = "Create iTunes import"
        AddHandler Me._createITunesImportMenuItem.Click, AddressOf Me.OnEmptyClick
        '
        '_monoTouchMenuItem
        '
        Me._monoTouchMenuItem.Name = "monoTouchMenuItem"
        Me._monoTouchMenuItem.Text = "Touch mode"
        '
        '_helpMenuItem
        '
        Me._helpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._helpProductRevisionHistoryMenuItem, Me._checkForUpdatesMenuItem, Me._registerProductMenuItem, Me._purchaseRegistrationKeyMenuItem, Me._aboutMenuItem})
        Me._helpMenuItem.Name = "helpMenuItem"
        Me._helpMenuItem.Text = "Help"
        '
        '_helpProductRevisionHistoryMenuItem
        '
        Me._helpProductRevisionHistoryMenuItem.Enabled = False
        Me._helpProductRevisionHistoryMenuItem.Name = "helpProductRevisionHistoryMenuItem"
        Me._helpProductRevisionHistoryMenuItem.Text = "Revision history"
        AddHandler Me._helpProductRevisionHistoryMenuItem.Click, AddressOf Me.RevisionHistoryMenuItem_Click
        '
        '_checkForUpdatesMenuItem
        '
        Me._checkForUpdatesMenuItem.Name = "checkForUpdatesMenuItem"
        Me._checkForUpdatesMenuItem.Text = "Check for updates"
        AddHandler Me._checkForUpdatesMenuItem.Click, AddressOf Me.OnStatusClear
        '
        '_registerProductMenuItem
        '
        Me._registerProductMenuItem.Name = "registerProductMenuItem"
        Me._registerProductMenuItem.Text = "Register..."
        AddHandler Me._registerProductMenuItem.Click, AddressOf Me.OnRegisterClick
        '
        '_purchaseRegistrationKeyMenuItem
        '
        Me._purchaseRegistrationKeyMenuItem.Name = "purchaseRegistrationKeyMenuItem"
        Me._purchaseRegistrationKeyMenuItem.Text = "Buy a key..."
        AddHandler Me._purchaseRegistrationKeyMenuItem.Click, AddressOf Me.OpenWebsite
        '
        '_aboutMenuItem
        '
        Me._aboutMenuItem.Name = "aboutMenuItem"
        Me._aboutMenuItem.Text = "About"
        AddHandler Me._aboutMenuItem.Click, AddressOf Me.OnAboutClick
        '
        '_developmentMenuItem
        '
        Me._developmentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._testErrorHandlerMenuItem, Me._genAppGuidMenuItem, Me._devCreatePPCfgMenuItem})
        Me._developmentMenuItem.Name = "developmentMenuItem"
        Me._developmentMenuItem.Text = "Development"
        '
        '_testErrorHandlerMenuItem
        '
        Me._testErrorHandlerMenuItem.Name = "testErrorHandlerMenuItem"
        Me._testErrorHandlerMenuItem.Text = "Test error handler"
        AddHandler Me._testErrorHandlerMenuItem.Click, AddressOf Me.RefreshDeviceStatus
        '
        '_genAppGuidMenuItem
        '
        Me._genAppGuidMenuItem.Name = "genAppGuidMenuItem"
        Me._genAppGuidMenuItem.Text = "New GUID"
        AddHandler Me._genAppGuidMenuItem.Click, AddressOf Me.CopyGuidToClipboard
        '
        '_devCreatePPCfgMenuItem
        '
        Me._devCreatePPCfgMenuItem.Name = "devCreatePPCfgMenuItem"
        Me._devCreatePPCfgMenuItem.Text = "Create profile"
        '
        '_iDeviceControlPanel
        '
        Me._iDeviceControlPanel.Controls.Add(Me._albumArtworkPictureBox)
        Me._iDeviceControlPanel.Controls.Add(Me._copyFilteredMenuButton)
        Me._iDeviceControlPanel.Controls.Add(Me._addMusicToIPodButton)
        Me._iDeviceControlPanel.Controls.Add(Me._connectIPodButton)
        Me._iDeviceControlPanel.Controls.Add(Me._deviceConsumptionLabel)
        Me._iDeviceControlPanel.Controls.Add(Me._spaceConsumptionBar)
        Me._iDeviceControlPanel.Controls.Add(Me._deviceModelAndSizeLabel)
        Me._iDeviceControlPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me._iDeviceControlPanel.Location = New System.Drawing.Point(0, 24)
        Me._iDeviceControlPanel.Name = "iDeviceControlPanel"
        Me._iDeviceControlPanel.Size = New System.Drawing.Size(1008, 58)
        Me._iDeviceControlPanel.TabIndex = 1
        '
        '_deviceModelAndSizeLabel
        '
        Me._deviceModelAndSizeLabel.AutoSize = True
        Me._deviceModelAndSizeLabel.Location = New System.Drawing.Point(8, 8)
        Me._deviceModelAndSizeLabel.Name = "deviceModelAndSizeLabel"
        Me._deviceModelAndSizeLabel.Size = New System.Drawing.Size(0, 13)
        Me._deviceModelAndSizeLabel.TabIndex = 0
        Me._deviceModelAndSizeLabel.Text = String.Empty
        '
        '_spaceConsumptionBar
        '
        Me._spaceConsumptionBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._spaceConsumptionBar.Location = New System.Drawing.Point(160, 6)
        Me._spaceConsumptionBar.Name = "spaceConsumptionBar"
        Me._spaceConsumptionBar.Size = New System.Drawing.Size(780, 18)
        Me._spaceConsumptionBar.TabIndex = 1
        '
        '_deviceConsumptionLabel
        '
        Me._deviceConsumptionLabel.AutoSize = True
        Me._deviceConsumptionLabel.Location = New System.Drawing.Point(340, 35)
        Me._deviceConsumptionLabel.Name = "deviceConsumptionLabel"
        Me._deviceConsumptionLabel.Size = New System.Drawing.Size(0, 13)
        Me._deviceConsumptionLabel.TabIndex = 2
        Me._deviceConsumptionLabel.Text = String.Empty
        '
        '_connectIPodButton
        '
        Me._connectIPodButton.Location = New System.Drawing.Point(8, 30)
        Me._connectIPodButton.Name = "connectIPodButton"
        Me._connectIPodButton.Size = New System.Drawing.Size(110, 24)
        Me._connectIPodButton.TabIndex = 3
        Me._connectIPodButton.Text = "No iPod"
        AddHandler Me._connectIPodButton.Click, AddressOf Me.OnRefreshDeviceClick
        '
        '_addMusicToIPodButton
        '
        Me._addMusicToIPodButton.Location = New System.Drawing.Point(122, 30)
        Me._addMusicToIPodButton.Name = "addMusicToIPodButton"
        Me._addMusicToIPodButton.Size = New System.Drawing.Size(100, 24)
        Me._addMusicToIPodButton.TabIndex = 4
        Me._addMusicToIPodButton.Text = "Add music"
        AddHandler Me._addMusicToIPodButton.Click, AddressOf Me.OnShowFirstContextMenuClick
        '
        '_copyFilteredMenuButton
        '
        Me._copyFilteredMenuButton.Location = New System.Drawing.Point(226, 30)
        Me._copyFilteredMenuButton.Name = "copyFilteredMenuButton"
        Me._copyFilteredMenuButton.Size = New System.Drawing.Size(100, 24)
        Me._copyFilteredMenuButton.TabIndex = 5
        Me._copyFilteredMenuButton.Text = "Copy list"
        AddHandler Me._copyFilteredMenuButton.Click, AddressOf Me.OnShowSecondContextMenuClick
        '
        '_albumArtworkPictureBox
        '
        Me._albumArtworkPictureBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._albumArtworkPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._albumArtworkPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._albumArtworkPictureBox.TabStop = False
        Me._albumArtworkPictureBox.Location = New System.Drawing.Point(950, 3)
        Me._albumArtworkPictureBox.Name = "albumArtworkPictureBox"
        Me._albumArtworkPictureBox.Size = New System.Drawing.Size(52, 52)
        Me._albumArtworkPictureBox.TabIndex = 6
        AddHandler Me._albumArtworkPictureBox.Click, AddressOf Me.ShowArtworkPreview
        '
        '_mainTabControl
        '
        Me._mainTabControl.Controls.Add(Me._musicLibraryTabPage)
        Me._mainTabControl.Controls.Add(Me._filterTabPage)
        Me._mainTabControl.Controls.Add(Me._playListTabPage)
        Me._mainTabControl.Controls.Add(Me._onlineLookupTabPage)
        Me._mainTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me._mainTabControl.Location = New System.Drawing.Point(0, 82)
        Me._mainTabControl.Name = "mainTabControl"
        Me._mainTabControl.SelectedIndex = 0
        Me._mainTabControl.Size = New System.Drawing.Size(1008, 146)
        Me._mainTabControl.TabIndex = 2
        Me._mainTabControl.Visible = False
        AddHandler Me._mainTabControl.Selected, AddressOf Me.OnTabSelected
        '
        '_musicLibraryTabPage
        '
        Me._musicLibraryTabPage.Controls.Add(Me._musicLibraryGridPanel)
        Me._musicLibraryTabPage.Location = New System.Drawing.Point(4, 22)
        Me._musicLibraryTabPage.Name = "musicLibraryTabPage"
        Me._musicLibraryTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._musicLibraryTabPage.Size = New System.Drawing.Size(1000, 120)
        Me._musicLibraryTabPage.TabIndex = 0
        Me._musicLibraryTabPage.Text = "Music library"
        Me._musicLibraryTabPage.UseVisualStyleBackColor = True
        '
        '_musicLibraryGridPanel
        '
        Me._musicLibraryGridPanel.BackColor = System.Drawing.Color.Transparent
        Me._musicLibraryGridPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._musicLibraryGridPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me._musicLibraryGridPanel.SetGradientAngle(0.0!)
        Me._musicLibraryGridPanel.SetSuspendLayout(False)
        Me._musicLibraryGridPanel.SetText(String.Empty)
        Me._musicLibraryGridPanel.Location = New System.Drawing.Point(3, 3)
        Me._musicLibraryGridPanel.Name = "musicLibraryGridPanel"
        Me._musicLibraryGridPanel.Size = New System.Drawing.Size(994, 114)
        Me._musicLibraryGridPanel.TabIndex = 0
        '
        '_filterTabPage
        '
        Me._filterTabPage.Controls.Add(Me._tracksGridPanel)
        Me._filterTabPage.Location = New System.Drawing.Point(4, 22)
        Me._filterTabPage.Name = "filterTabPage"
        Me._filterTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._filterTabPage.Size = New System.Drawing.Size(1000, 120)
        Me._filterTabPage.TabIndex = 1
        Me._filterTabPage.Text = "Filter"
        Me._filterTabPage.UseVisualStyleBackColor = True
        '
        '_tracksGridPanel
        '
        Me._tracksGridPanel.BackColor = System.Drawing.Color.Transparent
        Me._tracksGridPanel.Controls.Add(Me._filterRolodexPanel)
        Me._tracksGridPanel.Controls.Add(Me._filterPanelControl)
        Me._tracksGridPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tracksGridPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me._tracksGridPanel.SetGradientAngle(0.0!)
        Me._tracksGridPanel.SetSuspendLayout(False)
        Me._tracksGridPanel.SetText(String.Empty)
        Me._tracksGridPanel.Location = New System.Drawing.Point(3, 3)
        Me._tracksGridPanel.Name = "tracksGridPanel"
        Me._tracksGridPanel.Size = New System.Drawing.Size(994, 114)
        Me._tracksGridPanel.TabIndex = 0
        '
        '_filterPanelControl
        '
        Me._filterPanelControl.BackColor = System.Drawing.Color.Transparent
        Me._filterPanelControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me._filterPanelControl.Controls.Add(Me._filterClickCaptionLabel)
        Me._filterPanelControl.Controls.Add(Me._playlistFilterByGenreCombo)
        Me._filterPanelControl.Controls.Add(Me._playlistFilterByTitleButton)
        Me._filterPanelControl.Controls.Add(Me._playlistFilterByAlbumButton)
        Me._filterPanelControl.Controls.Add(Me._playlistFilterByArtistButton)
        Me._filterPanelControl.Controls.Add(Me._playlistFilterTextBox)
        Me._filterPanelControl.Dock = System.Windows.Forms.DockStyle.Top
        Me._filterPanelControl.Location = New System.Drawing.Point(0, 0)
        Me._filterPanelControl.Name = "filterPanelControl"
        Me._filterPanelControl.Size = New System.Drawing.Size(994, 36)
        Me._filterPanelControl.TabIndex = 0
        '
        '_playlistFilterTextBox
        '
        Me._playlistFilterTextBox.Location = New System.Drawing.Point(8, 8)
        Me._playlistFilterTextBox.Name = "playlistFilterTextBox"
        Me._playlistFilterTextBox.Size = New System.Drawing.Size(200, 20)
        Me._playlistFilterTextBox.TabIndex = 0
        AddHandler Me._playlistFilterTextBox.Click, AddressOf Me.OnClearSearchClick
        AddHandler Me._playlistFilterTextBox.KeyPress, AddressOf Me.OnSearchKeyPress
        AddHandler Me._playlistFilterTextBox.TextChanged, AddressOf Me.OnSearchTextChanged
        '
        '_playlistFilterByArtistButton
        '
        Me._playlistFilterByArtistButton.Location = New System.Drawing.Point(214, 6)
        Me._playlistFilterByArtistButton.Name = "playlistFilterByArtistButton"
        Me._playlistFilterByArtistButton.Size = New System.Drawing.Size(60, 24)
        Me._playlistFilterByArtistButton.TabIndex = 1
        Me._playlistFilterByArtistButton.Text = "Artist"
        AddHandler Me._playlistFilterByArtistButton.Click, AddressOf Me.OnSearchTrackClick
        '
        '_playlistFilterByAlbumButton
        '
        Me._playlistFilterByAlbumButton.Location = New System.Drawing.Point(278, 6)
        Me._playlistFilterByAlbumButton.Name = "playlistFilterByAlbumButton"
        Me._playlistFilterByAlbumButton.Size = New System.Drawing.Size(60, 24)
        Me._playlistFilterByAlbumButton.TabIndex = 2
        Me._playlistFilterByAlbumButton.Text = "Album"
        AddHandler Me._playlistFilterByAlbumButton.Click, AddressOf Me.OnSearchAlbumClick
        '
        '_playlistFilterByTitleButton
        '
        Me._playlistFilterByTitleButton.Location = New System.Drawing.Point(342, 6)
        Me._playlistFilterByTitleButton.Name = "playlistFilterByTitleButton"
        Me._playlistFilterByTitleButton.Size = New System.Drawing.Size(60, 24)
        Me._playlistFilterByTitleButton.TabIndex = 3
        Me._playlistFilterByTitleButton.Text = "Title"
        AddHandler Me._playlistFilterByTitleButton.Click, AddressOf Me.OnSearchArtistClick
        '
        '_playlistFilterByGenreCombo
        '
        Me._playlistFilterByGenreCombo.FormattingEnabled = True
        Me._playlistFilterByGenreCombo.Location = New System.Drawing.Point(420, 8)
        Me._playlistFilterByGenreCombo.Name = "playlistFilterByGenreCombo"
        Me._playlistFilterByGenreCombo.Size = New System.Drawing.Size(160, 21)
        Me._playlistFilterByGenreCombo.TabIndex = 4
        Me._playlistFilterByGenreCombo.Text = "Filter..."
        AddHandler Me._playlistFilterByGenreCombo.KeyPress, AddressOf Me.OnTrackKeyPress
        AddHandler Me._playlistFilterByGenreCombo.SelectedIndexChanged, AddressOf Me.OnFilterChanged
        '
        '_filterClickCaptionLabel
        '
        Me._filterClickCaptionLabel.BackColor = System.Drawing.Color.Transparent
        Me._filterClickCaptionLabel.AutoSize = True
        Me._filterClickCaptionLabel.Location = New System.Drawing.Point(600, 12)
        Me._filterClickCaptionLabel.Name = "filterClickCaptionLabel"
        Me._filterClickCaptionLabel.Size = New System.Drawing.Size(0, 13)
        Me._filterClickCaptionLabel.TabIndex = 5
        Me._filterClickCaptionLabel.Text = "Artist"
        '
        '_filterRolodexPanel
        '
        Me._filterRolodexPanel.BackColor = System.Drawing.Color.Transparent
        Me._filterRolodexPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistZButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistYButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistXButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistWButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistVButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistUButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistTButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistSButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistRButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistQButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistPButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistOButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistNButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistMButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistLButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistKButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistJButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistIButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistHButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistGButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistFButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistEButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistDButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistCButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistBButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistAButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistNumericButton)
        Me._filterRolodexPanel.Controls.Add(Me._filterArtistAllButton)
        Me._filterRolodexPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me._filterRolodexPanel.Location = New System.Drawing.Point(0, 36)
        Me._filterRolodexPanel.Name = "filterRolodexPanel"
        Me._filterRolodexPanel.Size = New System.Drawing.Size(994, 32)
        Me._filterRolodexPanel.TabIndex = 1
        '
        '_filterArtistAllButton
        '
        Me._filterArtistAllButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistAllButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistAllButton.Location = New System.Drawing.Point(4, 4)
        Me._filterArtistAllButton.Name = StringResolver.ResolveString(-1449034840)
        Me._filterArtistAllButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistAllButton.TabIndex = 0
        Me._filterArtistAllButton.Text = "All"
        AddHandler Me._filterArtistAllButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistNumericButton
        '
        Me._filterArtistNumericButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistNumericButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistNumericButton.Location = New System.Drawing.Point(34, 4)
        Me._filterArtistNumericButton.Name = "filterArtistNumericButton"
        Me._filterArtistNumericButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistNumericButton.TabIndex = 1
        Me._filterArtistNumericButton.Text = StringResolver.ResolveString(-1449035939)
        AddHandler Me._filterArtistNumericButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistAButton
        '
        Me._filterArtistAButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistAButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistAButton.Location = New System.Drawing.Point(64, 4)
        Me._filterArtistAButton.Name = "filterArtistAButton"
        Me._filterArtistAButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistAButton.TabIndex = 2
        Me._filterArtistAButton.Text = "A"
        AddHandler Me._filterArtistAButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistBButton
        '
        Me._filterArtistBButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistBButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistBButton.Location = New System.Drawing.Point(94, 4)
        Me._filterArtistBButton.Name = "filterArtistBButton"
        Me._filterArtistBButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistBButton.TabIndex = 3
        Me._filterArtistBButton.Text = "B"
        AddHandler Me._filterArtistBButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistCButton
        '
        Me._filterArtistCButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistCButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistCButton.Location = New System.Drawing.Point(124, 4)
        Me._filterArtistCButton.Name = "filterArtistCButton"
        Me._filterArtistCButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistCButton.TabIndex = 4
        Me._filterArtistCButton.Text = "C"
        AddHandler Me._filterArtistCButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistDButton
        '
        Me._filterArtistDButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistDButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistDButton.Location = New System.Drawing.Point(154, 4)
        Me._filterArtistDButton.Name = "filterArtistDButton"
        Me._filterArtistDButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistDButton.TabIndex = 5
        Me._filterArtistDButton.Text = "D"
        AddHandler Me._filterArtistDButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistEButton
        '
        Me._filterArtistEButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistEButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistEButton.Location = New System.Drawing.Point(184, 4)
        Me._filterArtistEButton.Name = "filterArtistEButton"
        Me._filterArtistEButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistEButton.TabIndex = 6
        Me._filterArtistEButton.Text = "E"
        AddHandler Me._filterArtistEButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistFButton
        '
        Me._filterArtistFButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistFButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistFButton.Location = New System.Drawing.Point(214, 4)
        Me._filterArtistFButton.Name = "filterArtistFButton"
        Me._filterArtistFButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistFButton.TabIndex = 7
        Me._filterArtistFButton.Text = "F"
        AddHandler Me._filterArtistFButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistGButton
        '
        Me._filterArtistGButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistGButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistGButton.Location = New System.Drawing.Point(244, 4)
        Me._filterArtistGButton.Name = "filterArtistGButton"
        Me._filterArtistGButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistGButton.TabIndex = 8
        Me._filterArtistGButton.Text = "G"
        AddHandler Me._filterArtistGButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistHButton
        '
        Me._filterArtistHButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistHButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistHButton.Location = New System.Drawing.Point(274, 4)
        Me._filterArtistHButton.Name = "filterArtistHButton"
        Me._filterArtistHButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistHButton.TabIndex = 9
        Me._filterArtistHButton.Text = "H"
        AddHandler Me._filterArtistHButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistIButton
        '
        Me._filterArtistIButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistIButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistIButton.Location = New System.Drawing.Point(304, 4)
        Me._filterArtistIButton.Name = "filterArtistIButton"
        Me._filterArtistIButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistIButton.TabIndex = 10
        Me._filterArtistIButton.Text = "I"
        AddHandler Me._filterArtistIButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistJButton
        '
        Me._filterArtistJButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistJButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistJButton.Location = New System.Drawing.Point(334, 4)
        Me._filterArtistJButton.Name = "filterArtistJButton"
        Me._filterArtistJButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistJButton.TabIndex = 11
        Me._filterArtistJButton.Text = "J"
        AddHandler Me._filterArtistJButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistKButton
        '
        Me._filterArtistKButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistKButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistKButton.Location = New System.Drawing.Point(364, 4)
        Me._filterArtistKButton.Name = "filterArtistKButton"
        Me._filterArtistKButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistKButton.TabIndex = 12
        Me._filterArtistKButton.Text = "K"
        AddHandler Me._filterArtistKButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistLButton
        '
        Me._filterArtistLButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistLButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistLButton.Location = New System.Drawing.Point(394, 4)
        Me._filterArtistLButton.Name = "filterArtistLButton"
        Me._filterArtistLButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistLButton.TabIndex = 13
        Me._filterArtistLButton.Text = "L"
        AddHandler Me._filterArtistLButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistMButton
        '
        Me._filterArtistMButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistMButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistMButton.Location = New System.Drawing.Point(424, 4)
        Me._filterArtistMButton.Name = "filterArtistMButton"
        Me._filterArtistMButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistMButton.TabIndex = 14
        Me._filterArtistMButton.Text = "M"
        AddHandler Me._filterArtistMButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistNButton
        '
        Me._filterArtistNButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistNButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistNButton.Location = New System.Drawing.Point(454, 4)
        Me._filterArtistNButton.Name = "filterArtistNButton"
        Me._filterArtistNButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistNButton.TabIndex = 15
        Me._filterArtistNButton.Text = "N"
        AddHandler Me._filterArtistNButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistOButton
        '
        Me._filterArtistOButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistOButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistOButton.Location = New System.Drawing.Point(484, 4)
        Me._filterArtistOButton.Name = "filterArtistOButton"
        Me._filterArtistOButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistOButton.TabIndex = 16
        Me._filterArtistOButton.Text = "O"
        AddHandler Me._filterArtistOButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistPButton
        '
        Me._filterArtistPButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistPButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistPButton.Location = New System.Drawing.Point(514, 4)
        Me._filterArtistPButton.Name = "filterArtistPButton"
        Me._filterArtistPButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistPButton.TabIndex = 17
        Me._filterArtistPButton.Text = "P"
        AddHandler Me._filterArtistPButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistQButton
        '
        Me._filterArtistQButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistQButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistQButton.Location = New System.Drawing.Point(544, 4)
        Me._filterArtistQButton.Name = "filterArtistQButton"
        Me._filterArtistQButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistQButton.TabIndex = 18
        Me._filterArtistQButton.Text = "Q"
        AddHandler Me._filterArtistQButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistRButton
        '
        Me._filterArtistRButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistRButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistRButton.Location = New System.Drawing.Point(574, 4)
        Me._filterArtistRButton.Name = "filterArtistRButton"
        Me._filterArtistRButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistRButton.TabIndex = 19
        Me._filterArtistRButton.Text = "R"
        AddHandler Me._filterArtistRButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistSButton
        '
        Me._filterArtistSButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistSButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistSButton.Location = New System.Drawing.Point(604, 4)
        Me._filterArtistSButton.Name = "filterArtistSButton"
        Me._filterArtistSButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistSButton.TabIndex = 20
        Me._filterArtistSButton.Text = "S"
        AddHandler Me._filterArtistSButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistTButton
        '
        Me._filterArtistTButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistTButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistTButton.Location = New System.Drawing.Point(634, 4)
        Me._filterArtistTButton.Name = "filterArtistTButton"
        Me._filterArtistTButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistTButton.TabIndex = 21
        Me._filterArtistTButton.Text = "T"
        AddHandler Me._filterArtistTButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistUButton
        '
        Me._filterArtistUButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistUButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistUButton.Location = New System.Drawing.Point(664, 4)
        Me._filterArtistUButton.Name = "filterArtistUButton"
        Me._filterArtistUButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistUButton.TabIndex = 22
        Me._filterArtistUButton.Text = "U"
        AddHandler Me._filterArtistUButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistVButton
        '
        Me._filterArtistVButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistVButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistVButton.Location = New System.Drawing.Point(694, 4)
        Me._filterArtistVButton.Name = "filterArtistVButton"
        Me._filterArtistVButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistVButton.TabIndex = 23
        Me._filterArtistVButton.Text = "V"
        AddHandler Me._filterArtistVButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistWButton
        '
        Me._filterArtistWButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistWButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistWButton.Location = New System.Drawing.Point(724, 4)
        Me._filterArtistWButton.Name = "filterArtistWButton"
        Me._filterArtistWButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistWButton.TabIndex = 24
        Me._filterArtistWButton.Text = "W"
        AddHandler Me._filterArtistWButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistXButton
        '
        Me._filterArtistXButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistXButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistXButton.Location = New System.Drawing.Point(754, 4)
        Me._filterArtistXButton.Name = "filterArtistXButton"
        Me._filterArtistXButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistXButton.TabIndex = 25
        Me._filterArtistXButton.Text = "X"
        AddHandler Me._filterArtistXButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistYButton
        '
        Me._filterArtistYButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistYButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistYButton.Location = New System.Drawing.Point(784, 4)
        Me._filterArtistYButton.Name = "filterArtistYButton"
        Me._filterArtistYButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistYButton.TabIndex = 26
        Me._filterArtistYButton.Text = "Y"
        AddHandler Me._filterArtistYButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_filterArtistZButton
        '
        Me._filterArtistZButton.BackColor = System.Drawing.Color.LightGray
        Me._filterArtistZButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me._filterArtistZButton.Location = New System.Drawing.Point(814, 4)
        Me._filterArtistZButton.Name = "filterArtistZButton"
        Me._filterArtistZButton.Size = New System.Drawing.Size(28, 24)
        Me._filterArtistZButton.TabIndex = 27
        Me._filterArtistZButton.Text = "Z"
        AddHandler Me._filterArtistZButton.Click, AddressOf Me.OnPlaylistButtonClick
        '
        '_playListTabPage
        '
        Me._playListTabPage.Controls.Add(Me._playlistEditorGridPanel)
        Me._playListTabPage.Location = New System.Drawing.Point(4, 22)
        Me._playListTabPage.Name = "playListTabPage"
        Me._playListTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._playListTabPage.Size = New System.Drawing.Size(1000, 120)
        Me._playListTabPage.TabIndex = 2
        Me._playListTabPage.Text = "Playlist"
        Me._playListTabPage.UseVisualStyleBackColor = True
        '
        '_playlistEditorGridPanel
        '
        Me._playlistEditorGridPanel.BackColor = System.Drawing.Color.Transparent
        Me._playlistEditorGridPanel.Controls.Add(Me._playListTotalTimeLabel)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistClearPlaylistButton)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistsTabDeleteButton)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistsTabShuffleButton)
        Me._playlistEditorGridPanel.Controls.Add(Me._createM3uOnCopyCheckBox)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistTabCopyPlaylistToPCButton)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistTabCopyTracksToPCButton)
        Me._playlistEditorGridPanel.Controls.Add(Me._playlistsSaveChangesButton)
        Me._playlistEditorGridPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._playlistEditorGridPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me._playlistEditorGridPanel.SetGradientAngle(0.0!)
        Me._playlistEditorGridPanel.SetSuspendLayout(False)
        Me._playlistEditorGridPanel.SetText(String.Empty)
        Me._playlistEditorGridPanel.Location = New System.Drawing.Point(3, 3)
        Me._playlistEditorGridPanel.Name = "playlistEditorGridPanel"
        Me._playlistEditorGridPanel.Size = New System.Drawing.Size(994, 114)
        Me._playlistEditorGridPanel.TabIndex = 0
        '
        '_playlistsSaveChangesButton
        '
        Me._playlistsSaveChangesButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistsSaveChangesButton.Visible = False
        Me._playlistsSaveChangesButton.Location = New System.Drawing.Point(8, 84)
        Me._playlistsSaveChangesButton.Name = "playlistsSaveChangesButton"
        Me._playlistsSaveChangesButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistsSaveChangesButton.TabIndex = 0
        Me._playlistsSaveChangesButton.Text = "Save"
        AddHandler Me._playlistsSaveChangesButton.Click, AddressOf Me.OnSavePlaylistClick
        '
        '_playlistTabCopyTracksToPCButton
        '
        Me._playlistTabCopyTracksToPCButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistTabCopyTracksToPCButton.Visible = False
        Me._playlistTabCopyTracksToPCButton.Location = New System.Drawing.Point(102, 84)
        Me._playlistTabCopyTracksToPCButton.Name = "playlistTabCopyTracksToPCButton"
        Me._playlistTabCopyTracksToPCButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistTabCopyTracksToPCButton.TabIndex = 1
        Me._playlistTabCopyTracksToPCButton.Text = "Copy tracks"
        AddHandler Me._playlistTabCopyTracksToPCButton.Click, AddressOf Me.OnMoveDownClick
        '
        '_playlistTabCopyPlaylistToPCButton
        '
        Me._playlistTabCopyPlaylistToPCButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistTabCopyPlaylistToPCButton.Visible = False
        Me._playlistTabCopyPlaylistToPCButton.Location = New System.Drawing.Point(196, 84)
        Me._playlistTabCopyPlaylistToPCButton.Name = "playlistTabCopyPlaylistToPCButton"
        Me._playlistTabCopyPlaylistToPCButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistTabCopyPlaylistToPCButton.TabIndex = 2
        Me._playlistTabCopyPlaylistToPCButton.Text = "Copy playlist"
        AddHandler Me._playlistTabCopyPlaylistToPCButton.Click, AddressOf Me.OnMoveUpClick
        '
        '_createM3uOnCopyCheckBox
        '
        Me._createM3uOnCopyCheckBox.BackColor = System.Drawing.Color.Transparent
        Me._createM3uOnCopyCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me._createM3uOnCopyCheckBox.Visible = False
        Me._createM3uOnCopyCheckBox.AutoSize = True
        Me._createM3uOnCopyCheckBox.Location = New System.Drawing.Point(292, 88)
        Me._createM3uOnCopyCheckBox.Name = "createM3uOnCopyCheckBox"
        Me._createM3uOnCopyCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._createM3uOnCopyCheckBox.TabIndex = 3
        Me._createM3uOnCopyCheckBox.Text = "M3U"
        '
        '_playlistsTabShuffleButton
        '
        Me._playlistsTabShuffleButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistsTabShuffleButton.Visible = False
        Me._playlistsTabShuffleButton.Location = New System.Drawing.Point(346, 84)
        Me._playlistsTabShuffleButton.Name = "playlistsTabShuffleButton"
        Me._playlistsTabShuffleButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistsTabShuffleButton.TabIndex = 4
        Me._playlistsTabShuffleButton.Text = "Shuffle"
        AddHandler Me._playlistsTabShuffleButton.Click, AddressOf Me.OnSyncPlaylistClick
        '
        '_playlistsTabDeleteButton
        '
        Me._playlistsTabDeleteButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistsTabDeleteButton.Visible = False
        Me._playlistsTabDeleteButton.Location = New System.Drawing.Point(440, 84)
        Me._playlistsTabDeleteButton.Name = "playlistsTabDeleteButton"
        Me._playlistsTabDeleteButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistsTabDeleteButton.TabIndex = 5
        Me._playlistsTabDeleteButton.Text = "Delete"
        AddHandler Me._playlistsTabDeleteButton.Click, AddressOf Me.OnDeletePlaylistClick
        '
        '_playlistClearPlaylistButton
        '
        Me._playlistClearPlaylistButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playlistClearPlaylistButton.Location = New System.Drawing.Point(534, 84)
        Me._playlistClearPlaylistButton.Name = "playlistClearPlaylistButton"
        Me._playlistClearPlaylistButton.Size = New System.Drawing.Size(90, 24)
        Me._playlistClearPlaylistButton.TabIndex = 6
        Me._playlistClearPlaylistButton.Text = "Clear"
        AddHandler Me._playlistClearPlaylistButton.Click, AddressOf Me.OnDeleteConfirmClick
        '
        '_playListTotalTimeLabel
        '
        Me._playListTotalTimeLabel.BackColor = System.Drawing.Color.Transparent
        Me._playListTotalTimeLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me._playListTotalTimeLabel.Visible = False
        Me._playListTotalTimeLabel.AutoSize = True
        Me._playListTotalTimeLabel.Location = New System.Drawing.Point(640, 90)
        Me._playListTotalTimeLabel.Name = "playListTotalTimeLabel"
        Me._playListTotalTimeLabel.Size = New System.Drawing.Size(0, 13)
        Me._playListTotalTimeLabel.TabIndex = 7
        Me._playListTotalTimeLabel.Text = String.Empty
        '
        '_onlineLookupTabPage
        '
        Me._onlineLookupTabPage.Controls.Add(Me._onlineLookupGridPanel)
        Me._onlineLookupTabPage.Location = New System.Drawing.Point(4, 22)
        Me._onlineLookupTabPage.Name = "onlineLookupTabPage"
        Me._onlineLookupTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._onlineLookupTabPage.Size = New System.Drawing.Size(1000, 120)
        Me._onlineLookupTabPage.TabIndex = 3
        Me._onlineLookupTabPage.Text = "Online lookup"
        Me._onlineLookupTabPage.UseVisualStyleBackColor = True
        '
        '_onlineLookupGridPanel
        '
        Me._onlineLookupGridPanel.BackColor = System.Drawing.Color.Transparent
        Me._onlineLookupGridPanel.Controls.Add(Me._onlineLookupControlPanel)
        Me._onlineLookupGridPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._onlineLookupGridPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me._onlineLookupGridPanel.SetGradientAngle(0.0!)
        Me._onlineLookupGridPanel.SetSuspendLayout(False)
        Me._onlineLookupGridPanel.SetText(String.Empty)
        Me._onlineLookupGridPanel.Location = New System.Drawing.Point(3, 3)
        Me._onlineLookupGridPanel.Name = "onlineLookupGridPanel"
        Me._onlineLookupGridPanel.Size = New System.Drawing.Size(994, 114)
        Me._onlineLookupGridPanel.TabIndex = 0
        '
        '_onlineLookupControlPanel
        '
        Me._onlineLookupControlPanel.BackColor = System.Drawing.Color.Transparent
        Me._onlineLookupControlPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me._onlineLookupControlPanel.Controls.Add(Me._onlineLookupThumbnailPictureBox)
        Me._onlineLookupControlPanel.Controls.Add(Me._legendNoMatchFoundLabel)
        Me._onlineLookupControlPanel.Controls.Add(Me._legendCertainMatchLabel)
        Me._onlineLookupControlPanel.Controls.Add(Me._legendLabel)
        Me._onlineLookupControlPanel.Controls.Add(Me._onlineLookupCurrentTrackLabel)
        Me._onlineLookupControlPanel.Controls.Add(Me._onlineLookupStatusLabel)
        Me._onlineLookupControlPanel.Controls.Add(Me._currentProgressBar)
        Me._onlineLookupControlPanel.Controls.Add(Me._onlineLookupSyncChangesButton)
        Me._onlineLookupControlPanel.Controls.Add(Me._lookupNowButton)
        Me._onlineLookupControlPanel.Controls.Add(Me._replaceOptionsGroupBox)
        Me._onlineLookupControlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._onlineLookupControlPanel.Location = New System.Drawing.Point(0, 0)
        Me._onlineLookupControlPanel.Name = "onlineLookupControlPanel"
        Me._onlineLookupControlPanel.Size = New System.Drawing.Size(994, 114)
        Me._onlineLookupControlPanel.TabIndex = 0
        '
        '_replaceOptionsGroupBox
        '
        Me._replaceOptionsGroupBox.BackColor = System.Drawing.Color.Transparent
        Me._replaceOptionsGroupBox.Controls.Add(Me._getAlbumArtCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceGenreCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceYearCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceTrackNumCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceTitleCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceAlbumCheckBox)
        Me._replaceOptionsGroupBox.Controls.Add(Me._replaceArtistCheckBox)
        Me._replaceOptionsGroupBox.Location = New System.Drawing.Point(6, 2)
        Me._replaceOptionsGroupBox.Name = "replaceOptionsGroupBox"
        Me._replaceOptionsGroupBox.Size = New System.Drawing.Size(330, 104)
        Me._replaceOptionsGroupBox.TabIndex = 0
        Me._replaceOptionsGroupBox.TabStop = False
        Me._replaceOptionsGroupBox.Text = "Replace"
        '
        '_replaceArtistCheckBox
        '
        Me._replaceArtistCheckBox.UseVisualStyleBackColor = True
        Me._replaceArtistCheckBox.AutoSize = True
        Me._replaceArtistCheckBox.Location = New System.Drawing.Point(10, 20)
        Me._replaceArtistCheckBox.Name = "replaceArtistCheckBox"
        Me._replaceArtistCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceArtistCheckBox.TabIndex = 0
        Me._replaceArtistCheckBox.Text = "Artist"
        AddHandler Me._replaceArtistCheckBox.CheckedChanged, AddressOf Me.OnOption1CheckedChanged
        '
        '_replaceAlbumCheckBox
        '
        Me._replaceAlbumCheckBox.UseVisualStyleBackColor = True
        Me._replaceAlbumCheckBox.AutoSize = True
        Me._replaceAlbumCheckBox.Location = New System.Drawing.Point(10, 40)
        Me._replaceAlbumCheckBox.Name = "replaceAlbumCheckBox"
        Me._replaceAlbumCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceAlbumCheckBox.TabIndex = 1
        Me._replaceAlbumCheckBox.Text = "Album"
        AddHandler Me._replaceAlbumCheckBox.CheckedChanged, AddressOf Me.OnOption2CheckedChanged
        '
        '_replaceTitleCheckBox
        '
        Me._replaceTitleCheckBox.UseVisualStyleBackColor = True
        Me._replaceTitleCheckBox.AutoSize = True
        Me._replaceTitleCheckBox.Location = New System.Drawing.Point(10, 60)
        Me._replaceTitleCheckBox.Name = "replaceTitleCheckBox"
        Me._replaceTitleCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceTitleCheckBox.TabIndex = 2
        Me._replaceTitleCheckBox.Text = "Title"
        AddHandler Me._replaceTitleCheckBox.CheckedChanged, AddressOf Me.OnOption4CheckedChanged
        '
        '_replaceTrackNumCheckBox
        '
        Me._replaceTrackNumCheckBox.UseVisualStyleBackColor = True
        Me._replaceTrackNumCheckBox.AutoSize = True
        Me._replaceTrackNumCheckBox.Location = New System.Drawing.Point(10, 80)
        Me._replaceTrackNumCheckBox.Name = "replaceTrackNumCheckBox"
        Me._replaceTrackNumCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceTrackNumCheckBox.TabIndex = 3
        Me._replaceTrackNumCheckBox.Text = "Track number"
        AddHandler Me._replaceTrackNumCheckBox.CheckedChanged, AddressOf Me.OnOption5CheckedChanged
        '
        '_replaceYearCheckBox
        '
        Me._replaceYearCheckBox.UseVisualStyleBackColor = True
        Me._replaceYearCheckBox.AutoSize = True
        Me._replaceYearCheckBox.Location = New System.Drawing.Point(170, 20)
        Me._replaceYearCheckBox.Name = "replaceYearCheckBox"
        Me._replaceYearCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceYearCheckBox.TabIndex = 4
        Me._replaceYearCheckBox.Text = "Year"
        AddHandler Me._replaceYearCheckBox.CheckedChanged, AddressOf Me.OnOption3CheckedChanged
        '
        '_replaceGenreCheckBox
        '
        Me._replaceGenreCheckBox.UseVisualStyleBackColor = True
        Me._replaceGenreCheckBox.AutoSize = True
        Me._replaceGenreCheckBox.Location = New System.Drawing.Point(170, 40)
        Me._replaceGenreCheckBox.Name = "replaceGenreCheckBox"
        Me._replaceGenreCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._replaceGenreCheckBox.TabIndex = 5
        Me._replaceGenreCheckBox.Text = "Genre"
        AddHandler Me._replaceGenreCheckBox.CheckedChanged, AddressOf Me.OnOption6CheckedChanged
        '
        '_getAlbumArtCheckBox
        '
        Me._getAlbumArtCheckBox.UseVisualStyleBackColor = True
        Me._getAlbumArtCheckBox.AutoSize = True
        Me._getAlbumArtCheckBox.Location = New System.Drawing.Point(170, 60)
        Me._getAlbumArtCheckBox.Name = "getAlbumArtCheckBox"
        Me._getAlbumArtCheckBox.Size = New System.Drawing.Size(0, 17)
        Me._getAlbumArtCheckBox.TabIndex = 6
        Me._getAlbumArtCheckBox.Text = "Artwork"
        AddHandler Me._getAlbumArtCheckBox.CheckedChanged, AddressOf Me.OnOption7CheckedChanged
        '
        '_lookupNowButton
        '
        Me._lookupNowButton.Location = New System.Drawing.Point(344, 8)
        Me._lookupNowButton.Name = "lookupNowButton"
        Me._lookupNowButton.Size = New System.Drawing.Size(110, 28)
        Me._lookupNowButton.TabIndex = 1
        Me._lookupNowButton.Text = StringResolver.ResolveString(-1449033010)
        AddHandler Me._lookupNowButton.Click, AddressOf Me.OnActionButtonClick
        '
        '_onlineLookupSyncChangesButton
        '
        Me._onlineLookupSyncChangesButton.Visible = False
        Me._onlineLookupSyncChangesButton.Location = New System.Drawing.Point(344, 42)
        Me._onlineLookupSyncChangesButton.Name = "onlineLookupSyncChangesButton"
        Me._onlineLookupSyncChangesButton.Size = New System.Drawing.Size(110, 28)
        Me._onlineLookupSyncChangesButton.TabIndex = 2
        Me._onlineLookupSyncChangesButton.Text = "Save changes"
        AddHandler Me._onlineLookupSyncChangesButton.Click, AddressOf Me.OnCopyClick
        '
        '_currentProgressBar
        '
        Me._currentProgressBar.Visible = False
        Me._currentProgressBar.Location = New System.Drawing.Point(464, 12)
        Me._currentProgressBar.Name = "currentProgressBar"
        Me._currentProgressBar.Size = New System.Drawing.Size(300, 18)
        Me._currentProgressBar.TabIndex = 3
        '
        '_onlineLookupStatusLabel
        '
        Me._onlineLookupStatusLabel.Visible = False
        Me._onlineLookupStatusLabel.AutoSize = True
        Me._onlineLookupStatusLabel.Location = New System.Drawing.Point(464, 36)
        Me._onlineLookupStatusLabel.Name = "onlineLookupStatusLabel"
        Me._onlineLookupStatusLabel.Size = New System.Drawing.Size(0, 13)
        Me._onlineLookupStatusLabel.TabIndex = 4
        Me._onlineLookupStatusLabel.Text = String.Empty
        '
        '_onlineLookupCurrentTrackLabel
        '
        Me._onlineLookupCurrentTrackLabel.Visible = False
        Me._onlineLookupCurrentTrackLabel.AutoSize = True
        Me._onlineLookupCurrentTrackLabel.Location = New System.Drawing.Point(464, 56)
        Me._onlineLookupCurrentTrackLabel.Name = "onlineLookupCurrentTrackLabel"
        Me._onlineLookupCurrentTrackLabel.Size = New System.Drawing.Size(0, 13)
        Me._onlineLookupCurrentTrackLabel.TabIndex = 5
        Me._onlineLookupCurrentTrackLabel.Text = String.Empty
        '
        '_legendLabel
        '
        Me._legendLabel.AutoSize = True
        Me._legendLabel.Location = New System.Drawing.Point(464, 86)
        Me._legendLabel.Name = "legendLabel"
        Me._legendLabel.Size = New System.Drawing.Size(0, 13)
        Me._legendLabel.TabIndex = 6
        Me._legendLabel.Text = "Legend:"
        '
        '_legendCertainMatchLabel
        '
        Me._legendCertainMatchLabel.BackColor = System.Drawing.Color.PaleGreen
        Me._legendCertainMatchLabel.Visible = False
        Me._legendCertainMatchLabel.Location = New System.Drawing.Point(520, 84)
        Me._legendCertainMatchLabel.Name = "legendCertainMatchLabel"
        Me._legendCertainMatchLabel.Size = New System.Drawing.Size(100, 18)
        Me._legendCertainMatchLabel.TabIndex = 7
        Me._legendCertainMatchLabel.Text = String.Empty
        '
        '_legendNoMatchFoundLabel
        '
        Me._legendNoMatchFoundLabel.BackColor = System.Drawing.Color.Salmon
        Me._legendNoMatchFoundLabel.Visible = False
        Me._legendNoMatchFoundLabel.Location = New System.Drawing.Point(626, 84)
        Me._legendNoMatchFoundLabel.Name = "legendNoMatchFoundLabel"
        Me._legendNoMatchFoundLabel.Size = New System.Drawing.Size(100, 18)
        Me._legendNoMatchFoundLabel.TabIndex = 8
        Me._legendNoMatchFoundLabel.Text = String.Empty
        '
        '_onlineLookupThumbnailPictureBox
        '
        Me._onlineLookupThumbnailPictureBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._onlineLookupThumbnailPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._onlineLookupThumbnailPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._onlineLookupThumbnailPictureBox.TabStop = False
        Me._onlineLookupThumbnailPictureBox.Location = New System.Drawing.Point(888, 4)
        Me._onlineLookupThumbnailPictureBox.Name = "onlineLookupThumbnailPictureBox"
        Me._onlineLookupThumbnailPictureBox.Size = New System.Drawing.Size(100, 100)
        Me._onlineLookupThumbnailPictureBox.TabIndex = 9
        AddHandler Me._onlineLookupThumbnailPictureBox.Click, AddressOf Me.ShowAlternateArtwork
        '
        '_playListsPanel
        '
        Me._playListsPanel.Controls.Add(Me._playListsListView)
        Me._playListsPanel.Controls.Add(Me._divPanel1)
        Me._playListsPanel.Controls.Add(Me._iPodSystemPlaylistListView)
        Me._playListsPanel.Controls.Add(Me._divPanel2)
        Me._playListsPanel.Controls.Add(Me._playlistsControlPanel)
        Me._playListsPanel.Controls.Add(Me._divPanel3)
        Me._playListsPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me._playListsPanel.Location = New System.Drawing.Point(0, 228)
        Me._playListsPanel.Name = "playListsPanel"
        Me._playListsPanel.Size = New System.Drawing.Size(200, 389)
        Me._playListsPanel.TabIndex = 3
        '
        '_playlistsControlPanel
        '
        Me._playlistsControlPanel.Controls.Add(Me._playlistsNewPlaylistButton)
        Me._playlistsControlPanel.Controls.Add(Me._sideLabel)
        Me._playlistsControlPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me._playlistsControlPanel.Location = New System.Drawing.Point(0, 0)
        Me._playlistsControlPanel.Name = "playlistsControlPanel"
        Me._playlistsControlPanel.Size = New System.Drawing.Size(197, 32)
        Me._playlistsControlPanel.TabIndex = 0
        '
        '_sideLabel
        '
        Me._sideLabel.AutoSize = True
        Me._sideLabel.Location = New System.Drawing.Point(6, 10)
        Me._sideLabel.Name = "sideLabel"
        Me._sideLabel.Size = New System.Drawing.Size(0, 13)
        Me._sideLabel.TabIndex = 0
        Me._sideLabel.Text = "Playlists"
        '
        '_playlistsNewPlaylistButton
        '
        Me._playlistsNewPlaylistButton.Location = New System.Drawing.Point(120, 4)
        Me._playlistsNewPlaylistButton.Name = "playlistsNewPlaylistButton"
        Me._playlistsNewPlaylistButton.Size = New System.Drawing.Size(70, 24)
        Me._playlistsNewPlaylistButton.TabIndex = 1
        Me._playlistsNewPlaylistButton.Text = "New"
        AddHandler Me._playlistsNewPlaylistButton.Click, AddressOf Me.OnNewPlaylistClick
        '
        '_divPanel2
        '
        Me._divPanel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me._divPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me._divPanel2.Location = New System.Drawing.Point(0, 32)
        Me._divPanel2.Name = "divPanel2"
        Me._divPanel2.Size = New System.Drawing.Size(197, 3)
        Me._divPanel2.TabIndex = 1
        '
        '_iPodSystemPlaylistListView
        '
        Me._iPodSystemPlaylistListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._systemPlaylistColumn})
        Me._iPodSystemPlaylistListView.Dock = System.Windows.Forms.DockStyle.Top
        Me._iPodSystemPlaylistListView.FullRowSelect = True
        Me._iPodSystemPlaylistListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me._iPodSystemPlaylistListView.HideSelection = False
        Me._iPodSystemPlaylistListView.Location = New System.Drawing.Point(0, 35)
        Me._iPodSystemPlaylistListView.MultiSelect = False
        Me._iPodSystemPlaylistListView.Name = "iPodSystemPlaylistListView"
        Me._iPodSystemPlaylistListView.Size = New System.Drawing.Size(197, 80)
        Me._iPodSystemPlaylistListView.SmallImageList = Me._mainImageList
        Me._iPodSystemPlaylistListView.TabIndex = 2
        Me._iPodSystemPlaylistListView.UseCompatibleStateImageBehavior = False
        Me._iPodSystemPlaylistListView.View = System.Windows.Forms.View.Details
        AddHandler Me._iPodSystemPlaylistListView.Click, AddressOf Me.OnPlaylistTreeClick
        '
        '_systemPlaylistColumn
        '
        Me._systemPlaylistColumn.Text = "Playlist"
        Me._systemPlaylistColumn.Width = 175
        '
        '_divPanel1
        '
        Me._divPanel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me._divPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me._divPanel1.Location = New System.Drawing.Point(0, 115)
        Me._divPanel1.Name = "divPanel1"
        Me._divPanel1.Size = New System.Drawing.Size(197, 3)
        Me._divPanel1.TabIndex = 3
        '
        '_playListsListView
        '
        Me._playListsListView.AllowDrop = True
        Me._playListsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._playListNameColumn})
        Me._playListsListView.ContextMenuStrip = Me._playlistsContextMenu
        Me._playListsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me._playListsListView.FullRowSelect = True
        Me._playListsListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me._playListsListView.HideSelection = False
        Me._playListsListView.Location = New System.Drawing.Point(0, 118)
        Me._playListsListView.MultiSelect = False
        Me._playListsListView.Name = "playListsListView"
        Me._playListsListView.Size = New System.Drawing.Size(197, 271)
        Me._playListsListView.SmallImageList = Me._mainImageList
        Me._playListsListView.TabIndex = 4
        Me._playListsListView.UseCompatibleStateImageBehavior = False
        Me._playListsListView.View = System.Windows.Forms.View.Details
        AddHandler Me._playListsListView.AfterLabelEdit, AddressOf Me.OnPlaylistLabelEdit
        AddHandler Me._playListsListView.Click, AddressOf Me.OnPlaylistsViewClick
        AddHandler Me._playListsListView.DragDrop, AddressOf Me.HandlePlaylistDrop
        AddHandler Me._playListsListView.DragEnter, AddressOf Me.ListViewPlayLists_DragEnter
        AddHandler Me._playListsListView.DragOver, AddressOf Me.ListViewPlayLists_DragOver
        '
        '_playListNameColumn
        '
        Me._playListNameColumn.Text = "Playlist"
        Me._playListNameColumn.Width = 175
        '
        '_divPanel3
        '
        Me._divPanel3.BackColor = System.Drawing.SystemColors.ControlDark
        Me._divPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me._divPanel3.Location = New System.Drawing.Point(197, 0)
        Me._divPanel3.Name = "divPanel3"
        Me._divPanel3.Size = New System.Drawing.Size(3, 389)
        Me._divPanel3.TabIndex = 5
        '
        '_trackListControl
        '
        Me._trackListControl.CheckBoxes = True
        Me._trackListControl.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._relPathGroupColumn, Me._itemTypeColumn, Me._fullFileNameColumn, Me._statusColumn, Me._fileNameColumn, Me._tagArtistColumn, Me._tagAlbumColumn, Me._tagTrackNumColumn, Me._tagTitleColumn, Me._durationColumn, Me._tagYearColumn, Me._tagGenreColumn, Me._artworkIndColumn, Me._trackIdColumn, Me._trackDbIdColumn})
        Me._trackListControl.ContextMenuStrip = Me._editTracksContextMenu
        Me._trackListControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me._trackListControl.FullRowSelect = True
        Me._trackListControl.HideSelection = False
        Me._trackListControl.Location = New System.Drawing.Point(200, 228)
        Me._trackListControl.Name = StringResolver.ResolveString(-1449036222)
        Me._trackListControl.Size = New System.Drawing.Size(808, 389)
        Me._trackListControl.TabIndex = 4
        Me._trackListControl.UseCompatibleStateImageBehavior = False
        Me._trackListControl.View = System.Windows.Forms.View.Details
        Me._trackListControl.Visible = False
        AddHandler Me._trackListControl.ColumnClick, AddressOf Me.OnColumnClick
        AddHandler Me._trackListControl.ItemCheck, AddressOf Me.OnItemCheckChanging
        AddHandler Me._trackListControl.SelectedIndexChanged, AddressOf Me.OnSelectedTrackChanged
        '
        '_relPathGroupColumn
        '
        Me._relPathGroupColumn.Text = ""
        Me._relPathGroupColumn.Width = 0
        '
        '_itemTypeColumn
        '
        Me._itemTypeColumn.Name = StringResolver.ResolveString(-1449043166)
        Me._itemTypeColumn.Tag = StringResolver.ResolveString(-1449043166)
        Me._itemTypeColumn.Text = StringResolver.ResolveString(-1449043166)
        Me._itemTypeColumn.Width = 0
        '
        '_fullFileNameColumn
        '
        Me._fullFileNameColumn.Name = StringResolver.ResolveString(-1449043200)
        Me._fullFileNameColumn.Tag = StringResolver.ResolveString(-1449043200)
        Me._fullFileNameColumn.Text = StringResolver.ResolveString(-1449043200)
        Me._fullFileNameColumn.Width = 0
        '
        '_statusColumn
        '
        Me._statusColumn.Name = StringResolver.ResolveString(-1449043718)
        Me._statusColumn.Tag = StringResolver.ResolveString(-1449043718)
        Me._statusColumn.Text = StringResolver.ResolveString(-1449043718)
        Me._statusColumn.Width = 85
        '
        '_fileNameColumn
        '
        Me._fileNameColumn.Name = StringResolver.ResolveString(-1449043745)
        Me._fileNameColumn.Tag = StringResolver.ResolveString(-1449043745)
        Me._fileNameColumn.Text = StringResolver.ResolveString(-1449043745)
        Me._fileNameColumn.Width = 0
        '
        '_tagArtistColumn
        '
        Me._tagArtistColumn.Name = StringResolver.ResolveString(-1449043763)
        Me._tagArtistColumn.Tag = StringResolver.ResolveString(-1449043763)
        Me._tagArtistColumn.Text = StringResolver.ResolveString(-1449043763)
        Me._tagArtistColumn.Width = 155
        '
        '_tagAlbumColumn
        '
        Me._tagAlbumColumn.Name = StringResolver.ResolveString(-1449043784)
        Me._tagAlbumColumn.Tag = StringResolver.ResolveString(-1449043784)
        Me._tagAlbumColumn.Text = StringResolver.ResolveString(-1449043784)
        Me._tagAlbumColumn.Width = 180
        '
        '_tagTrackNumColumn
        '
        Me._tagTrackNumColumn.Name = StringResolver.ResolveString(-1449043818)
        Me._tagTrackNumColumn.Tag = StringResolver.ResolveString(-1449043818)
        Me._tagTrackNumColumn.Text = StringResolver.ResolveString(-1449043818)
        Me._tagTrackNumColumn.Width = 40
        '
        '_tagTitleColumn
        '
        Me._tagTitleColumn.Name = StringResolver.ResolveString(-1449043831)
        Me._tagTitleColumn.Tag = StringResolver.ResolveString(-1449043831)
        Me._tagTitleColumn.Text = StringResolver.ResolveString(-1449043831)
        Me._tagTitleColumn.Width = 270
        '
        '_durationColumn
        '
        Me._durationColumn.Name = StringResolver.ResolveString(-1449043883)
        Me._durationColumn.Tag = StringResolver.ResolveString(-1449043883)
        Me._durationColumn.Text = StringResolver.ResolveString(-1449043883)
        Me._durationColumn.Width = 60
        '
        '_tagYearColumn
        '
        Me._tagYearColumn.Name = StringResolver.ResolveString(-1449043901)
        Me._tagYearColumn.Tag = StringResolver.ResolveString(-1449043901)
        Me._tagYearColumn.Text = StringResolver.ResolveString(-1449043901)
        Me._tagYearColumn.Width = 45
        '
        '_tagGenreColumn
        '
        Me._tagGenreColumn.Name = StringResolver.ResolveString(-1449043920)
        Me._tagGenreColumn.Tag = StringResolver.ResolveString(-1449043920)
        Me._tagGenreColumn.Text = StringResolver.ResolveString(-1449043920)
        Me._tagGenreColumn.Width = 120
        '
        '_artworkIndColumn
        '
        Me._artworkIndColumn.Text = "Artwork"
        Me._artworkIndColumn.Width = 60
        '
        '_trackIdColumn
        '
        Me._trackIdColumn.Name = StringResolver.ResolveString(-1449043922)
        Me._trackIdColumn.Tag = StringResolver.ResolveString(-1449043922)
        Me._trackIdColumn.Text = StringResolver.ResolveString(-1449043922)
        Me._trackIdColumn.Width = 0
        '
        '_trackDbIdColumn
        '
        Me._trackDbIdColumn.Name = StringResolver.ResolveString(-1449043964)
        Me._trackDbIdColumn.Tag = StringResolver.ResolveString(-1449043964)
        Me._trackDbIdColumn.Text = StringResolver.ResolveString(-1449043964)
        Me._trackDbIdColumn.Width = 0
        '
        '_iPodPlayListEditorListView
        '
        Me._iPodPlayListEditorListView.AllowDrop = True
        Me._iPodPlayListEditorListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._playListTrackDbIdColumn, Me._playListTrackIdColumn, Me._playListTagArtistColumn, Me._playListTagTitleColumn, Me._playListDurationColumn, Me._playListTagTrackNumColumn, Me._playListTagAlbumColumn, Me._playListTagYearColumn, Me._playListTagGenreColumn})
        Me._iPodPlayListEditorListView.ContextMenuStrip = Me._playlistEditorContextMenu
        Me._iPodPlayListEditorListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me._iPodPlayListEditorListView.FullRowSelect = True
        Me._iPodPlayListEditorListView.HideSelection = False
        Me._iPodPlayListEditorListView.Location = New System.Drawing.Point(200, 228)
        Me._iPodPlayListEditorListView.Name = StringResolver.ResolveString(-1449036260)
        Me._iPodPlayListEditorListView.Size = New System.Drawing.Size(808, 389)
        Me._iPodPlayListEditorListView.TabIndex = 5
        Me._iPodPlayListEditorListView.UseCompatibleStateImageBehavior = False
        Me._iPodPlayListEditorListView.View = System.Windows.Forms.View.Details
        Me._iPodPlayListEditorListView.Visible = False
        Me._iPodPlayListEditorListView.AddReorderedHandler(AddressOf Me.ReloadPlaylist)
        '
        '_playListTrackDbIdColumn
        '
        Me._playListTrackDbIdColumn.Name = StringResolver.ResolveString(-1449035779)
        Me._playListTrackDbIdColumn.Tag = StringResolver.ResolveString(-1449035779)
        Me._playListTrackDbIdColumn.Text = StringResolver.ResolveString(-1449035779)
        Me._playListTrackDbIdColumn.Width = 0
        '
        '_playListTrackIdColumn
        '
        Me._playListTrackIdColumn.Text = "Id"
        Me._playListTrackIdColumn.Width = 0
        '
        '_playListTagArtistColumn
        '
        Me._playListTagArtistColumn.Text = "Artist"
        Me._playListTagArtistColumn.Width = 165
        '
        '_playListTagTitleColumn
        '
        Me._playListTagTitleColumn.Text = "Title"
        Me._playListTagTitleColumn.Width = 230
        '
        '_playListDurationColumn
        '
        Me._playListDurationColumn.Text = "Length"
        Me._playListDurationColumn.Width = 68
        '
        '_playListTagTrackNumColumn
        '
        Me._playListTagTrackNumColumn.Text = "#"
        Me._playListTagTrackNumColumn.Width = 40
        '
        '_playListTagAlbumColumn
        '
        Me._playListTagAlbumColumn.Text = "Album"
        Me._playListTagAlbumColumn.Width = 200
        '
        '_playListTagYearColumn
        '
        Me._playListTagYearColumn.Text = "Year"
        Me._playListTagYearColumn.Width = 52
        '
        '_playListTagGenreColumn
        '
        Me._playListTagGenreColumn.Text = "Genre"
        Me._playListTagGenreColumn.Width = 132
        '
        '_mainGridPanel
        '
        Me._mainGridPanel.BackColor = System.Drawing.Color.Transparent
        Me._mainGridPanel.Controls.Add(Me._reconnectIPodButton)
        Me._mainGridPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._mainGridPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me._mainGridPanel.SetGradientAngle(0.0!)
        Me._mainGridPanel.SetSuspendLayout(False)
        Me._mainGridPanel.SetText(String.Empty)
        Me._mainGridPanel.Location = New System.Drawing.Point(200, 228)
        Me._mainGridPanel.Name = "mainGridPanel"
        Me._mainGridPanel.Size = New System.Drawing.Size(808, 389)
        Me._mainGridPanel.TabIndex = 6
        '
        '_reconnectIPodButton
        '
        Me._reconnectIPodButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me._reconnectIPodButton.Visible = False
        Me._reconnectIPodButton.Location = New System.Drawing.Point(354, 184)
        Me._reconnectIPodButton.Name = "reconnectIPodButton"
        Me._reconnectIPodButton.Size = New System.Drawing.Size(100, 28)
        Me._reconnectIPodButton.TabIndex = 0
        Me._reconnectIPodButton.Text = "Connect"
        AddHandler Me._reconnectIPodButton.Click, AddressOf Me.OnRefreshDeviceEvent
        '
        '_mainProgressBar
        '
        Me._mainProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._mainProgressBar.Location = New System.Drawing.Point(0, 617)
        Me._mainProgressBar.Name = "mainProgressBar"
        Me._mainProgressBar.Size = New System.Drawing.Size(1008, 12)
        Me._mainProgressBar.TabIndex = 7
        Me._mainProgressBar.Visible = False
        '
        '_mainStatusBar
        '
        Me._mainStatusBar.Location = New System.Drawing.Point(0, 629)
        Me._mainStatusBar.Name = "mainStatusBar"
        Me._mainStatusBar.Size = New System.Drawing.Size(1008, 22)
        Me._mainStatusBar.TabIndex = 8
        Me._mainStatusBar.Text = String.Empty
        '
        '_editTracksContextMenu
        '
        Me._editTracksContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._trackEditMenuItem, Me._trackCopyMenuItem, Me._pasteMenuItem, Me._copyAlbumSecondMenuItem, Me._pasteAlbumSecondMenuItem, Me._normalizeMenuItem, Me._trackNumberingMenuItem, Me._trimReplaceMenuItem, Me._sortTracksByTrackNumberMenuItem, Me._firstMenuSeparator, Me._getTagInfoFromInternetMenuItem, Me._playTrackMenuItem, Me._addToPlaylistMenuItem, Me._copyTracksToMenuItem, Me._removeSelectedTracksFromIDeviceMenuItem, Me._secondMenuSeparator, Me._selectAllMenuItem, Me._syncChangesMenuItem})
        Me._editTracksContextMenu.Name = "editTracksContextMenu"
        '
        '_trackEditMenuItem
        '
        Me._trackEditMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._editArtistMenuItem, Me._editAlbumMenuItem, Me._editTitleMenuItem, Me._editTrackNumberMenuItem, Me._editYearMenuItem, Me._editGenreMenuItem})
        Me._trackEditMenuItem.Name = "trackEditMenuItem"
        Me._trackEditMenuItem.Text = "Edit"
        '
        '_editArtistMenuItem
        '
        Me._editArtistMenuItem.Name = "editArtistMenuItem"
        Me._editArtistMenuItem.Text = "Artist..."
        AddHandler Me._editArtistMenuItem.Click, AddressOf Me.OnFilterActionOneClick
        '
        '_editAlbumMenuItem
        '
        Me._editAlbumMenuItem.Name = "editAlbumMenuItem"
        Me._editAlbumMenuItem.Text = "Album..."
        AddHandler Me._editAlbumMenuItem.Click, AddressOf Me.OnFilterActionTwoClick
        '
        '_editTitleMenuItem
        '
        Me._editTitleMenuItem.Name = "editTitleMenuItem"
        Me._editTitleMenuItem.Text = "Title..."
        AddHandler Me._editTitleMenuItem.Click, AddressOf Me.OnFilterActionFiveClick
        '
        '_editTrackNumberMenuItem
        '
        Me._editTrackNumberMenuItem.Name = "editTrackNumberMenuItem"
        Me._editTrackNumberMenuItem.Text = "Track number..."
        AddHandler Me._editTrackNumberMenuItem.Click, AddressOf Me.OnFilterActionThreeClick
        '
        '_editYearMenuItem
        '
        Me._editYearMenuItem.Name = "editYearMenuItem"
        Me._editYearMenuItem.Text = "Year..."
        AddHandler Me._editYearMenuItem.Click, AddressOf Me.OnFilterActionFourClick
        '
        '_editGenreMenuItem
        '
        Me._editGenreMenuItem.Name = "editGenreMenuItem"
        Me._editGenreMenuItem.Text = "Genre..."
        AddHandler Me._editGenreMenuItem.Click, AddressOf Me.OnFilterActionSixClick
        '
        '_trackCopyMenuItem
        '
        Me._trackCopyMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._copyArtistMenuItem, Me._copyAlbumMenuItem, Me._copyYearMenuItem, Me._copyGenreMenuItem})
        Me._trackCopyMenuItem.Name = "trackCopyMenuItem"
        Me._trackCopyMenuItem.Text = "Copy"
        '
        '_copyArtistMenuItem
        '
        Me._copyArtistMenuItem.Name = "copyArtistMenuItem"
        Me._copyArtistMenuItem.Text = "Artist"
        AddHandler Me._copyArtistMenuItem.Click, AddressOf Me.OnFilterByTitleClick
        '
        '_copyAlbumMenuItem
        '
        Me._copyAlbumMenuItem.Name = "copyAlbumMenuItem"
        Me._copyAlbumMenuItem.Text = "Album"
        AddHandler Me._copyAlbumMenuItem.Click, AddressOf Me.OnFilterByArtistClick
        '
        '_copyYearMenuItem
        '
        Me._copyYearMenuItem.Name = "copyYearMenuItem"
        Me._copyYearMenuItem.Text = "Year"
        AddHandler Me._copyYearMenuItem.Click, AddressOf Me.OnFilterByAlbumClick
        '
        '_copyGenreMenuItem
        '
        Me._copyGenreMenuItem.Name = "copyGenreMenuItem"
        Me._copyGenreMenuItem.Text = "Genre"
        AddHandler Me._copyGenreMenuItem.Click, AddressOf Me.OnFilterByGenreClick
        '
        '_pasteMenuItem
        '
        Me._pasteMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._pasteArtistMenuItem, Me._pasteAlbumMenuItem, Me._pasteYearMenuItem, Me._pasteGenreMenuItem})
        Me._pasteMenuItem.Name = "pasteMenuItem"
        Me._pasteMenuItem.Text = "Paste"
        '
        '_pasteArtistMenuItem
        '
        Me._pasteArtistMenuItem.Name = "pasteArtistMenuItem"
        Me._pasteArtistMenuItem.Text = "Artist"
        AddHandler Me._pasteArtistMenuItem.Click, AddressOf Me.PasteTitleClick
        '
        '_pasteAlbumMenuItem
        '
        Me._pasteAlbumMenuItem.Name = "pasteAlbumMenuItem"
        Me._pasteAlbumMenuItem.Text = "Album"
        AddHandler Me._pasteAlbumMenuItem.Click, AddressOf Me.PasteArtistClick
        '
        '_pasteYearMenuItem
        '
        Me._pasteYearMenuItem.Name = "pasteYearMenuItem"
        Me._pasteYearMenuItem.Text = "Year"
        AddHandler Me._pasteYearMenuItem.Click, AddressOf Me.PasteAlbumClick
        '
        '_pasteGenreMenuItem
        '
        Me._pasteGenreMenuItem.Name = "pasteGenreMenuItem"
        Me._pasteGenreMenuItem.Text = "Genre"
        AddHandler Me._pasteGenreMenuItem.Click, AddressOf Me.PasteGenreClick
        '
        '_copyAlbumSecondMenuItem
        '
        Me._copyAlbumSecondMenuItem.Name = "copyAlbumSecondMenuItem"
        Me._copyAlbumSecondMenuItem.Text = "Copy album info"
        AddHandler Me._copyAlbumSecondMenuItem.Click, AddressOf Me.OnUndoClick2
        '
        '_pasteAlbumSecondMenuItem
        '
        Me._pasteAlbumSecondMenuItem.Name = "pasteAlbumSecondMenuItem"
        Me._pasteAlbumSecondMenuItem.Text = "Paste album info"
        AddHandler Me._pasteAlbumSecondMenuItem.Click, AddressOf Me.OnPasteClick
        '
        '_normalizeMenuItem
        '
        Me._normalizeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._normalizeAllMenuItem, Me._normalizeArtistMenuItem, Me._normalizeAlbumMenuItem, Me._normalizeTitleMenuItem, Me._normalizeGenreMenuItem})
        Me._normalizeMenuItem.Name = "normalizeMenuItem"
        Me._normalizeMenuItem.Text = "Proper case"
        '
        '_normalizeAllMenuItem
        '
        Me._normalizeAllMenuItem.Name = "normalizeAllMenuItem"
        Me._normalizeAllMenuItem.Text = "All"
        AddHandler Me._normalizeAllMenuItem.Click, AddressOf Me.ProperCaseAllClick
        '
        '_normalizeArtistMenuItem
        '
        Me._normalizeArtistMenuItem.Name = "normalizeArtistMenuItem"
        Me._normalizeArtistMenuItem.Text = "Artist"
        AddHandler Me._normalizeArtistMenuItem.Click, AddressOf Me.ProperCaseTitleClick
        '
        '_normalizeAlbumMenuItem
        '
        Me._normalizeAlbumMenuItem.Name = "normalizeAlbumMenuItem"
        Me._normalizeAlbumMenuItem.Text = "Album"
        AddHandler Me._normalizeAlbumMenuItem.Click, AddressOf Me.ProperCaseArtistClick
        '
        '_normalizeTitleMenuItem
        '
        Me._normalizeTitleMenuItem.Name = "normalizeTitleMenuItem"
        Me._normalizeTitleMenuItem.Text = "Title"
        AddHandler Me._normalizeTitleMenuItem.Click, AddressOf Me.ProperCaseAlbumClick
        '
        '_normalizeGenreMenuItem
        '
        Me._normalizeGenreMenuItem.Name = "normalizeGenreMenuItem"
        Me._normalizeGenreMenuItem.Text = "Genre"
        AddHandler Me._normalizeGenreMenuItem.Click, AddressOf Me.ProperCaseGenreClick
        '
        '_trackNumberingMenuItem
        '
        Me._trackNumberingMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._reNumberTrackNumbersMenuItem, Me._prefixTitleWithTrackNumberMenuItem, Me._appendTrackNumberToTitleMenuItem, Me._trackNumberingTrimTitleMenuItem})
        Me._trackNumberingMenuItem.Name = "trackNumberingMenuItem"
        Me._trackNumberingMenuItem.Text = "Track numbers"
        '
        '_reNumberTrackNumbersMenuItem
        '
        Me._reNumberTrackNumbersMenuItem.Name = "reNumberTrackNumbersMenuItem"
        Me._reNumberTrackNumbersMenuItem.Text = "Renumber"
        AddHandler Me._reNumberTrackNumbersMenuItem.Click, AddressOf Me.RunCommandOneClick
        '
        '_prefixTitleWithTrackNumberMenuItem
        '
        Me._prefixTitleWithTrackNumberMenuItem.Name = "prefixTitleWithTrackNumberMenuItem"
        Me._prefixTitleWithTrackNumberMenuItem.Text = "Prefix title with number"
        AddHandler Me._prefixTitleWithTrackNumberMenuItem.Click, AddressOf Me.RunCommandTwoClick
        '
        '_appendTrackNumberToTitleMenuItem
        '
        Me._appendTrackNumberToTitleMenuItem.Name = "appendTrackNumberToTitleMenuItem"
        Me._appendTrackNumberToTitleMenuItem.Text = "Append number to title"
        AddHandler Me._appendTrackNumberToTitleMenuItem.Click, AddressOf Me.RunCommandThreeClick
        '
        '_trackNumberingTrimTitleMenuItem
        '
        Me._trackNumberingTrimTitleMenuItem.Name = "trackNumberingTrimTitleMenuItem"
        Me._trackNumberingTrimTitleMenuItem.Text = "Trim number from title"
        AddHandler Me._trackNumberingTrimTitleMenuItem.Click, AddressOf Me.RunCommandFourClick
        '
        '_trimReplaceMenuItem
        '
        Me._trimReplaceMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._trimSpecialCharactersMenuItem, Me._trimArtistAlbumMenuItem, Me._trimCustomMenuItem, Me._trimReplaceTrackNumberMenuItem})
        Me._trimReplaceMenuItem.Name = "trimReplaceMenuItem"
        Me._trimReplaceMenuItem.Text = "Trim / replace"
        '
        '_trimSpecialCharactersMenuItem
        '
        Me._trimSpecialCharactersMenuItem.Name = "trimSpecialCharactersMenuItem"
        Me._trimSpecialCharactersMenuItem.Text = "Special characters..."
        AddHandler Me._trimSpecialCharactersMenuItem.Click, AddressOf Me.RunCommandFiveClick
        '
        '_trimArtistAlbumMenuItem
        '
        Me._trimArtistAlbumMenuItem.Name = "trimArtistAlbumMenuItem"
        Me._trimArtistAlbumMenuItem.Text = "Artist / album..."
        AddHandler Me._trimArtistAlbumMenuItem.Click, AddressOf Me.RunCommandSixClick
        '
        '_trimCustomMenuItem
        '
        Me._trimCustomMenuItem.Name = "trimCustomMenuItem"
        Me._trimCustomMenuItem.Text = "Custom..."
        AddHandler Me._trimCustomMenuItem.Click, AddressOf Me.RunCommandSevenClick
        '
        '_trimReplaceTrackNumberMenuItem
        '
        Me._trimReplaceTrackNumberMenuItem.Name = "trimReplaceTrackNumberMenuItem"
        Me._trimReplaceTrackNumberMenuItem.Text = "Track numbers"
        AddHandler Me._trimReplaceTrackNumberMenuItem.Click, AddressOf Me.RunCommandEightClick
        '
        '_sortTracksByTrackNumberMenuItem
        '
        Me._sortTracksByTrackNumberMenuItem.Name = "sortTracksByTrackNumberMenuItem"
        Me._sortTracksByTrackNumberMenuItem.Text = "Sort by track number"
        AddHandler Me._sortTracksByTrackNumberMenuItem.Click, AddressOf Me.MergeSelectedItemsClick
        '
        '_firstMenuSeparator
        '
        Me._firstMenuSeparator.Name = "firstMenuSeparator"
        '
        '_getTagInfoFromInternetMenuItem
        '
        Me._getTagInfoFromInternetMenuItem.Name = "getTagInfoFromInternetMenuItem"
        Me._getTagInfoFromInternetMenuItem.Text = "Look up tags..."
        AddHandler Me._getTagInfoFromInternetMenuItem.Click, AddressOf Me.ShowSettingsClick
        '
        '_playTrackMenuItem
        '
        Me._playTrackMenuItem.Name = "playTrackMenuItem"
        Me._playTrackMenuItem.Text = "Play"
        AddHandler Me._playTrackMenuItem.Click, AddressOf Me.OnPlayTrackClick
        '
        '_addToPlaylistMenuItem
        '
        Me._addToPlaylistMenuItem.Name = "addToPlaylistMenuItem"
        Me._addToPlaylistMenuItem.Text = "Add to playlist"
        AddHandler Me._addToPlaylistMenuItem.Click, AddressOf Me.ShowPlaylistTracksClick
        '
        '_copyTracksToMenuItem
        '
        Me._copyTracksToMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._copyTracksToSingleFolderMenuItem, Me._copyTracksToStructuredFoldersMenuItem})
        Me._copyTracksToMenuItem.Name = "copyTracksToMenuItem"
        Me._copyTracksToMenuItem.Text = "Copy tracks to"
        '
        '_copyTracksToSingleFolderMenuItem
        '
        Me._copyTracksToSingleFolderMenuItem.Name = "copyTracksToSingleFolderMenuItem"
        Me._copyTracksToSingleFolderMenuItem.Text = "One folder..."
        AddHandler Me._copyTracksToSingleFolderMenuItem.Click, AddressOf Me.ApplyFilterOffClick
        '
        '_copyTracksToStructuredFoldersMenuItem
        '
        Me._copyTracksToStructuredFoldersMenuItem.Name = "copyTracksToStructuredFoldersMenuItem"
        Me._copyTracksToStructuredFoldersMenuItem.Text = "Artist / album folders..."
        AddHandler Me._copyTracksToStructuredFoldersMenuItem.Click, AddressOf Me.ApplyFilterOnClick
        '
        '_removeSelectedTracksFromIDeviceMenuItem
        '
        Me._removeSelectedTracksFromIDeviceMenuItem.Name = "removeSelectedTracksFromIDeviceMenuItem"
        Me._removeSelectedTracksFromIDeviceMenuItem.Text = "Remove from iDevice"
        AddHandler Me._removeSelectedTracksFromIDeviceMenuItem.Click, AddressOf Me.DeleteSelectedTracksClick
        '
        '_secondMenuSeparator
        '
        Me._secondMenuSeparator.Name = "secondMenuSeparator"
        '
        '_selectAllMenuItem
        '
        Me._selectAllMenuItem.Name = "selectAllMenuItem"
        Me._selectAllMenuItem.Text = "Select all"
        AddHandler Me._selectAllMenuItem.Click, AddressOf Me.ProcessAllItemsClick
        '
        '_syncChangesMenuItem
        '
        Me._syncChangesMenuItem.Name = "syncChangesMenuItem"
        Me._syncChangesMenuItem.Text = "Sync changes"
        AddHandler Me._syncChangesMenuItem.Click, AddressOf Me.RefreshPlaylistClick
        '
        '_onlineLookupTrackListContextMenu
        '
        Me._onlineLookupTrackListContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._checkMenuItem, Me._unCheckMenuItem, Me._onlineLookupSelectAllMenuItem, Me._onlineLookupSelectNoneMenuItem, Me._manualLookupMenuItem, Me._revertMenuItem, Me._copyAlbumOnlineMenuItem, Me._pasteAlbumOnlineMenuItem, Me._onlineLookupPlayTrackMenuItem})
        Me._onlineLookupTrackListContextMenu.Name = "onlineLookupTrackListContextMenu"
        '
        '_checkMenuItem
        '
        Me._checkMenuItem.Name = "checkMenuItem"
        Me._checkMenuItem.Text = "Check"
        AddHandler Me._checkMenuItem.Click, AddressOf Me.CheckSelectedItems
        '
        '_unCheckMenuItem
        '
        Me._unCheckMenuItem.Name = "unCheckMenuItem"
        Me._unCheckMenuItem.Text = "Uncheck"
        AddHandler Me._unCheckMenuItem.Click, AddressOf Me.UncheckSelectedItems
        '
        '_onlineLookupSelectAllMenuItem
        '
        Me._onlineLookupSelectAllMenuItem.Name = "onlineLookupSelectAllMenuItem"
        Me._onlineLookupSelectAllMenuItem.Text = "Check all"
        AddHandler Me._onlineLookupSelectAllMenuItem.Click, AddressOf Me.CheckAllTracks
        '
        '_onlineLookupSelectNoneMenuItem
        '
        Me._onlineLookupSelectNoneMenuItem.Name = "onlineLookupSelectNoneMenuItem"
        Me._onlineLookupSelectNoneMenuItem.Text = "Uncheck all"
        AddHandler Me._onlineLookupSelectNoneMenuItem.Click, AddressOf Me.UncheckAllTracks
        '
        '_manualLookupMenuItem
        '
        Me._manualLookupMenuItem.Name = "manualLookupMenuItem"
        Me._manualLookupMenuItem.Text = "Manual lookup..."
        AddHandler Me._manualLookupMenuItem.Click, AddressOf Me.OnPickAlbumClick
        '
        '_revertMenuItem
        '
        Me._revertMenuItem.Name = "revertMenuItem"
        Me._revertMenuItem.Text = "Revert"
        AddHandler Me._revertMenuItem.Click, AddressOf Me.UpdateMatchedListItems
        '
        '_copyAlbumOnlineMenuItem
        '
        Me._copyAlbumOnlineMenuItem.Name = "copyAlbumOnlineMenuItem"
        Me._copyAlbumOnlineMenuItem.Text = "Copy album info"
        AddHandler Me._copyAlbumOnlineMenuItem.Click, AddressOf Me.OnActionOneClick
        '
        '_pasteAlbumOnlineMenuItem
        '
        Me._pasteAlbumOnlineMenuItem.Name = "pasteAlbumOnlineMenuItem"
        Me._pasteAlbumOnlineMenuItem.Text = "Paste album info"
        AddHandler Me._pasteAlbumOnlineMenuItem.Click, AddressOf Me.OnActionTwoClick
        '
        '_onlineLookupPlayTrackMenuItem
        '
        Me._onlineLookupPlayTrackMenuItem.Name = "onlineLookupPlayTrackMenuItem"
        Me._onlineLookupPlayTrackMenuItem.Text = "Play"
        AddHandler Me._onlineLookupPlayTrackMenuItem.Click, AddressOf Me.OnPlayClick
        '
        '_playlistsContextMenu
        '
        Me._playlistsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._playlistsOpenMenuItem, Me._playlistsRenameMenuItem, Me._playlistsRemoveMenuItem, Me._playlistsCopyToComputerMenuItem})
        Me._playlistsContextMenu.Name = "playlistsContextMenu"
        '
        '_playlistsOpenMenuItem
        '
        Me._playlistsOpenMenuItem.Name = "playlistsOpenMenuItem"
        Me._playlistsOpenMenuItem.Text = "Open"
        AddHandler Me._playlistsOpenMenuItem.Click, AddressOf Me.OnPlaylistSelectionChanged
        '
        '_playlistsRenameMenuItem
        '
        Me._playlistsRenameMenuItem.Name = "playlistsRenameMenuItem"
        Me._playlistsRenameMenuItem.Text = "Rename..."
        AddHandler Me._playlistsRenameMenuItem.Click, AddressOf Me.OnRenamePlaylistClick2
        '
        '_playlistsRemoveMenuItem
        '
        Me._playlistsRemoveMenuItem.Name = "playlistsRemoveMenuItem"
        Me._playlistsRemoveMenuItem.Text = "Delete"
        AddHandler Me._playlistsRemoveMenuItem.Click, AddressOf Me.OnDeletePlaylistClick
        '
        '_playlistsCopyToComputerMenuItem
        '
        Me._playlistsCopyToComputerMenuItem.Name = "playlistsCopyToComputerMenuItem"
        Me._playlistsCopyToComputerMenuItem.Text = "Copy to computer..."
        AddHandler Me._playlistsCopyToComputerMenuItem.Click, AddressOf Me.OnPlaylistOptionClick
        '
        '_playlistEditorContextMenu
        '
        Me._playlistEditorContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._playlistEditorPlayFileMenuItem, Me._playlistEditorMoveToTopMenuItem, Me._playlistEditorMoveUpMenuItem, Me._playlistEditorMoveToBottomMenuItem, Me._playlistEditorCopyToPlaylistMenuItem, Me._playlistEditorMoveToPlaylistMenuItem, Me._playlistEditorRemoveTracksMenuItem, Me._playlistEditorCopyTracksToPCMenuItem, Me._playlistEditorSelectAllMenuItem})
        Me._playlistEditorContextMenu.Name = "playlistEditorContextMenu"
        '
        '_playlistEditorPlayFileMenuItem
        '
        Me._playlistEditorPlayFileMenuItem.Name = "playlistEditorPlayFileMenuItem"
        Me._playlistEditorPlayFileMenuItem.Text = "Play"
        AddHandler Me._playlistEditorPlayFileMenuItem.Click, AddressOf Me.OnSecondaryPlayClick
        '
        '_playlistEditorMoveToTopMenuItem
        '
        Me._playlistEditorMoveToTopMenuItem.Name = "playlistEditorMoveToTopMenuItem"
        Me._playlistEditorMoveToTopMenuItem.Text = "Move to top"
        AddHandler Me._playlistEditorMoveToTopMenuItem.Click, AddressOf Me.OnMoveItemsUp
        '
        '_playlistEditorMoveUpMenuItem
        '
        Me._playlistEditorMoveUpMenuItem.Name = "playlistEditorMoveUpMenuItem"
        Me._playlistEditorMoveUpMenuItem.Text = "Move up"
        '
        '_playlistEditorMoveToBottomMenuItem
        '
        Me._playlistEditorMoveToBottomMenuItem.Name = "playlistEditorMoveToBottomMenuItem"
        Me._playlistEditorMoveToBottomMenuItem.Text = "Move to bottom"
        AddHandler Me._playlistEditorMoveToBottomMenuItem.Click, AddressOf Me.OnMoveItemsDown
        '
        '_playlistEditorCopyToPlaylistMenuItem
        '
        Me._playlistEditorCopyToPlaylistMenuItem.Name = "playlistEditorCopyToPlaylistMenuItem"
        Me._playlistEditorCopyToPlaylistMenuItem.Text = "Copy to playlist"
        '
        '_playlistEditorMoveToPlaylistMenuItem
        '
        Me._playlistEditorMoveToPlaylistMenuItem.Name = "playlistEditorMoveToPlaylistMenuItem"
        Me._playlistEditorMoveToPlaylistMenuItem.Text = "Move to playlist"
        '
        '_playlistEditorRemoveTracksMenuItem
        '
        Me._playlistEditorRemoveTracksMenuItem.Name = "playlistEditorRemoveTracksMenuItem"
        Me._playlistEditorRemoveTracksMenuItem.Text = "Remove"
        AddHandler Me._playlistEditorRemoveTracksMenuItem.Click, AddressOf Me.OnRefreshListClick
        '
        '_playlistEditorCopyTracksToPCMenuItem
        '
        Me._playlistEditorCopyTracksToPCMenuItem.Name = "playlistEditorCopyTracksToPCMenuItem"
        Me._playlistEditorCopyTracksToPCMenuItem.Text = "Copy to computer..."
        AddHandler Me._playlistEditorCopyTracksToPCMenuItem.Click, AddressOf Me.OnRenamePlaylistClick
        '
        '_playlistEditorSelectAllMenuItem
        '
        Me._playlistEditorSelectAllMenuItem.Name = "playlistEditorSelectAllMenuItem"
        Me._playlistEditorSelectAllMenuItem.Text = "Select all"
        AddHandler Me._playlistEditorSelectAllMenuItem.Click, AddressOf Me.OnSyncClick
        '
        '_addMusicContextMenu
        '
        Me._addMusicContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._addFilesToIDeviceMenuItem, Me._addFoldersToIDeviceMenuItem})
        Me._addMusicContextMenu.Name = "addMusicContextMenu"
        '
        '_addFilesToIDeviceMenuItem
        '
        Me._addFilesToIDeviceMenuItem.Name = "addFilesToIDeviceMenuItem"
        Me._addFilesToIDeviceMenuItem.Text = "Add files..."
        AddHandler Me._addFilesToIDeviceMenuItem.Click, AddressOf Me.OnSyncTracksClick
        '
        '_addFoldersToIDeviceMenuItem
        '
        Me._addFoldersToIDeviceMenuItem.Name = "addFoldersToIDeviceMenuItem"
        Me._addFoldersToIDeviceMenuItem.Text = "Add folder..."
        AddHandler Me._addFoldersToIDeviceMenuItem.Click, AddressOf Me.OnSyncAllClick
        '
        '_copyFilteredContextMenu
        '
        Me._copyFilteredContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._copyFilteredToCurrentPlaylistMenuItem, Me._copyFilteredToSingleFolderMenuItem, Me._copyFilteredToStructuredFoldersMenuItem})
        Me._copyFilteredContextMenu.Name = "copyFilteredContextMenu"
        '
        '_copyFilteredToCurrentPlaylistMenuItem
        '
        Me._copyFilteredToCurrentPlaylistMenuItem.Name = "copyFilteredToCurrentPlaylistMenuItem"
        Me._copyFilteredToCurrentPlaylistMenuItem.Text = "To current playlist"
        AddHandler Me._copyFilteredToCurrentPlaylistMenuItem.Click, AddressOf Me.OnPlaylistSaveCheck
        '
        '_copyFilteredToSingleFolderMenuItem
        '
        Me._copyFilteredToSingleFolderMenuItem.Name = "copyFilteredToSingleFolderMenuItem"
        Me._copyFilteredToSingleFolderMenuItem.Text = "To one folder..."
        AddHandler Me._copyFilteredToSingleFolderMenuItem.Click, AddressOf Me.OnShowAllTracksClick
        '
        '_copyFilteredToStructuredFoldersMenuItem
        '
        Me._copyFilteredToStructuredFoldersMenuItem.Name = "copyFilteredToStructuredFoldersMenuItem"
        Me._copyFilteredToStructuredFoldersMenuItem.Text = "To artist / album folders..."
        AddHandler Me._copyFilteredToStructuredFoldersMenuItem.Click, AddressOf Me.OnShowPlaylistTracksClick
        '
        '_mainTimer
        '
        AddHandler Me._mainTimer.Tick, AddressOf Me.OnStatusTimerTick
        '
        '_mainImageList
        '
        Me._mainImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me._mainImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me._mainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me._mainImageList.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        '_addFilesOpenFileDialog
        '
        Me._addFilesOpenFileDialog.Multiselect = True
        '
        '_fontPicker
        '
        AddHandler Me._fontPicker.Apply, AddressOf Me.ApplyFontFromSender
        '
        'frmMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 651)
        Me.Controls.Add(Me._trackListControl)
        Me.Controls.Add(Me._iPodPlayListEditorListView)
        Me.Controls.Add(Me._mainGridPanel)
        Me.Controls.Add(Me._playListsPanel)
        Me.Controls.Add(Me._mainTabControl)
        Me.Controls.Add(Me._iDeviceControlPanel)
        Me.Controls.Add(Me._mainProgressBar)
        Me.Controls.Add(Me._mainStatusBar)
        Me.Controls.Add(Me._mainMenuStrip)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me._mainMenuStrip
        Me.Name = "frmMainForm"
        Me.Text = "frmMainForm"
        Me._copyFilteredContextMenu.ResumeLayout(False)
        Me._addMusicContextMenu.ResumeLayout(False)
        Me._playlistEditorContextMenu.ResumeLayout(False)
        Me._playlistsContextMenu.ResumeLayout(False)
        Me._onlineLookupTrackListContextMenu.ResumeLayout(False)
        Me._editTracksContextMenu.ResumeLayout(False)
        Me._mainGridPanel.ResumeLayout(False)
        Me._playlistsControlPanel.ResumeLayout(False)
        Me._playlistsControlPanel.PerformLayout()
        Me._playListsPanel.ResumeLayout(False)
        Me._replaceOptionsGroupBox.ResumeLayout(False)
        Me._replaceOptionsGroupBox.PerformLayout()
        Me._onlineLookupControlPanel.ResumeLayout(False)
        Me._onlineLookupControlPanel.PerformLayout()
        Me._onlineLookupGridPanel.ResumeLayout(False)
        Me._onlineLookupTabPage.ResumeLayout(False)
        Me._playlistEditorGridPanel.ResumeLayout(False)
        Me._playlistEditorGridPanel.PerformLayout()
        Me._playListTabPage.ResumeLayout(False)
        Me._filterRolodexPanel.ResumeLayout(False)
        Me._filterPanelControl.ResumeLayout(False)
        Me._filterPanelControl.PerformLayout()
        Me._tracksGridPanel.ResumeLayout(False)
        Me._filterTabPage.ResumeLayout(False)
        Me._musicLibraryTabPage.ResumeLayout(False)
        Me._mainTabControl.ResumeLayout(False)
        Me._iDeviceControlPanel.ResumeLayout(False)
        Me._iDeviceControlPanel.PerformLayout()
        Me._mainMenuStrip.ResumeLayout(False)
        Me._mainMenuStrip.PerformLayout()
        CType(Me._albumArtworkPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._onlineLookupThumbnailPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
