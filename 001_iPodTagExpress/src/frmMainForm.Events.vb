' Event handlers for the main form's playlist list, track lists, tabs, search and filter boxes,
' and iPod connect and disconnect notifications. Playlist handlers keep the focused playlist item,
' m_strCurrentPlaylist and the device copy in step, and reorder edits mark the playlist before
' SaveAndSyncPlayList writes it. Device events arrive through OnDeviceConnected and
' OnDeviceDisconnected, which marshal to UpdateDeviceStatus on the form's thread; that method
' either tears the UI down or reconnects and reloads the track and playlist lists. Track selection
' shows artwork cached in each row's Tag, loading embedded artwork from the iPod on first view.
Imports SharePodLib
Imports SharePodLib.Parsers

Partial Public Class frmMainForm
    Inherits Form

#Region "Attributes"
#End Region

#Region "Form Code"
    ''' <summary>
    ''' Asks for a new name for the focused playlist and renames it on the device. The item text
    ''' changes before the device call and DoEvents repaints it, so the new name shows while the
    ''' wait cursor is up.
    ''' </summary>
    Private Sub OnRenamePlaylistClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objRenamePlaylistForm As New frmRenamePlaylist
        objRenamePlaylistForm.strOldPlaylistName = GetPlaylistView().FocusedItem.Text
        objRenamePlaylistForm.ShowDialog()
        If objRenamePlaylistForm.booActionSave Then
            GetPlaylistView().FocusedItem.Text = objRenamePlaylistForm.strNewPlaylistName
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            ' Only a successful rename moves the panel title, the item key and
            ' m_strCurrentPlaylist to the new name.
            If RenameIDevicePlayList(objRenamePlaylistForm.strOldPlaylistName, objRenamePlaylistForm.strNewPlaylistName) Then
                GetPanelView03().SetText(objRenamePlaylistForm.strNewPlaylistName)
                ' The marks and saves look the playlist up by its item key and the current name.
                GetPlaylistView().FocusedItem.Name = objRenamePlaylistForm.strNewPlaylistName
                m_strCurrentPlaylist = objRenamePlaylistForm.strNewPlaylistName
            End If
            GetPlaylistView().FocusedItem.Text = objRenamePlaylistForm.strNewPlaylistName
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then removes the focused playlist from the list view and from the
    ''' device. When it is the one being edited, the editing area is first reset to an empty
    ''' new-playlist state.
    ''' </summary>
    Private Sub OnDeletePlaylistClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strPlaylistName As String = GetPlaylistView().FocusedItem.Text

        If MsgBox("Are you sure you want to delete the '" + strPlaylistName + "' playlist? This action cannot be undone!", MsgBoxStyle.YesNo, "Delete Playlist") = MsgBoxResult.Yes Then
            If strPlaylistName = m_strCurrentPlaylist Then
                ResetPlaylist()
                GetLabelOne().Visible = False
                GetPanelView03().SetText(NEW_PLAYLIST_FORM_TITLE)
            End If
            GetPlaylistView().FocusedItem.Remove()
            Application.DoEvents()
            DeviceState.RemovePlaylist(strPlaylistName)
            strPlaylistName = String.Empty
        End If
    End Sub

    Private Sub OnMoveUpClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ExportSelectedTracks(True)
    End Sub

    Private Sub OnMoveDownClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ExportSelectedTracks(False)
    End Sub

    ''' <summary>
    ''' Each selected item is removed and reinserted at iIndex, which starts at 0 and grows by one
    ''' per item, so the items visited land at the top in visiting order. Afterwards the playlist is
    ''' marked as changed and saved.
    ''' </summary>
    Private Sub OnMoveItemsUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objListViewItem As ListViewItem
        Dim objPreviousListViewItem As ListViewItem
        Dim iIndex As Integer = 0

        If GetPrimaryView().SelectedItems.Count > 0 Then
            For Each objListViewItem In GetPrimaryView().SelectedItems
                objListViewItem.Remove()
                GetPrimaryView().Items.Insert(iIndex, objListViewItem)
                objPreviousListViewItem = objListViewItem
                iIndex = iIndex + 1
            Next
            ' Marks the playlist before saving, and shows GetButton03, the same way as after a
            ' move down.
            SetPlayListMarked(m_strCurrentPlaylist, True)
            GetButton03().Visible = True
            SaveAndSyncPlayList(m_strCurrentPlaylist, True)
        End If
    End Sub

    ''' <summary>
    ''' Each selected item is removed and appended with Items.Add, so the items visited end up at
    ''' the bottom in visiting order.
    ''' </summary>
    Private Sub OnMoveItemsDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objListViewItem As ListViewItem
        Dim intIndex As Integer = 0

        If GetPrimaryView().SelectedItems.Count > 0 Then
            For Each objListViewItem In GetPrimaryView().SelectedItems
                objListViewItem.Remove()
                GetPrimaryView().Items.Add(objListViewItem)
            Next
            SetPlayListMarked(m_strCurrentPlaylist, True)
            GetButton03().Visible = True
            SaveAndSyncPlayList(m_strCurrentPlaylist, True)
        End If
    End Sub

    Private Sub OnRefreshListClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RemoveSelectedTracks()
    End Sub

    ''' <summary>
    ''' With an empty track list the user is told to add tracks first; otherwise every item is
    ''' selected and the view takes focus.
    ''' </summary>
    Private Sub OnSyncClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GetPrimaryView().Items.Count = 0 Then
            MsgBox("No tracks in track list. Please add tracks before attempting to edit ID3 info.")
            Exit Sub
        End If

        SelectAllItems()
        GetPrimaryView().Focus()
    End Sub

    ''' <summary>
    ''' Sets up the shared views for the tab just selected. The main tab and TabPageOne both show
    ''' the secondary view, but with different context menus, with GetColumn09 hidden (width 0) or
    ''' shown (width 20), and with ApplySource passed True or False. Tab 02 shows the primary view
    ''' and reloads the current playlist into it.
    ''' </summary>
    Private Sub OnTabSelected(ByVal sender As System.Object, e As System.Windows.Forms.TabControlEventArgs)
        Dim objTabControlEventArgs As TabControlEventArgs = DirectCast(e, TabControlEventArgs)
        If objTabControlEventArgs.TabPage Is GetMainTabPage() Then
            GetPanel01().Visible = RememberWindowSize
            GetSecondaryView().ContextMenuStrip = GetContextMenu01()
            GetSecondaryView().Columns(GetColumn09().Index).Width = 0
            GetPanel01().Visible = RememberWindowSize
            GetSecondaryView().Visible = True
            GetPrimaryView().Visible = False
            GetSecondaryView().ApplySource(True)
        ElseIf objTabControlEventArgs.TabPage Is GetTabPage02() Then
            GetPanel01().Visible = True
            GetSecondaryView().Visible = False
            GetPrimaryView().Visible = True
            ClearCurrentPlayList()
            RefreshPlaylistView(m_strCurrentPlaylist)
        ElseIf objTabControlEventArgs.TabPage Is GetTabPageOne() Then
            GetSecondaryView().ContextMenuStrip = GetContextMenuThree()
            GetSecondaryView().Columns(GetColumn09().Index).Width = 20
            GetSecondaryView().ApplySource(False)
            GetPanel01().Visible = False
            GetSecondaryView().Visible = True
            GetPrimaryView().Visible = False
        End If
    End Sub

    Private Sub OnClearSearchClick(sender As Object, e As EventArgs)
        GetSearchTextBox().Text = String.Empty
    End Sub

    ''' <summary>
    ''' Shows artwork for the focused track in whichever picture box belongs to the selected tab,
    ''' and also in the resized playlist form when IsAutoSync is set. Nothing is shown unless the
    ''' row's Location column reads "File". A row's Tag caches its image, so each row loads its
    ''' artwork from the device once.
    ''' </summary>
    Private Sub OnSelectedTrackChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The outer Try has an empty Catch, so any failure here, such as no focused item,
            ' leaves the pictures untouched.
            If GetSecondaryView().FocusedItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "Location")).Text = "File" Then
                Try
                    If GetSecondaryView().FocusedItem.Tag IsNot Nothing Then
                        If GetMainTabControl().SelectedTab Is GetTabPageOne() Then
                            GetPictureBoxOne().Image = DirectCast(GetSecondaryView().FocusedItem.Tag, Image)
                            If IsAutoSync Then
                                GetResizedPlaylistForm().GetArtworkPictureBox().Image = GetPictureBoxOne().Image
                            End If
                        Else
                            GetPictureBox01().Image = DirectCast(GetSecondaryView().FocusedItem.Tag, Image)
                            If IsAutoSync Then
                                GetResizedPlaylistForm().GetArtworkPictureBox().Image = DirectCast(GetSecondaryView().FocusedItem.Tag, Image)
                            End If
                        End If
                    Else
                        If GetSecondaryView().FocusedItem.SubItems(GetLocationColumn().Index).Text = "<Embedded Artwork>" Then
                            Dim objTrackDetails As iTunesDB.Track
                            ' Column 23 holds the track's database id; CLng throws on non-numeric
                            ' text, and the inner Catch then clears the pictures.
                            objTrackDetails = DeviceState.GetIPod().Tracks.FindByDBId(CLng(GetSecondaryView().FocusedItem.SubItems(GetColumn23().Index).Text))
                            If objTrackDetails.Artwork.Count > 0 Then
                                Dim newImageMemStream As System.Drawing.Image = objTrackDetails.Artwork.Item(0).LoadFromFile()
                                If Not newImageMemStream Is Nothing Then
                                    ' The loaded image is cloned and then disposed, so the copy
                                    ' cached in the row's Tag is separate from the instance
                                    ' LoadFromFile returned.
                                    Dim newImage As System.Drawing.Image = DirectCast(newImageMemStream.Clone(), System.Drawing.Image)
                                    newImageMemStream.Dispose()

                                    GetSecondaryView().FocusedItem.Tag = newImage

                                    If GetMainTabControl().SelectedTab Is GetTabPageOne() Then
                                        GetPictureBoxOne().Image = DirectCast(GetSecondaryView().FocusedItem.Tag, Image)
                                    Else
                                        GetPictureBox01().Image = DirectCast(GetSecondaryView().FocusedItem.Tag, Image)
                                    End If

                                    If IsAutoSync Then
                                        GetResizedPlaylistForm().GetArtworkPictureBox().Image = newImage
                                    End If
                                End If
                            Else
                                If GetMainTabControl().SelectedTab Is GetTabPageOne() Then
                                    GetPictureBoxOne().Image = Nothing
                                Else
                                    GetPictureBox01().Image = Nothing
                                End If
                                If IsAutoSync Then
                                    GetResizedPlaylistForm().GetArtworkPictureBox().Image = Nothing
                                End If
                            End If
                        Else
                            If GetMainTabControl().SelectedTab Is GetTabPageOne() Then
                                GetPictureBoxOne().Image = Nothing
                            Else
                                GetPictureBox01().Image = Nothing
                            End If
                            If IsAutoSync Then
                                GetResizedPlaylistForm().GetArtworkPictureBox().Image = Nothing
                            End If
                        End If
                    End If
                Catch iEx As Exception
                    If GetMainTabControl().SelectedTab Is GetTabPageOne() Then
                        GetPictureBoxOne().Image = Nothing
                    Else
                        GetPictureBox01().Image = Nothing
                    End If
                    If IsAutoSync Then
                        GetResizedPlaylistForm().GetArtworkPictureBox().Image = Nothing
                    End If
                End Try
            End If
        Catch iex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When AllowItemCheck returns True, NewValue is set back to CurrentValue for Checked and
    ''' Unchecked, so the click leaves the box unchanged. Indeterminate is left alone.
    ''' </summary>
    Private Sub OnItemCheckChanging(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        If GetSecondaryView().AllowItemCheck() Then
            If e.CurrentValue = Windows.Forms.CheckState.Checked Then
                e.NewValue = Windows.Forms.CheckState.Checked
            ElseIf e.CurrentValue = Windows.Forms.CheckState.Unchecked Then
                e.NewValue = Windows.Forms.CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub OnColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortByColumn(GetSecondaryView(), e.Column, False, True)
    End Sub

    ''' <summary>
    ''' Skipped while the form is initializing and while the combo box still shows its "Filter..."
    ''' prompt; otherwise the list is cleared and refilled using the chosen filter text.
    ''' </summary>
    Private Sub OnFilterChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If booIsFormInitializing Then Exit Sub

        If GetSelectionComboBox().Text = "Filter..." Then Exit Sub
        GetSecondaryView().Items.Clear()
        PopulateTrackList(StringResolver.ResolveString(-1449063158), GetSelectionComboBox().Text, False)
        Application.DoEvents()
        GetSecondaryView().Focus()
        Application.DoEvents()
    End Sub

#End Region

#Region "Main Menu Code - File"
    ''' <summary>
    ''' Invoke runs UpdateDeviceStatus on the thread that owns the form, because controls may only
    ''' be touched there. Any exception from the call is swallowed.
    ''' </summary>
    Private Sub OnDeviceConnected(ByVal iPod As IPod)
        Try
            Me.Invoke(New DeviceStatusHandler(AddressOf UpdateDeviceStatus), "AddIPod")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The cast throws InvalidCastException if e is not an IPhoneDisconnectEventArgs, and then
    ''' Invoke is never reached.
    ''' </summary>
    Private Sub OnDeviceDisconnected(ByVal e As EventArgs)
        Dim args As IPhoneDisconnectEventArgs
        args = DirectCast(e, IPhoneDisconnectEventArgs)

        Me.Invoke(New DeviceStatusHandler(AddressOf UpdateDeviceStatus), "RemoveIPod")
    End Sub

    ''' <summary>
    ''' Copies album data, and track data when it was returned, from the album picker into every
    ''' selected row. A copy of each row is pushed onto the undo stack before it changes, and the
    ''' stacks are rebuilt afterwards using the number of rows changed.
    ''' </summary>
    Public Sub UpdateUIFromMLS(ByVal frmMLS As frmPickAlbumFromMLS)
        Dim booIsTrackChange As Boolean = False
        Dim intChangeCount As Integer = 0

        If frmMLS.IsReturnAlbumInfo Or frmMLS.IsReturnTrackInfo Then
            For Each objListViewItem As ListViewItem In GetSecondaryView().SelectedItems
                intChangeCount = intChangeCount + 1
                ControlHelpers.PushItemCopy(stackUndo, objListViewItem)
                ' Tag receives the returned artwork even when it is Nothing, which replaces any
                ' image cached for the row.
                objListViewItem.Tag = frmMLS.ReturnAlbumArtwork
                objListViewItem.SubItems(GetColumn14().Index).Text = frmMLS.ReturnPerformerName
                objListViewItem.SubItems(GetColumn15().Index).Text = frmMLS.ReturnAlbumName
                ' Keeps only the year, for example "1999-05-01" becomes "1999".
                objListViewItem.SubItems(GetColumn19().Index).Text = Strings.Left(frmMLS.ReturnReleaseDate, 4)
                objListViewItem.SubItems(GetColumn20().Index).Text = frmMLS.ReturnGenre
                If frmMLS.IsReturnTrackInfo Then
                    objListViewItem.SubItems(GetColumn17().Index).Text = frmMLS.ReturnTrackName
                    objListViewItem.SubItems(GetColumn18().Index).Text = frmMLS.ReturnTrackLength
                    objListViewItem.SubItems(GetColumn16().Index).Text = frmMLS.ReturnTrackNumber
                End If
                If Not frmMLS.ReturnAlbumArtwork Is Nothing Then
                    objListViewItem.SubItems(GetLocationColumn().Index).Text = "<Embedded Artwork>"
                    objListViewItem.Tag = frmMLS.ReturnAlbumArtwork
                End If
                ' CHANGED_TAGS marks the row as edited, which CaptureTrackState later checks
                ' before overwriting the same column.
                objListViewItem.SubItems(GetColumn12().Index).Text = CHANGED_TAGS
                booIsTrackChange = True
            Next
        End If

        If booIsTrackChange Then
            GetButton04().Text = " tag updates."
            GetButtonFour().Visible = True
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intChangeCount)
            GetMenuItem25().Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the row at intItemIndex into _currentLookup: its marker text, checked state, column
    ''' 11 text, column 23 as a Long, and its index. CLng throws when column 23 isn't numeric.
    ''' </summary>
    Private Sub CaptureTrackState(ByVal intItemIndex As Integer)
        With GetSecondaryView().Items(intItemIndex)
            _currentLookup.Title = .SubItems(GetColumn12().Index).Text
            _currentLookup.IsSelected = .Checked
            _currentLookup.Tag = .SubItems(GetColumn11().Index).Text
            _currentLookup.FileTime = CLng(.SubItems(GetColumn23().Index).Text)
            _currentLookup.ItemIndex = .Index

            ' If this is a track check
            If _currentLookup.Title <> CHANGED_TAGS Then
                If _currentLookup.IsSelected Then
                    .SubItems(GetColumn12().Index).Text = DISK_ITEM_CHECKED
                    GetSelectFileLabel().Text = "Sync '" + Trim(.SubItems(GetColumn17().Index).Text) + "' to iPod - use up arrow to select more files"
                End If
            End If
        End With
    End Sub

