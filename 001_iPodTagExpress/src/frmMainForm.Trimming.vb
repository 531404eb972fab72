' Reorders the selected rows of the secondary list view by a numeric column, and rewrites the
' title, artist and album cells of selected MP3 rows using options picked in a modal dialog. The
' two editing methods follow the same path: check the selection, show the options form, stop
' unless it reports proceed, then for each MP3 row push a copy onto stackUndo before changing its
' cells and marking its status column. Both then rebuild the undo stacks with the count of rows
' copied and relabel the undo button, using the form-level _hasChanges flag as the trigger. Late
' binding on Object rows and Object comparisons relies on Option Strict being off.
Option Strict Off
Imports System.Runtime.InteropServices
Imports iPodTagExpress.ID3

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected rows back into the list as one block starting at the first selected row's
    ''' old index, ordered ascending by the value in GetColumn16's column.
    ''' </summary>
    Private Sub SortSelectedTracks()

        ' Column 0 holds the numeric sort key and column 1 holds the ListViewItem itself, so key
        ' and row move together during the swaps.
        Dim tempStringArray(GetSecondaryView().SelectedItems.Count, 1) As Object
        Dim intFirstIndex As Integer
        ' Captured before any row is removed; rows above the selection keep their indexes, so this
        ' index still marks where the block starts after removal.
        intFirstIndex = GetSecondaryView().SelectedItems.Item(0).Index
        Dim intProcessCount As Integer = GetSecondaryView().SelectedItems.Count
        Dim i As Integer = 0
        Dim objTag As ListViewItem
        For Each objTag In GetSecondaryView().SelectedItems
            Try
                ' A blank or non-numeric cell makes CInt throw, so that row gets key 0 and sorts
                ' ahead of numbered rows.
                tempStringArray(i, 0) = CInt(objTag.SubItems(GetColumn16().Index).Text)
            Catch ex As Exception
                tempStringArray(i, 0) = 0
            End Try
            tempStringArray(i, 1) = objTag
            ' Rows leave the view here and return only through the Insert loop below, so an
            ' exception between the two would lose them.
            objTag.Remove()
            i += 1
        Next

        ' Bubble sort that swaps when the left key is smaller, leaving the array in descending key
        ' order; intProcessCount outer passes are enough for the list to settle.
        For a As Integer = 0 To intProcessCount - 1
            For c As Integer = 0 To intProcessCount - 1
                If tempStringArray(c, 0) < tempStringArray(c + 1, 0) Then
                    Dim one As Object = tempStringArray(c, 0)
                    Dim two As Object = tempStringArray(c, 1)
                    tempStringArray(c, 0) = tempStringArray(c + 1, 0)
                    tempStringArray(c, 1) = tempStringArray(c + 1, 1)
                    tempStringArray(c + 1, 0) = one
                    tempStringArray(c + 1, 1) = two
                End If
            Next
        Next
        ' Each insert at the same index pushes earlier inserts down, which reverses the descending
        ' array: keys 3,1,2 sort to 3,2,1, and inserting 3, then 2, then 1 at that index shows
        ' 1,2,3.
        For i = 0 To intProcessCount - 1
            GetSecondaryView().Items.Insert(intFirstIndex, tempStringArray(i, 1))
        Next

        ' Scrolls so the row just above the block is on top; when the block starts at index 0
        ' there is no such row, and the exception is ignored.
        Try
            GetSecondaryView().TopItem = GetSecondaryView().Items(intFirstIndex - 1)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs up to eleven search-and-replace rules from frmTrimmingOptions over the title, artist
    ''' and album cells of each selected MP3 row.
    ''' </summary>
    Private Sub ApplyReplaceOptions()
        If GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox("Please select a song from your list first", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim frmOptions As New frmTrimmingOptions
        frmOptions.IPodMode = True
        frmOptions.ShowDialog()
        ' Closing the dialog without confirming leaves every row untouched and pushes nothing onto
        ' the undo stack.
        If frmOptions.booProceedWithReplace = False Then Exit Sub

        Dim strTempNewTitle As String = String.Empty
        Dim strTempNewArtist As String = String.Empty
        Dim strTempNewAlbum As String = String.Empty
        Dim strTempNewGenre As String = String.Empty
        Dim strTempNewComment As String = String.Empty
        Dim strSearchValue As String = String.Empty
        ' Inclusive upper bound, so rule indexes 0 through 10 are checked, eleven in all.
        Dim intMaxReplace As Integer = 10
        Dim i As Integer
        Dim intItemCount As Integer
        If GetSecondaryView().SelectedItems.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            intItemCount = 0
            For Each objItem As Object In GetSecondaryView().SelectedItems

                With objItem
                    ' Rows whose file type cell differs from the MP3 resource string are skipped
                    ' completely: no undo copy, no count and no status change.
                    If .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "FileTypeHeader")).Text = ID3.My.Resources.ID3.Filetype_MP3 Then
                        intItemCount += 1
                        ' The copy is pushed before any cell changes, so undo restores the values
                        ' as they were before this pass.
                        ControlHelpers.PushItemCopy(stackUndo, objItem)
                        strTempNewTitle = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "TitleHeader")).Text)
                        strTempNewArtist = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "ArtistHeader")).Text)
                        strTempNewAlbum = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "AlbumHeader")).Text)
                        strTempNewComment = .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "CommentHeader")).Text
                        strTempNewGenre = .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "GenreHeader")).Text

                        Dim tempTitle As String = strTempNewTitle
                        Dim tempArtist As String = strTempNewArtist
                        Dim tempAlbum As String = strTempNewAlbum
                        Dim tempGenre As String = strTempNewGenre

                        ' Index 0 of arrReplaceInEnabled selects the title, 1 the artist and 2 the
                        ' album. Rules run in index order on the trimmed value, so a later rule
                        ' sees the output of earlier ones.
                        If frmOptions.arrReplaceInEnabled(0) Then
                            For i = 0 To intMaxReplace
                                If frmOptions.arrReplaceTypesEnabled(i) Then
                                    ' The search text comes from RepeatString, given the rule's
                                    ' type and quantity arrays. Each Replace swaps every
                                    ' occurrence of it for arrReplaceValues(i).
                                    strSearchValue = SharedState.SharedInstance.RepeatString(frmOptions.arrReplaceTypes(i), frmOptions.arrReplaceQty(i))
                                    tempTitle = tempTitle.Replace(strSearchValue, frmOptions.arrReplaceValues(i))
                                End If
                            Next i
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "TitleHeader")).Text = Trim$(tempTitle)
                        End If
                        If frmOptions.arrReplaceInEnabled(1) Then
                            For i = 0 To intMaxReplace
                                If frmOptions.arrReplaceTypesEnabled(i) Then
                                    strSearchValue = SharedState.SharedInstance.RepeatString(frmOptions.arrReplaceTypes(i), frmOptions.arrReplaceQty(i))
                                    tempArtist = tempArtist.Replace(strSearchValue, frmOptions.arrReplaceValues(i))
                                End If
                            Next i
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "ArtistHeader")).Text = Trim$(tempArtist)
                        End If
                        If frmOptions.arrReplaceInEnabled(2) Then
                            For i = 0 To intMaxReplace
                                If frmOptions.arrReplaceTypesEnabled(i) Then
                                    strSearchValue = SharedState.SharedInstance.RepeatString(frmOptions.arrReplaceTypes(i), frmOptions.arrReplaceQty(i))
                                    tempAlbum = tempAlbum.Replace(strSearchValue, frmOptions.arrReplaceValues(i))
                                End If
                            Next i
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "AlbumHeader")).Text = Trim$(tempAlbum)
                        End If
                        ' The status is set for every MP3 row that is reached, even when no target
                        ' field is enabled in the dialog.
                        .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "StatusHeader")).Text = My.Resources.General.Item_ConvertingStatus
                        _hasChanges = True
                    End If
                End With
                Application.DoEvents()
            Next
            If _hasChanges Then
                ' intItemCount matches the number of copies pushed in this pass. _hasChanges is a
                ' form field that is not cleared here, so an earlier edit can also lead to a
                ' rebuild.
                ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intItemCount)
                GetButton04().Text = My.Resources.iPod.Info_UndoTags
            End If
            Me.Cursor = Cursors.Arrow
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Strips artist or title text out of the other tag fields of each selected MP3 row with
    ''' TextHelpers.TextAfterMarker. It can also clean the results and rebuild an album value that
    ''' ends up empty.
    ''' </summary>
    Private Sub ApplyTrimArtistAlbumOptions()

        If GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox("Please select a song from your list first", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim booTrimExtra As Boolean
        If GetSecondaryView().SelectedItems.Count > 0 Then
            booTrimExtra = False
            Dim frmOptions As New frmTrimArtistAlbumFromTags
            frmOptions.IPodMode = True
            frmOptions.ShowDialog()
            ' Read before the proceed check, but it only matters when the user confirms.
            booTrimExtra = frmOptions.booTrimExtra
            If frmOptions.booProceedWithReplace = False Then Exit Sub

            Dim strTempSongTitle As String = String.Empty
            Dim strTempArtist As String = String.Empty
            Dim strTempAlbum As String = String.Empty
            Dim strTempGenre As String = String.Empty
            Dim strTempComment As String = String.Empty

            Dim strNewSongTitle As String = String.Empty
            Dim strNewArtist As String = String.Empty
            Dim strNewAlbum As String = String.Empty
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim intItemCount As Integer = 0

            For Each objItem As Object In GetSecondaryView().SelectedItems

                With objItem

                    If .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "FileTypeHeader")).Text = ID3.My.Resources.ID3.Filetype_MP3 Then
                        intItemCount += 1
                        ControlHelpers.PushItemCopy(stackUndo, objItem)
                        strTempSongTitle = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "TitleHeader")).Text)
                        strTempArtist = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "ArtistHeader")).Text)
                        strTempAlbum = Trim$(.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "AlbumHeader")).Text)
                        strTempGenre = .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "GenreHeader")).Text
                        strTempComment = .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "CommentHeader")).Text

                        ' The title is edited only when both title and artist are non-empty. The
                        ' title's enable flag is arrReplaceAlbum(0), and the artist is passed as
                        ' the second argument.
                        If frmOptions.arrReplaceInEnabled(0) And strTempSongTitle.Length > 0 And strTempArtist.Length > 0 Then
                            strNewSongTitle = strTempSongTitle
                            If frmOptions.arrReplaceAlbum(0) Then strNewSongTitle = TextHelpers.TextAfterMarker(strTempSongTitle, strTempArtist)
                            If booTrimExtra Then strNewSongTitle = TextHelpers.CleanText(strNewSongTitle, False)
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "TitleHeader")).Text = Trim$(strNewSongTitle)
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "StatusHeader")).Text = My.Resources.General.Item_ConvertingStatus
                            _hasChanges = True
                        End If
                        ' This mirrors the title step: the artist's enable flag is
                        ' arrReplaceArtist(1), and the original title is passed as the second
                        ' argument.
                        If frmOptions.arrReplaceInEnabled(1) And strTempArtist.Length > 0 And strTempSongTitle.Length > 0 Then
                            strNewArtist = strTempArtist
                            If frmOptions.arrReplaceArtist(1) Then strNewArtist = TextHelpers.TextAfterMarker(strTempArtist, strTempSongTitle)
                            If booTrimExtra Then strNewArtist = TextHelpers.CleanText(strNewArtist, False)
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "ArtistHeader")).Text = Trim$(strNewArtist)
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "StatusHeader")).Text = My.Resources.General.Item_ConvertingStatus
                            _hasChanges = True
                        End If
                        ' Starts from the original album so each later step can tell whether the
                        ' value got shorter.
                        strNewAlbum = strTempAlbum
                        If frmOptions.arrReplaceInEnabled(2) And strTempAlbum.Length > 0 Then
                            Dim booExtraInfoTrimmed As Boolean = False
                            ' The first album pass uses the song title. booExtraInfoTrimmed
                            ' records whether the result is shorter than the original album.
                            If frmOptions.arrReplaceArtist(2) And strTempSongTitle.Length > 0 Then
                                strNewAlbum = TextHelpers.TextAfterMarker(strTempAlbum, strTempSongTitle)
                                If Len(strNewAlbum) < Len(strTempAlbum) Then booExtraInfoTrimmed = True
                            End If
                            If frmOptions.arrReplaceAlbum(2) And strTempArtist.Length > 0 Then
                                ' An empty result from the title pass is treated as no result, so
                                ' the artist pass runs on the original album. Otherwise it chains
                                ' on the title pass output.
                                If Len(strNewAlbum) = 0 Then
                                    strNewAlbum = TextHelpers.TextAfterMarker(strTempAlbum, strTempArtist)
                                Else
                                    strNewAlbum = TextHelpers.TextAfterMarker(strNewAlbum, strTempArtist)
                                End If
                                If Len(strNewAlbum) < Len(strTempAlbum) Then booExtraInfoTrimmed = True
                            End If
                            ' Extra cleaning runs only when the user asked for it and one of the
                            ' passes actually shortened the album.
                            If booTrimExtra And booExtraInfoTrimmed Then strNewAlbum = TextHelpers.CleanText(strNewAlbum, False)
                            ' Falls back when the album is empty after CleanText with True. The
                            ' ASCII 48–57 digits of the original album are kept, then the date
                            ' delimiter and the artist are added: an album of "Live 1999" gives
                            ' "1999", the delimiter, then the artist. With no digits, the album
                            ' becomes just the artist.
                            If Len(TextHelpers.CleanText(strNewAlbum, True)) = 0 Then
                                strNewAlbum = strTempArtist
                                Dim strExtraNumericInfo As String = String.Empty
                                For i As Integer = 1 To Len(strTempAlbum)
                                    If Asc(Mid$(strTempAlbum, i, 1)) > 47 And Asc(Mid$(strTempAlbum, i, 1)) < 58 Then strExtraNumericInfo &= Mid$(strTempAlbum, i, 1)
                                Next i
                                strNewAlbum = strExtraNumericInfo & IIf(Len(strExtraNumericInfo) > 0, My.Resources.General.DateDelimeter, String.Empty) & strTempArtist
                            End If
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "AlbumHeader")).Text = Trim$(strNewAlbum)
                            .SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), "StatusHeader")).Text = My.Resources.General.Item_ConvertingStatus
                            _hasChanges = True
                        End If
                    End If
                End With
                Application.DoEvents()
            Next
            ' _hasChanges is set only by a field that was actually edited. intItemCount still
            ' counts every MP3 row copied, including rows where no field changed.
            If _hasChanges Then
                ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intItemCount)
                GetButton04().Text = My.Resources.iPod.Info_UndoTags
            End If
            Me.Cursor = Cursors.Arrow
            Application.DoEvents()
        End If

    End Sub


End Class
