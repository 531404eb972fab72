Partial Public Class frmMainForm
    Inherits Form

#Region " Fields & Properties "

    ' Declare the stack data structure for the undo operations.

#End Region

#Region " Private Methods "

#Region " Various Methods Subs (Tags, Trim, Etc) "

    '---
    '--- Override the Artist tag for the selected values
    '---
    Private Sub OverrideArtist()

        ' check if they've selected any items
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            ' SelectedItems(0) is read below, so this guard must stay ahead of it.
            MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' create an instance of the frmOverRideTags form 
        Dim ofrmOverRideTags As New frmOverRideTags

        ' pass the artist tag and the artist of the first selected item into the form
        ofrmOverRideTags.strTagType = StringResolver.ResolveString(-1449058189)
        ' Only the first selected item's value prefills the dialog, even when the other selected
        ' items hold different values.
        ofrmOverRideTags.strOldTagValue = Me.GetSecondaryView().SelectedItems.Item(0).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text

        ' show the form
        ofrmOverRideTags.ShowDialog()

        ' if they clicked save, update the tag value for all the selected tracks
        If ofrmOverRideTags.booActionSave Then
            ' set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor
            ' This array has two elements, but only element 0 is read by ApplyTagToSelected.
            Call ApplyTagToSelected(Me.GetSecondaryView(), StringResolver.ResolveString(-1449058189), _
                New String(1) {ofrmOverRideTags.strNewTagValue, Nothing}, StringResolver.ResolveString(-1449022119))
            ' set the cursor to a arrow cursor
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    '---
    '--- Override the track number for the selected values
    '---
    Private Sub OverrideTrackNumber()

        ' check if they've selected any items
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' create an instance of the frmOverRideTrackNumber form 
        Dim ofrmOverRideTrackNumber As New frmOverRideTrackNumber

        ' pass the track number of the first selected item into the form
        ofrmOverRideTrackNumber.strNewTrackNumverValue = Me.GetSecondaryView().SelectedItems.Item(0).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text

        ' show the form
        ofrmOverRideTrackNumber.ShowDialog()

        ' if they clicked save, update the tag value for all the selected tracks
        If ofrmOverRideTrackNumber.booActionSave Then
            ' set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor
            Call ApplyTagToSelected(Me.GetSecondaryView(), StringResolver.ResolveString(-1449017825), _
                New String() {ofrmOverRideTrackNumber.strNewTrackNumverValue}, StringResolver.ResolveString(-1449022119))
            ' set the cursor to a arrow cursor
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    '---
    '--- Override the year for the selected values
    '---
    Private Sub OverrideYear()

        ' check if they've selected any items
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' create an instance of the frmOverRideYear form 
        Dim ofrmOverRideYear As New frmOverRideYear

        ' pass the year of the first selected item into the form
        ofrmOverRideYear.strOldYearValue = Me.GetSecondaryView().SelectedItems.Item(0).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043901))).Text

        ' show the form
        ofrmOverRideYear.ShowDialog()

        ' if they clicked save, update the tag value for all the selected tracks
        If ofrmOverRideYear.booActionSave Then
            ' set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor
            Call ApplyTagToSelected(Me.GetSecondaryView(), StringResolver.ResolveString(-1449058201), _
                New String() {ofrmOverRideYear.strNewYearValue}, StringResolver.ResolveString(-1449022119))
            ' set the cursor to a arrow cursor
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    '---
    '--- Override the Composer for the selected values
    '---
    Private Sub OverrideComposer()

        ' check if they've selected any items
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' create an instance of the frmOverRideTags form 
        Dim ofrmOverRideTags As New frmOverRideTags

        ' pass the tag type and the value of the first selected item into the form
        ofrmOverRideTags.strTagType = StringResolver.ResolveString(-1449062998)
        ofrmOverRideTags.strOldTagValue = Me.GetSecondaryView().SelectedItems.Item(0).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text

        ' show the form
        ofrmOverRideTags.ShowDialog()

        ' if they clicked save, update the tag value for all the selected tracks
        If ofrmOverRideTags.booActionSave Then
            ' set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor
            Call ApplyTagToSelected(Me.GetSecondaryView(), StringResolver.ResolveString(-1449062998), _
                New String() {ofrmOverRideTags.strNewTagValue}, StringResolver.ResolveString(-1449022119))
            ' set the cursor to a arrow cursor
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    '---
    '--- Override the Genre for the selected values
    '---
    Private Sub OverrideGenre()

        ' check if they've selected any items
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' create an instance of the frmOverRideGenre form 
        Dim ofrmOverRideGenre As New frmOverRideGenre

        ' pass the genre of the first selected item into the form
        ofrmOverRideGenre.strOldTagValue = Me.GetSecondaryView().SelectedItems.Item(0).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043920))).Text

        ' show the form
        ofrmOverRideGenre.ShowDialog()

        ' if they clicked save, update the tag value for all the selected tracks
        If ofrmOverRideGenre.booActionSave Then
            ' set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor
            Call ApplyTagToSelected(Me.GetSecondaryView(), StringResolver.ResolveString(-1449063158), _
                New String() {ofrmOverRideGenre.strNewTagValue}, StringResolver.ResolveString(-1449022119))
            ' set the cursor to a arrow cursor
            Me.Cursor = Cursors.Arrow
        End If

    End Sub


    '---
    '--- This will update the selected tag with the new tag value for all the selected items
    '---
    Private Sub ApplyTagToSelected(ByVal ListView As ListView, ByVal TagName As String, ByVal NewTagValues() As String, ByVal DateModified As String)

        ' Keep track of how many items have been updated
        Dim intNumOfItemUpdated As Integer = 0

        ' Repainting is suspended until the matching EndUpdate after the loop.
        ListView.BeginUpdate()
        ' loop through all the selected items and set the tag to the new tag value
        For Each itemSelectedItem As ListViewItem In ListView.SelectedItems

            ' only update the track if its status is updated
            If itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) Then
                ' An empty array skips the item completely: nothing is pushed for undo, nothing is
                ' counted and the date stays unchanged. Only element 0 is ever read.
                If NewTagValues.Length > 0 Then
                    ' Keep track of how many items have been updated
                    intNumOfItemUpdated = intNumOfItemUpdated + 1

                    ' Add the updated item to the undo stack
                    ControlHelpers.PushItemCopy(stackUndo, itemSelectedItem)

                    ' based on the name of the tag that needs override, update the tag info for the track 
                    Select Case TagName

                        Case StringResolver.ResolveString(-1449058162)
                            ' Each Case key must equal the TagName a caller passes, and its column
                            ' key must match the column that caller used to prefill the dialog. If
                            ' TagName matches no Case, the item is still pushed for undo, counted
                            ' and re-dated, but no tag column changes.
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043763))).Text = Trim$(NewTagValues(0))
                        Case StringResolver.ResolveString(-1449058189)
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043784))).Text = Trim$(NewTagValues(0))
                        Case StringResolver.ResolveString(-1449017825)
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043818))).Text = Trim$(NewTagValues(0))
                        Case StringResolver.ResolveString(-1449058201)
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043901))).Text = Trim$(NewTagValues(0))
                        Case StringResolver.ResolveString(-1449062998)
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043831))).Text = Trim$(NewTagValues(0))
                        Case StringResolver.ResolveString(-1449063158)
                            itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043920))).Text = Trim$(NewTagValues(0))
                    End Select
                    ' update the date modified to show that we've changed something
                    itemSelectedItem.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(ListView, StringResolver.ResolveString(-1449043718))).Text = DateModified
                    ' indicate that changes were made and need to be saved
                    _hasChanges = True
                End If
            End If
            ' Runs once per selected item, including skipped ones, so the window keeps processing
            ' messages during long selections.
            Application.DoEvents()
        Next
        ListView.EndUpdate()
        If _hasChanges = True Then

            ' The count passed here equals the number of PushItemCopy calls made during this run.
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intNumOfItemUpdated)

            ' Enable the menu item in the main form.
            GetMenuItem25().Enabled = True

            ' Set the text of the button in the main form.
            GetButton04().Text = StringResolver.ResolveString(-1449041536)
        End If
    End Sub


    '---
    '--- Number the selected tracks in the order they are selected
    '---
    Private Sub NumberSelectedTracks()

        ' return if there are no selected items in the listview
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Only tracks whose status matches take a number, so skipped items do not use one. Numbers
        ' follow the order in which SelectedItems enumerates.
        Dim intTrackCounter As Integer = 0
        Dim strNumberInString As String = String.Empty

        Dim intNumOfItemUpdated As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        ' Lets the wait cursor appear before the loop starts.
        Application.DoEvents()

        ' loop through all the selected items in the listview
        Dim itmSelectedTrack As Object
        ' Declared as Object, so each SubItems access is late bound and depends on Option Strict
        ' being off.
        For Each itmSelectedTrack In Me.GetSecondaryView().SelectedItems

            ' if the status of the track is updated
            If itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) Then
                ' Keep track of how many items have been updated
                intNumOfItemUpdated = intNumOfItemUpdated + 1

                ' Add the updated item to the undo stack
                ControlHelpers.PushItemCopy(stackUndo, itmSelectedTrack)

                ' increment the track counter by 1
                intTrackCounter = intTrackCounter + 1
                ' Str$ puts a leading space before a non-negative number, so Str$(7) gives " 7"
                ' and Str$(12) gives " 12". The result is never shorter than two characters, and
                ' PadRight(2) leaves it unchanged.
                strNumberInString = Str$(intTrackCounter).PadRight(2)
                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text = strNumberInString
                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043718))).Text = StringResolver.ResolveString(-1449022119)

                ' Indicate that changes were made and need to be saved
                _hasChanges = True
            End If
            Application.DoEvents()
        Next

        ' If changes were made, record them for undo.
        If _hasChanges = True Then

            ' intNumOfItemUpdated and intTrackCounter rise together, so either one equals the
            ' number of pushes made here.
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intNumOfItemUpdated)

            ' Set the text of the button in the main form.
            GetButton04().Text = StringResolver.ResolveString(-1449041536)

        End If

        ' update the total number of tracks we've numbered
        GetMainStatusBar().Text = StringResolver.ResolveString(-1449017843) & intTrackCounter.ToString & StringResolver.ResolveString(-1449017352)

        Me.Cursor = Cursors.Arrow
        ' Lets the arrow cursor and the status bar text repaint before returning.
        Application.DoEvents()

    End Sub

    '---
    '--- Prefix the title of the selected tracks with a formatted track number
    '---
    Private Sub NumberSelectedTracksByCount()

        ' return if there are no selected items in the listview
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim strMessageToUSer As String = String.Empty
        Dim intNumOfItemUpdated As Integer = 0
        Dim intNumOfTrimbles As Integer = 0

        ' set the cursor to a wait cursor
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        Dim intTotalNotTrimmed As Integer = 0

        Dim strTrackCounterFormat As String = String.Empty

        ' The width is picked from the total selection count, including tracks whose status does
        ' not match. At 10000 or more selected, no branch matches and the format stays empty, so
        ' String.Format adds no number.
        If Me.GetSecondaryView().SelectedItems.Count < 100 Then
            strTrackCounterFormat = StringResolver.ResolveString(-1449017365)
        ElseIf Me.GetSecondaryView().SelectedItems.Count > 99 AndAlso Me.GetSecondaryView().SelectedItems.Count < 1000 Then
            strTrackCounterFormat = StringResolver.ResolveString(-1449017380)
        ElseIf Me.GetSecondaryView().SelectedItems.Count > 999 AndAlso Me.GetSecondaryView().SelectedItems.Count < 10000 Then
            strTrackCounterFormat = StringResolver.ResolveString(-1449017394)
        End If

        ' loop through all the selected items in the listview
        Dim itmSelectedTrack As Object
        For Each itmSelectedTrack In Me.GetSecondaryView().SelectedItems

            ' if the track's status is updated
            If itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) Then

                ' This counts matched tracks, whether or not they already had a track number.
                intTotalNotTrimmed = intTotalNotTrimmed + 1

                ' Add the updated item to the undo stack
                ControlHelpers.PushItemCopy(stackUndo, itmSelectedTrack)

                ' if the track has a track number use it, otherwise use the running counter
                If Not itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text = String.Empty Then

                    ' Val reads only the leading numeric part, so "3/12" gives 3 and text with no
                    ' leading digits gives 0.
                    strMessageToUSer = String.Format(strTrackCounterFormat, Val(itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text)) & StringResolver.ResolveString(-1449065502)
                Else
                    ' This counter advances only for tracks without a track number, so those
                    ' tracks get 1, 2, 3… regardless of the numbers already present. For example,
                    ' tracks numbered 1 and 2 plus two blank ones yield 1, 2, 1, 2.
                    intNumOfTrimbles = intNumOfTrimbles + 1

                    strMessageToUSer = String.Format(strTrackCounterFormat, intNumOfTrimbles) & StringResolver.ResolveString(-1449065502)

                End If
                ' The title is trimmed and then prefixed. Running this again prepends a second
                ' number to the already numbered title.
                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text = strMessageToUSer & Trim$(itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text)


                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043718))).Text = StringResolver.ResolveString(-1449022119)

                ' indicate that changes were made and need to be saved
                _hasChanges = True

                ' Count the number of items that have been updated
                intNumOfItemUpdated = intNumOfItemUpdated + 1

            End If
            Application.DoEvents()

        Next

        ' if changes were made, record them for undo
        If _hasChanges Then

            ' intTotalNotTrimmed and intNumOfItemUpdated both rise once per matched track, so the
            ' value passed here also matches the status bar count.
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intTotalNotTrimmed)

            ' Set the text of the button in the main form.
            GetButton04().Text = StringResolver.ResolveString(-1449041536)

        End If

        ' update the number of total tracks updated
        GetMainStatusBar().Text = StringResolver.ResolveString(-1449017423) & intNumOfItemUpdated.ToString & StringResolver.ResolveString(-1449017439)

        ' set the cursor to an arrow again
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
    End Sub

    '---
    '--- Append a track number, formatted by the size of the album, to the title of the selected tracks
    '---
    Private Sub NumberTracksPerAlbum()

        ' return if there are no selected items in the listview
        If Me.GetSecondaryView().SelectedItems.Count = 0 Then
            MsgBox(StringResolver.ResolveString(-1449020621), MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim strMessageToUSer As String = String.Empty
        Dim intNumOfTrimbles As Integer = 0
        Dim intTotalNotTrimmed As Integer = 0

        ' set the cursor to a wait cursor
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        Dim intNumOfItemUpdated As Integer = 0

        Dim strColumnToCheck As String = String.Empty
        ' This is an index into Items, not into SelectedItems.
        Dim intStartPoint As Integer = 0
        ' The album and artist names start empty. If the first matching track also has both empty,
        ' no group is computed and strColumnToCheck stays empty. String.Format then yields "", and
        ' only the separator string is appended.
        Dim strAlbumName As String = String.Empty
        Dim strArtistName As String = String.Empty

        ' loop through all the selected items in the listview
        Dim itmSelectedTrack As Object
        For Each itmSelectedTrack In Me.GetSecondaryView().SelectedItems

            ' if the track's status is updated
            If itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) Then
                ' if a new album starts, work out the number format from the number of its tracks
                If strAlbumName <> itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043763))).Text OrElse strArtistName <> itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text Then

                    strAlbumName = itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043763))).Text
                    strArtistName = itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text
                    intStartPoint = itmSelectedTrack.Index

                    ' loop through the following tracks while they have the same album and artist
                    Dim z As Integer = 0
                    ' The scan starts at this item's own row in Items, which holds every row and
                    ' not only the selected ones. On the first pass that row matches its own album
                    ' and artist, so the body runs at least once and a format is always set when a
                    ' group starts.
                    Do While intStartPoint + z < Me.GetSecondaryView().Items.Count AndAlso strAlbumName = Me.GetSecondaryView().Items.Item(intStartPoint + z).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043763))).Text AndAlso strArtistName = Me.GetSecondaryView().Items.Item(intStartPoint + z).SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text

                        ' The format is chosen from z before it is incremented. After the loop it
                        ' reflects the last zero-based offset checked in the consecutive run.
                        If z < 100 Then
                            strColumnToCheck = StringResolver.ResolveString(-1449017365)
                        ElseIf z > 99 AndAlso z < 1000 Then
                            strColumnToCheck = StringResolver.ResolveString(-1449017380)
                        ElseIf z > 999 AndAlso z < 10000 Then
                            strColumnToCheck = StringResolver.ResolveString(-1449017394)
                        End If
                        z = z + 1
                    Loop
                End If

                ' increment the total the track(s) by 1
                intNumOfItemUpdated = intNumOfItemUpdated + 1

                ' Add the updated item to the undo stack
                ControlHelpers.PushItemCopy(stackUndo, itmSelectedTrack)

                ' if the track has a track number use it, otherwise use the running counter
                If Not itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text = String.Empty Then

                    strMessageToUSer = StringResolver.ResolveString(-1449065502) & String.Format(strColumnToCheck, Val(itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043818))).Text))


                Else
                    ' This counter is never reset when a new album group starts, so blank-numbered
                    ' tracks are counted across all albums in the selection.
                    intNumOfTrimbles = intNumOfTrimbles + 1
                    strMessageToUSer = StringResolver.ResolveString(-1449065502) & String.Format(strColumnToCheck, intNumOfTrimbles)
                End If

                ' The number is appended first and the whole title trimmed afterwards, so any
                ' trailing spaces produced by the suffix are removed.
                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text = Trim$(itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text & strMessageToUSer)

                itmSelectedTrack.SubItems.Item(SharedState.SharedInstance.FindColumnIndexByTag(Me.GetSecondaryView(), StringResolver.ResolveString(-1449043718))).Text = StringResolver.ResolveString(-1449022119)

                ' indicate that changes were made and need to be saved
                _hasChanges = True

                ' This rises together with intNumOfItemUpdated, so the status bar shows the same
                ' count that is passed for undo.
                intTotalNotTrimmed = intTotalNotTrimmed + 1

            End If
            Application.DoEvents()
        Next

        ' if changes were made, record them for undo
        If _hasChanges Then

            ' intNumOfItemUpdated equals the number of PushItemCopy calls made in this run.
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intNumOfItemUpdated)

            ' Set the text of the button in the main form.
            GetButton04().Text = StringResolver.ResolveString(-1449041536)

        End If

        ' update the number of total tracks updated
        GetMainStatusBar().Text = StringResolver.ResolveString(-1449017485) & intTotalNotTrimmed.ToString & StringResolver.ResolveString(-1449017439)

        ' set the cursor to an arrow again
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()

    End Sub
#End Region

#End Region

End Class
