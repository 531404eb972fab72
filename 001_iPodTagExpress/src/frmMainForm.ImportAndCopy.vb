' Imports music onto the device from picked files or a scanned folder, exports tracks to a folder,
' and provides list-view, status and space helpers for the main form. Imports hand paths to
' AddFilesToDevice, then refresh the views with LoadIpodTrackList, a cleared secondary view and
' PopulateTrackList, in that order. A folder import can first show the files in
' frmSelectFilesFromAddedFolder, grouped by folder with banded colours and ordered by tag track
' number. LastImportPathCache and LastFolderPathCache hold the last folders chosen, so each folder
' or file dialog reopens there. The other helpers sort columns, shuffle the playlist, report
' device space and playlist length, and edit a tag.
Imports System.IO

Partial Public Class frmMainForm
    Inherits Form

#Region " Select the Music Folder to Scan "
    Private Sub ImportFiles()


        ' Collects the chosen paths. Collection is 1-based, unlike the dialog's FileNames array.
        Dim colNewFilesAdded As New Collection


        ' An empty cache leaves the dialog's own initial directory unchanged.
        If Len(LastImportPathCache) > 0 Then GetFileDialog01.InitialDirectory = LastImportPathCache
        Dim dgr As DialogResult
        dgr = GetFileDialog01.ShowDialog


        ' Clearing FileName on cancel stops a stale selection from showing the next time the
        ' dialog opens.
        If dgr = Windows.Forms.DialogResult.Cancel Then
            GetFileDialog01.FileName = String.Empty
            Exit Sub
        End If
        Application.DoEvents()

        If GetFileDialog01.FileNames.Length > 0 Then
            ' Only the first file's folder is remembered, which is enough because a multi-select
            ' dialog returns files from one folder.
            LastImportPathCache = SharedState.SharedInstance.GetPathBeforeLastSeparator(GetFileDialog01.FileName)


            ' The loop runs from 1 and indexes with x - 1 because FileNames is zero-based.
            For x As Integer = 1 To GetFileDialog01.FileNames.Length
                Dim strFileName As String = GetFileDialog01.FileNames(x - 1)

                Dim strExt As String = LCase(SharedState.SharedInstance.GetTrailingSegment(strFileName))

                colNewFilesAdded.Add(strFileName)


            Next


        End If  'If GetFileDialog01.FileNames.Length > 0 Then
        ' This runs for any result other than Cancel. If FileNames is empty, an empty collection
        ' is passed.
        AddFilesToDevice(colNewFilesAdded)

        Application.DoEvents()
        ' The refresh order matters: reload the device track list, clear the secondary view, then
        ' repopulate it, so stale rows are not mixed with new ones.
        LoadIpodTrackList()
        GetSecondaryView.Items.Clear()
        Application.DoEvents()
        PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)

    End Sub

#End Region


