' Copies a selected track off the connected device into the backup folder and opens it in a new
' audio player window. It also pastes stored tag columns and artwork from one list row onto the
' selected rows, with undo entries, and writes a row's tag columns back into its audio file
' through TagLib. Event handlers toggle artwork display, check marks, menu options and tooltip
' state, and reload the device track list. LoadSettings decrypts one line from a profile file and
' appends nine of its fields to a shared list. CaptureFocusedItem must run before ApplyCopiedTags
' can change anything, because both share the stored row in _clipboardItem.
Option Explicit On

Imports System.IO

Imports SharePodLib.Parsers
Imports SharePodLib.Parsers.iTunesDB

Imports Un4seen.Bass

Imports taglib_sharp = TagLib
Imports taglib_id3v1 = TagLib.Id3v1
Imports taglib_id3v2 = TagLib.Id3v2

Imports SharePodLib.Export

Partial Public Class frmMainForm
    Inherits Form

#Region "Private variables"
#End Region

#Region "Public variables"

#End Region

#Region "Conversions"

    ' copies the selected track from the iPod and plays it
    Private Sub CopyAndPlayTrack(ByVal trackList As ListView)

        ' Only one row can be played at a time, so a multi-row selection is refused before the
        ' exporter is created.
        If trackList.SelectedItems.Count > 1 Then
            MsgBox(StringResolver.ResolveString(-1449019059))
            Return
        End If

        ' use one instance of IpodFileExporter
        DeviceState._exporter = New IPodFileExporter(DeviceState.GetIPod())

        Dim item As New ListViewItem
        ' Because of the check above, the loop runs at most once. With nothing selected it does
        ' not run, and the exporter is only created and cleared. track stays Nothing when the list
        ' name matches neither known name, and the row is then skipped.
        Dim track As iTunesDB.Track = Nothing
        Dim dbid As Integer = 0
        Cursor = Cursors.WaitCursor
        For Each item In trackList.SelectedItems

            ' The database id is read from a different column depending on which list supplied the
            ' row, chosen by the control's Name. CLng throws if that cell does not hold a number.
            If trackList.Name = StringResolver.ResolveString(-1449036222) Then
                track = DeviceState.GetIPod().Tracks.FindByDBId(CLng(item.SubItems(GetColumn23().Index).Text))
            ElseIf trackList.Name = StringResolver.ResolveString(-1449036260) Then
                track = DeviceState.GetIPod().Tracks.FindByDBId(CLng(item.SubItems(GetColumn01().Index).Text))
            End If

            If track IsNot Nothing Then

                ' iPod file extension
                Dim iPodFileName As String = LCase(SharedState.SharedInstance.GetTrailingSegment(track.FilePath))

                ' The lower-cased trailing segment of the device path is compared with one
                ' resolved value; on a match the track is refused. The cursor is reset here
                ' because the reset at the end of the method is skipped.
                If iPodFileName = StringResolver.ResolveString(-1449065360) Then
                    MsgBox(StringResolver.ResolveString(-1449019106) + iPodFileName + StringResolver.ResolveString(-1449015561))
                    Cursor = Cursors.Arrow
                    Return
                End If

                GetMainStatusBar().Text = StringResolver.ResolveString(-1449015636) + Trim(track.Title) + StringResolver.ResolveString(-1449023154)

                ' name the copied audio file after the artist and title of the track
                Dim iPodSharedFile As String = track.FilePath
                ' The artist and title joined here are sanitized only when used in the path. The
                ' unsanitized form is what the status bar shows after a successful copy.
                Dim newFileName As String = track.Artist + StringResolver.ResolveString(-1449065502) + track.Title

                ' exports the file under the new name
                Try
                    ' The target path is the backup folder plus a separator, the sanitized name,
                    ' another resolved piece and the device file's trailing segment. On any
                    ' exception the status bar reports failure and the method returns without
                    ' opening a player.
                    DeviceState._exporter.IPod.FileSystem.CopyFileFromDevice(iPodSharedFile, Global.AppState._backupFolder + StringResolver.ResolveString(-1449065364) + SharedState.SharedInstance.SanitizeFileName(newFileName) + StringResolver.ResolveString(-1449065736) + iPodFileName)
                Catch ex As Exception
                    GetMainStatusBar().Text = StringResolver.ResolveString(-1449015649) + Trim(track.Title)
                    Cursor = Cursors.Arrow
                    Return
                End Try

                ' This expression must stay identical to the copy target above, or the player is
                ' handed a path that was never written.
                m_strCurrentPlayingFile = Global.AppState._backupFolder + StringResolver.ResolveString(-1449065364) + SharedState.SharedInstance.SanitizeFileName(newFileName) + StringResolver.ResolveString(-1449065736) + iPodFileName
                ' Every successful copy opens a separate, non-modal player window. Its file name
                ' is set before Show so the player has it when it appears.
                Dim ap As New AudioPlayer
                ap.m_strFileName = m_strCurrentPlayingFile
                ap.Show()

                GetMainStatusBar().Text = StringResolver.ResolveString(-1449051031) + newFileName

            End If

            ' Lets the form repaint the status bar and cursor between iterations.
            Application.DoEvents()
        Next

        ' The exporter is cleared only here. The early returns above leave it assigned.
        DeviceState._exporter = Nothing

        Cursor = Cursors.Arrow

    End Sub

    ' Bass.Net init wrapper
    Private Function InitializeBass() As Boolean

        ' Initializes the default output on device 1 at 44100 Hz with no window handle. On failure
        ' the method returns False without touching the update flag.
        If Bass.BASS_Init(1, 44100, BASSInit.BASS_DEVICE_DEFAULT, 0, Nothing) = False Then
            Return False
        End If

        ' The update-check flag is set only after audio initialization succeeded.
        UpdateFlags.SkipUpdateCheck = True

        Return True

    End Function

    Private Sub RefreshDeviceStatus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The marker is pushed before the deliberate error, which skips the pop and goes to the
        ' unhandled-error dialog, so the marker stays on the stack.
        Global.AppState._undoStack.Push(StringResolver.ResolveString(-1449015689))
        SharedState.SharedInstance.TriggerDivideByZero()
        Global.AppState._undoStack.Pop()

    End Sub

    ' Generate new random Guid
    Private Sub CopyGuidToClipboard(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim newGuid As New Guid
        newGuid = Guid.NewGuid()
        ' The new Guid is formatted in its default hyphenated form and upper-cased, for example
        ' "3F2504E0-4F89-11D3-9A0C-0305E82C3301".
        Dim guidText As String = UCase(newGuid.ToString)

        Clipboard.SetDataObject(guidText)
        MsgBox(StringResolver.ResolveString(-1449015724) + guidText + StringResolver.ResolveString(-1449015719))

    End Sub

    ' unchecks all items in the track list.
    Private Sub ClearAllChecks()

        ' If an exception occurs partway through, the remaining rows keep their check marks, and
        ' the method returns quietly after DoEvents.
        Try

            For Each listItem As ListViewItem In GetSecondaryView().Items

                listItem.Checked = False

            Next

        Catch ex As Exception

            Application.DoEvents()
            Return

        End Try

    End Sub

    ''' <summary>
    ''' Stores the focused row as the source that OnPasteClick later applies.
    ''' </summary>
    Private Sub OnUndoClick2(ByVal sender As Object, ByVal e As System.EventArgs)
        CaptureFocusedItem()
    End Sub

    Private Sub OnPasteClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyCopiedTags()
    End Sub

    Private Sub CaptureFocusedItem()

        ' With no focused row, any previously stored row is kept.
        If GetSecondaryView().FocusedItem Is Nothing Then
            Return
        End If

        ' store a copy of the focused item
        _clipboardItem = CType(GetSecondaryView().FocusedItem.Clone, ListViewItem)

    End Sub

    ''' <summary>
    ''' Copies four tag columns, and artwork when present, from the stored row onto every selected
    ''' row. It marks each changed row in column 12 and records one undo group sized to the number
    ''' of rows. Without a stored row nothing happens.
    ''' </summary>
    Private Sub ApplyCopiedTags()

        ' set when at least one track was updated
        Dim isUpdated As Boolean = False

        ' number of updated tracks, used as undo size
        Dim updatedCount As Integer = 0

        If _clipboardItem Is Nothing Then
            Return
        End If

        ' Update currently selected tracks in the list
        ' and copy the track info and general tags data from
        ' the stored item.
        For Each selectedItem As ListViewItem In GetSecondaryView().SelectedItems

            ' Counts the selected rows. For example, pasting onto three rows pushes three item
            ' copies and passes 3 to RebuildStacks.
            updatedCount += 1

            ' push ListViewItem for undo
            ControlHelpers.PushItemCopy(stackUndo, selectedItem)

            ' copy the values to the selected row
            selectedItem.SubItems(GetColumn14().Index).Text = _clipboardItem.SubItems(GetColumn14().Index).Text
            ' Only columns 14, 15, 19 and 20 are copied. Columns 16 and 17, which WriteFileTags
            ' reads as track number and title, keep each row's own values.
            selectedItem.SubItems(GetColumn15().Index).Text = _clipboardItem.SubItems(GetColumn15().Index).Text
            selectedItem.SubItems(GetColumn19().Index).Text = _clipboardItem.SubItems(GetColumn19().Index).Text
            selectedItem.SubItems(GetColumn20().Index).Text = _clipboardItem.SubItems(GetColumn20().Index).Text

            ' if the stored item has an album cover in its Tag,
            ' the selected tracks receive the cover too.
            If _clipboardItem.Tag IsNot Nothing Then

                ' The same image reference is placed in every selected row's Tag. When the stored
                ' row has no Tag, the selected rows keep their existing artwork.
                selectedItem.Tag = _clipboardItem.Tag
                selectedItem.SubItems(GetArtworkColumn().Index).Text = StringResolver.ResolveString(-1449035610)

            End If

            selectedItem.SubItems(GetColumn12().Index).Text = StringResolver.ResolveString(-1449022119)

            isUpdated = True

        Next

        ' With no selected rows, none of the undo bookkeeping runs and RebuildStacks is not
        ' called.
        If isUpdated = True Then
            GetButton04().Text = StringResolver.ResolveString(-1449041536)
            GetButtonFour().Visible = True

            ' Add value for stack element undo size
            ControlHelpers.RebuildStacks(stackUndo, stackUndoElements, MaxVisibleRows, updatedCount)

            ' Enable undo menu
            GetMenuItem25().Enabled = True

        End If

    End Sub

    ' writes the tag values of a track item into its audio file
    Private Function WriteFileTags(ByVal trackItem As Object) As String

        ' Each value is read late-bound: the first CallByName fetches an indexed member of
        ' trackItem at a column index, and the second reads a member of that result. The method
        ' returns an empty string on success or a message with the exception text on failure. The
        ' path is not trimmed; the other fields are.
        Dim filePath As String = CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn11().Index), StringResolver.ResolveString(-1449051060), CallType.Get))
        Dim artist As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn14().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        Dim album As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn15().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        Dim trackNumber As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn16().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        Dim title As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn17().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        Dim year As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn19().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        Dim genre As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn20().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))
        ' genre2 reads the same column as genre. It differs only in use: ID3v2 receives it without
        ' the placeholder or empty check.
        Dim genre2 As String = Trim(CStr(CallByName(CallByName(trackItem, StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn20().Index), StringResolver.ResolveString(-1449051060), CallType.Get)))

        Dim tagFile As taglib_sharp.File
        Dim id3v1Tag As taglib_id3v1.Tag = Nothing
        Dim id3v2Tag As taglib_id3v2.Tag = Nothing


        Try
            ' Any exception from here until Save lands in the outer Catch. Nothing reaches the
            ' disk unless Save is reached.
            tagFile = taglib_sharp.File.Create(filePath)

            ' ID3v1 and ID3v2 tags are fetched only for one trailing segment, compared with a
            ' resolved value. For other files both stay Nothing and only the file's Tag property
            ' is written. Either may also be Nothing when the file lacks that tag type, and its
            ' block below is then skipped.
            If LCase(SharedState.SharedInstance.GetTrailingSegment(filePath)) = StringResolver.ResolveString(-1449065334) Then

                ' set tags for this file
                id3v1Tag = CType(tagFile.GetTag(taglib_sharp.TagTypes.Id3v1), taglib_id3v1.Tag)
                id3v2Tag = CType(tagFile.GetTag(taglib_sharp.TagTypes.Id3v2), taglib_id3v2.Tag)

            End If

            Dim fileTag As taglib_sharp.Tag = tagFile.Tag

            fileTag.Performers = New String() {Trim(artist)}
            fileTag.Album = Trim(album)

            ' Val parses the leading number, so "7/12" gives 7 and "abc" gives 0, which leaves the
            ' track number unchanged. CUInt rounds fractions, so "3.6" becomes 4.
            If Val(trackNumber) > 0 Then
                fileTag.Track = CUInt(Val(trackNumber))
            End If

            fileTag.Title = Trim(title)


            ' The year is written unless it equals a resolved placeholder or is empty.
            ' Val("1999a") gives 1999, but "abc" gives 0, and a year of 0 is then written.
            If Not year = StringResolver.ResolveString(-1449015771) And Not year = String.Empty Then
                fileTag.Year = CUInt(Val(year))
            End If

            ' if defined a genre in program
            If Not genre = StringResolver.ResolveString(-1449015788) And Not genre = String.Empty Then
                ' A failed genre assignment is ignored so the rest of the tag write still happens.
                Try
                    fileTag.Genres = New String() {genre}
                Catch
                    ' nothing to do
                End Try
            End If

            If id3v1Tag IsNot Nothing Then

                ' ID3v1 text fields are cut to their first 30 characters before trimming. For
                ' example, a 35-character title keeps only its first 30 characters, while shorter
                ' values pass through whole.
                id3v1Tag.Performers = New String() {Trim(Strings.Left(artist, 30))}
                id3v1Tag.Album = Trim(Strings.Left(album, 30))

                If Val(trackNumber) > 0 Then
                    id3v1Tag.Track = CUInt(Val(trackNumber))
                End If

                id3v1Tag.Title = Trim(Strings.Left(title, 30))

                If Not year = StringResolver.ResolveString(-1449015771) And Not year = String.Empty Then
                    id3v1Tag.Year = CUInt(Val(year))
                End If

                ' if defined a genre in program
                If Not genre = StringResolver.ResolveString(-1449015788) And Not genre = String.Empty Then
                    Try
                        id3v1Tag.Genres = New String() {genre}
                    Catch
                        ' nothing to do
                    End Try
                End If
            End If

            If id3v2Tag IsNot Nothing Then

                ' ID3v2 gets the full, untruncated values, which were already trimmed when read.
                id3v2Tag.Performers = New String() {artist}
                id3v2Tag.Album = album

                If Val(trackNumber) > 0 Then
                    id3v2Tag.Track = CUInt(Val(trackNumber))
                End If

                id3v2Tag.Title = title

                If Not year = StringResolver.ResolveString(-1449015771) And Not year = String.Empty Then
                    id3v2Tag.Year = CUInt(Val(year))
                End If

                ' This runs unconditionally, so an empty or placeholder genre still replaces the
                ' ID3v2 genre.
                id3v2Tag.Genres = New String() {genre2}

            End If

            Dim podCoverTagFound As Boolean = False
            Dim podCoverName As String = String.Empty

            ' Add album cover processing
            Dim tfo As New FileInfo(filePath)

            ' compose filename for cover storage.
            ' One common name for all albums.
            podCoverName = Path.Combine(tfo.Directory.FullName, StringResolver.ResolveString(-1449044045))

            ' Artwork is embedded only when the item exposes a non-Nothing image. It is saved as
            ' JPEG under one fixed name in the audio file's folder, overwriting any earlier cover
            ' there, then loaded back as the tag's only picture. Errors building the picture are
            ' swallowed so the tag save still runs.
            If CallByName(trackItem, StringResolver.ResolveString(-1449021592), CallType.Get) IsNot Nothing Then

                Dim tag As Drawing.Image = CType(CallByName(trackItem, StringResolver.ResolveString(-1449021592), CallType.Get), Image)
                tag.Save(podCoverName, Drawing.Imaging.ImageFormat.Jpeg)

                If System.IO.File.Exists(podCoverName) Then

                    Try
                        Dim iListOfPictures As New List(Of taglib_sharp.IPicture)
                        Dim cover As New taglib_sharp.Picture(podCoverName)
                        iListOfPictures.Add(cover)
                        tagFile.Tag.Pictures = iListOfPictures.ToArray
                    Catch ex As Exception
                    End Try

                End If
            End If

            ' Writes all tag changes made above to disk in one step.
            tagFile.Save()


        Catch ex As Exception

            ' Callers tell failure from success by a non-empty return value.
            Return StringResolver.ResolveString(-1449019718) + ex.Message

        End Try

        Return String.Empty

    End Function

