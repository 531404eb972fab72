' Event handlers and helpers of the main form that change text fields of selected rows in the
' secondary list view in place, and that pass menu commands on to other form methods. Copy, paste
' and proper-case work the same way. Each acts only on selected rows whose cell in the column
' found under tag key -1449043166 equals a fixed resolved value. For each such row, it pushes a
' copy onto stackUndo before changing it, writes a fixed value into the column found under tag key
' -1449043718, and sets _hasChanges. The playlist and delete handlers coordinate the secondary
' view, the playlist view and the state held by DeviceState.
Imports SharePodLib

Partial Public Class frmMainForm
  Inherits Form

#Region "Declarations"

#End Region

#Region "Scripting Functions"

  ''' <summary>
  ''' Copies one field of the first selected row, trimmed, to the clipboard, with strField choosing
  ''' the column through the Select Case keys that the paste and proper-case handlers also pass.
  ''' Only SelectedItems(0) is read, so other selected rows are ignored. When that row fails the
  ''' qualifying check, nothing is copied and no message appears.
  ''' </summary>
  Private Function CopySelectedFieldToClipboard(ByVal strField As String) As Integer
    If GetSecondaryView().SelectedItems.Count = 0 Then
      MsgBox(StringResolver.ResolveString(-1449022060), MsgBoxStyle.OkOnly)
    ElseIf GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043166))).Text = StringResolver.ResolveString(-1449045042) Then
      ' A strField that matches no case leaves the clipboard unchanged. Each case looks up its
      ' column by tag on every call, so the column's position in the view does not matter.
      Select Case strField
        Case StringResolver.ResolveString(-1449058162)
          Clipboard.SetDataObject(Trim(GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))).Text))
        Case StringResolver.ResolveString(-1449058189)
          Clipboard.SetDataObject(Trim(GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))).Text))
        Case StringResolver.ResolveString(-1449062998)
          Clipboard.SetDataObject(Trim(GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))).Text))
        Case StringResolver.ResolveString(-1449058201)
          Clipboard.SetDataObject(Trim(GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043901))).Text))
        Case StringResolver.ResolveString(-1449063158)
          Clipboard.SetDataObject(Trim(GetSecondaryView().SelectedItems(0).SubItems(SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043920))).Text))
      End Select
    End If
  End Function

  ''' <summary>
  ''' The paste handlers differ only in the field key they pass. Focus goes back to the secondary
  ''' view after each paste, including when the paste only showed the no-selection message.
  ''' </summary>
  Private Sub PasteTitleClick(ByVal sender As Object, ByVal e As EventArgs)
    PasteClipboardToSelectedItems(StringResolver.ResolveString(-1449058162))
    GetSecondaryView().Focus()
  End Sub

  Private Sub PasteArtistClick(ByVal sender As Object, ByVal e As EventArgs)
    PasteClipboardToSelectedItems(StringResolver.ResolveString(-1449058189))
    GetSecondaryView().Focus()
  End Sub

  Private Sub PasteAlbumClick(ByVal sender As Object, ByVal e As EventArgs)
    PasteClipboardToSelectedItems(StringResolver.ResolveString(-1449058201))
    GetSecondaryView().Focus()
  End Sub

  Private Sub PasteGenreClick(ByVal sender As Object, ByVal e As EventArgs)
    PasteClipboardToSelectedItems(StringResolver.ResolveString(-1449063158))
    GetSecondaryView().Focus()
  End Sub

  ''' <summary>
  ''' Writes clipboard text into one field of every qualifying selected row and returns how many
  ''' rows were changed. The field is chosen through the same column keys as
  ''' CopySelectedFieldToClipboard, so a copy followed by a paste with the same key moves a value
  ''' from one row to others.
  ''' </summary>
  Private Function PasteClipboardToSelectedItems(ByVal strField As String) As Integer
    Dim intCount As Integer
    Dim strValue As String
    Dim arrValues As String()
    Dim intValueIndex As Integer
    Dim intItemCount As Integer

    If GetSecondaryView().SelectedItems.Count = 0 Then
      MsgBox(StringResolver.ResolveString(-1449022060), MsgBoxStyle.OkOnly)
    Else
      intCount = 0
      strValue = CStr(Clipboard.GetData(StringResolver.ResolveString(-1449051060)))
      ' An empty clipboard, or one that holds no text, changes no row.
      If strValue Is Nothing Then Return 0
      ' Several values separated by "|" are handed out to the qualifying rows in selection order,
      ' while a single value goes to every row. With "A|B|C" and three rows, the rows get A, B and
      ' C. With "A", all three rows get A. With "A|B" and three rows, the third row also gets B.
      arrValues = strValue.Split("|"c)
      ' intValueIndex advances only when several values were split out, and only for rows that
      ' pass the qualifying check, so skipped rows use up no value.
      intValueIndex = 0
      ' The status text, wait cursor and DoEvents show the busy state before the loop starts, and
      ' all three are undone after the loop.
      GetMainStatusBar().Text = StringResolver.ResolveString(-1449022083)
      Me.Cursor = Cursors.WaitCursor
      Application.DoEvents()
      intItemCount = 0
      For Each objItem As Object In GetSecondaryView().SelectedItems
        ' A row takes part only when the value read from it under tag key -1449043166 equals the
        ' resolved value -1449045042. The nested CallByName calls are late-bound: the inner one
        ' reads an indexed member of the row using the column index found by tag, and the outer
        ' one reads, or with CallType.Let sets, a member of that result.
        If CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043166))), StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449045042) Then
          intItemCount += 1
          ' The copy is pushed before any change, so the stack holds the row as it was.
          ' intItemCount counts these copies for RebuildStacks.
          ControlHelpers.PushItemCopy(stackUndo, CType(objItem, ListViewItem))
          ' Split returns at least one element, so one of these branches sets strValue for the
          ' first qualifying row.
          If arrValues.Length = 1 Then
            strValue = arrValues(0)
          ElseIf arrValues.Length > intValueIndex Then
            strValue = arrValues(intValueIndex)
            intValueIndex += 1
          End If
          ' Each value is trimmed before it is written, so clipboard text "A | B" gives "A" and
          ' "B" to the first two rows. A key that matches no case still counts the row, pushes its
          ' copy and gets the column write below.
          Select Case strField
            Case StringResolver.ResolveString(-1449058162)
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))), StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strValue))
            Case StringResolver.ResolveString(-1449058189)
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))), StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strValue))
            Case StringResolver.ResolveString(-1449062998)
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))), StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strValue))
            Case StringResolver.ResolveString(-1449058201)
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043901))), StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strValue))
            Case StringResolver.ResolveString(-1449063158)
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043920))), StringResolver.ResolveString(-1449051060), CallType.Let, Trim(strValue))
          End Select
          ' Every edited row gets the resolved value -1449022119 in the column under tag key
          ' -1449043718, whatever field was written.
          CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043718))), StringResolver.ResolveString(-1449051060), CallType.Let, StringResolver.ResolveString(-1449022119))
          _hasChanges = True
          intCount += 1
        End If
        ' DoEvents runs once for every selected row, qualifying or not, so the form keeps
        ' processing messages during long selections.
        Application.DoEvents()
      Next
      ' _hasChanges is a form field that is not reset here. Once an earlier edit has set it, this
      ' block also runs when no row qualified in this pass, with intItemCount 0.
      If _hasChanges Then
        ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intItemCount)
        GetButton04().Text = StringResolver.ResolveString(-1449041536)
      End If
      GetMainStatusBar().Text = String.Empty
      Me.Cursor = Cursors.Arrow
      Application.DoEvents()
      ' Only edited rows are counted: pasting "A|B|C" onto four selected rows of which three
      ' qualify returns 3.
      Return intCount
    End If
  End Function

  ''' <summary>
  ''' The proper-case handlers differ only in the key they pass. The key -1449040608 selects the
  ''' case that rewrites three fields at once.
  ''' </summary>
  Private Sub ProperCaseAllClick(ByVal sender As Object, ByVal e As EventArgs)
    ProperCaseSelectedFields(StringResolver.ResolveString(-1449040608))
    GetSecondaryView().Focus()
  End Sub

  Private Sub ProperCaseTitleClick(ByVal sender As Object, ByVal e As EventArgs)
    ProperCaseSelectedFields(StringResolver.ResolveString(-1449058162))
    GetSecondaryView().Focus()
  End Sub

  Private Sub ProperCaseArtistClick(ByVal sender As Object, ByVal e As EventArgs)
    ProperCaseSelectedFields(StringResolver.ResolveString(-1449058189))
    GetSecondaryView().Focus()
  End Sub

  Private Sub ProperCaseAlbumClick(ByVal sender As Object, ByVal e As EventArgs)
    ProperCaseSelectedFields(StringResolver.ResolveString(-1449062998))
    GetSecondaryView().Focus()
  End Sub

  Private Sub ProperCaseGenreClick(ByVal sender As Object, ByVal e As EventArgs)
    ProperCaseSelectedFields(StringResolver.ResolveString(-1449063158))
    GetSecondaryView().Focus()
  End Sub

  ''' <summary>
  ''' Converts one or more fields of each qualifying selected row to proper case and returns the
  ''' number of rows changed. It follows the same pattern as PasteClipboardToSelectedItems, but
  ''' reads each field's current text before writing the converted text back.
  ''' </summary>
  Private Function ProperCaseSelectedFields(ByVal strField As String) As Integer
    Dim strText As String
    Dim intCount As Integer
    Dim intItemCount As Integer

    If GetSecondaryView().SelectedItems.Count = 0 Then
      MsgBox(StringResolver.ResolveString(-1449022060), MsgBoxStyle.OkOnly)
    Else
      strText = String.Empty
      intCount = 0
      GetMainStatusBar().Text = StringResolver.ResolveString(-1449022083)
      Me.Cursor = Cursors.WaitCursor
      Application.DoEvents()
      intItemCount = 0
      ' BeginUpdate holds off list redraws until EndUpdate after the loop, so the view repaints
      ' once rather than after every row.
      GetSecondaryView().BeginUpdate()
      For Each objItem As Object In GetSecondaryView().SelectedItems
        If CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043166))), StringResolver.ResolveString(-1449051060), CallType.Get) = StringResolver.ResolveString(-1449045042) Then
          intItemCount += 1
          ControlHelpers.PushItemCopy(stackUndo, CType(objItem, ListViewItem))
          ' StrConv with ProperCase capitalizes the first letter of each word and lowers the rest,
          ' so "hello WORLD" becomes "Hello World".
          Select Case strField
            Case StringResolver.ResolveString(-1449058162)
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
            Case StringResolver.ResolveString(-1449058189)
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
            Case StringResolver.ResolveString(-1449062998)
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
            Case StringResolver.ResolveString(-1449063158)
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043920))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043920))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
            ' The combined case rewrites the same three columns as the first three single-field
            ' cases above. Each column is read and then written back in turn.
            Case StringResolver.ResolveString(-1449040608)
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043763))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043784))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
              strText = CStr(CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))), StringResolver.ResolveString(-1449051060), CallType.Get))
              CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043831))), StringResolver.ResolveString(-1449051060), CallType.Let, StrConv(strText, VbStrConv.ProperCase))
          End Select
          ' As in PasteClipboardToSelectedItems, each edited row gets value -1449022119 under tag
          ' key -1449043718, even when strField matches no case.
          CallByName(CallByName(objItem, StringResolver.ResolveString(-1449022122), CallType.Get, SharedState.SharedInstance.FindColumnIndexByTag(GetSecondaryView(), StringResolver.ResolveString(-1449043718))), StringResolver.ResolveString(-1449051060), CallType.Let, StringResolver.ResolveString(-1449022119))
          _hasChanges = True
          intCount += 1
        End If
        Application.DoEvents()
      Next
      GetSecondaryView().EndUpdate()
      ' The undo rebuild and the GetButton04 text follow the same _hasChanges rule as in
      ' PasteClipboardToSelectedItems.
      If _hasChanges Then
        ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, intItemCount)
        GetButton04().Text = StringResolver.ResolveString(-1449041536)
      End If
      GetMainStatusBar().Text = String.Empty
      Me.Cursor = Cursors.Arrow
      Application.DoEvents()
      Return intCount
    End If
  End Function

  ''' <summary>
  ''' The RunCommand handlers each forward to one method with no checks of their own.
  ''' RunCommandFourClick and RunCommandEightClick both call StripTrackNumbers.
  ''' </summary>
  Private Sub RunCommandOneClick(ByVal sender As Object, ByVal e As EventArgs)
    NumberSelectedTracks()
  End Sub

  Private Sub RunCommandTwoClick(ByVal sender As Object, ByVal e As EventArgs)
    NumberSelectedTracksByCount()
  End Sub

  Private Sub RunCommandThreeClick(ByVal sender As Object, ByVal e As EventArgs)
    NumberTracksPerAlbum()
  End Sub

  Private Sub RunCommandFourClick(ByVal sender As Object, ByVal e As EventArgs)
    StripTrackNumbers()
  End Sub

  Private Sub RunCommandFiveClick(ByVal sender As Object, ByVal e As EventArgs)
    ApplyReplaceOptions()
  End Sub

  Private Sub RunCommandSixClick(ByVal sender As Object, ByVal e As EventArgs)
    ApplyTrimArtistAlbumOptions()
  End Sub

  Private Sub RunCommandSevenClick(ByVal sender As Object, ByVal e As EventArgs)
    ApplyCustomReplace()
  End Sub

  Private Sub RunCommandEightClick(ByVal sender As Object, ByVal e As EventArgs)
    StripTrackNumbers()
  End Sub

  ''' <summary>
  ''' Checks that the list has any rows at all, selected or not, before SelectMatchingRows runs.
  ''' </summary>
  Private Sub ProcessAllItemsClick(ByVal sender As Object, ByVal e As EventArgs)
    If GetSecondaryView().Items.Count = 0 Then
      MsgBox(StringResolver.ResolveString(-1449021618), MsgBoxStyle.OkOnly)
    Else
      SelectMatchingRows()
      GetSecondaryView().Focus()
    End If
  End Sub

  ''' <summary>
  ''' At least two rows must be selected before SortSelectedTracks runs. With zero or one, the
  ''' message is shown and nothing else happens.
  ''' </summary>
  Private Sub MergeSelectedItemsClick(ByVal sender As Object, ByVal e As EventArgs)
    If GetSecondaryView().SelectedItems.Count < 2 Then
      MsgBox(StringResolver.ResolveString(-1449022136), MsgBoxStyle.OkOnly)
      Return
    End If
    SortSelectedTracks()
  End Sub

  ''' <summary>
  ''' Both filter handlers pass False: ApplyFilterOffClick calls CopyTracksToFolder and
  ''' ApplyFilterOnClick calls MoveTracksToFolder.
  ''' </summary>
  Private Sub ApplyFilterOffClick(ByVal sender As Object, ByVal e As EventArgs)
    CopyTracksToFolder(False)
  End Sub

  Private Sub ApplyFilterOnClick(ByVal sender As Object, ByVal e As EventArgs)
    MoveTracksToFolder(False)
  End Sub

  Private Sub ShowSettingsClick(ByVal sender As Object, ByVal e As EventArgs)
    ShowPickAlbumForm()
  End Sub

  Private Sub RefreshPlaylistClick(ByVal sender As Object, ByVal e As EventArgs)
    RefreshWindowTitle()
  End Sub

  ''' <summary>
  ''' Adds the selected rows to the playlist named by m_strCurrentPlaylist, then leaves only the
  ''' last selected row selected and focused. An empty playlist name stops with a message before
  ''' anything is added.
  ''' </summary>
  Private Sub ShowPlaylistTracksClick(ByVal sender As Object, ByVal e As EventArgs)
    If m_strCurrentPlaylist = String.Empty Then
      MsgBox(StringResolver.ResolveString(-1449022193), MsgBoxStyle.OkOnly)
      Return
    End If
    AddSelectedTracksToPlaylist(m_strCurrentPlaylist)
    ' With no rows selected there is nothing to add and no row to select again.
    If GetSecondaryView().SelectedItems.Count = 0 Then Return
    ' The index is taken before the rows are deselected, because SelectedItems is empty afterwards
    ' and the row could no longer be found through it.
    Dim intLastIndex As Integer = GetSecondaryView().SelectedItems(GetSecondaryView().SelectedItems.Count - 1).Index
    For Each lvItem As ListViewItem In GetSecondaryView().SelectedItems
      lvItem.Selected = False
    Next
    ' Focus moves to the playlist view and back, with DoEvents in between, so the focus changes
    ' are processed before the row is selected again.
    GetPlaylistView().Focus()
    ' The current playlist need not be selected in the list.
    If GetPlaylistView().SelectedItems.Count > 0 Then GetPlaylistView().SelectedItems(0).Focused = True
    Application.DoEvents()
    GetSecondaryView().Focus()
    GetSecondaryView().Items(intLastIndex).Selected = True
    GetSecondaryView().Items(intLastIndex).Focused = True
    ' GetButton03 is made visible only on this path, after at least one row was selected.
    GetButton03().Visible = True
    Application.DoEvents()
  End Sub

  ''' <summary>
  ''' Removes qualifying selected tracks from the device after a Yes/No confirmation, then calls
  ''' DeviceState.SaveIfNeeded and reports the result in the status bar.
  ''' </summary>
  Private Sub DeleteSelectedTracksClick(ByVal sender As Object, ByVal e As EventArgs)
    If GetSecondaryView().SelectedItems.Count = 0 Then
      MsgBox(StringResolver.ResolveString(-1449022819), MsgBoxStyle.OkOnly)
      Return
    End If
    ' MsgBox returns a MsgBoxResult, whose values match DialogResult, so the cast compares
    ' correctly. Any answer but No continues.
    Dim dlgResult As DialogResult = CType(MsgBox(StringResolver.ResolveString(-1449022871), MsgBoxStyle.YesNo, StringResolver.ResolveString(-1449022958)), DialogResult)
    If dlgResult = DialogResult.No Then Return
    For Each lvItem As ListViewItem In GetSecondaryView().SelectedItems
      ' Only rows whose GetColumn10 cell equals the resolved value -1449045042 are candidates. The
      ' track is found by the id in the GetColumn23 cell, converted with CLng, which throws if
      ' that text is not a number.
      If lvItem.SubItems(GetColumn10().Index).Text = StringResolver.ResolveString(-1449045042) Then
        Dim objTrack As SharePodLib.Parsers.iTunesDB.Track = DeviceState.GetIPod().Tracks.FindByDBId(CLng(lvItem.SubItems(GetColumn23().Index).Text))
        ' A row leaves the list only when the track was found and RemoveTrackFromIDevice returned
        ' True, so rows whose removal failed stay visible.
        If objTrack IsNot Nothing AndAlso RemoveTrackFromIDevice(objTrack.DBId) Then lvItem.Remove()
      End If
      Application.DoEvents()
    Next
    ' The status text depends on SaveIfNeeded, and UpdateDeviceConsumptionStats runs only when it
    ' returns True.
    If DeviceState.SaveIfNeeded() Then
      GetMainStatusBar().Text = StringResolver.ResolveString(-1449022477)
      UpdateDeviceConsumptionStats()
    Else
      GetMainStatusBar().Text = StringResolver.ResolveString(-1449022512)
    End If
  End Sub

  ''' <summary>
  ''' Loads the playlist focused in the playlist view and switches to GetTabPage02. If that playlist
  ''' is already loaded, it only switches tabs, and does nothing when GetTabPage02 is already
  ''' showing; tabs are compared by Name.
  ''' </summary>
  Private Sub OnPlaylistSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
    If m_strCurrentPlaylist = GetPlaylistView().FocusedItem.Text Then
      If GetMainTabControl().SelectedTab.Name = GetTabPage02().Name Then
        Return
      End If
      GetMainTabControl().SelectedTab = GetTabPage02()
      Return
    End If
    Me.Cursor = Cursors.WaitCursor
    ' ResetPlaylist runs while m_strCurrentPlaylist still holds the previous name. The new name is
    ' stored before it is passed to LoadIPodPlayList.
    ResetPlaylist()
    m_strCurrentPlaylist = GetPlaylistView().FocusedItem.Text
    LoadIPodPlayList(m_strCurrentPlaylist)
    ' Only the first selected row of the source view is deselected.
    If GetSourceView().SelectedItems.Count > 0 Then GetSourceView().SelectedItems(0).Selected = False
    GetMainTabControl().SelectedTab = GetTabPage02()
    Me.Cursor = Cursors.Arrow
  End Sub

#End Region

End Class
