' Fills the secondary list view with the device's tracks and writes edits made in that list back
' to the track records. PopulateTrackList walks the device track collection once, tests each track
' against the chosen filter, and then either collects distinct genres into _genres for the
' selection combo box or hands the track to AddTrackRow, which inserts a gray group header
' whenever the grouping value changes and then a data row. ApplyListEdits later reads those rows
' back, matches each to its track through the id stored in GetColumn23, and copies changed cells
' onto the track, logging failures to a file. The field _artworkPaths carries the current group
' values from the population loop into AddTrackRow.
Imports SharePodLib

Partial Public Class frmMainForm
    Inherits Form

    ''' <summary>
    ''' The genre-collection pass only gathers genres and skips the status bar and progress bar.
    ''' byInitial affects only the artist filter, where it switches from substring matching to
    ''' first-letter matching.
    ''' </summary>
    Private Sub PopulateTrackList(ByVal filterType As String, ByVal filterText As String, ByVal byInitial As Boolean)

        ' Redraw is switched off here and back on only at the very end, after the combo box and
        ' status bar are updated.
        Me.GetSecondaryView().SetRedraw(False)

        ' lastArtist, lastAlbum and lastGenre hold the previous added track's group values.
        ' Because they start empty, the first matching track opens a header unless its own group
        ' value is empty too.
        Dim genreCount As Integer = 0, lastArtist As String = String.Empty, lastAlbum As String = String.Empty, lastGenre As String = String.Empty, matchCount As Integer = 0, matched As Boolean = False
        Dim statusText As String = IIf(Len(filterText) > 0, StringResolver.ResolveString(-1449019998) & filterText & StringResolver.ResolveString(-1449023310), StringResolver.ResolveString(-1449020001))

        If Not filterType = StringResolver.ResolveString(-1449019948) Then

            Me.GetMainStatusBar().Text = statusText
            Me.GetProgressBar01().Visible = True

            Application.DoEvents()
            ' The maximum is the total track count, but Value advances only on matches, so with a
            ' narrow filter the bar stops short of full.
            Me.GetProgressBar01().Maximum = DeviceState.GetIPod().Tracks.Count

        End If
        If Not _clonedItems.Count = 0 Then _clonedItems.Clear()
        ' ReDim to -1 gives a zero-length array, so the duplicate search below has nothing to scan
        ' at first and genreCount 0 is the first free slot.
        If filterType = StringResolver.ResolveString(-1449019948) Then ReDim _genres(-1)

        Me.GetSecondaryView().SuspendLayout()
        Me.GetSecondaryView().BeginUpdate()

        Dim shownCount As Integer = 0

        ' Grouping compares each track only with the one added before it, so headers follow the
        ' order of the device collection. A group whose tracks are not consecutive gets one header
        ' per run.
        For Each track As Parsers.iTunesDB.Track In DeviceState.GetIPod().Tracks

            matched = False

            Select Case filterType
                ' Both of these filter values accept every track; the first one is the
                ' genre-collection pass.
                Case StringResolver.ResolveString(-1449019948)

                    matched = True
                Case StringResolver.ResolveString(-1449020048)

                    matched = True
                Case StringResolver.ResolveString(-1449058162)

                    If byInitial Then

                        ' One resolved filter text selects artists that start with a digit,
                        ' because Asc codes 48 to 57 are the ASCII characters 0 through 9.
                        If filterText = StringResolver.ResolveString(-1449035939) Then
                            If Len(track.Artist) > 0 Then
                                If Asc(Strings.Left(track.Artist, 1)) > 47 And Asc(Strings.Left(track.Artist, 1)) < 58 Then matched = True
                            End If
                        ElseIf LCase(Strings.Left(track.Artist, 4)) = StringResolver.ResolveString(-1449020057) Then
                            ' After a four-character prefix equal to the resolved string, the
                            ' initial is taken from the fifth character, so that prefix is skipped
                            ' when matching by first letter.
                            If LCase(Strings.Mid(track.Artist, 5, 1)) = LCase(Strings.Left(filterText, 1)) Then
                                matched = True
                            End If
                        ElseIf LCase(Strings.Left(track.Artist, 1)) = LCase(Strings.Left(filterText, 1)) Then

                            matched = True
                        End If


                    Else

                        ' This is a case-insensitive substring search, where Mid takes
                        ' Len(filterText) characters from each start position. For artist "Abba"
                        ' and filter "BB", j=1 gives "ab" and j=2 gives "bb", which matches. An
                        ' empty filter matches any non-empty artist, and an empty artist never
                        ' matches because the loop does not run.
                        For j As Integer = 1 To Len(track.Artist)

                            If LCase(Mid(track.Artist, j, Len(filterText))) = LCase(filterText) Then
                                matched = True
                                Exit For
                            End If

                        Next

                    End If

                Case StringResolver.ResolveString(-1449058189)

                    For j As Integer = 1 To Len(track.Album)
                        If LCase(Mid(track.Album, j, Len(filterText))) = LCase(filterText) Then
                            matched = True
                            Exit For
                        End If
                    Next

                Case StringResolver.ResolveString(-1449062998)

                    For j As Integer = 1 To Len(track.Title)
                        If LCase(Mid(track.Title, j, Len(filterText))) = LCase(filterText) Then
                            matched = True
                            Exit For
                        End If
                    Next
                Case StringResolver.ResolveString(-1449063158)

                    ' This resolved value, which is also the first combo box entry added after the
                    ' genre pass, accepts all genres. Otherwise the genre must start with the
                    ' filter text, ignoring case.
                    If filterText = StringResolver.ResolveString(-1449020054) Then
                        matched = True
                    Else
                        If Strings.Left(LCase(track.Genre), Len(filterText)) = LCase(filterText) Then
                            matched = True
                        End If
                    End If

                ' Searches the artist, then the album, title and genre, stopping at the first
                ' field that contains the filter text.
                Case StringResolver.ResolveString(-1449040608)

                    For j As Integer = 1 To Len(track.Artist)
                        If LCase(Mid(track.Artist, j, Len(filterText))) = LCase(filterText) Then
                            matched = True
                            Exit For
                        End If
                    Next

                    If Not matched Then

                        For j As Integer = 1 To Len(track.Album)
                            If LCase(Mid(track.Album, j, Len(filterText))) = LCase(filterText) Then
                                matched = True
                                Exit For
                            End If
                        Next

                        If Not matched Then

                            For j As Integer = 1 To Len(track.Title)
                                If LCase(Mid(track.Title, j, Len(filterText))) = LCase(filterText) Then
                                    matched = True
                                    Exit For
                                End If
                            Next

                            If Not matched Then

                                For j As Integer = 1 To Len(track.Genre)
                                    If LCase(Mid(track.Genre, j, Len(filterText))) = LCase(filterText) Then
                                        matched = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End If
                    End If

            End Select

            If matched Then

                If filterType = StringResolver.ResolveString(-1449019948) Then
                    Dim found As Boolean = False
                    ' _genres starts empty on each genre pass. The comparison is
                    ' trimmed but case-sensitive, so genres that differ only in case are kept as
                    ' separate entries.
                    For j As Integer = 0 To _genres.Length - 1
                        If Trim(track.Genre) = Trim(_genres(j)) Then
                            found = True
                            Exit For
                        End If
                    Next

                    If Not found Then
                        ' ReDim Preserve grows the array by one slot for each new genre. After
                        ' three distinct genres, _genres holds indexes 0 to 2 and genreCount is 3.
                        ReDim Preserve _genres(genreCount)
                        _genres(genreCount) = Trim(track.Genre)
                        genreCount += 1
                    End If
                Else

                    shownCount += 1


                    Select Case _groupMode

                        Case StringResolver.ResolveString(-1449042837)

                            ' _artworkPaths is resized to the number of group values and passed to
                            ' AddTrackRow, which joins them into the group key and shows them in
                            ' header rows.
                            ReDim Preserve _artworkPaths(1)
                            _artworkPaths(0) = track.Artist
                            _artworkPaths(1) = track.Album

                            ' The condition reduces to "artist changed or album changed". With a
                            ' previous track of (X, Y) and this track as (Z, Y), the artist
                            ' differs while the album is the same, so a Z/Y header is added before
                            ' the row.
                            If (track.Artist <> lastArtist AndAlso lastAlbum = track.Album) Or Not lastAlbum = track.Album Then

                                lastArtist = track.Artist
                                lastAlbum = track.Album

                                ' A header is always followed by the row of the track that opened
                                ' it.
                                Me.AddTrackRow(True, _artworkPaths, track)
                                Me.AddTrackRow(False, _artworkPaths, track)

                            Else

                                Me.AddTrackRow(False, _artworkPaths, track)

                            End If

                        Case StringResolver.ResolveString(-1449058162)

                            ReDim Preserve _artworkPaths(0)
                            _artworkPaths(0) = track.Artist

                            If track.Artist <> lastArtist Then

                                lastArtist = track.Artist
                                Me.AddTrackRow(True, _artworkPaths, track)
                                Me.AddTrackRow(False, _artworkPaths, track)

                            Else

                                Me.AddTrackRow(False, _artworkPaths, track)

                            End If

                        Case StringResolver.ResolveString(-1449063158)

                            ReDim Preserve _artworkPaths(0)
                            _artworkPaths(0) = track.Genre
                            If lastGenre <> track.Genre Then

                                lastGenre = track.Genre
                                Me.AddTrackRow(True, _artworkPaths, track)
                                Me.AddTrackRow(False, _artworkPaths, track)
                            Else
                                Me.AddTrackRow(False, _artworkPaths, track)
                            End If
                        Case StringResolver.ResolveString(-1449042788)

                            ' This mode adds no header, and _artworkPaths is passed with whatever
                            ' length and contents earlier grouped tracks left in it.
                            Me.AddTrackRow(False, _artworkPaths, track)

                    End Select

                End If

                matchCount += 1

                ' Since matchCount never exceeds the track count, matchCount - 1 stays below
                ' Maximum.
                If Not filterType = StringResolver.ResolveString(-1449019948) Then Me.GetProgressBar01().Value = matchCount - 1      'No idea why '-1' only works properly...

            End If

        Next

        Me.GetSecondaryView().EndUpdate()
        Me.GetSecondaryView().ResumeLayout()

        If filterType = StringResolver.ResolveString(-1449019948) Then

            Me.GetSelectionComboBox().Items.Clear()
            Me.GetSelectionComboBox().Items.Add(StringResolver.ResolveString(-1449020054))

            ' Sorting happens after the sentinel entry is added, so that entry stays first. Genres
            ' are displayed in proper case, while _genres keeps the trimmed original text.
            Array.Sort(_genres)

            For Each genre As String In _genres
                Me.GetSelectionComboBox().Items.Add(StrConv(genre, VbStrConv.ProperCase))
            Next

        End If

        If Not filterType = StringResolver.ResolveString(-1449019948) Then

            Me.GetProgressBar01().Visible = False
            ' The status shows the number of matches against the size of the whole library.
            Me.GetMainStatusBar().Text = StringResolver.ResolveString(-1449020069) & matchCount.ToString & StringResolver.ResolveString(-1449020083) & DeviceState.GetIPod().Tracks.Count.ToString

        End If

        Me.GetSecondaryView().SetRedraw(True)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Always returns True. groupValues supplies the group key and, for headers, the artist and
    ''' album display cells.
    ''' </summary>
    Private Function AddTrackRow(ByVal isHeader As Boolean, ByVal groupValues() As String, ByVal track As Parsers.iTunesDB.Track) As Boolean

        ' values has 15 slots, one per list column, addressed by each column's Index rather than
        ' by position, so those indexes must stay within 0 to 14.
        Dim values(14) As Object, groupKey As String = String.Empty

        For i As Integer = 0 To groupValues.Length - 1
            ' Each group value is followed by a resolved separator, so the values ("X","Y")
            ' produce X, separator, Y, separator.
            groupKey &= groupValues(i) & StringResolver.ResolveString(-1449065364)
        Next

        values(Me.GetColumn09().Index) = groupKey
        ' Data rows carry this marker, while headers get a different one below. ApplyListEdits
        ' edits only rows whose marker cell holds this value.
        values(Me.GetColumn10().Index) = StringResolver.ResolveString(-1449045042)
        values(Me.GetColumn11().Index) = track.FilePath
        values(Me.GetColumn12().Index) = StringResolver.ResolveString(-1449020121)
        values(Me.GetColumn13().Index) = String.Empty
        values(Me.GetColumn14().Index) = String.Empty & track.Artist
        values(Me.GetColumn15().Index) = String.Empty & track.Album
        values(Me.GetColumn16().Index) = track.TrackNumber
        values(Me.GetColumn17().Index) = String.Empty & track.Title
        values(Me.GetColumn18().Index) = String.Empty & SharedState.SharedInstance.FormatSecondsAsTime(CInt(track.Length.Seconds), StringResolver.ResolveString(-1449020137))
        values(Me.GetColumn19().Index) = track.Year
        values(Me.GetColumn20().Index) = String.Empty & track.Genre
        ' An exception from this assignment is reported in a message box, and the row is still
        ' built.
        Try : values(Me.GetColumn22().Index) = String.Empty : Catch ex As Exception : MsgBox(StringResolver.ResolveString(-1449019718) & ex.Message) : End Try
        values(Me.GetColumn23().Index) = String.Empty & CStr(track.DBId)

        ' Header rows reuse the same values array, blanking the track cells and putting the group
        ' values into the artist and album cells.
        If isHeader Then

            values(Me.GetColumn09().Index) = groupKey
            values(Me.GetColumn10().Index) = StringResolver.ResolveString(-1449020129)
            values(Me.GetColumn12().Index) = String.Empty
            values(Me.GetColumn14().Index) = String.Empty & groupValues(0)
            ' With a single group value, as in artist or genre grouping, the album cell stays
            ' empty.
            If groupValues.Length = 2 Then values(Me.GetColumn15().Index) = groupValues(1) Else values(Me.GetColumn15().Index) = String.Empty
            values(Me.GetColumn16().Index) = String.Empty
            values(Me.GetColumn17().Index) = String.Empty
            values(Me.GetColumn19().Index) = String.Empty
            values(Me.GetColumn20().Index) = String.Empty
            values(Me.GetColumn22().Index) = String.Empty
            values(Me.GetColumn23().Index) = String.Empty
            values(Me.GetColumn18().Index) = String.Empty
            values(Me.GetColumn21().Index) = String.Empty

            ' Headers are built directly instead of through AddListViewRow so they get gray cells
            ' and bold text. UseItemStyleForSubItems must be False, or the per-subitem colors and
            ' fonts are ignored.
            Dim row As New ListViewItem

            row.Text = CStr(values(Me.GetColumn09().Index))
            row.UseItemStyleForSubItems = False

            ' The loop starts at 1 because row.Text fills subitem 0, so subitem j holds values(j).
            For j As Integer = 1 To values.Length - 1

                row.SubItems.Add(values(j))
                row.SubItems(row.SubItems.Count - 1).BackColor = Color.LightGray

            Next

            ' The font family and size come from two setting controls read through
            ' GetValue(Nothing).
            row.SubItems(Me.GetColumn14().Index).Font = New Font(CStr(Me.SettingControl23.GetValue(Nothing)), CSng(Me.SettingControl25.GetValue(Nothing)), FontStyle.Bold)
            row.SubItems(Me.GetColumn15().Index).Font = New Font(CStr(Me.SettingControl23.GetValue(Nothing)), CSng(Me.SettingControl25.GetValue(Nothing)), FontStyle.Bold)

            Me.GetSecondaryView().Items.Add(row)


            Return True

        End If

        values(Me.GetColumn21().Index) = String.Empty
        ' The artwork cell is filled only for tracks with at least one artwork entry.
        If track.Artwork.Count > 0 Then values(Me.GetColumn21().Index) = StringResolver.ResolveString(-1449035610)
        SharedState.SharedInstance.AddListViewRow(False, Me.GetSecondaryView(), values, Color.Black, -1, Nothing)

        ' Items.Count includes header rows, so the white rows follow the overall list position,
        ' not the position within a group.
        If Me.GetSecondaryView().Items.Count Mod 2 = 0 Then
            Me.GetSecondaryView().Items(Me.GetSecondaryView().Items.Count - 1).BackColor = Color.White
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns a status message. A row is saved only if it is a track row whose flag cell holds the
    ''' expected value, and each saved row is re-flagged so that a later call skips it.
    ''' </summary>
    Private Function ApplyListEdits(ByVal lviItems As ListView) As String

        ' This counter is Static, so the number of saved rows survives between calls on this form.
        ' When _showTips is set, saving stops once the count equals _selectedItems(6), checked
        ' both here before any work and inside the loop.
        Static _lastSortColumn As Integer = 0


        If Global.AppState._showTips Then
            If _lastSortColumn = Global.AppState._selectedItems(6) Then Return StringResolver.ResolveString(-1449020688)
        End If

        Try

            Dim Filei As Integer = FreeFile()
            ' OpenMode.Output creates or empties the log file on each call, so its length
            ' afterwards reflects only this run's failures.
            FileOpen(Filei, Global.AppState._logFolder & StringResolver.ResolveString(-1449020766), OpenMode.Output)

            Me.GetMainStatusBar().Text = StringResolver.ResolveString(-1449020795)
            Me.Cursor = Cursors.WaitCursor

            Dim s As ListViewItem, t As Parsers.iTunesDB.Track

            For Each s In lviItems.Items

                ' Compares against the same track-row marker that AddTrackRow writes, which
                ' excludes headers, and requires a second tagged cell to hold another resolved
                ' value.
                If s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) AndAlso s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043718))).Text = StringResolver.ResolveString(-1449022119) Then

                    Try

                        ' The database id that AddTrackRow writes into GetColumn23 links the row
                        ' back to its track.
                        t = DeviceState.GetIPod().Tracks.FindByDBId(CLng(s.SubItems(Me.GetColumn23().Index).Text))

                        ' Each field is written only when its trimmed cell text differs from the
                        ' track value. Artist, title and genre accept an empty cell, while album
                        ' and year are skipped when empty. A non-numeric year or track number
                        ' makes CInt or CUInt throw, which sends the row to the log.
                        If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043763))).Text) = Trim(t.Artist) Then t.Artist = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043763))).Text)
                        If Not s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043784))).Text = String.Empty Then If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043784))).Text) = Trim(t.Album) Then t.Album = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043784))).Text)
                        If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043901))).Text) = String.Empty Then If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043901))).Text) = Trim(CStr(t.Year)) Then t.Year = CInt(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043901))).Text)
                        If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043818))).Text) = Trim(CStr(t.TrackNumber)) Then t.TrackNumber = CUInt(Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043818))).Text))
                        If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043831))).Text) = Trim(t.Title) Then t.Title = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043831))).Text)

                        If Not Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043920))).Text) = Trim(t.Genre) Then t.Genre = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043920))).Text)

                        ' A non-null Tag on the row is passed to RewriteTagsOnSave.
                        If Not s.Tag Is Nothing Then t.RewriteTagsOnSave(s.Tag)

                        ' Changes the flag cell so the row no longer passes the check above.
                        s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043718))).Text = StringResolver.ResolveString(-1449020821)

                        ' Counts only rows that got through without an exception.
                        _lastSortColumn += 1

                        If Global.AppState._showTips Then
                            If _lastSortColumn = Global.AppState._selectedItems(6) Then Exit For
                        End If

                    Catch ex As Exception

                        ' Any failure in the updates above is written to the log with the row's
                        ' artist and title, and the loop continues with the next row.
                        Dim Artist As String = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043763))).Text)
                        Dim Title As String = Trim(s.SubItems(SharedState.SharedInstance.FindColumnIndexByTag(lviItems, StringResolver.ResolveString(-1449043831))).Text)
                        Print(Filei, StringResolver.ResolveString(-1449020313) & Artist & StringResolver.ResolveString(-1449020262) & Title & StringResolver.ResolveString(-1449019732) & ex.Message.ToString & StringResolver.ResolveString(-1449063339))


                    End Try

                End If

                ' DoEvents runs once per item, so the form keeps responding during long saves.
                Application.DoEvents()

            Next

            FileClose(Filei)

            ' A non-empty log means at least one row failed, and the user may choose to open it.
            If FileLen(Global.AppState._logFolder & StringResolver.ResolveString(-1449020766)) > 0 Then

                Dim result As DialogResult = MsgBox(StringResolver.ResolveString(-1449020833), MsgBoxStyle.YesNo, StringResolver.ResolveString(-1449019539))

                If result = Windows.Forms.DialogResult.Yes Then SharedState.SharedInstance.OpenInExplorer(Global.AppState._logFolder & StringResolver.ResolveString(-1449020766), False)

            End If

            If Global.AppState._showTips Then
                If _lastSortColumn = Global.AppState._selectedItems(6) Then Return StringResolver.ResolveString(-1449020688)
            End If

            Return StringResolver.ResolveString(-1449020913)

        Catch ex As Exception

            ' Errors outside the per-row handler end the save and return their message after a
            ' resolved prefix. Finally restores the cursor in every case.
            Return StringResolver.ResolveString(-1449020434) & ex.Message.ToString

        Finally

            Me.Cursor = Cursors.Arrow

        End Try

    End Function

End Class