#End Region

#Region "Event handlers"

    ''' <summary>
    ''' Turning artwork off clears and hides the artwork form. Turning it on shows the focused row's
    ''' image, taken directly on tab page one and copied through picture box 01 on other tabs.
    ''' IsAutoSync is already True at that point, so the AndAlso tests only check for an image. With
    ''' no focused row, the artwork form keeps whatever image it had.
    ''' </summary>
    Private Sub OnArtworkToggle(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetShowArtworkButton().Checked = True Then

            'Hide artwork

            IsAutoSync = False

            GetShowArtworkButton().Checked = False
            GetArtworkForm().GetArtworkPictureBox().Image = Nothing
            GetArtworkForm().Hide()

        Else

            'Display artwork

            IsAutoSync = True

            GetShowArtworkButton().Checked = True

            If GetTrackTabControl().SelectedTab Is GetTabPageOne() Then

                If GetSecondaryView().FocusedItem IsNot Nothing Then

                    If GetSecondaryView().FocusedItem.Tag IsNot Nothing AndAlso IsAutoSync = True Then

                        GetArtworkForm().GetArtworkPictureBox().Image = CType(GetSecondaryView().FocusedItem.Tag, Image)

                    Else

                        GetArtworkForm().GetArtworkPictureBox().Image = Nothing

                    End If
                End If

            Else

                ' A row with no Tag converts to Nothing, which clears picture box 01 as well.
                If GetSecondaryView().FocusedItem IsNot Nothing Then

                    ' Copies image to the picture box
                    GetPictureBox01().Image = CType(GetSecondaryView().FocusedItem.Tag, Image)

                    If GetPictureBox01().Image IsNot Nothing AndAlso IsAutoSync = True Then
                        GetArtworkForm().GetArtworkPictureBox().Image = GetPictureBox01().Image
                    Else
                        GetArtworkForm().GetArtworkPictureBox().Image = Nothing
                    End If

                End If
            End If

            GetArtworkForm().Show()
        End If

    End Sub

    ''' <summary>
    ''' Forces the artwork toggle on and mirrors picture box 01 into the artwork form, clearing it
    ''' when that box is empty.
    ''' </summary>
    Private Sub ShowArtworkPreview(ByVal sender As Object, ByVal e As System.EventArgs)

        'Display artwork

        IsAutoSync = True

        GetShowArtworkButton().Checked = True

        If GetPictureBox01().Image IsNot Nothing Then

            GetArtworkForm().GetArtworkPictureBox().Image = GetPictureBox01().Image

        Else

            GetArtworkForm().GetArtworkPictureBox().Image = Nothing

        End If

        GetArtworkForm().Show()

    End Sub

    ''' <summary>
    ''' Same as ShowArtworkPreview, but the image comes from PictureBoxOne.
    ''' </summary>
    Private Sub ShowAlternateArtwork(ByVal sender As Object, ByVal e As System.EventArgs)

        'Display artwork

        IsAutoSync = True

        GetShowArtworkButton().Checked = True

        If GetPictureBoxOne().Image IsNot Nothing Then

            GetArtworkForm().GetArtworkPictureBox().Image = GetPictureBoxOne().Image

        Else

            GetArtworkForm().GetArtworkPictureBox().Image = Nothing

        End If

        GetArtworkForm().Show()

    End Sub


    Private Sub CheckAllTracks(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor = Cursors.WaitCursor

        ' Redraw is suspended so the list repaints once after all rows change, not once per row.
        GetSecondaryView().SetRedraw(False)

        For Each listItem As ListViewItem In GetSecondaryView().Items

            listItem.Checked = True

        Next

        GetSecondaryView().SetRedraw(True)
        Cursor = Cursors.Arrow
    End Sub

    Private Sub UncheckAllTracks(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor = Cursors.WaitCursor

        GetSecondaryView().SetRedraw(False)

        For Each listItem As ListViewItem In GetSecondaryView().Items

            listItem.Checked = False

        Next

        GetSecondaryView().SetRedraw(True)
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The secondary list's Name selects which id column CopyAndPlayTrack reads.
    ''' </summary>
    Private Sub OnPlayTrackClick(ByVal sender As Object, ByVal e As System.EventArgs)
        CopyAndPlayTrack(CType(GetSecondaryView(), ListView))
    End Sub

    Private Sub OnStatusClear(ByVal sender As Object, ByVal e As System.EventArgs)

        Cursor = Cursors.WaitCursor

        ' The status text is set before the update check is called and cleared after it returns.
        GetMainStatusBar().Text = StringResolver.ResolveString(-1449015804)

        UpdateChecker.CheckForUpdates(False, 1)

        GetMainStatusBar().Text = String.Empty
        Cursor = Cursors.Arrow

    End Sub

    Private Sub OnRegisterClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' License details are shown only when all four fields are non-Nothing and each differs
        ' from its resolved default value. Otherwise the registration dialog opens.
        If Global.AppInfo.LicenseInfo.Name IsNot Nothing AndAlso Global.AppInfo.LicenseInfo.Company IsNot Nothing AndAlso Global.AppInfo.LicenseInfo.Serial IsNot Nothing AndAlso Global.AppInfo.LicenseInfo.Product IsNot Nothing AndAlso (Global.AppInfo.LicenseInfo.Name <> StringResolver.ResolveString(-1449051935) And Global.AppInfo.LicenseInfo.Company <> StringResolver.ResolveString(-1449051951) And Global.AppInfo.LicenseInfo.Serial <> StringResolver.ResolveString(-1449051968) And Global.AppInfo.LicenseInfo.Product <> StringResolver.ResolveString(-1449051969)) Then

            Dim iMsg As String = StringResolver.ResolveString(-1449051987) + Global.AppInfo.LicenseInfo.Name + StringResolver.ResolveString(-1449065619) + Global.AppInfo.LicenseInfo.Company + StringResolver.ResolveString(-1449063339) + Global.AppInfo.LicenseInfo.Serial + StringResolver.ResolveString(-1449015321) + Global.AppInfo.LicenseInfo.LastChecked.ToShortDateString
            MsgBox(iMsg)

        Else

            Dim registerForm As New frmAppRegister
            registerForm.ShowDialog()

            ' If the syncing flag is set after the dialog closes, a message is shown and End stops
            ' the process at once, without the usual form closing steps.
            If Global.AppState._isSyncing = True Then

                MsgBox(StringResolver.ResolveString(-1449015329) + Global.AppState._albumFilter + StringResolver.ResolveString(-1449065736))
                End

            End If
        End If
    End Sub

    Private Sub OnOptionToggle(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Ignores changes made while the form is still initializing its controls.
        If booIsFormInitializing = True Then
            Return
        End If

        ' DisableAutoPlay is always the inverse of the menu item's new checked state.
        If GetAutoPlayMenuItem().Checked = True Then

            GetAutoPlayMenuItem().Checked = False
            DisableAutoPlay = True

        Else

            GetAutoPlayMenuItem().Checked = True
            DisableAutoPlay = False

        End If
    End Sub

    Private Sub OpenWebsite(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iUrl As String = Global.AppInfo.AppInfo.WebsiteUrl + StringResolver.ResolveString(-1449044225)
        ' Process.Start hands the URL to the system's default handler.
        System.Diagnostics.Process.Start(iUrl)

    End Sub

    Private Sub OnSecondaryPlayClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' calls menu item from contextual menu
        CopyAndPlayTrack(GetPrimaryView())

    End Sub

    Private Sub OnPlayClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' calls menu item from contextual menu
        CopyAndPlayTrack(CType(GetSecondaryView(), ListView))

    End Sub

    Private Sub TogglePreviewPanel(ByVal sender As Object, ByVal e As System.EventArgs)

        ' AutoRefresh, the menu check mark and the editor panel's visibility always change
        ' together.
        If GetShowDetailsMenuItem().Checked = False Then

            AutoRefresh = True
            GetShowDetailsMenuItem().Checked = True
            GetEditorPanelOne().Visible = True

        Else

            AutoRefresh = False
            GetShowDetailsMenuItem().Checked = False
            GetEditorPanelOne().Visible = False

        End If

    End Sub

    Private Sub ReloadIpodTracks(ByVal sender As Object, ByVal e As System.EventArgs)

        ' After the device list reloads, the secondary list is emptied and repainted before
        ' PopulateTrackList refills it.
        Me.LoadIpodTrackList()

        GetSecondaryView().Items.Clear()
        System.Windows.Forms.Application.DoEvents()

        Me.PopulateTrackList(StringResolver.ResolveString(-1449040608), String.Empty, False)

    End Sub

#End Region

#Region "Configuration options"

    Private Sub ToggleSyncOption(ByVal sender As Object, ByVal e As System.EventArgs)

        ' ConnectedMode and the auto-save flag are kept equal, and SetControlsEnabled receives the
        ' new value.
        If GetSyncMenuItem().Checked = True Then

            ConnectedMode = False
            GetSyncMenuItem().Checked = False
            Global.AppState._autoSave = False

        Else

            ConnectedMode = True
            GetSyncMenuItem().Checked = True
            Global.AppState._autoSave = True

        End If

        SetControlsEnabled(ConnectedMode)

    End Sub

    Private Sub ToggleActiveOption(ByVal sender As Object, ByVal e As System.EventArgs)

        If GetActiveMenuItem().Checked = True Then
            GetActiveMenuItem().Checked = False
            Global.AppState._confirmOnExit = False
        Else
            GetActiveMenuItem().Checked = True
            Global.AppState._confirmOnExit = True
        End If

        ' The confirm-on-exit flag also drives the tooltip's active state and SetToolTips.
        SetFormActive(Global.AppState._confirmOnExit)

        SetToolTips(Global.AppState._confirmOnExit)

    End Sub

    Private Sub SetFormActive(ByVal isActive As Boolean)

        If isActive = True Then
            GetMainToolTip().Active = True
        Else
            GetMainToolTip().Active = False
        End If

    End Sub

    Private Function LoadSettings() As Boolean

        Dim separators(0) As Char
        separators(0) = "|"c
        Dim m_arrToken() As Char = separators

        ' FreeFile returns an unused file number for FileOpen. Input then reads the first
        ' delimited value of the file.
        Dim m_intProfileFile As Integer = FreeFile()
        Dim m_strSingleLine As String = String.Empty
        Dim m_strDecodedLine As String

        Try

            FileOpen(m_intProfileFile, Global.AppState._selectedPath + StringResolver.ResolveString(-1449015380), OpenMode.Input)
            Input(m_intProfileFile, m_strSingleLine)

            Dim m_intFileStream() As Integer = {m_intProfileFile}
            FileClose(m_intFileStream)

            ' The line is decrypted with the value held in the artist filter. Any failure in
            ' opening, reading or decrypting shows a message and ends the process.
            m_strDecodedLine = Crypto.Decrypt(m_strSingleLine, Global.AppState._artistFilter)
        Catch ex As Exception

            MsgBox(Global.AppState._albumFilter + StringResolver.ResolveString(-1449015395))
            End

        End Try

        ' Reaching this point means decryption returned. Len of an empty string or of Nothing is
        ' 0, so either returns False.
        If Len(m_strDecodedLine) = 0 Then
            Return False
        End If

        Dim m_arrTokens() As String
        ' The line is split on "|". For example, "a|b|c|d|e|f|g|h|i|j" appends a through i and
        ' ignores j. Fewer than nine fields makes an index below throw, and this method does not
        ' catch that. Each call appends, so loading twice adds the fields twice.
        m_arrTokens = (m_strDecodedLine.Split(m_arrToken))

        Global.AppState._selectedItems.Add(m_arrTokens(0))
        Global.AppState._selectedItems.Add(m_arrTokens(1))
        Global.AppState._selectedItems.Add(m_arrTokens(2))
        Global.AppState._selectedItems.Add(m_arrTokens(3))
        Global.AppState._selectedItems.Add(m_arrTokens(4))
        Global.AppState._selectedItems.Add(m_arrTokens(5))
        Global.AppState._selectedItems.Add(m_arrTokens(6))
        Global.AppState._selectedItems.Add(m_arrTokens(7))
        Global.AppState._selectedItems.Add(m_arrTokens(8))

        Return True

    End Function

#End Region

End Class
