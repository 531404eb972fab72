''' <summary>
''' The form's code reaches its controls through these parameterless functions. Several names
''' stand for the same control.
''' </summary>
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

#Region " Lists, columns and tabs "
    Friend Function GetSecondaryView() As TagListView
        Return _trackListControl
    End Function
    Friend Function GetPrimaryView() As DragReorderListView
        Return _iPodPlayListEditorListView
    End Function
    Friend Function GetPlaylistView() As ListView
        Return _playListsListView
    End Function
    Friend Function GetPlaylistsView() As ListView
        Return _playListsListView
    End Function
    Friend Function GetPlaylistListView() As ListView
        Return _playListsListView
    End Function
    Friend Function GetPlaylistTree() As ListView
        Return _iPodSystemPlaylistListView
    End Function
    Friend Function GetSourceView() As ListView
        Return _iPodSystemPlaylistListView
    End Function

    Friend Function GetColumn01() As ColumnHeader

        Return _playListTrackDbIdColumn

    End Function
    Friend Function GetColumn03() As ColumnHeader
        Return _playListTagArtistColumn
    End Function
    Friend Function GetColumn04() As ColumnHeader
        Return _playListDurationColumn
    End Function
    Friend Function GetPlaylistColumn3() As ColumnHeader
        Return _playListDurationColumn
    End Function
    Friend Function ColTrackLength() As ColumnHeader
        Return _playListDurationColumn
    End Function
    Friend Function GetColumn05() As ColumnHeader
        Return _playListTagTitleColumn
    End Function
    Friend Function GetColumn06() As ColumnHeader
        Return _playListTagTrackNumColumn
    End Function
    Friend Function GetPlaylistColumn4() As ColumnHeader
        Return _playListTagTrackNumColumn
    End Function
    Friend Function GetPlaylistColumn5() As ColumnHeader
        Return _playListTagAlbumColumn
    End Function
    Friend Function GetColumn07() As ColumnHeader
        Return _playListTagGenreColumn
    End Function
    Friend Function GetColumn08() As ColumnHeader
        Return _playListTagYearColumn
    End Function
    Friend Function GetColumn09() As ColumnHeader
        Return _relPathGroupColumn
    End Function
    Friend Function GetColumn10() As ColumnHeader
        Return _itemTypeColumn
    End Function
    Friend Function GetColumn11() As ColumnHeader
        Return _fullFileNameColumn
    End Function
    Friend Function GetColumn12() As ColumnHeader
        Return _statusColumn
    End Function
    Friend Function GetColumn13() As ColumnHeader
        Return _fileNameColumn
    End Function
    Friend Function GetPathColumn() As ColumnHeader
        Return _fileNameColumn
    End Function
    Friend Function GetColumn14() As ColumnHeader
        Return _tagArtistColumn
    End Function
    Friend Function GetColumn15() As ColumnHeader
        Return _tagAlbumColumn
    End Function
    Friend Function GetColumn16() As ColumnHeader
        Return _tagTrackNumColumn
    End Function
    Friend Function GetColumn17() As ColumnHeader
        Return _tagTitleColumn
    End Function
    Friend Function GetColumn18() As ColumnHeader
        Return _durationColumn
    End Function
    Friend Function GetColumn19() As ColumnHeader
        Return _tagYearColumn
    End Function
    Friend Function GetColumn20() As ColumnHeader
        Return _tagGenreColumn
    End Function
    Friend Function GetColumn21() As ColumnHeader
        Return _artworkIndColumn
    End Function
    Friend Function GetArtworkColumn() As ColumnHeader
        Return _artworkIndColumn
    End Function
    Friend Function GetLocationColumn() As ColumnHeader
        Return _artworkIndColumn
    End Function
    Friend Function GetColumn22() As ColumnHeader
        Return _trackIdColumn
    End Function
    Friend Function GetColumn23() As ColumnHeader
        Return _trackDbIdColumn
    End Function

    Friend Function GetMainTabControl() As TabControl

        Return _mainTabControl

    End Function
    Friend Function GetTabControl() As TabControl
        Return _mainTabControl
    End Function
    Friend Function GetTrackTabControl() As TabControl
        Return _mainTabControl
    End Function
    Friend Function GetTabPage01() As TabPage
        Return _musicLibraryTabPage
    End Function
    Friend Function GetMainTabPage() As TabPage
        Return _filterTabPage
    End Function
    Friend Function GetTabPage02() As TabPage
        Return _playListTabPage
    End Function
    Friend Function GetTabPageOne() As TabPage
        Return _onlineLookupTabPage
    End Function