#Region " Select Files From Added Folder "
    ''' <summary>
    ''' Scans a chosen folder for files and either copies them all at once (DisableAutoPlay) or
    ''' shows them for review first. The review builds one list row per file, grouped by parent
    ''' folder name and sorted by tag track number. Only the rows left in the form's collection
    ''' after the dialog closes are copied.
    ''' </summary>
    Private Sub ImportFolder()


        Dim dir As New DeviceInfo
        Dim fileCopyList As New Collection
        If Len(LastImportPathCache) > 0 Then
            'a drive chosen as the last folder is only two characters long
            If Len(LastImportPathCache) = 2 Then LastImportPathCache = LastImportPathCache & StringResolver.ResolveString(-1449065364)
            ' A remembered folder that no longer exists, for example an unplugged drive, falls
            ' back to a fixed starting location.
            If Not Directory.Exists(LastImportPathCache) Then
                dir.InitialFolder(StringResolver.ResolveString(-1449021557))
            Else
                dir.InitialFolder(LastImportPathCache)
            End If
        Else
            dir.InitialFolder(StringResolver.ResolveString(-1449021557))
        End If

        dir.SetDescription(StringResolver.ResolveString(-1449021320))

        ' Any result other than OK, including closing the dialog, aborts without changing the
        ' cache.
        Dim dgr As DialogResult = dir.ShowFolderDialog()
        If dgr <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor
        LastImportPathCache = dir.SelectedFolder

        GetMainStatusBar.Text = StringResolver.ResolveString(-1449021348) & LastImportPathCache & StringResolver.ResolveString(-1449023310)
        Application.DoEvents()

        ' The two resolved strings are passed as FileCollector's filters. Files are gathered by
        ' Initialize, which must run before GetFoundFiles is read.
        Dim fi As New FileCollector(New DirectoryInfo(LastImportPathCache), StringResolver.ResolveString(-1449064698), StringResolver.ResolveString(-1449064692))
        fi.Initialize(Nothing, Nothing, Nothing)
        ' Maximum equals the file count. The loop below sets Value up to Count - 1, so the bar
        ' never quite fills.
        Me.GetProgressBar01.Maximum = fi.GetFoundFiles().Count
        Me.GetProgressBar01.Visible = True
        Application.DoEvents()


        Dim strLastFolderWithFiles As String = String.Empty
        Dim strCurrentFolder As String = String.Empty
        Dim strCurrentFile As String = String.Empty
        Dim intStartFiles As Integer = 0
        Dim x As Integer = 0

        For x = 0 To fi.GetFoundFiles().Count - 1
            strCurrentFile = CStr(fi.GetFoundFiles()(x))
            strCurrentFolder = SharedState.SharedInstance.GetPathBeforeLastSeparator(strCurrentFile)

            ' The status text only changes when the folder changes, which keeps DoEvents calls to
            ' one per folder rather than one per file.
            If strCurrentFolder <> strLastFolderWithFiles Then
                strLastFolderWithFiles = strCurrentFolder
                GetMainStatusBar.Text = StringResolver.ResolveString(-1449021363) & strCurrentFolder
                Application.DoEvents()
            End If
            fileCopyList.Add(strCurrentFile)
            GetProgressBar01.Value = x
        Next


        fi = Nothing
        GetMainStatusBar.Text = String.Empty
        x = 0

        ' Only the cursor is restored on this early exit. The progress bar was already made
        ' visible above.
        If fileCopyList.Count = 0 Then
            Me.Cursor = Cursors.Arrow
            MsgBox(StringResolver.ResolveString(-1449021377), , Nothing)
            Exit Sub
        End If

        ' In this mode no review dialog is shown, and every found file is sent to the device. This
        ' path does not reload or repopulate the track views.
        If DisableAutoPlay Then
            GetMainStatusBar.Text = StringResolver.ResolveString(-1449021428) & LastImportPathCache & StringResolver.ResolveString(-1449023310)
            Application.DoEvents()
            AddFilesToDevice(fileCopyList)
            GetMainStatusBar.Text = StringResolver.ResolveString(-1449020958) & LastImportPathCache & StringResolver.ResolveString(-1449065736)
            GetProgressBar01.Visible = False
            Me.Cursor = Cursors.Arrow
            Application.DoEvents()
            Exit Sub
        End If

        GetProgressBar01.Maximum = fileCopyList.Count
        GetProgressBar01.Value = 0
        GetMainStatusBar.Text = StringResolver.ResolveString(-1449020991)
        ' Review rows are collected in the form's colFilesToCopy before the form is shown.
        Dim frm As New frmSelectFilesFromAddedFolder
        'Go through the file copy list and add track numbers to all the filenames

        'Grab the starting folder
        Dim strLastFolderScanned As String = SharedState.SharedInstance.GetTextAfterLastBackslash(SharedState.SharedInstance.GetPathBeforeLastSeparator(CStr(fileCopyList(1))))

        ' The colour cycles 1→2→3→4→1 at each folder change. The first folder keeps 1 because
        ' strLastFolderScanned is seeded from the first file.
        Dim intColor As Integer = 1

        ' x is 1-based for the Collection. Inside the body it jumps to the last file of the
        ' current folder group, so Next lands on the first file of the next group.
        For x = 1 To fileCopyList.Count
            Dim strFile As String = CStr(fileCopyList.Item(x))
            'if the current album folder is different from the last folder scanned
            If SharedState.SharedInstance.GetTextAfterLastBackslash(SharedState.SharedInstance.GetPathBeforeLastSeparator(strFile)) <> strLastFolderScanned Then
                strLastFolderScanned = SharedState.SharedInstance.GetTextAfterLastBackslash(SharedState.SharedInstance.GetPathBeforeLastSeparator(strFile))
                intColor += 1
                If intColor > 4 Then intColor = 1
                Application.DoEvents()
            End If

            'Scan the folder and count up how many songs we have
            Dim strArray(0) As String : strArray(0) = String.Empty
            ' strArrayOriginal shares the one-element array but is not read afterwards.
            Dim strArrayOriginal() As String
            strArrayOriginal = strArray
            Dim intFolderFoundCount As Integer = 0
            'While the current file folder is the same as the album folder add the filename to the string array
            Do While x + intFolderFoundCount <= fileCopyList.Count AndAlso strLastFolderScanned = SharedState.SharedInstance.GetTextAfterLastBackslash(SharedState.SharedInstance.GetPathBeforeLastSeparator(CStr(fileCopyList.Item(x + intFolderFoundCount))))
                strFile = CStr(fileCopyList.Item(x + intFolderFoundCount))
                Dim strTrack As String = String.Empty
                'get the track number from the tag

                Dim intTrack As UInt32 = 0
                ' Any failure to open or parse the file is caught, so untagged or unsupported
                ' files still appear with an empty track prefix.
                Try
                    Dim file As TagLib.File
                    file = TagLib.File.Create(strFile)
                    'if reading the tag fails the value stays 0
                    intTrack = file.Tag.Track
                    file = Nothing
                Catch ex As Exception
                    strTrack = String.Empty
                End Try

                ' A track of 0, meaning missing or unreadable, gives an empty prefix. Otherwise
                ' LeftPad is applied with width 2 so numbers compare as text.
                If intTrack > 0 Then strTrack = SharedState.SharedInstance.LeftPad(intTrack.ToString, 2) Else strTrack = String.Empty
                ' The array grows one slot per file. Preserve keeps earlier entries, and the first
                ' pass reuses slot 0.
                ReDim Preserve strArray(intFolderFoundCount)
                ' Each entry is the track prefix, a separator and then the full path, so a plain
                ' string sort orders files by track first and by path second.
                strArray(intFolderFoundCount) = strTrack & StringResolver.ResolveString(-1449049938) & strFile
                intFolderFoundCount += 1
            Loop

            'Sort the filenames in the album folder by track number, and perhaps by name if the track numbers are not all present
            Array.Sort(strArray)

            'We have made a list of the files in file name ready to be processed.
            'The filename is the full path to the file
            For cnt As Integer = 0 To intFolderFoundCount - 1
                Dim strValue As String = strArray(cnt)
                Dim strDelimiter() As Char = {"|"c}
                Dim strSplit() As String = strValue.Split(strDelimiter)
                Dim lvi As New ListViewItem
                Select Case intColor
                    Case 1
                        ' Alpha 128 gives each band a half-transparent tint. The four colours
                        ' repeat every four folders.
                        lvi.BackColor = Color.FromArgb(128, 230, 238, 255)
                    Case 2
                        lvi.BackColor = Color.FromArgb(128, 184, 238, 184)
                    Case 3
                        lvi.BackColor = Color.FromArgb(128, 240, 240, 184)
                    Case 4
                        lvi.BackColor = Color.FromArgb(128, 240, 184, 184)
                End Select
                lvi.Checked = True
                ' The path becomes the row text, which is what is read back after the dialog. The
                ' track number becomes the first subitem.
                lvi.Text = strSplit(1)
                lvi.SubItems.Add(strSplit(0))
                frm.colFilesToCopy.Add(lvi)
            Next
            ' Example: if x = 5 and the folder holds 3 files (5, 6, 7), x becomes 7 and Next moves
            ' it to 8, the next folder's first file.
            x += intFolderFoundCount - 1
            GetProgressBar01.Value = x
            Application.DoEvents()

        Next

        ' The same collection is reused to hold only the files kept in the review form.
        fileCopyList.Clear()
        x = 0
        GetProgressBar01.Value = 0
        GetProgressBar01.Visible = False
        Me.Cursor = Cursors.Arrow
        ' This call blocks until the user closes the review form.
        frm.ShowDialog()
        GetMainStatusBar.Text = StringResolver.ResolveString(-1449021000)

        GetProgressBar01.Visible = True
        Me.Cursor = Cursors.WaitCursor

        ' Every remaining row is copied. The Checked state set earlier is not read here.
        If frm.colFilesToCopy.Count > 0 Then
            For Each lvi As ListViewItem In frm.colFilesToCopy
                fileCopyList.Add(lvi.Text)
                x += 1
                GetProgressBar01.Value = x
            Next
        End If
        ' The form is disposed only after its rows have been read, because the ListViewItems
        ' belong to it.
        frm.Dispose()


        GetProgressBar01.Visible = False
        GetProgressBar01.Value = 0
        Me.Cursor = Cursors.Arrow
        GetMainStatusBar.Text = String.Empty
        ' If the user removed every row, nothing is copied and the views are not refreshed.
        If fileCopyList.Count > 0 Then
            GetMainStatusBar.Text = StringResolver.ResolveString(-1449021428) & LastImportPathCache & StringResolver.ResolveString(-1449023310)
            Application.DoEvents()
            AddFilesToDevice(fileCopyList)
            Application.DoEvents()
            LoadIpodTrackList()
            GetSecondaryView.Items.Clear()
            Application.DoEvents()
            PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)
            GetMainStatusBar.Text = StringResolver.ResolveString(-1449020958) & LastImportPathCache & StringResolver.ResolveString(-1449065736)
            Application.DoEvents()
        End If


    End Sub