#End Region

#Region "Text Box Handlers"
    ''' <summary>
    ''' Runs only in fast mode. Whitespace is trimmed only for measuring the length; the untrimmed
    ''' text is what gets passed on. Blank text reloads the whole device list, one character
    ''' searches with source "iPod Tracks" and True, and longer text searches with an empty source
    ''' and False.
    ''' </summary>
    Private Sub OnSearchTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not UseFastMode Then Exit Sub

        GetSecondaryView().Items.Clear()
        Application.DoEvents()
        If Len(Trim(GetSearchTextBox().Text)) = 0 Then
            Me.Cursor = Cursors.WaitCursor
            LoadIpodTrackList()
            GetSecondaryView().BeginUpdate()
            GetSecondaryView().Items.Clear()
            GetSecondaryView().EndUpdate()
            Application.DoEvents()
            PopulateTrackList(String.Empty, String.Empty, False)
            Me.Cursor = Cursors.Arrow
        ElseIf Len(Trim(GetSearchTextBox().Text)) = 1 Then
            PopulateTrackList("iPod Tracks", GetSearchTextBox().Text, True)
        ElseIf Len(Trim(GetSearchTextBox().Text)) > 1 Then
            PopulateTrackList(String.Empty, GetSearchTextBox().Text, False)
        End If
    End Sub

