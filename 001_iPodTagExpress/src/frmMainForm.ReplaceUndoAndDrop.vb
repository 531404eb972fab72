' Edits rows of the secondary list view in place and keeps an undo history for those edits. It
' also handles dragging tracks onto playlist rows, and starts or cancels a background job over the
' checked rows. ApplyCustomReplace and StripTrackNumbers follow one pattern: for each selected row
' that passes a column test, they push a copy onto stackUndo, rewrite cells through late-bound
' CallByName calls, set a marker cell, and then pass the modified count to
' ControlHelpers.RebuildStacks. UndoLastChange reads that history backwards, popping a count from
' stackUndoElements and then that many row copies from stackUndo. _hasChanges is shared: the edit
' methods set it, and UndoLastChange clears it once no counts remain.
Imports System.ComponentModel

Partial Public Class frmMainForm
    Inherits Form

#Region "Global variables"

#End Region

#Region "miscellaneous"

#Region "Custom search and replace"
    ''' <summary>
    ''' Runs the replace options chosen in frmCustomStringReplace over up to three cells of each
    ''' qualifying selected row, and records each touched row for undo first.
    ''' </summary>
    Private Sub ApplyCustomReplace()

        ' With nothing selected the method shows a message and returns before the dialog opens, so
        ' no state changes.
        If GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621))
            Exit Sub
        End If

        Dim frmCustomStringReplace As New frmCustomStringReplace
        ' IPodMode is set before ShowDialog so the dialog already has it when it opens. ShowDialog
        ' blocks until the user closes the dialog.
        frmCustomStringReplace.IPodMode = True
        frmCustomStringReplace.ShowDialog()
        Application.DoEvents()

        If frmCustomStringReplace.booProceedWithReplace = False Then Exit Sub

        ' An empty search value stops here, because String.Replace throws an ArgumentException
        ' when the value to replace is empty.
        If frmCustomStringReplace.strValueToReplace.Length = 0 Then Exit Sub

        Dim strTrack As String = String.Empty
        Dim strArtist As String = String.Empty
        Dim strAlbum As String = String.Empty
        Dim strGenre As String = String.Empty
        Dim strComment As String = String.Empty

        Dim strTrackNew As String = String.Empty
        Dim strArtistNew As String = String.Empty
        Dim strAlbumNew As String = String.Empty
        Dim strGenreNew As String = String.Empty
        Dim strCommentNew As String = String.Empty
        Dim strYearNew As String = String.Empty
        ' DoEvents lets the wait cursor paint before the row loop starts.
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim intActualModifications As Integer = 0

        For Each objItem In GetSecondaryView().SelectedItems
            ' Each cell access is late-bound. The inner CallByName fetches a member of the item
            ' indexed by the column position that FindColumnIndexByTag finds for a tag, and the
            ' outer one reads that result's named property. Only rows whose tested cell equals the
            ' resolved string are processed; all other selected rows are skipped and not counted.
            If CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043166))),
                    StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449045042) Then

                ' intActualModifications counts rows that passed the test, whether or not any text
                ' actually changed. It must equal the number of copies pushed onto stackUndo.
                intActualModifications += 1

                ' The copy is pushed before any cell is written, so undo restores the values as
                ' they were before this run.
                ControlHelpers.PushItemCopy(stackUndo, objItem)

                strAlbum = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043745))),
                    StringResolver.ResolveString(-1449051060), CallType.Get))
                strArtist = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043200))),
                    StringResolver.ResolveString(-1449051060), CallType.Get))
                strGenre = SharedState.SharedInstance.ResolveGenre(strArtist)
                strTrack = Trim(CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))),
                    StringResolver.ResolveString(-1449051060), CallType.Get)))
                strYearNew = Trim(CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))),
                    StringResolver.ResolveString(-1449051060), CallType.Get)))
                strComment = Trim(CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))),
                    StringResolver.ResolveString(-1449051060), CallType.Get)))


                ' arrReplaceInEnabled(0), (1) and (2) choose which cells are rewritten, and empty
                ' cells are skipped. String.Replace is case-sensitive and replaces every
                ' occurrence. For example, replacing "-" with " " in "a-b-c" gives "a b c", which
                ' is then trimmed before it is written with CallType.Let.
                If frmCustomStringReplace.arrReplaceInEnabled(0) And strTrack.Length > 0 Then
                    strTrackNew = strTrack.Replace(frmCustomStringReplace.strValueToReplace, frmCustomStringReplace.strReplaceValue)
                    CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                        SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))),
                        StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strTrackNew))
                End If

                ' Index 1 controls the cell read into strYearNew. The result passes through
                ' strAlbumNew and is written back to the same column tag it was read from.
                If frmCustomStringReplace.arrReplaceInEnabled(1) And strYearNew.Length > 0 Then
                    strAlbumNew = strYearNew.Replace(frmCustomStringReplace.strValueToReplace, frmCustomStringReplace.strReplaceValue)
                    CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                        SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))),
                        StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strAlbumNew))
                End If

                If frmCustomStringReplace.arrReplaceInEnabled(2) And strComment.Length > 0 Then
                    strCommentNew = strComment.Replace(frmCustomStringReplace.strValueToReplace, frmCustomStringReplace.strReplaceValue)
                    CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                        SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))),
                        StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strCommentNew))
                End If

                ' The marker cell is set on every processed row, even when no flag was enabled or
                ' nothing matched.
                CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043718))),
                    StringResolver.ResolveString(-1449051060), CallType.Let, StringResolver.ResolveString(-1449022119))

                _hasChanges = True
            End If
            Application.DoEvents()
        Next

        If _hasChanges Then
            ' The count goes to RebuildStacks together with both stacks. UndoLastChange later pops
            ' one count and then that many copies, so the two stacks must stay in step.
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intActualModifications)
            GetButton04().Text = StringResolver.ResolveString(-1449041536)

        End If

        Cursor = Cursors.Arrow
        Application.DoEvents()


    End Sub