#End Region

#Region " Panels, buttons, labels and other controls "
    Friend Function GetPanel01() As Panel
        Return _playListsPanel
    End Function
    Friend Function GetEditorPanelOne() As Panel
        Return _filterRolodexPanel
    End Function
    Friend Function GetEditorPanelTwo() As Panel
        Return _filterPanelControl
    End Function
    Friend Function GetEditorPanelThree() As Panel
        Return _iDeviceControlPanel
    End Function
    Friend Function GetEditorPanelFour() As Panel
        Return _playlistsControlPanel
    End Function
    Friend Function GetProgressPanel() As Panel
        Return _onlineLookupControlPanel
    End Function
    Friend Function GetPanelView02() As GridPanelHeader
        Return _mainGridPanel
    End Function
    Friend Function GetPanelView03() As GridPanelHeader
        Return _playlistEditorGridPanel
    End Function

    Friend Function GetButton01() As Button

        Return _addMusicToIPodButton

    End Function
    Friend Function GetButton022() As Button
        Return _copyFilteredMenuButton
    End Function
    Friend Function GetButton03() As Button
        Return _playlistsSaveChangesButton
    End Function
    Friend Function GetButton04() As Button
        Return _connectIPodButton
    End Function
    Friend Function GetButton05() As Button
        Return _reconnectIPodButton
    End Function
    Friend Function GetButton06() As Button
        Return _playlistTabCopyTracksToPCButton
    End Function
    Friend Function GetButton07() As Button
        Return _playlistTabCopyPlaylistToPCButton
    End Function
    Friend Function ToolStripPlaylistButton() As Button
        Return _playlistsTabShuffleButton
    End Function
    Friend Function GetButtonTwo() As Button
        Return _playlistsTabDeleteButton
    End Function
    Friend Function GetButtonThree() As Button
        Return _lookupNowButton
    End Function
    Friend Function GetButtonFour() As Button
        Return _onlineLookupSyncChangesButton
    End Function
    Friend Function GetActionButton5() As Button
        Return _filterArtistAllButton
    End Function

    Friend Function GetCheckBox01() As CheckBox

        Return _createM3uOnCopyCheckBox

    End Function
    Friend Function GetCheckBoxOne() As CheckBox
        Return _getAlbumArtCheckBox
    End Function
    Friend Function GetCheckBoxTwo() As CheckBox
        Return _replaceGenreCheckBox
    End Function
    Friend Function GetLoggingCheckBox() As CheckBox
        Return _replaceGenreCheckBox
    End Function
    Friend Function GetGenreCheckBox() As CheckBox
        Return _replaceGenreCheckBox
    End Function
    Friend Function GetCheckBoxThree() As CheckBox
        Return _replaceTrackNumCheckBox
    End Function
    Friend Function GetCheckBoxFour() As CheckBox
        Return _replaceYearCheckBox
    End Function
    Friend Function GetCheckBoxFive() As CheckBox
        Return _replaceTitleCheckBox
    End Function
    Friend Function GetCheckBoxSix() As CheckBox
        Return _replaceAlbumCheckBox
    End Function
    Friend Function GetCheckBoxSeven() As CheckBox
        Return _replaceArtistCheckBox
    End Function

    Friend Function GetLabel01() As Label

        Return _deviceModelAndSizeLabel

    End Function
    Friend Function lblSpace() As Label
        Return _deviceConsumptionLabel
    End Function
    Friend Function GetLabelOne() As Label
        Return _playListTotalTimeLabel
    End Function
    Friend Function GetLabelTwo() As Label
        Return _onlineLookupStatusLabel
    End Function
    Friend Function GetLabelThree() As Label
        Return _legendNoMatchFoundLabel
    End Function
    Friend Function GetLabelFour() As Label
        Return _legendCertainMatchLabel
    End Function
    Friend Function GetSelectFileLabel() As Label
        Return _onlineLookupCurrentTrackLabel
    End Function
    Friend Function GetStatusLabel() As Label
        Return _onlineLookupCurrentTrackLabel
    End Function

    Friend Function GetSearchTextBox() As TextBox

        Return _playlistFilterTextBox

    End Function
    Friend Function GetSelectionComboBox() As ComboBox
        Return _playlistFilterByGenreCombo
    End Function
    Friend Function GetPictureBox01() As PictureBox
        Return _albumArtworkPictureBox
    End Function
    Friend Function GetPictureBoxOne() As PictureBox
        Return _onlineLookupThumbnailPictureBox
    End Function
    Friend Function GetProgressBar01() As ProgressBar
        Return _mainProgressBar
    End Function
    Friend Function GetCurrentProgressBar() As ProgressBarPlus
        Return _currentProgressBar
    End Function
    Friend Function GetInfoView01() As GradientProgressBar
        Return _spaceConsumptionBar
    End Function
    Friend Function GetMainStatusBar() As StatusBar
        Return _mainStatusBar
    End Function
    Friend Function GetTimer01() As Timer
        Return _mainTimer
    End Function
    Friend Function GetMainToolTip() As ToolTip
        Return _mainToolTip
    End Function
    Friend Function GetFontDialogOne() As FontDialog
        Return _fontPicker
    End Function
    Friend Function GetFileDialog01() As OpenFileDialog
        Return _addFilesOpenFileDialog
    End Function

    Friend Function GetArtworkForm() As frmArtworkViewer

        Return ArtworkViewer

    End Function
    Friend Function GetArtworkPreview() As frmArtworkViewer
        Return ArtworkViewer
    End Function
    Friend Function GetResizedPlaylistForm() As frmArtworkViewer
        Return ArtworkViewer
    End Function