#End Region

#Region "Textbox Click"
    ''' <summary>
    ''' Checks a newly edited playlist name against the device's playlists, from index 1 to Count -
    ''' 1, so index 0 is never compared. A canceled edit gives a Nothing label, which VB's = treats
    ''' as equal to String.Empty, so it takes the first branch.
    ''' </summary>
    Private Sub OnPlaylistLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs)
        Dim intCounter As Integer
        If e.Label = String.Empty Then
            For intCounter = 1 To DeviceState.GetIPod().Playlists.Count - 1
                If LCase(DeviceState.GetIPod().Playlists(intCounter).Name) = NEW_PLAYLIST_FORM_TITLE Then
                    GetMainStatusBar().Text = "'New Playlist' is already created. Please rename this playlist."
                    GetPlaylistView().Items(0).BeginEdit()
                    Exit Sub
                End If
            Next
            m_strCurrentPlaylist = "No Playlist"
        Else
            For intCounter = 1 To DeviceState.GetIPod().Playlists.Count - 1
                ' The comparison ignores case, so "Rock" clashes with "rock"; on a clash, editing
                ' restarts on item 0 and the name is not accepted.
                If LCase(e.Label) = LCase(DeviceState.GetIPod().Playlists(intCounter).Name) Then
                    GetMainStatusBar().Text = "'New Playlist' is already created. Please rename this playlist."
                    GetPlaylistView().Items(0).BeginEdit()
                    Exit Sub
                End If
            Next
            m_strCurrentPlaylist = e.Label
        End If

        GetPanelView03().SetText(m_strCurrentPlaylist)

        GetPlaylistView().Focus()
        ' Item 0 is taken to be the playlist being edited. Its key is set to the accepted name,
        ' and label editing is then switched off.
        GetPlaylistView().Items.Item(0).Name = m_strCurrentPlaylist
        GetPlaylistView().Items.Item(0).Selected = True
        GetPlaylistView().Items.Item(0).Focused = True
        GetPlaylistView().LabelEdit = False

    End Sub
#End Region

    ''' <summary>
    ''' "RemoveIPod" tears the device UI down; any other value is handled as a connect.
    ''' </summary>
    Private Sub UpdateDeviceStatus(ByVal sDeviceEvent As String)
        If sDeviceEvent = "RemoveIPod" Then
            Try
                If GetSecondaryView().Items.Count > 0 Then
                    GetSecondaryView().Items.Clear()
                    GetMainStatusBar().Text = String.Empty
                End If

                GetPanel01().Visible = False
                DeviceState.ReleaseDevice(False)
                GetButton04().Text = "No iPod"

                ' _isMissing picks which message to show. It is then cleared, so the next removal
                ' shows BASE_TEXT_NO_IPOD instead.
                If DeviceState._isMissing Then
                    GetPanelView02().SetText(BASE_TEXT_REMOVE_IPOD)
                    DeviceState._isMissing = False
                    GetButton05().Visible = True
                Else
                    GetPanelView02().SetTextOffsetY(-40)
                    GetPanelView02().SetText(BASE_TEXT_NO_IPOD)
                    GetButton05().Visible = False
                End If

                ' Panel01 is hidden again after switching to the main tab, because the main-tab
                ' layout can set it visible from RememberWindowSize.
                If GetMainTabControl().SelectedTab IsNot GetMainTabPage() Then
                    GetMainTabControl().SelectedTab = GetMainTabPage()
                    GetPanel01().Visible = False
                End If

                GetPanelView02().Visible = True
                GetSecondaryView().Visible = False

                Application.DoEvents()

                GetMainTabControl().Visible = False

                Application.DoEvents()
            Catch ex As Exception
                Throw ex
            End Try
        Else

            Me.Cursor = Cursors.WaitCursor
            GetPanelView02().SetText(BASE_TEXT_IPOD_CONNECTED)
            Application.DoEvents()
            ' The method exits early only when TryConnect succeeds but the device is not ready.
            ' Otherwise the tab control is shown and the usage stats, track list and playlists are
            ' loaded, in that order.
            If DeviceState.TryConnect() Then
                If DeviceState.IsConnectedAndReady() Then
                    GetButton04().Text = "No Current Sync"
                Else
                    GetPanelView02().SetText(BASE_TEXT_NO_IPOD)
                    Exit Sub
                End If
            End If

            GetMainTabControl().Dock = DockStyle.Top
            GetPanel01().Visible = RememberWindowSize
            GetSecondaryView().Visible = True
            GetPanelView02().Visible = False
            GetButton05().Visible = False

            GetMainTabControl().Visible = True

            UpdateDeviceConsumptionStats()
            LoadIpodTrackList()

            PopulateTrackList(String.Empty, String.Empty, False)
            PopulatePlaylistList()

            Application.DoEvents()

            Me.ActiveControl = GetSearchTextBox()
            GetSearchTextBox().Focus()

            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Applies the list edits and reports the result on the status bar. When tips are on, the bare
    ''' text from ApplyListEdits replaces the message. The change flag is then cleared and the sync
    ''' button text reset.
    ''' </summary>
    Private Sub RefreshWindowTitle()
        Dim strSelectedTagNameText As String = String.Empty

        strSelectedTagNameText = ApplyListEdits(GetSecondaryView())

        If DeviceState.SaveIfNeeded() Then
            GetMainStatusBar().Text = strSelectedTagNameText + " selected for tag update"
        Else
            GetMainStatusBar().Text = "No files to update"
        End If

        If AppState._showTips Then GetMainStatusBar().Text = strSelectedTagNameText

        _hasChanges = False

        GetButton04().Text = "No Current Sync"

    End Sub

End Class