#End Region


    ''' <summary>
    ''' Gathers numeric track IDs from the whole secondary view or from its selection, asks for a
    ''' target folder, and passes both to ExportTracksByPattern. The selection check comes before
    ''' the folder dialog, so nothing is asked when nothing is selected.
    ''' </summary>
    Private Sub CopyTracksToFolder(ByVal booWholeList As Boolean)

        If Not booWholeList AndAlso GetSecondaryView.SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621), , Nothing)
            Exit Sub
        End If
        Dim dir As New DeviceInfo
        If Len(LastFolderPathCache) > 0 Then
            ' The same two-character adjustment as in ImportFolder applies. The change is written
            ' back into the cache itself.
            If Len(LastFolderPathCache) = 2 Then LastFolderPathCache &= StringResolver.ResolveString(-1449065364)
            If Not Directory.Exists(LastFolderPathCache) Then
                dir.InitialFolder(StringResolver.ResolveString(-1449021557))
            Else
                dir.InitialFolder(LastFolderPathCache)
            End If
        Else
            dir.InitialFolder(StringResolver.ResolveString(-1449021557))
        End If
        dir.SetDescription(StringResolver.ResolveString(-1449020658))
        Dim dgr As System.Windows.Forms.DialogResult = dir.ShowFolderDialog()
        If dgr <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        LastFolderPathCache = dir.SelectedFolder

        Dim trackList As New Collection
        If booWholeList Then
            For Each lvi As ListViewItem In GetSecondaryView.Items
                ' The ID column is found by its Tag rather than a fixed index. CLng throws if that
                ' cell's text is not numeric.
                Dim IDLoop As Long = CLng(lvi.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView, StringResolver.ResolveString(-1449043964))).Text)
                trackList.Add(IDLoop)
            Next
        Else
            For Each lvi As ListViewItem In GetSecondaryView.SelectedItems
                Dim IDLoop As Long = CLng(lvi.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView, StringResolver.ResolveString(-1449043964))).Text)
                trackList.Add(IDLoop)
            Next
        End If
        ' The call receives the cached folder, which was just updated from the dialog.
        ExportTracksByPattern(trackList, LastFolderPathCache, StringResolver.ResolveString(-1449020229), String.Empty)
    End Sub

    ''' <summary>
    ''' The steps match CopyTracksToFolder, but the collected IDs go to ExportTracksByArtistAlbum.
    ''' </summary>
    Private Sub MoveTracksToFolder(ByVal booWholeList As Boolean)

        If Not booWholeList AndAlso GetSecondaryView.SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621), , Nothing)
            Exit Sub
        End If

        Dim dir As New DeviceInfo
        If Len(LastFolderPathCache) > 0 Then
            If Len(LastFolderPathCache) = 2 Then LastFolderPathCache &= StringResolver.ResolveString(-1449065364)
            If Not Directory.Exists(LastFolderPathCache) Then
                dir.InitialFolder(StringResolver.ResolveString(-1449021557))
            Else
                dir.InitialFolder(LastFolderPathCache)
            End If
        Else
            dir.InitialFolder(StringResolver.ResolveString(-1449021557))
        End If

        dir.SetDescription(StringResolver.ResolveString(-1449020658))
        Dim dgr As DialogResult = dir.ShowFolderDialog()
        If dgr <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        LastFolderPathCache = dir.SelectedFolder

        Dim trackList As New Collection
        If booWholeList Then
            For Each lvi As ListViewItem In GetSecondaryView.Items
                Dim IDLoop As Long = CLng(lvi.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView, StringResolver.ResolveString(-1449043964))).Text)
                trackList.Add(IDLoop)
            Next
        Else
            For Each lvi As ListViewItem In GetSecondaryView.SelectedItems
                Dim IDLoop As Long = CLng(lvi.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView, StringResolver.ResolveString(-1449043964))).Text)
                trackList.Add(IDLoop)
            Next
        End If
        ExportTracksByArtistAlbum(trackList, LastFolderPathCache, StringResolver.ResolveString(-1449020229), String.Empty)
    End Sub

    ''' <summary>
    ''' Reacts to a device node being chosen. TAG is accessed by late binding, so any object
    ''' exposing the two named properties works.
    ''' </summary>
    Private Sub OnDeviceSelected(ByVal TAG As Object)
        ' Events raised while the form is still initialising are ignored, so the list is not
        ' populated too early.
        If booIsFormInitializing Then Exit Sub

        ' The group mode is read before the property below is set and the list is rebuilt, so
        ' PopulateTrackList sees the new mode.
        _groupMode = CStr(CallByName(TAG, StringResolver.ResolveString(-1449051060), CallType.Get))

        CallByName(TAG, StringResolver.ResolveString(-1449021055), CallType.Let, True)
        GetSecondaryView.Items.Clear()
        PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)
        Application.DoEvents()
        GetSecondaryView.Focus()
        Application.DoEvents()

    End Sub



    ''' <summary>
    ''' Adds to the current selection every secondary row whose GetColumn10 cell equals the resolved
    ''' text. Rows that do not match are left as they were, not deselected.
    ''' </summary>
    Private Sub SelectMatchingRows()
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim lstItem As New ListViewItem
        If GetSecondaryView.Items.Count > 0 Then
            For Each lstItem In GetSecondaryView.Items
                ' DoEvents runs once per row, which keeps the form responsive on long lists but
                ' slows the loop.
                If lstItem.SubItems(GetColumn10.Index).Text = StringResolver.ResolveString(-1449045042) Then lstItem.Selected = True
                Application.DoEvents()
            Next
        End If
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Selects every row of the primary view, one at a time with DoEvents in between.
    ''' </summary>
    Private Sub SelectAllItems()
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim lstItem As New ListViewItem
        If GetPrimaryView.Items.Count > 0 Then
            For Each lstItem In GetPrimaryView.Items
                lstItem.Selected = True
                Application.DoEvents()
            Next
        End If
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sorts listview by column int, using Static locals to remember the last column and order
    ''' across calls. These are shared by every list view sorted through this form instance. With
    ''' blnMem the last order is reused. Otherwise a new column starts ascending and a repeat click
    ''' toggles. Example: clicking column 2 twice from the start gives Ascending and then
    ''' Descending.
    ''' </summary>
    Friend Sub SortByColumn(ByVal listview As ListView, ByVal int As Integer, ByVal blnMem As Boolean, ByVal blnAsc As Boolean)
        Static _sortColumn As Integer = -1
        Static _sortOrder As SortOrder = SortOrder.Ascending

        Dim newSortOrder As SortOrder

        If blnMem Then
            'get NewOrder
            newSortOrder = _sortOrder
        Else
            'get NewOrder
            If Not _sortColumn = int Then
                newSortOrder = SortOrder.Ascending
            Else
                If _sortOrder = SortOrder.Ascending Then
                    newSortOrder = SortOrder.Descending
                Else
                    newSortOrder = SortOrder.Ascending
                End If
            End If
        End If


        ' A column with no Tag either exits with nothing sorted and no state saved (blnAsc False),
        ' or is given a default Tag so the chain below can match it.
        If String.IsNullOrEmpty(CStr(listview.Columns(int).Tag)) Then
            If blnAsc = False Then
                Exit Sub
            Else
                listview.Columns(int).Tag = StringResolver.ResolveString(-1449024157)
            End If
        End If


        If listview.Columns(int).Tag = StringResolver.ResolveString(-1449043718) Then
            ' Assigning ListViewItemSorter makes the ListView sort at once. Each branch picks a
            ' comparer by the column's Tag, and only one Tag value uses TextListViewSorter.
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043763) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043784) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043831) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043883) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043901) Then
            listview.ListViewItemSorter = New TextListViewSorter(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449043920) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        ElseIf listview.Columns(int).Tag = StringResolver.ResolveString(-1449036230) Then
            listview.ListViewItemSorter = New ListColumnComparer(int, newSortOrder)
            'set header icon to 'newSortOrder'
            UpdateSortIndicators(listview, int, newSortOrder)
        End If  'ready to sort

        'set current
        _sortColumn = int
        ' State is saved even when no Tag matched and nothing was sorted.
        _sortOrder = newSortOrder
        ' Clearing the sorter keeps the current order but stops items added later from being
        ' re-sorted automatically.
        listview.ListViewItemSorter = Nothing
    End Sub

    ''' <summary>
    ''' Prefixes the clicked column's header with a marker and strips markers from all other
    ''' headers. A marker is taken to be two characters, the marker character plus one more, so
    ''' stripping drops the first two. Example: a 9-character marked header keeps its last 7.
    ''' </summary>
    Private Sub UpdateSortIndicators(ByVal listview As ListView, ByVal int As Integer, ByVal newSortOrder As SortOrder)
        Dim chartextcolumnisbeingclicked2nd As String = String.Empty
        'iterate and remove the sort indicators
        For cnt As Integer = 0 To listview.Columns.Count - 1
            If Not cnt = int Then
                ' Only the first character is tested against the two marker values.
                chartextcolumnisbeingclicked2nd = Strings.Left(listview.Columns(cnt).Text, 1)
                'If ascending or descending
                If chartextcolumnisbeingclicked2nd = StringResolver.ResolveString(-1449021069) Or chartextcolumnisbeingclicked2nd = StringResolver.ResolveString(-1449021064) Then
                    'remove
                    listview.Columns(cnt).Text = Strings.Right(listview.Columns(cnt).Text, Len(listview.Columns(cnt).Text) - 2)
                End If
            End If
        Next  'last column

        'Finally, add the sort indicator to the header of the current column.
        chartextcolumnisbeingclicked2nd = Strings.Left(listview.Columns(int).Text, 1)
        ' For the clicked column the old marker is swapped. A header starting with the first
        ' marker gets the first replacement, and any other marked header gets the second. The
        ' newSortOrder argument does not affect which is chosen.
        If chartextcolumnisbeingclicked2nd = StringResolver.ResolveString(-1449021069) Or chartextcolumnisbeingclicked2nd = StringResolver.ResolveString(-1449021064) Then
            Dim tmp As String = Strings.Right(listview.Columns(int).Text, Len(listview.Columns(int).Text) - 2)
            If chartextcolumnisbeingclicked2nd = StringResolver.ResolveString(-1449021069) Then
                listview.Columns(int).Text = StringResolver.ResolveString(-1449021087) & tmp
            Else
                listview.Columns(int).Text = StringResolver.ResolveString(-1449021100) & tmp
            End If
        Else
            ' An unmarked header always receives the second replacement prefix.
            listview.Columns(int).Text = StringResolver.ResolveString(-1449021100) & listview.Columns(int).Text
        End If
    End Sub


#Region " Device Space Related Subs "

    ''' <summary>
    ''' Reads free and total space from the device file system using decimal units (1000, not 1024).
    ''' Example: 8,000,000,000 total and 2,000,000,000 free bytes give intTot 8000, intAvail 2000,
    ''' 75 percent, 2 GB free and 8 GB total.
    ''' </summary>
    Public Sub UpdateDeviceConsumptionStats()

        ' Int truncates toward negative infinity, so the megabyte values drop their fractions
        ' before the percentage is worked out.
        Dim intAvail As Integer = Int(DeviceState.GetIPod.FileSystem.AvailableFreeSpace / 1000 / 1000)
        Dim intTot As Integer = Int(DeviceState.GetIPod.FileSystem.TotalSize / 1000 / 1000)

        Dim intFreeGB As Double = Math.Round(DeviceState.GetIPod.FileSystem.AvailableFreeSpace / 1000 / 1000 / 1000, 2)
        Dim intTotGB As Double = Math.Round(DeviceState.GetIPod.FileSystem.TotalSize / 1000 / 1000 / 1000, 0)
        ' Used space is the difference of two already-rounded figures, then rounded to one
        ' decimal.
        Dim intUsedGB As Double = Math.Round(intTotGB - intFreeGB, 1)

        ' The percentage comes from the truncated megabyte values, not the GB figures, so it can
        ' differ slightly from what the labels imply.
        Dim intPercentUsed As Double = (intTot - intAvail) / intTot * 100

        ' At 95 percent or more the labels and layout are not updated. Only the progress gauge
        ' below changes.
        If intPercentUsed >= 95 Then
        Else
            GetLabel01.Text = DeviceState.GetErrorDescription(DeviceState.GetIPod.DeviceInfo.FamilyId) & StringResolver.ResolveString(-1449047763) & DeviceState.GetIPod.DeviceInfo.Version
            lblSpace.Text = intFreeGB & StringResolver.ResolveString(-1449021093) & intTotGB.ToString & StringResolver.ResolveString(-1449021107)

            ' The info view is placed 4 pixels right of the label and stretched to 8 pixels short
            ' of the picture box, so it follows the label's new width.
            GetInfoView01.Left = GetLabel01.Left + GetLabel01.Width + 4
            GetInfoView01.Width = GetPictureBox01.Left - 8 - GetInfoView01.Left
        End If

        GetInfoView01.SetProgress(CSng(intPercentUsed))

    End Sub