#End Region

#Region " Context menus and menu items "
    Friend Function GetContextMenu01() As ContextMenuStrip
        Return _editTracksContextMenu
    End Function
    Friend Function GetContextMenuOne() As ContextMenuStrip
        Return _copyFilteredContextMenu
    End Function
    Friend Function GetContextMenuTwo() As ContextMenuStrip
        Return _addMusicContextMenu
    End Function
    Friend Function GetContextMenuThree() As ContextMenuStrip
        Return _onlineLookupTrackListContextMenu
    End Function

    Friend Function GetMenuItem092() As ToolStripMenuItem

        Return _groupListByMenuItem

    End Function
    Friend Function GetSortDefaultMenuItem() As ToolStripMenuItem
        Return _groupListByNoGroupingMenuItem
    End Function
    Friend Function GetMenuItem112() As ToolStripMenuItem
        Return _groupListByArtistAlbumMenuItem
    End Function
    Friend Function GetMenuItem122() As ToolStripMenuItem
        Return _groupListByArtistMenuItem
    End Function
    Friend Function GetMenuItem13() As ToolStripMenuItem
        Return _groupListByGenreMenuItem
    End Function
    Friend Function ToolStripButtonWidthofText() As ToolStripMenuItem
        Return _groupListByArtistAlbumMenuItem
    End Function

    Friend Function GetMenuItem19() As ToolStripMenuItem

        Return _viewPlaylistsMenuItem

    End Function
    Friend Function GetMenuItem20() As ToolStripMenuItem
        Return _optionsIncrFilterMenuItem
    End Function
    Friend Function GetMenuItem25() As ToolStripMenuItem
        Return _undoEditsMenuItem
    End Function
    Friend Function GetAutoRefreshMenuItem() As ToolStripMenuItem
        Return _viewArtistRolodexMenuItem
    End Function
    Friend Function GetShowDetailsMenuItem() As ToolStripMenuItem
        Return _viewArtistRolodexMenuItem
    End Function
    Friend Function GetConfirmExitMenuItem() As ToolStripMenuItem
        Return _viewToolTipsMenuItem
    End Function
    Friend Function GetActiveMenuItem() As ToolStripMenuItem
        Return _viewToolTipsMenuItem
    End Function
    Friend Function GetAutoPlayMenuItem() As ToolStripMenuItem
        Return _optionsPreviewAddFolderMenuItem
    End Function
    Friend Function GetConnectedModeMenuItem() As ToolStripMenuItem
        Return _optionsUseXpStyleButtonsMenuItem
    End Function
    Friend Function GetSyncMenuItem() As ToolStripMenuItem
        Return _optionsUseXpStyleButtonsMenuItem
    End Function
    Friend Function GetUsbLoadMenuItem() As ToolStripMenuItem
        Return _viewOptionMenuItem
    End Function
    Friend Function GetOptionWMenuItem() As ToolStripMenuItem
        Return _viewOptionMenuItem
    End Function
    Friend Function GetShowArtworkButton() As ToolStripMenuItem
        Return _albumArtworkMenuItem
    End Function
    Friend Function GetRevisionHistoryMenuItem() As ToolStripMenuItem
        Return _helpProductRevisionHistoryMenuItem
    End Function
    Friend Function GetMenuItem222() As ToolStripMenuItem
        Return _playlistEditorMoveToTopMenuItem
    End Function
    Friend Function GetMenuItem232() As ToolStripMenuItem
        Return _playlistEditorMoveToBottomMenuItem
    End Function
    Friend Function GetMenuItemFour2() As ToolStripMenuItem
        Return _playlistEditorRemoveTracksMenuItem
    End Function

    ' Only SetToolTips uses the names below. Names that SetToolTips gives the same text point at
    ' the same command.
    Friend Function GetMenuItemSeven() As ToolStripMenuItem
        Return _mainFileAddFilesMenuItem
    End Function
    Friend Function GetMenuItemEight() As ToolStripMenuItem
        Return _mainFileAddFoldersMenuItem
    End Function
    Friend Function GetMenuItemTwenty() As ToolStripMenuItem
        Return _mainFileBackupPlaylistsMenuItem
    End Function
    Friend Function GetMenuItemTwentyOne() As ToolStripMenuItem
        Return _mainFileRestorePlaylistsMenuItem
    End Function
    Friend Function GetMenuItemTwo() As ToolStripMenuItem
        Return _exitAppMenuItem
    End Function
    Friend Function GetMenuItem24() As ToolStripMenuItem
        Return _selectAllEditMenuItem
    End Function
    Friend Function GetCopyCoverButton() As ToolStripMenuItem
        Return _albumArtworkMenuItem
    End Function
    Friend Function GetAnalyzeButton() As ToolStripMenuItem
        Return _refreshMenuItem
    End Function
    Friend Function GetMenuItemFifteen() As ToolStripMenuItem
        Return _optionsSetDisplayFontsTrackListMenuItem
    End Function
    Friend Function GetMenuItemSixteen() As ToolStripMenuItem
        Return _optionsSetDisplayFontsPlaylistsMenuItem
    End Function
    Friend Function GetMenuItemSeventeen() As ToolStripMenuItem
        Return _optionsSetDisplayFontsPlaylistEditorMenuItem
    End Function
    Friend Function GetMenuItemSix() As ToolStripMenuItem
        Return _iDeviceMenuItem
    End Function
    Friend Function GetClearQueueButton() As ToolStripMenuItem
        Return _syncPlayCountsMenuItem
    End Function
    Friend Function GetCreateFolderButton() As ToolStripMenuItem
        Return _createITunesImportMenuItem
    End Function
    Friend Function GetVerifyConnectionButton() As ToolStripMenuItem
        Return _monoTouchMenuItem
    End Function
    Friend Function GetMenuItemTwelve() As ToolStripMenuItem
        Return _addFilesToIDeviceMenuItem
    End Function
    Friend Function GetMenuItem04() As ToolStripMenuItem
        Return _addFilesToIDeviceMenuItem
    End Function
    Friend Function GetMenuItemThirteen() As ToolStripMenuItem
        Return _addFoldersToIDeviceMenuItem
    End Function
    Friend Function GetMenuItem052() As ToolStripMenuItem
        Return _addFoldersToIDeviceMenuItem
    End Function
    Friend Function GetMenuItemNine() As ToolStripMenuItem
        Return _copyFilteredToCurrentPlaylistMenuItem
    End Function
    Friend Function GetMenuItemTen() As ToolStripMenuItem
        Return _copyFilteredToSingleFolderMenuItem
    End Function
    Friend Function GetAlbumVerifyConnectionButton() As ToolStripMenuItem
        Return _copyFilteredToStructuredFoldersMenuItem
    End Function
    Friend Function GetMenuItem032() As ToolStripMenuItem
        Return _editArtistMenuItem
    End Function
    Friend Function GetAlbumCreateFolderButton() As ToolStripMenuItem
        Return _editAlbumMenuItem
    End Function
    Friend Function GetMenuItemNineteen() As ToolStripMenuItem
        Return _editTitleMenuItem
    End Function
    Friend Function GetMenuItem26() As ToolStripMenuItem
        Return _editTrackNumberMenuItem
    End Function
    Friend Function GetMenuItem05() As ToolStripMenuItem
        Return _editYearMenuItem
    End Function
    Friend Function GetMenuItem062() As ToolStripMenuItem
        Return _editGenreMenuItem
    End Function
    Friend Function GetPlaylistClearQueueButton() As ToolStripMenuItem
        Return _copyArtistMenuItem
    End Function
    Friend Function GetMenuItem09() As ToolStripMenuItem
        Return _copyAlbumMenuItem
    End Function
    Friend Function GetMenuItem18() As ToolStripMenuItem
        Return _copyYearMenuItem
    End Function
    Friend Function GetMenuItem27() As ToolStripMenuItem
        Return _copyGenreMenuItem
    End Function
    Friend Function GetArtistAnalyzeButton() As ToolStripMenuItem
        Return _pasteArtistMenuItem
    End Function
    Friend Function GetArtistFrontButton() As ToolStripMenuItem
        Return _pasteAlbumMenuItem
    End Function
    Friend Function GetMenuItem34() As ToolStripMenuItem
        Return _pasteYearMenuItem
    End Function
    Friend Function GetMenuItem33() As ToolStripMenuItem
        Return _pasteYearMenuItem
    End Function
    Friend Function GetSelectAllMenuItem2() As ToolStripMenuItem
        Return _pasteGenreMenuItem
    End Function
    Friend Function GetMenuItem31() As ToolStripMenuItem
        Return _sortTracksByTrackNumberMenuItem
    End Function
    Friend Function GetMenuItem32() As ToolStripMenuItem
        Return _getTagInfoFromInternetMenuItem
    End Function
    Friend Function GetToggleListButton2() As ToolStripMenuItem
        Return _copyAlbumSecondMenuItem
    End Function
    Friend Function GetRestoreListButton2() As ToolStripMenuItem
        Return _pasteAlbumSecondMenuItem
    End Function
    Friend Function GetMenuItem06() As ToolStripMenuItem
        Return _selectAllMenuItem
    End Function
    Friend Function GetMenuItem02() As ToolStripMenuItem
        Return _syncChangesMenuItem
    End Function
    Friend Function GetAutoDownloadMenuItem() As ToolStripMenuItem
        Return _copyTracksToSingleFolderMenuItem
    End Function
    Friend Function GetAutoInstallMenuItem() As ToolStripMenuItem
        Return _copyTracksToStructuredFoldersMenuItem
    End Function
    Friend Function GetMenuItem08() As ToolStripMenuItem
        Return _addToPlaylistMenuItem
    End Function
    Friend Function GetCheckAtLaunchMenuItem() As ToolStripMenuItem
        Return _addToPlaylistMenuItem
    End Function
    Friend Function GetMenuItemEighteen() As ToolStripMenuItem
        Return _removeSelectedTracksFromIDeviceMenuItem
    End Function
    Friend Function GetCoverArtSizeButton() As ToolStripMenuItem
        Return _playTrackMenuItem
    End Function
    Friend Function GetMenuItemTwentySix() As ToolStripMenuItem
        Return _copyAlbumOnlineMenuItem
    End Function
    Friend Function GetMenuItemTwentySeven() As ToolStripMenuItem
        Return _pasteAlbumOnlineMenuItem
    End Function
    Friend Function GetToggleListButton3() As ToolStripMenuItem
        Return _checkMenuItem
    End Function
    Friend Function GetRestoreListButton3() As ToolStripMenuItem
        Return _unCheckMenuItem
    End Function
    Friend Function GetToggleListButton4() As ToolStripMenuItem
        Return _onlineLookupSelectAllMenuItem
    End Function
    Friend Function GetRestoreListButton4() As ToolStripMenuItem
        Return _onlineLookupSelectNoneMenuItem
    End Function
    Friend Function GetCoverArtScanButton() As ToolStripMenuItem
        Return _manualLookupMenuItem
    End Function
    Friend Function GetUpdateCheckButton() As ToolStripMenuItem
        Return _onlineLookupPlayTrackMenuItem
    End Function
    Friend Function GetRollBackButton() As ToolStripMenuItem
        Return _revertMenuItem
    End Function
    Friend Function GetMenuItem212() As ToolStripMenuItem
        Return _playlistEditorPlayFileMenuItem
    End Function
    Friend Function GetMenuItemFive() As ToolStripMenuItem
        Return _playlistEditorMoveUpMenuItem
    End Function
    Friend Function GetMenuItemSix2() As ToolStripMenuItem
        Return _playlistEditorCopyToPlaylistMenuItem
    End Function
    Friend Function GetRenamerButton() As ToolStripMenuItem
        Return _playlistEditorMoveToPlaylistMenuItem
    End Function
    Friend Function GetMenuItem142() As ToolStripMenuItem
        Return _playlistEditorCopyTracksToPCMenuItem
    End Function
    Friend Function GetMenuItem15() As ToolStripMenuItem
        Return _playlistEditorSelectAllMenuItem
    End Function
#End Region

End Class
