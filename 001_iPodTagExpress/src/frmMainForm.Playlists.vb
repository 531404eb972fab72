' Manages the device's playlists from the main form: it lists them, loads one into the primary
' view, changes that view, and writes the view back to the device. Each lookup scans
' DeviceState.GetIPod().Playlists by name starting at index 1, so a found index of 0 means no
' match. The primary view is the working copy. Rows added, copied or removed there reach the
' device only when SaveAndSyncPlayList rebuilds the playlist from the view. Those edits set the
' playlist's marked flag and show Button03, and a save without suppression clears both.
' m_strCurrentPlaylist, set by the two click handlers, names the playlist those edits belong to.
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the playlists view with sorted device playlist names, leaving out seven names resolved
    ''' through StringResolver.
    ''' </summary>
    Private Sub PopulatePlaylistList()
        Dim strPlaylists As String()
        Dim strPlaylist As String
        Dim intCounter As Integer
        intCounter = 0

        ' The view is emptied before the device is read, so if reading fails the list stays empty
        ' and not stale.
        GetPlaylistsView().Items.Clear()
        Try
            For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
                strPlaylist = DeviceState.GetIPod().Playlists(x).Name
                ' ReDim Preserve grows the array by one slot for each kept name. If nothing is
                ' kept, strPlaylists stays Nothing, which the check after the loop relies on.
                If strPlaylist <> StringResolver.ResolveString(-1449020477) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045375) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045404) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045410) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045427) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045466) AndAlso strPlaylist <> StringResolver.ResolveString(-1449045488) Then
                    ReDim Preserve strPlaylists(intCounter)
                    strPlaylists(intCounter) = DeviceState.GetIPod().Playlists(x).Name
                    intCounter = intCounter + 1
                End If

            Next
        Catch ex As Exception
            ' Any exception while reading the device shows a message and leaves without adding
            ' rows.
            MsgBox(StringResolver.ResolveString(-1449020482))
            Exit Sub
        End Try
        If Not strPlaylists Is Nothing AndAlso strPlaylists.Length > 0 Then
            Array.Sort(strPlaylists)
            For intY As Integer = 0 To strPlaylists.Length - 1
                GetPlaylistsView().Items.Add(strPlaylists(intY))
                ' The item's Name is set to the playlist name so it can be found by key.
                ' SaveAndSyncPlayList passes this Name to SetPlayListMarked when clearing marks.
                GetPlaylistsView().Items(GetPlaylistsView().Items.Count - 1).Name = strPlaylists(intY)
                GetPlaylistsView().Items(GetPlaylistsView().Items.Count - 1).ImageIndex = 0
            Next
        End If
    End Sub

    ''' <summary>
    ''' Makes the clicked playlist current and shows it on TabPage02, clearing any selection in the
    ''' playlist tree.
    ''' </summary>
    Private Sub OnPlaylistsViewClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Cursor = Cursors.WaitCursor
        ResetPlaylist()

        m_strCurrentPlaylist = GetPlaylistsView().FocusedItem.Text

        If GetPlaylistTree().SelectedItems.Count > 0 Then GetPlaylistTree().SelectedItems(0).Selected = False

        ' When the tab is not yet showing, only the tab is switched and no refresh is made here.
        ' The view is reloaded directly only when TabPage02 is already selected.
        If GetTabControl().SelectedTab IsNot GetTabPage02() Then
            GetTabControl().SelectedTab = GetTabPage02()
        Else
            RefreshPlaylistView(m_strCurrentPlaylist)
        End If

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Does the same as OnPlaylistsViewClick for the playlist tree, except that it leaves the other
    ''' list's selection alone.
    ''' </summary>
    Private Sub OnPlaylistTreeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        ResetPlaylist()

        m_strCurrentPlaylist = GetPlaylistTree().FocusedItem.Text

        If GetTabControl().SelectedTab IsNot GetTabPage02() Then
            GetTabControl().SelectedTab = GetTabPage02()
        Else
            RefreshPlaylistView(m_strCurrentPlaylist)
        End If

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub RefreshPlaylistView(ByVal strPlayListName As String)
        LoadIPodPlayList(strPlayListName)
    End Sub

    ''' <summary>
    ''' Appends one row per track of the named playlist to the primary view and then sets which
    ''' editing controls are visible. Rows are only added here and never cleared, so callers reset
    ''' the view first.
    ''' </summary>
    Public Sub LoadIPodPlayList(ByVal strPlayListName As String)
        Dim i As Integer = 0
        Dim booIsSpecial As Boolean = False

        ' The panel caption changes only for a non-empty name. An unknown name still changes the
        ' caption before the early exit below.
        If strPlayListName <> String.Empty Then GetPanelView03().SetText(strPlayListName)
        For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(x).Name = strPlayListName Then
                i = x
                Exit For
            End If
        Next

        If i = 0 Then Exit Sub

        ' A playlist counts as special when its name equals one of six resolved names. These are
        ' the same names PopulatePlaylistList hides, except for -1449020477.
        If DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045410) Or DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045427) Or DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045375) Or DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045404) Or DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045466) Or DeviceState.GetIPod().Playlists(i).Name = StringResolver.ResolveString(-1449045488) Then
            booIsSpecial = True
        Else
            booIsSpecial = False
        End If

        GetPrimaryView().BeginUpdate()

        ' Each row holds, in this order, DBId as the item text and then Id, Artist, Title,
        ' formatted length, track number, Album, Year and Genre as subitems. Column 3 is therefore
        ' the title that the error messages elsewhere read.
        For intCounter As Integer = 0 To DeviceState.GetIPod().Playlists(i).TrackCount - 1
            Dim itmTitleItem As New ListViewItem
            itmTitleItem.Text = DeviceState.GetIPod().Playlists(i)(intCounter).DBId
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Id)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Artist)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Title)
            Dim strLength As String = String.Empty & SharedState.SharedInstance.FormatSecondsAsTime(CInt(DeviceState.GetIPod().Playlists(i)(intCounter).Length.Seconds), StringResolver.ResolveString(-1449020137))
            itmTitleItem.SubItems.Add(strLength)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).TrackNumber.ToString)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Album)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Year)
            itmTitleItem.SubItems.Add(DeviceState.GetIPod().Playlists(i)(intCounter).Genre)
            GetPrimaryView().Items.Add(itmTitleItem)
            ' DoEvents lets the form process messages while a long playlist loads between
            ' BeginUpdate and EndUpdate.
            Application.DoEvents()
        Next

        GetPrimaryView().EndUpdate()

        ' Special playlists keep the buttons for the listed tracks but hide the playlist button,
        ' ButtonTwo and three menu items. Button03 is left as it was.
        If booIsSpecial = True Then
            GetButton07().Visible = True
            GetCheckBox01().Visible = True
            GetButton06().Visible = True
            ToolStripPlaylistButton.Visible = False
            GetButtonTwo().Visible = False
            GetMenuItem232().Visible = False
            GetMenuItem222().Visible = False
            GetMenuItemFour2().Visible = False

        Else
            GetMenuItem232().Visible = True
            GetMenuItem222().Visible = True
            GetMenuItemFour2().Visible = True

            ' For ordinary playlists, the track buttons appear only when at least one row loaded.
            ' Button03 follows the playlist's marked flag.
            If GetPrimaryView().Items.Count > 0 Then
                GetButton07().Visible = True
                GetCheckBox01().Visible = True
                GetButton06().Visible = True
                ToolStripPlaylistButton.Visible = True
                GetButtonTwo().Visible = True
            Else
                GetButton07().Visible = False
                GetCheckBox01().Visible = False
                GetButton06().Visible = False
                ToolStripPlaylistButton.Visible = False
                GetButtonTwo().Visible = False
            End If

            If IsPlayListMarked(strPlayListName) = True Then
                GetButton03().Visible = True
            Else
                GetButton03().Visible = False
            End If

        End If

        ShowPlaylistSize()

    End Sub

    Public Sub ClearCurrentPlayList()
        If GetPrimaryView().Items.Count = 0 Then Exit Sub
        GetPrimaryView().Items.Clear()
    End Sub

    ''' <summary>
    ''' Appends the tracks selected in the secondary view to the named playlist, creating the
    ''' playlist if it has no match. The search is repeated after Add so that the new playlist's
    ''' index is found by name.
    ''' </summary>
    Private Sub AddSelectedTracksToPlaylist(ByVal strPlaylistName As String)
        Dim intCounter As Integer = 0
        Dim intPlaylistIndex As Integer = 0

        For intCounter1 As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(intCounter1).Name = strPlaylistName Then
                intPlaylistIndex = intCounter1
                Exit For
            End If
        Next

        If intPlaylistIndex = 0 Then
            Try
                DeviceState.GetIPod().Playlists.Add(strPlaylistName)
            Catch ex As Exception
                ' A failed Add only shows the message. The second search then finds nothing, and
                ' the index check below ends the method.
                MsgBox(StringResolver.ResolveString(-1449020539) & ex.Message)
            End Try

            For intCounter1 As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
                If DeviceState.GetIPod().Playlists(intCounter1).Name = strPlaylistName Then
                    intPlaylistIndex = intCounter1
                    Exit For
                End If
            Next

            ' When the playlist could not be made, nothing is added, so index 0 (the master
            ' playlist) is left as it is.
            If intPlaylistIndex = 0 Then Exit Sub
        End If

        For Each lstItem As ListViewItem In GetSecondaryView().SelectedItems
            ' The DBId is read from the column whose tag resolves from -1449043964, found by
            ' FindColumnIndexByTag, so the column's position in the view does not matter.
            Dim lngDBId As Long = CLng(lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043964))).Text)
            Dim tTrack As SharePodLib.Parsers.iTunesDB.Track
            tTrack = Nothing
            tTrack = DeviceState.GetIPod().Tracks.FindByDBId(lngDBId)
            ' A DBId with no matching device track is reported with subitem 3 of the row and
            ' skipped. The other tracks are still added.
            If tTrack Is Nothing = False Then
                DeviceState.GetIPod().Playlists(intPlaylistIndex).AddTrack(tTrack)
            Else
                MsgBox(StringResolver.ResolveString(-1449020569) & lstItem.SubItems(3).Text)
            End If
            Application.DoEvents()
            intCounter += 1
        Next
    End Sub

    ''' <summary>
    ''' Same as AddSelectedTracksToPlaylist, but the tracks come from the primary view's selection
    ''' and the DBId comes from the column tagged by -1449035779.
    ''' </summary>
    Private Sub AddSelectedTracksFromViewToPlaylist(ByVal strPlaylistName As String)

        Dim intCounter As Integer = 0
        Dim intPlaylistIndex As Integer = 0

        For intCounter1 As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(intCounter1).Name = strPlaylistName Then
                intPlaylistIndex = intCounter1
                Exit For
            End If
        Next

        If intPlaylistIndex = 0 Then
            Try
                DeviceState.GetIPod().Playlists.Add(strPlaylistName)
            Catch ex As Exception
                MsgBox(StringResolver.ResolveString(-1449020539) & ex.Message)
            End Try

            For intCounter1 As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
                If DeviceState.GetIPod().Playlists(intCounter1).Name = strPlaylistName Then
                    intPlaylistIndex = intCounter1
                    Exit For
                End If
            Next

            ' When the playlist could not be made, nothing is added, so index 0 (the master
            ' playlist) is left as it is.
            If intPlaylistIndex = 0 Then Exit Sub
        End If

        For Each lstItem As ListViewItem In GetPrimaryView().SelectedItems
            Dim lngDBId As Long = CLng(lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetPrimaryView(), StringResolver.ResolveString(-1449035779))).Text)
            Dim tTrack As SharePodLib.Parsers.iTunesDB.Track
            tTrack = Nothing
            tTrack = DeviceState.GetIPod().Tracks.FindByDBId(lngDBId)
            If tTrack Is Nothing = False Then
                DeviceState.GetIPod().Playlists(intPlaylistIndex).AddTrack(tTrack)
            Else
                MsgBox(StringResolver.ResolveString(-1449020569) & lstItem.SubItems(3).Text)
            End If
            Application.DoEvents()
            intCounter += 1
        Next


    End Sub

    ''' <summary>
    ''' Appends every row of the secondary view to the primary view, remapping columns by tag. It
    ''' then marks the current playlist and writes it to the device without a full save.
    ''' </summary>
    Private Sub CopyPlaylistItemsToTrackList()
        Dim intCounter As Integer = 0

        GetPrimaryView().BeginUpdate()

        For Each lstItem As ListViewItem In GetSecondaryView().Items
            Dim itmNewItem As New ListViewItem
            itmNewItem.Text = String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043964))).Text
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043922))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043883))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text)
            ' Concatenating 0 puts a "0" in front of the cell text. For example, an empty cell
            ' becomes "0" and "7" becomes "07".
            itmNewItem.SubItems.Add(0 & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043901))).Text)
            itmNewItem.SubItems.Add(String.Empty & lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043920))).Text)

            GetPrimaryView().Items.Add(itmNewItem)
            intCounter += 1
        Next

        GetPrimaryView().EndUpdate()

        SetPlayListMarked(m_strCurrentPlaylist, True)
        GetButton03().Visible = True
        ' Passing True rebuilds the device playlist from the primary view but skips SaveIfNeeded,
        ' so Button03 stays visible and the playlist stays marked.
        SaveAndSyncPlayList(m_strCurrentPlaylist, True)
        GetButton07().Visible = True
        GetCheckBox01().Visible = True
        GetButton06().Visible = True
        ToolStripPlaylistButton.Visible = True
        GetButtonTwo().Visible = True
        ShowPlaylistSize()
    End Sub

    ''' <summary>
    ''' Removes the selected rows from the primary view, selects a nearby row, and rewrites the
    ''' device playlist without a full save.
    ''' </summary>
    Private Sub RemoveSelectedTracks()
        Dim intCounter As Integer = 0

        For Each lstItem As ListViewItem In GetPrimaryView().SelectedItems
            ' intCounter ends as the index of the last removed row, moved down by one when that
            ' row sat after the focused item. For example, removing row 3 while row 1 has focus
            ' selects the row now at index 2.
            intCounter = lstItem.Index
            lstItem.Remove()
            If intCounter > 0 Then
                If intCounter > GetPrimaryView().FocusedItem.Index Then intCounter = intCounter - 1
            End If
        Next
        Try
            ' Any failure here, such as when no row is left at that index, is ignored, and the
            ' save below still runs.
            GetPrimaryView().Items.Item(intCounter).Selected = True
        Catch ex As Exception

        End Try
        SetPlayListMarked(m_strCurrentPlaylist, True)
        GetButton03().Visible = True
        SaveAndSyncPlayList(m_strCurrentPlaylist, True)
        ' Only the track buttons are hidden when the list becomes empty. ButtonTwo keeps its
        ' current visibility.
        If GetPrimaryView().Items.Count = 0 Then
            GetButton07().Visible = False
            GetCheckBox01().Visible = False
            GetButton06().Visible = False
            ToolStripPlaylistButton.Visible = False
        End If
        ShowPlaylistSize()
    End Sub

    ''' <summary>
    ''' Makes the named device playlist hold exactly the rows of the primary view, in view order. It
    ''' returns False only when creating a missing playlist throws, and True in every other case.
    ''' </summary>
    Public Function SaveAndSyncPlayList(ByVal strPlaylistName As String, Optional ByVal booSuppressSync As Boolean = False) As Boolean
        Dim intPLPosiiton As Integer = 0

        For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(x).Name = strPlaylistName Then
                intPLPosiiton = x
                Exit For
            End If
        Next

        If intPLPosiiton = 0 Then
            Try
                DeviceState.GetIPod().Playlists.Add(strPlaylistName)
            Catch ex As Exception
                MsgBox(StringResolver.ResolveString(-1449020539) & ex.Message)
                Return False
            End Try

            For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
                If DeviceState.GetIPod().Playlists(x).Name = strPlaylistName Then
                    intPLPosiiton = x
                    Exit For
                End If
            Next
        Else
            'remove all current tracks
            While DeviceState.GetIPod().Playlists(intPLPosiiton).TrackCount > 0
                ' Tracks are removed from the end one at a time until TrackCount is 0, so the
                ' existing playlist object is emptied rather than replaced.
                DeviceState.GetIPod().Playlists(intPLPosiiton).RemoveTrack(DeviceState.GetIPod().Playlists(intPLPosiiton)(DeviceState.GetIPod().Playlists(intPLPosiiton).TrackCount - 1))
            End While
        End If

        'Add all the tracks to the play list
        For Each lstItem As ListViewItem In GetPrimaryView().Items
            ' Each row's DBId must parse as a Long. CLng throws on non-numeric text, and nothing
            ' in this method catches that.
            Dim lngDBId As Long = CLng(lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetPrimaryView(), StringResolver.ResolveString(-1449035779))).Text)
            Dim tTrack As SharePodLib.Parsers.iTunesDB.Track = Nothing
            tTrack = DeviceState.GetIPod().Tracks.FindByDBId(lngDBId)
            If Not tTrack Is Nothing Then
                DeviceState.GetIPod().Playlists(intPLPosiiton).AddTrack(tTrack)
            Else
                MsgBox(StringResolver.ResolveString(-1449020569) & lstItem.SubItems(3).Text)
            End If
            Application.DoEvents()
        Next

        ' A full save writes the device database, reports the playlist name in the status bar, and
        ' clears the marked flag of every listed playlist, not just this one.
        If booSuppressSync = False Then
            DeviceState.SaveIfNeeded()
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449020584) & strPlaylistName & StringResolver.ResolveString(-1449020608)
            For Each Playlist As ListViewItem In GetPlaylistsView().Items
                SetPlayListMarked(Playlist.Name, False)
            Next
            GetButton03().Visible = False
            Application.DoEvents()
        Else
            GetButton03().Visible = True
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reports whether any device playlist other than index 0 has this exact name. The comparison
    ''' uses VB's = operator, so its case sensitivity follows Option Compare.
    ''' </summary>
    Public Function IDevicePlaylistExists(ByVal strPlaylistName As String) As Boolean
        Dim intPlaylistLocation As Integer = 0

        For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(x).Name = strPlaylistName Then
                intPlaylistLocation = x
                Exit For
            End If
        Next

        If intPlaylistLocation > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Renames the first playlist matching the old name and saves right away. It returns False
    ''' without saving when no playlist matches.
    ''' </summary>
    Public Function RenameIDevicePlayList(ByVal strOldPlaylistName As String, ByVal strNewPlaylistName As String) As Boolean
        Dim intPlaylistLocation As Integer = 0

        For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(x).Name = strOldPlaylistName Then
                intPlaylistLocation = x
                Exit For
            End If
        Next

        If intPlaylistLocation > 0 Then
            DeviceState.GetIPod().Playlists(intPlaylistLocation).Name = strNewPlaylistName
            DeviceState.SaveIfNeeded()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Exports either the whole primary view (True) or only its selection (False) to a folder the
    ''' user chooses. Exporting only the selection needs at least one selected row.
    ''' </summary>
    Private Sub ExportSelectedTracks(ByVal booCurrentPlaylist As Boolean)
        Dim tracksForExportCollection As New Microsoft.VisualBasic.Collection

        If booCurrentPlaylist = False AndAlso GetPrimaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621))
            Exit Sub
        End If

        Dim dlgFolderBrowser As New DeviceInfo()

        ' The last chosen folder is offered again when it still exists. A two-character cached
        ' path has a resolved suffix added before the check, and a missing or empty cache falls
        ' back to a fixed resolved folder.
        If Len(LastFolderPathCache) > 0 Then
            If Len(LastFolderPathCache) = 2 Then LastFolderPathCache = LastFolderPathCache & StringResolver.ResolveString(-1449065364)
            If Not System.IO.Directory.Exists(LastFolderPathCache) Then
                dlgFolderBrowser.InitialFolder(StringResolver.ResolveString(-1449021557))
            Else
                dlgFolderBrowser.InitialFolder(LastFolderPathCache)
            End If
        Else
            dlgFolderBrowser.InitialFolder(StringResolver.ResolveString(-1449021557))
        End If
        dlgFolderBrowser.SetDescription(StringResolver.ResolveString(-1449020658))
        ' Cancelling the dialog leaves the cache unchanged and exports nothing. OK stores the
        ' chosen folder for the next call.
        Dim DR As DialogResult = dlgFolderBrowser.ShowFolderDialog()
        If DR = DialogResult.OK Then
            LastFolderPathCache = dlgFolderBrowser.SelectedFolder
        Else
            Exit Sub
        End If

        If booCurrentPlaylist = True Then

            For Each lstItem As ListViewItem In GetPrimaryView().Items
                Dim lngDBId As Long = CLng(lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetPrimaryView(), StringResolver.ResolveString(-1449035779))).Text)
                tracksForExportCollection.Add(lngDBId)
            Next
        Else

            For Each lstItem As ListViewItem In GetPrimaryView().SelectedItems
                Dim lngDBId As Long = CLng(lstItem.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetPrimaryView(), StringResolver.ResolveString(-1449035779))).Text)
                tracksForExportCollection.Add(lngDBId)
            Next
        End If

        ' Export gets only the collected DBIds, the chosen folder, a resolved pattern string and
        ' the current playlist name.
        ExportTracksByPattern(tracksForExportCollection, LastFolderPathCache, StringResolver.ResolveString(-1449020288), m_strCurrentPlaylist)

    End Sub

    ''' <summary>
    ''' Writes one line per track of every non-hidden playlist: playlist name, artist, album and
    ''' title joined by one resolved separator. The same seven names that PopulatePlaylistList hides
    ''' are skipped here.
    ''' </summary>
    Private Sub ExportPlaylistToTextFile()
        Dim ioFileNumber As Integer = FreeFile()
        ' OpenMode.Output replaces any earlier file at this path. ImportPlaylistFromTextFile reads
        ' the same path.
        FileOpen(ioFileNumber, Global.AppState._exportFolder & StringResolver.ResolveString(-1449021221), OpenMode.Output, OpenAccess.Write)

        For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
            If DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449020477) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045410) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045375) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045404) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045427) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045466) And DeviceState.GetIPod().Playlists(x).Name <> StringResolver.ResolveString(-1449045488) Then
                Dim strPLName As String = DeviceState.GetIPod().Playlists(x).Name
                For i As Integer = 0 To DeviceState.GetIPod().Playlists(x).TrackCount - 1
                    Dim strArtist As String = DeviceState.GetIPod().Playlists(x)(i).Artist
                    Dim strAlbum As String = DeviceState.GetIPod().Playlists(x)(i).Album
                    Dim strTitle As String = DeviceState.GetIPod().Playlists(x)(i).Title
                    Print(ioFileNumber, strPLName & StringResolver.ResolveString(-1449049938) & strArtist & StringResolver.ResolveString(-1449049938) & strAlbum & StringResolver.ResolveString(-1449049938) & strTitle & StringResolver.ResolveString(-1449063339))
                Next
            End If
        Next

        FileClose(ioFileNumber)
        MsgBox(StringResolver.ResolveString(-1449021260))
    End Sub

    ''' <summary>
    ''' Rebuilds device playlists from the text file, matching each line's artist, album and title
    ''' fields to a device track. It then saves and refreshes the playlist list.
    ''' </summary>
    Private Sub ImportPlaylistFromTextFile()
        Dim ioFileNumber As Integer = FreeFile()
        FileOpen(ioFileNumber, Global.AppState._exportFolder & StringResolver.ResolveString(-1449021221), OpenMode.Input, OpenAccess.Read)

        Dim aryLineData(4) As String
        Dim strCurrentPlaylistName As String = String.Empty
        Dim intPlayListIndex As Integer = 0
        Dim trckFound As SharePodLib.Parsers.iTunesDB.Track

        While Not EOF(ioFileNumber)
            Dim strLine As String = LineInput(ioFileNumber)
            ' Fields are split on the pipe character. Field 0 is the playlist name, and fields 1
            ' to 3 go to FindTrackDbId. A line with fewer than four fields makes the indexing
            ' below throw.
            aryLineData = strLine.Split("|"c)
            ' A playlist is removed and created again each time the name changes from the previous
            ' line's. Lines for one playlist are therefore expected to be adjacent, or a later
            ' group replaces an earlier one.
            If strCurrentPlaylistName <> aryLineData(0) Then
                strCurrentPlaylistName = aryLineData(0)
                DeviceState.RemovePlaylist(strCurrentPlaylistName)
                DeviceState.GetIPod().Playlists.Add(strCurrentPlaylistName)
                intPlayListIndex = 0
                For x As Integer = 1 To DeviceState.GetIPod().Playlists.Count - 1
                    If DeviceState.GetIPod().Playlists(x).Name = strCurrentPlaylistName Then
                        intPlayListIndex = x
                        Exit For
                    End If
                Next
            End If

            If intPlayListIndex > 0 Then

                Dim lngDBID As Long = DeviceState.FindTrackDbId(aryLineData(1), aryLineData(2), aryLineData(3))
                ' FindTrackDbId returns -1 for no match, and such lines are skipped without a
                ' message.
                If lngDBID <> -1 Then
                    trckFound = DeviceState.GetIPod().Tracks.FindByDBId(lngDBID)
                    DeviceState.GetIPod().Playlists(intPlayListIndex).AddTrack(trckFound)
                End If

            End If

        End While

        FileClose(ioFileNumber)

        DeviceState.SaveIfNeeded()

        PopulatePlaylistList()
        MsgBox(StringResolver.ResolveString(-1449021292))
    End Sub

    ''' <summary>
    ''' Shows the font dialog seeded with the given font. It returns the chosen font on OK, the
    ''' original font on Cancel, and Nothing for any other dialog result.
    ''' </summary>
    Public Function SelectFont(ByVal fntControlCurrFont As Font) As Font

        ' Provide the current font to the Dialog
        GetFontDialogOne().Font = fntControlCurrFont

        ' Have the Apply button show up
        GetFontDialogOne().ShowApply = True

        ' Set the returning font as the current font by default
        Dim fntFont As Font = fntControlCurrFont

        Select Case GetFontDialogOne().ShowDialog()

            Case System.Windows.Forms.DialogResult.OK

                ' The user clicked OK, so return the font that was selected
                ' from the dialog
                Return GetFontDialogOne().Font

            Case System.Windows.Forms.DialogResult.Cancel

                ' The user clicked Cancel, so return the font that was initially
                ' set by the caller
                Return fntFont

            Case Else

                Return Nothing

        End Select

    End Function

    Private Sub ApplyFontFromSender(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reads a font property from the sender by late binding, using a property name resolved
        ' from a string, and applies it to whichever control _focusedControl holds.
        _focusedControl.Font = CType(CallByName(sender, StringResolver.ResolveString(-1449021323), CallType.Get), Font)
    End Sub

End Class