#End Region

#Region "Trim slashes"
    ''' <summary>
    ''' Removes leading and trailing digits, plus any of four resolved separator characters next to
    ''' them, from one cell of each qualifying selected row. It keeps the same undo and marker
    ''' pattern as ApplyCustomReplace.
    ''' </summary>
    Private Sub StripTrackNumbers()

        If GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621))
            Exit Sub
        End If


        Cursor = Cursors.WaitCursor

        Dim strArtist As String = String.Empty
        Dim strArtistNew As String = String.Empty

        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim intActualModifications As Integer = 0

        For Each objItem In GetSecondaryView().SelectedItems
            If CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043166))),
                    StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449045042) Then

                intActualModifications += 1

                ControlHelpers.PushItemCopy(stackUndo, objItem)

                ' Reads the same column tag that ApplyCustomReplace reads into strComment.
                strArtist = Trim(CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))),
                    StringResolver.ResolveString(-1449051060), CallType.Get)))
                ' strArtistNew starts empty, so a cell made only of digits, or an empty cell, ends
                ' up empty.
                strArtistNew = String.Empty
                Dim intIndexCounter1 As Integer
                ' The forward scan skips ASCII codes 48 to 57 (the digits 0 to 9) and stops at the
                ' first other character. For "07abc", positions 1 and 2 are digits, and at
                ' position 3 Right("07abc", 5 - 2) gives "abc".
                For intIndexCounter1 = 1 To Len(strArtist)
                    If Asc(Mid(strArtist, intIndexCounter1, 1)) > 47 And Asc(Mid(strArtist, intIndexCounter1, 1)) < 58 Then
                        Continue For
                    End If

                    strArtistNew = Strings.Right(strArtist, Len(strArtist) - (intIndexCounter1 - 1))
                    For intIndexCounter2 As Integer = 1 To Len(strArtistNew)
                        ' After the leading digits, any run of the four resolved characters is
                        ' skipped. The text from the first other character onward is trimmed and
                        ' kept. If every remaining character matches one of the four, the
                        ' untrimmed tail is kept.
                        If Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065502) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449062776) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065736) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065619) Then Continue For

                        strArtistNew = Trim(Strings.Right(strArtistNew, Len(strArtistNew) - (intIndexCounter2 - 1)))
                        Exit For
                    Next intIndexCounter2

                    ' Only the first non-digit position is handled, so digits that appear later in
                    ' the text are left alone by this pass.
                    Exit For
                Next intIndexCounter1


                ' The backward pass mirrors the forward one. For "abc12", positions 5 and 4 are
                ' digits, and at position 3 Left("abc12", 3) gives "abc". Any of the four resolved
                ' characters just before that point are then cut off too.
                For intIndexCounter1 = Len(strArtistNew) To 1 Step -1
                    If Asc(Mid(strArtistNew, intIndexCounter1, 1)) > 47 And Asc(Mid(strArtistNew, intIndexCounter1, 1)) < 58 Then
                        Continue For
                    End If

                    strArtistNew = Strings.Left(strArtistNew, intIndexCounter1)
                    For intIndexCounter2 As Integer = Len(strArtistNew) To 1 Step -1
                        If Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065502) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449062776) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065736) Or _
                        Mid(strArtistNew, intIndexCounter2, 1) = StringResolver.ResolveString(-1449065619) Then Continue For

                        strArtistNew = Trim(Strings.Left(strArtistNew, intIndexCounter2))
                        Exit For
                    Next intIndexCounter2

                    Exit For
                Next intIndexCounter1

                ' The result is trimmed again before being written back, and the marker cell is
                ' set as in ApplyCustomReplace.
                CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))),
                    StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strArtistNew))
                CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get,
                    SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043718))),
                    StringResolver.ResolveString(-1449051060), CallType.Let, StringResolver.ResolveString(-1449022119))

                _hasChanges = True
            End If
            Application.DoEvents()
        Next

        If _hasChanges Then
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intActualModifications)
            GetButton04().Text = StringResolver.ResolveString(-1449041536)

        End If

        Cursor = Cursors.Arrow
        Application.DoEvents()

    End Sub
#End Region

#Region "UNDO for iPOD tab"
    ''' <summary>
    ''' Reverts the most recent recorded edit batch by writing the stored copies back into the live
    ''' rows, column by column.
    ''' </summary>
    Private Sub UndoLastChange()
        Dim intUndoElementsCount As Integer

        ' An empty history means there is nothing to undo, and the method returns without touching
        ' the view.
        If stackUndoElements.Count = 0 Then Exit Sub

        intUndoElementsCount = stackUndoElements.Pop

        ' The wait cursor is only shown for batches larger than 10 rows, and it is restored under
        ' the same test.
        If intUndoElementsCount > 10 Then Cursor = Cursors.WaitCursor

        GetMainStatusBar().Text = StringResolver.ResolveString(-1449017516)
        Application.DoEvents()
        ' BeginUpdate and EndUpdate hold back repainting while many cells are written, and must
        ' stay paired.
        GetSecondaryView().BeginUpdate()
        For intIndexCounter1 As Integer = 1 To intUndoElementsCount
            Dim itemUndo As New ListViewItem
            ' The freshly created ListViewItem is replaced straight away by the popped copy.
            ' Copies come off in reverse push order.
            itemUndo = stackUndo.Pop
            For intIndexCounter2 As Integer = 0 To GetSecondaryView().Columns.Count - 1
                ' The live row is found by looking up itemUndo.Tag through a resolved member of
                ' Items, and every column's cell is then set from the copy. This needs the tag to
                ' still identify a row, and the copy to have at least as many subitems as the view
                ' has columns.
                CallByName(CallByName(CallByName(GetSecondaryView().Items, StringResolver.ResolveString(-1449017526), CallType.Get, itemUndo.Tag),
                    StringResolver.ResolveString(-1449022122), CallType.Get, intIndexCounter2),
                    StringResolver.ResolveString(-1449051060), CallType.Let, itemUndo.SubItems(intIndexCounter2).Text)
            Next intIndexCounter2
        Next intIndexCounter1
        GetSecondaryView().EndUpdate()
        GetMainStatusBar().Text = StringResolver.ResolveString(-1449017551)
        Application.DoEvents()

        If intUndoElementsCount > 10 Then Cursor = Cursors.Arrow

        ' Once no batch counts remain, the menu item is disabled, _hasChanges is cleared, and the
        ' button text is reset.
        If stackUndoElements.Count = 0 Then
            GetMenuItem25().Enabled = False
            _hasChanges = False
            GetButton04().Text = StringResolver.ResolveString(-1449022230)
        End If
    End Sub
#End Region

#Region "drag and drop tracks to playlists"

    ''' <summary>
    ''' Selects the first item in GetPlaylistView whose Text equals the given label. It does nothing
    ''' when no item matches.
    ''' </summary>
    Public Sub ListViewFocusItem(ByVal lvListView As ListView, ByVal p_strItemLabelToFocus As String)
        Dim objItemFound As ListViewItem
        For Each objItemFound In GetPlaylistView().Items
            If objItemFound.Text = p_strItemLabelToFocus Then
                objItemFound.Selected = True
                Exit For
            End If
        Next
    End Sub

    Public Sub ListViewPlayLists_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' Only text data is offered the Move effect. Any other data leaves e.Effect unchanged.
        If e.Data.GetDataPresent(DataFormats.Text) Then e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' e.X and e.Y are screen coordinates, so they are converted with PointToClient before the hit
    ''' test. The playlist row under the cursor is selected as feedback, and empty space is ignored.
    ''' </summary>
    Public Sub ListViewPlayLists_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Dim objListView As ListView = GetPlaylistView()

        Dim objPoint1 As New Point(e.X, e.Y)

        Dim objPoint2 As Point = objListView.PointToClient(objPoint1)

        Dim objItem As ListViewItem = GetPlaylistView().GetItemAt(objPoint2.X, objPoint2.Y)

        If objItem Is Nothing Then Exit Sub
        objItem.Selected = True
    End Sub

    ''' <summary>
    ''' Finds the playlist row under the drop point the same way DragOver does, then adds tracks to
    ''' it. Which add method runs depends on the selected tab.
    ''' </summary>
    Private Sub HandlePlaylistDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim objListView As ListView = GetPlaylistView()

        Dim objPoint1 As New Point(e.X, e.Y)

        Dim objPoint2 As Point = objListView.PointToClient(objPoint1)

        Dim objItem As ListViewItem = GetPlaylistView().GetItemAt(objPoint2.X, objPoint2.Y)

        If objItem Is Nothing Then Exit Sub
        objItem.Selected = True
        ' If neither tab is selected, no tracks are added, but the row is still tagged and the
        ' rest still runs.
        If GetMainTabControl().SelectedTab Is GetMainTabPage() Then
            AddSelectedTracksToPlaylist(objItem.Text)
        ElseIf GetMainTabControl().SelectedTab Is GetTabPage02() Then
            AddSelectedTracksFromViewToPlaylist(objItem.Text)
        End If
        ' The Tag is set to True on the target playlist row after tracks are added to it.
        objItem.Tag = True

        ' The index of the last selected track is taken before deselecting. After the focus moves,
        ' that row is reselected so the user keeps their place. With no row selected there is none.
        If GetSecondaryView().SelectedItems.Count = 0 Then
            GetButton03().Visible = True
            Exit Sub
        End If
        ' The last entry in SelectedItems gives the row index that is reselected below.
        Dim intLastCheckedTrackCount As Integer = GetSecondaryView().SelectedItems(GetSecondaryView().SelectedItems.Count - 1).Index
        For Each objitemFound As ListViewItem In GetSecondaryView().SelectedItems
            objitemFound.Selected = False
        Next

        ' Focus moves to the playlist view and then back to the secondary view. DoEvents in
        ' between lets the first focus change be processed. SelectedItems(0) relies on the drop
        ' target having been selected above.
        GetPlaylistView().Focus()
        GetPlaylistView().SelectedItems(0).Focused = True
        Application.DoEvents()
        GetSecondaryView().Focus()
        GetSecondaryView().Items(intLastCheckedTrackCount).Selected = True
        GetSecondaryView().Items(intLastCheckedTrackCount).Focused = True
        GetButton03().Visible = True
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Marks m_strCurrentPlaylist and then saves and syncs it, showing GetButton03 before the save
    ''' starts.
    ''' </summary>
    Private Sub ReloadPlaylist(ByVal strPlaylistNameToSave As String)
        SetPlayListMarked(m_strCurrentPlaylist, True)

        GetButton03().Visible = True

        SaveAndSyncPlayList(m_strCurrentPlaylist, True)
    End Sub
#End Region

#Region "START Custom search and replace"
    ''' <summary>
    ''' Two-state handler keyed on GetButtonThree's text. The first state starts the background job
    ''' over the checked rows, and the second asks the user to confirm and then requests
    ''' cancellation.
    ''' </summary>
    Private Sub OnActionButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetButtonThree().Text = StringResolver.ResolveString(-1449033010) Then
            ' At least one checked row is required. Without one, a message is shown and nothing
            ' changes.
            If GetSecondaryView().CheckedItems.Count = 0 Then
                MsgBox(StringResolver.ResolveString(-1449017558))
                Exit Sub
            End If

            GetMainTabControl().TabPages.Remove(GetMainTabPage())
            GetMainTabControl().TabPages.Remove(GetTabPage02())
            ' The button text is switched before the worker starts, so the next click takes the
            ' cancel branch instead of calling RunWorkerAsync again, which throws while the worker
            ' is busy.
            GetButtonThree().Text = StringResolver.ResolveString(-1449065177)

            GetButtonFour().Visible = False

            GetLabelFour().BackColor = Color.PaleGreen
            GetLabelThree().BackColor = Color.Salmon

            _renamedCount = 0
            _changedCount = 0
            _copyCount = 0
            ' Checked rows are cloned into _clonedItems only when that collection is empty, so a
            ' second run keeps the first run's clones.
            Dim booFirstTimeThrough As Boolean = _clonedItems.Count = 0
            Dim intArtistsPresent As Integer = 0
            For Each objListViewItem As ListViewItem In GetSecondaryView().CheckedItems

                If booFirstTimeThrough Then
                    Dim objNewListViewTrackItem As New ListViewItem
                    objNewListViewTrackItem = CType(objListViewItem.Clone, ListViewItem)
                    _clonedItems.Add(objNewListViewTrackItem, Nothing, Nothing, Nothing)
                End If

                ' The progress maximum is the number of checked rows whose GetColumn12 cell equals
                ' either of two resolved strings, not the number of checked rows. For example, 5
                ' checked rows of which 3 match gives a maximum of 3.
                If objListViewItem.SubItems(GetColumn12().Index).Text = StringResolver.ResolveString(-1449020121) Or objListViewItem.SubItems(GetColumn12().Index).Text = StringResolver.ResolveString(-1449018283) Then intArtistsPresent += 1
            Next

            GetLabelFour().Visible = True
            GetLabelThree().Visible = True

            GetCurrentProgressBar().SetValue(0)
            GetCurrentProgressBar().SetMaximum(intArtistsPresent)
            GetCurrentProgressBar().Visible = True
            GetLabelTwo().Visible = True

            GetStatusLabel().Visible = True
            GetLabelTwo().Text = StringResolver.ResolveString(-1449030027)
            GetStatusLabel().Text = String.Empty
            Application.DoEvents()
            ' InitBackgroundWorker has to run before RunWorkerAsync so that _bgWorker is set.
            InitBackgroundWorker()
            _bgWorker.RunWorkerAsync()

        ElseIf GetButtonThree().Text = StringResolver.ResolveString(-1449065177) Then
            ' _isLookupPaused is True only while the confirmation prompt is open.
            _isLookupPaused = True
            Dim dlgbtnResults As DialogResult = MsgBox(StringResolver.ResolveString(-1449018297), MsgBoxStyle.OkCancel, StringResolver.ResolveString(-1449018337))
            If dlgbtnResults = DialogResult.OK Then
                ' _cancelRequested is set even when the worker has already finished. CancelAsync
                ' only requests cancellation, and the running work has to notice it.
                _cancelRequested = True
                ' The Nothing and IsBusy checks keep CancelAsync from being called when there is
                ' no worker or it is not running.
                If Not (_bgWorker Is Nothing) Then
                    If _bgWorker.IsBusy Then
                        GetLabelTwo().Text = StringResolver.ResolveString(-1449017867)
                        _bgWorker.CancelAsync()
                    End If
                End If
            End If
            _isLookupPaused = False


        End If

    End Sub
#End Region

#End Region

End Class