#End Region


#Region " Confirm Save Playlist "
    Public Function ConfirmSavePlayList(ByVal strPlaylistName As String) As DialogResult
        ' MsgBox's Yes, No and Cancel results have the same numeric values as DialogResult's, so
        ' the CType keeps their meaning.
        Return CType(MsgBox(StringResolver.ResolveString(-1449021124) & strPlaylistName & StringResolver.ResolveString(-1449021164), vbYesNoCancel, StringResolver.ResolveString(-1449021155)), DialogResult)

    End Function
    Public Function ConfirmSavePlayLists() As DialogResult
        Return CType(MsgBox(StringResolver.ResolveString(-1449017628), vbYesNoCancel, StringResolver.ResolveString(-1449017687)), DialogResult)

    End Function
#End Region


#Region " Statistics "
    ''' <summary>
    ''' Sums the track-length column of the primary view as seconds and shows the total. Any
    ''' exception, from parsing or formatting, is swallowed and leaves the label as it was.
    ''' </summary>
    Private Sub ShowPlaylistSize()

        Try

            Dim lngTotalPlayTime As Long = 0
            For Each lvi As ListViewItem In GetPrimaryView.Items
                ' The running total is a Long, but CInt below overflows once it passes
                ' Integer.MaxValue seconds, and that overflow also goes to the empty Catch.
                lngTotalPlayTime += SharedState.SharedInstance.ParseTimeToSeconds(lvi.SubItems(ColTrackLength.Index).Text)
            Next
            GetLabelOne.Text = StringResolver.ResolveString(-1449017734) & SharedState.SharedInstance.FormatSecondsAsTime(CInt(lngTotalPlayTime), StringResolver.ResolveString(-1449020137))
            GetLabelOne.Visible = True
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region " Shuffle Tracklist "
    ''' <summary>
    ''' Shuffles the primary view by copying every cell's text out in random order and re-adding the
    ''' rows. Only texts survive, so each row's Tag, colours and other item state are lost. Each row
    ''' must have at least as many subitems as there are columns.
    ''' </summary>
    Private Sub ShufflePlaylist()
        Dim intItemLimit As Integer = GetPrimaryView.Items.Count
        ' Lists with fewer than two rows are refused with a message, since there is nothing to
        ' reorder.
        If intItemLimit < 2 Then
            MsgBox(StringResolver.ResolveString(-1449017762), , Nothing)
            Exit Sub
        End If
        ' Seeding from TickCount gives a different order on each run, though two shuffles within
        ' the same tick would repeat one.
        Dim rnd As New Random(System.Environment.TickCount)


        Dim strArray(intItemLimit - 1, GetPrimaryView.Columns.Count - 1) As String

        ' BeginUpdate stops redrawing until EndUpdate, so removing and re-adding every row does
        ' not flicker.
        GetPrimaryView.BeginUpdate()

        Dim intCount As Integer


        ' Each pass picks a random row still in the list and removes it, so rows are drawn without
        ' replacement. The upper bound of Next is exclusive, so i stays in range as the list
        ' shrinks. The loop runs over a copy of the rows, so it makes one pass per row.
        For Each lvi As ListViewItem In GetPrimaryView.Items.Cast(Of ListViewItem).ToArray()


            ' Example with 3 rows: i is drawn from [0,3), then [0,2), then [0,1), so the last pick
            ' is always the only row left.
            Dim i As Integer = rnd.Next(0, GetPrimaryView.Items.Count)


            strArray(intCount, 0) = GetPrimaryView.Items(i).Text
            For col As Integer = 1 To GetPrimaryView.Columns.Count - 1
                strArray(intCount, col) = GetPrimaryView.Items(i).SubItems(col).Text
            Next

            GetPrimaryView.Items(i).Remove()
            intCount += 1

        Next


        ' Rows are re-added in draw order, and each new row is the last item, which is why Count -
        ' 1 addresses it.
        For intCount = 0 To intItemLimit - 1

            GetPrimaryView.Items.Add(strArray(intCount, 0))

            For cnt As Integer = 1 To GetPrimaryView.Columns.Count - 1
                GetPrimaryView.Items(GetPrimaryView.Items.Count - 1).SubItems.Add(strArray(intCount, cnt))
            Next

        Next


        GetPrimaryView.EndUpdate()

        ' The current playlist is marked as changed, and the button shown next appears once a
        ' reorder exists.
        SetPlayListMarked(m_strCurrentPlaylist, True)

        GetButton03.Visible = True

    End Sub


#End Region


#Region " Keep Track Of Current Playlist "
    ''' <summary>
    ''' Clears the current playlist, recalculates the size label from the list as it stands after
    ''' the clear, and hides the playlist controls.
    ''' </summary>
    Private Sub ResetPlaylist()
        ClearCurrentPlayList()
        ShowPlaylistSize()
        GetPanelView03.SetText(String.Empty)

        GetButton07.Visible = False
        GetCheckBox01.Visible = False

        GetButton06.Visible = False

        ToolStripPlaylistButton.Visible = False
        GetButtonTwo.Visible = False
    End Sub
#End Region

#Region " Override Tags "
    ''' <summary>
    ''' Edits one tag across the whole selection. The first selected row supplies the old value
    ''' shown in the override form, and the new value is applied to every selected row.
    ''' </summary>
    Private Sub EditSelectedTag()
        If GetSecondaryView.SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449022819), , Nothing)
            Exit Sub
        End If
        Dim frmOverride As New frmOverRideTags
        frmOverride.strTagType = StringResolver.ResolveString(-1449058162)
        frmOverride.strOldTagValue = GetSecondaryView.SelectedItems.Item(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView, StringResolver.ResolveString(-1449043763))).Text
        frmOverride.ShowDialog()

        ' The tag is only written when the form reports a save. Cancelling or closing it changes
        ' nothing.
        If frmOverride.booActionSave Then
            Me.Cursor = Cursors.WaitCursor
            ' The new value is wrapped in a one-element array because ApplyTagToSelected takes an
            ' array of values.
            Dim strValues(0) As String : strValues(0) = frmOverride.strNewTagValue
            ApplyTagToSelected(GetSecondaryView, StringResolver.ResolveString(-1449058162), strValues, StringResolver.ResolveString(-1449022119))
            Me.Cursor = Cursors.Arrow
        End If

    End Sub
#End Region

End Class
