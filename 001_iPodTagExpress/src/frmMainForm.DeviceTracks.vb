' Moves media between the PC and an attached device through SharePodLib, reading local tags with
' TagLib. Import walks a collection of local paths, builds a NewTrack from each file's tags and
' adds it to the device's track list, then saves the database once after the loop. The two export
' routines walk a collection of database IDs, look each track up and copy its file off the device
' under a name and folder built from its tags. Each batch routine shows a frmIPodCopy progress
' window, writes per-file failures to a text log in AppGlobals._logFolder and offers to open that
' log if it is not empty. Removal and list loading each make a single call against the device
' object from DeviceState.GetIPod().
Imports SharePodLib.Parsers.iTunesDB
Imports SharePodLib
Imports System.IO

Partial Public Class frmMainForm
    Inherits Form

#Region "iPod Interaction Routines"

    ''' <summary>
    ''' Each entry of e is a local file path. Tracks are only added in memory inside the loop. The
    ''' database is written once after the loop, and only if NeedsSaving is set, so tracks added
    ''' before a cancel or an early stop are still saved.
    ''' </summary>
    Private Sub AddFilesToDevice(ByVal e As Collection)
        'This routine imports the local file collection into the iPod
        Dim iForm As New frmIPodCopy()
        Dim strFile As String
        Dim lngTrackID As ULong
        Dim lngDBID As Long
        Dim ipf As TagLib.File
        Dim ip As SharePodLib.NewTrack
        Dim lngProgress As Integer

        iForm.WindowTitleText = "iPod Photo upload progress"
        ' Progress advances once for every file handled, whether it was added, skipped or failed,
        ' so the bar only reaches Maximum if the loop runs through every entry.
        iForm.Maximum = e.Count
        iForm.UpdateProgress(0)
        iForm.UpdateStatus("Adding " + e.Count.ToString + " file(s) to iPod...")
        iForm.Show()
        iForm.BringToFront()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Dim iTrack As Track = Nothing
        Dim strNotImportedFiles As String = String.Empty
        Dim strTrackTitle As String = String.Empty
        Dim intFileCount As Integer = 0
        Dim blnDupes As Boolean = False

        Dim fileCounter As Integer
        ' FreeFile returns an unused file number. OpenMode.Output truncates any earlier log, so
        ' the FileLen check after the loop only sees failures from this run.
        fileCounter = FreeFile()
        FileOpen(fileCounter, AppGlobals._logFolder + "\cannotimport.txt", OpenMode.Output)

        Dim intDuplicateTracks As Integer = 0
        lngProgress = 0
        Try
            For Each strFile In e
                lngTrackID = 0
                lngDBID = 0
                iForm.UpdateStatus("Adding " + SharedState.SharedInstance.GetTextAfterLastBackslash(strFile) + "...")
                Try
                    ' A file TagLib cannot open is logged, counted as progress and skipped with
                    ' Continue For. No NewTrack is built for it.
                    ipf = TagLib.File.Create(strFile)
                Catch ex As Exception
                    Print(fileCounter, "Error adding """ + ex.Message.ToString + """ with file " + strFile + StringTable.ResolveString(-1449063339))
                    lngProgress = lngProgress + 1
                    iForm.UpdateProgress(lngProgress)
                    Continue For
                End Try

                'setting up the peramaters for a new track object...
                ip = New SharePodLib.NewTrack()
                With ip
                    .FilePath = strFile
                    .Album = ipf.Tag.Album
                    .AlbumArtist = ipf.Tag.FirstAlbumArtist
                    .AlbumTrackCount = ipf.Tag.TrackCount
                    .Artist = ipf.Tag.FirstPerformer
                    .Bitrate = CType(ipf.Properties.AudioBitrate, UInt32)
                    .Composer = ipf.Tag.FirstComposer
                    .Genre = ipf.Tag.FirstGenre
                    ' MediaTypes is a flags value, so masking with Video and comparing to Video is
                    ' true whenever the video bit is set. For example, Audio Or Video gives True.
                    .IsVideo = (ipf.Properties.MediaTypes And TagLib.MediaTypes.Video) = TagLib.MediaTypes.Video
                    ' Duration is converted to whole milliseconds. For example, 3 minutes 25.5
                    ' seconds gives 205500.
                    .Length = CType(ipf.Properties.Duration.TotalMilliseconds, UInt32)
                    ' VB Trim returns an empty string for Nothing, so both a missing title and a
                    ' blank title fall back to what GetTextAfterLastBackslash returns for the
                    ' path.
                    If Trim(ipf.Tag.Title) = String.Empty Then
                        .Title = Trim(SharedState.SharedInstance.GetTextAfterLastBackslash(strFile))
                    Else
                        .Title = ipf.Tag.Title
                    End If
                    .TrackNumber = ipf.Tag.Track
                    .Year = ipf.Tag.Year
                    .ArtworkFile = Nothing
                    .AlbumArtist = ipf.Tag.FirstAlbumArtist
                    .Composer = ipf.Tag.FirstComposer
                    .Comments = ipf.Tag.Comment
                    .DiscNumber = ipf.Tag.Disc
                    .TotalDiscCount = ipf.Tag.DiscCount
                    .AlbumTrackCount = ipf.Tag.TrackCount
                End With
                Dim blnAddCover As Boolean = False
                Dim strTempCoverFileName As String = String.Empty
                ' Only the first embedded picture is used, and only when it holds more than 100
                ' bytes. It is written to a new temp file because ArtworkFile takes a path.
                ' blnAddCover records that this file exists, so the Finally below deletes it.
                If ipf.Tag.Pictures.Length > 0 Then
                    If ipf.Tag.Pictures(0).Data.Count > 100 Then
                        strTempCoverFileName = System.IO.Path.GetTempFileName()
                        File.WriteAllBytes(strTempCoverFileName, ipf.Tag.Pictures(0).Data.Data)
                        ip.ArtworkFile = strTempCoverFileName
                        blnAddCover = True
                    End If
                End If

                Dim t As Track
                ' Failures are told apart by exact exception message text. "Duplicate file
                ' detected" sets blnDupes and ends the whole loop, so the remaining files are
                ' neither tried nor logged. "Duplicate track detected" and any other error are
                ' logged, and the loop goes on.
                Try
                    'add the new track to the iPod
                    t = DeviceState.GetIPod().Tracks.Add(ip)
                    lngDBID = t.DBId
                    'count files
                    intFileCount = intFileCount + 1
                Catch ex As Exception
                    If ex.Message = "Duplicate file detected" Then
                        'File already exists
                        blnDupes = True
                        Exit For
                    ElseIf ex.Message = "Duplicate track detected" Then
                        'reporting duplicate tracks
                        Print(fileCounter, "File is already on iPod (Duplicate track in database): " + strFile + StringTable.ResolveString(-1449063339))
                    Else
                        'Reporting any other error
                        Print(fileCounter, "Error adding """ + ex.Message.ToString + """ with file " + strFile + StringTable.ResolveString(-1449063339))
                    End If
                Finally
                    ' The temporary cover file is deleted only after Add has finished, so it exists
                    ' for the whole call.
                    If blnAddCover Then
                        File.Delete(strTempCoverFileName)
                    End If
                End Try

                ' DoEvents lets the progress window handle clicks, so IsCancelled can change
                ' between files. A cancel only stops the loop after ConfirmCancel returns True.
                ' Otherwise the import carries on with the next file.
                lngProgress = lngProgress + 1
                iForm.UpdateProgress(lngProgress)
                Application.DoEvents()
                If (iForm.IsCancelled = True) Then
                    If iForm.ConfirmCancel("Are you sure you want to stop the import progress?") = True Then
                        Exit For
                    End If
                End If
            Next
        Finally
            ' The log is closed even if an exception escapes the loop, so the later FileLen call
            ' reads a closed file.
            FileClose(fileCounter)
        End Try

        ' A save failure is reported in a message box and then swallowed. The method still closes
        ' the window, sets the status text and checks the log.
        If DeviceState.GetIPod().NeedsSaving Then
            Try
                iForm.UpdateStatus("Saving iPod database...")
                Threading.Thread.Sleep(1000)
                Application.DoEvents()
                DeviceState.GetIPod().SaveChanges()
                Me.GetMainStatusBar().Text = "iPod database saved..."
            Catch ex As Exception
                MsgBox("Could not save iPod database file. The following error occured: " + ex.Message)
            End Try
        End If
        ' When the loop stopped on a duplicate file, that message replaces the count of added
        ' files.
        If blnDupes = True Then
            Me.GetMainStatusBar().Text = "Duplicate track(s) were not imported. Refer to the text file for more information."
        Else
            Me.GetMainStatusBar().Text = intFileCount.ToString + " photo(s) successfully imported..."
        End If
        iForm.CloseWindow()
        UpdateDeviceConsumptionStats()
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
        'send text file to the user
        If FileLen(AppGlobals._logFolder + "\cannotimport.txt") > 0 Then
            ' A non-zero length means at least one failure line was printed during the loop.
            Dim intFinished As DialogResult = MsgBox("Some files could not be imported. Would you like to see this file?", MsgBoxStyle.YesNo, String.Empty)
            If intFinished = DialogResult.Yes Then
                SharedState.SharedInstance.OpenInExplorer(AppGlobals._logFolder + "\cannotimport.txt", False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each entry of e is a track database ID. An ID that FindByDBId does not resolve is skipped
    ''' silently: it is not logged and does not advance trackerCount. The Static counter keeps its
    ''' value between calls on the same form. While AppGlobals._showTips is True, it is compared by
    ''' equality with AppGlobals._selectedItems(7), so the stop only triggers when the two values
    ''' meet exactly.
    ''' </summary>
    Private Sub ExportTracksByPattern(ByVal e As Collection, ByVal strOutPath As String, ByVal strRenameOption As String, ByVal strFolderName As String)
        'This routine copies the specified iPod tracks from the iPod to the PC...
        Static _exportPrimaryCount As Integer = 0

        'Checking for the max file amount the customer can activate
        If AppGlobals._showTips = True Then
            ' If the counter already equals that value, the method returns before any window is
            ' shown or any file is touched.
            If _exportPrimaryCount = AppGlobals._selectedItems(7) Then
                Me.GetMainStatusBar().Text = "Maximum limit reached. Cannot export external files."
                Exit Sub
            End If
        End If

        Dim iForm As New frmIPodCopy()
        iForm.WindowTitleText = "iPod File Copy progress"
        iForm.Maximum = e.Count
        iForm.UpdateProgress(0)
        iForm.UpdateStatus("Adding " + e.Count.ToString + ControlChars.Lf + " files...")
        iForm.Show()
        iForm.BringToFront()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Dim theTrack As SharePodLib.Parsers.iTunesDB.Track = Nothing
        Dim strNotImportedFiles As String = String.Empty
        Dim strTrackTitle As String = String.Empty
        Dim newarrID As Integer = 0
        Dim fileCounter As Integer
        fileCounter = FreeFile()
        FileOpen(fileCounter, AppGlobals._logFolder + "\cannotexport.txt", OpenMode.Output)
        ' The exporter is stored in shared DeviceState for the length of the loop and cleared
        ' afterwards. Each copy goes through its IPod.FileSystem.
        DeviceState._exporter = New SharePodLib.Export.IPodFileExporter(DeviceState.GetIPod())

        Dim pinfo As Track = Nothing
        Dim trackerCount As Integer = 0
        For Each cTrack As Long In e
            Dim lngtrackID As Long = 0

            pinfo = DeviceState.GetIPod().Tracks.FindByDBId(cTrack)

            If Not pinfo Is Nothing Then
                Try
                    Dim strCoverFilePath As String = pinfo.FilePath
                    Dim strNewFilename As String = String.Empty

                    iForm.UpdateStatus("Adding " + pinfo.Title + "...")
                    trackerCount = trackerCount + 1
                    ' "artistmaptrack" gives "Artist - Album - Title"; for example, A, B and C
                    ' give "A - B - C". "artistAndtrack" hands the artist plus the title after
                    ' TrimLeadingPrefix to FormatPrefixedNumber, with this track's position and
                    ' e.Count. "cleanonly" sanitises the text after the last backslash of the
                    ' device path. Any other option leaves the name empty.
                    Select Case strRenameOption
                        Case "artistmaptrack"
                            Dim artistmaptrack As String = Trim(pinfo.Artist) + " - " + Trim(pinfo.Album)
                            Dim maptrack As String = Trim(pinfo.Title)
                            strNewFilename = strNewFilename + artistmaptrack + " - " + maptrack
                        Case "artistAndtrack"
                            strNewFilename = TextHelpers.FormatPrefixedNumber(Trim(pinfo.Artist) + " - " + TextHelpers.TrimLeadingPrefix(Trim(pinfo.Title)), trackerCount, e.Count)
                        Case "cleanonly"
                            strNewFilename = SharedState.SharedInstance.GetTextAfterLastBackslash(strCoverFilePath)
                            strNewFilename = SharedState.SharedInstance.SanitizeFileName(strNewFilename)
                    End Select

                    ' Len of Nothing is 0, so a null folder name is left unchanged. Every track in
                    ' the batch goes into the same folder under strOutPath.
                    If Len(strFolderName) > 0 Then strFolderName = Trim(strFolderName)
                    Dim strExtension As String = LCase(SharedState.SharedInstance.GetTrailingSegment(strCoverFilePath))
                    Dim strPath As String = SharedState.SharedInstance.CreateDirectoryPath(strOutPath, "\" + strFolderName, False)

                    ' The destination path is built from the folder path, " + ", the sanitised new
                    ' name, the resolved string and the lower-cased trailing segment of the device
                    ' path.
                    DeviceState._exporter.IPod.FileSystem.CopyFileFromDevice(strCoverFilePath, strPath + " + " + SharedState.SharedInstance.SanitizeFileName(strNewFilename) + StringTable.ResolveString(-1449065736) + strExtension)

                    ' Both counters only advance after CopyFileFromDevice returns without
                    ' throwing. A failed copy is logged with the track's artist and title and does
                    ' not count toward the Static total.
                    _exportPrimaryCount = _exportPrimaryCount + 1
                    newarrID = newarrID + 1
                Catch ex As Exception
                    Dim artistOfCurrentTrack As String = Trim(pinfo.Artist)
                    Dim titleOfCurrentTrack As String = Trim(pinfo.Title)
                    Print(fileCounter, "Error copying """ + artistOfCurrentTrack + " - " + titleOfCurrentTrack + """ with file " + ex.Message.ToString + StringTable.ResolveString(-1449063339))
                End Try
            End If
            ' Progress uses trackerCount, which only counts tracks that were found, so unresolved
            ' IDs leave the bar short of Maximum.
            iForm.UpdateProgress(trackerCount)
            Application.DoEvents()
            If (iForm.IsCancelled = True) Then
                If iForm.ConfirmCancel("Are you sure you want to stop the import progress?") = True Then
                    Exit For
                End If
            End If

            ' The counter is checked again after each track, so the batch stops as soon as the
            ' Static total reaches the compared value. That can happen partway through e.
            If AppGlobals._showTips = True Then
                If _exportPrimaryCount = AppGlobals._selectedItems(7) Then
                    Exit For
                End If
            End If
        Next
        DeviceState._exporter = Nothing
        FileClose(fileCounter)

        ' The limit message takes precedence over the success count, even if some files were
        ' exported in this call.
        If AppGlobals._showTips AndAlso _exportPrimaryCount = AppGlobals._selectedItems(7) Then
            Me.GetMainStatusBar().Text = "Maximum limit reached. Cannot export external files."
        Else
            Me.GetMainStatusBar().Text = newarrID.ToString + " photo(s) successfully exported..."
        End If

        iForm.CloseWindow()
        ' The log was truncated when it was opened, so a non-zero length means this batch logged
        ' at least one failed copy.
        If FileLen(AppGlobals._logFolder + "\cannotexport.txt") > 0 Then
            Dim intFinished As DialogResult = MsgBox("A number of files could not properly export. Would you like to see this file?", MsgBoxStyle.YesNo, String.Empty)
            If intFinished = DialogResult.Yes Then
                SharedState.SharedInstance.OpenInExplorer(AppGlobals._logFolder + "\cannotexport.txt", False)
            End If
        End If
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Follows the same flow as ExportTracksByPattern, but keeps its own Static counter. It ignores
    ''' strFolderName and builds a separate folder for each track from that track's artist and
    ''' album. Here "artistmaptrack" gives only the trimmed title, because artist and album are
    ''' already in the folder name.
    ''' </summary>
    Private Sub ExportTracksByArtistAlbum(ByVal e As Collection, ByVal strOutPath As String, ByVal strRenameOption As String, ByVal strFolderName As String)
        'This routine copies the specified iPod tracks into artist and album folders on the PC...
        Static _exportSecondaryCount As Integer = 0

        'Checking for the max file amount the customer can activate
        If AppGlobals._showTips = True Then
            ' If this routine's counter already equals the compared value, it returns before
            ' showing a window or touching any file.
            If _exportSecondaryCount = AppGlobals._selectedItems(7) Then
                Me.GetMainStatusBar().Text = "Maximum limit reached. Cannot export external files."
                Exit Sub
            End If
        End If

        Dim iForm As New frmIPodCopy()
        iForm.WindowTitleText = "iPod File Copy progress"
        iForm.Maximum = e.Count
        iForm.UpdateProgress(0)
        iForm.UpdateStatus("Adding " + e.Count.ToString + ControlChars.Lf + " files...")
        iForm.Show()
        iForm.BringToFront()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Dim theTrack As SharePodLib.Parsers.iTunesDB.Track = Nothing
        Dim strNotImportedFiles As String = String.Empty
        Dim strTrackTitle As String = String.Empty
        Dim newarrID As Integer = 0
        Dim blnDupes As Boolean = False
        DeviceState._exporter = New SharePodLib.Export.IPodFileExporter(DeviceState.GetIPod())

        Dim pinfo As Track = Nothing
        Dim trackerCount As Integer = 0
        Dim fileCounter As Integer
        fileCounter = FreeFile()
        FileOpen(fileCounter, AppGlobals._logFolder + "\cannotexport.txt", OpenMode.Output)
        For Each cTrack As Long In e
            Dim lngtrackID As Long = 0

            pinfo = DeviceState.GetIPod().Tracks.FindByDBId(cTrack)

            If Not pinfo Is Nothing Then
                Try
                    Dim strCoverFilePath As String = pinfo.FilePath
                    Dim strNewFilename As String = String.Empty

                    iForm.UpdateStatus("Adding " + pinfo.Title + "...")
                    trackerCount = trackerCount + 1
                    Select Case strRenameOption
                        Case "artistmaptrack"
                            Dim maptrack As String = Trim(pinfo.Title)
                            strNewFilename = maptrack
                        Case "artistAndtrack"
                            strNewFilename = TextHelpers.FormatPrefixedNumber(Trim(pinfo.Artist) + " - " + TextHelpers.TrimLeadingPrefix(Trim(pinfo.Title)), trackerCount, e.Count)
                        Case "cleanonly"
                            strNewFilename = SharedState.SharedInstance.GetTextAfterLastBackslash(strCoverFilePath)
                            strNewFilename = SharedState.SharedInstance.SanitizeFileName(strNewFilename)
                    End Select

                    ' The album part is only added when the trimmed album is not empty. For
                    ' example, artist "A" with album "B" gives folder "A + B", and artist "A" with
                    ' no album gives "A".
                    Dim dir As String = Trim(pinfo.Artist) + IIf(Len(Trim(Trim(pinfo.Album))) > 0, " + " + Trim(pinfo.Album), String.Empty)
                    Dim strExtension As String = LCase(SharedState.SharedInstance.GetTrailingSegment(strCoverFilePath))
                    Dim strPath As String = SharedState.SharedInstance.CreateDirectoryPath(strOutPath, "\" + dir, False)

                    ' The destination uses the same pattern as the other export routine, but
                    ' strPath is the per-track artist/album folder.
                    DeviceState._exporter.IPod.FileSystem.CopyFileFromDevice(strCoverFilePath, strPath + " + " + SharedState.SharedInstance.SanitizeFileName(strNewFilename) + StringTable.ResolveString(-1449065736) + strExtension)

                    _exportSecondaryCount = _exportSecondaryCount + 1
                    newarrID = newarrID + 1
                Catch ex As Exception
                    Dim artistOfCurrentTrack As String = Trim(pinfo.Artist)
                    Dim titleOfCurrentTrack As String = Trim(pinfo.Title)
                    Print(fileCounter, "Error copying """ + artistOfCurrentTrack + " - " + titleOfCurrentTrack + """ with file " + ex.Message.ToString + StringTable.ResolveString(-1449063339))
                End Try
            End If
            iForm.UpdateProgress(trackerCount)
            Application.DoEvents()
            If (iForm.IsCancelled = True) Then
                If iForm.ConfirmCancel("Are you sure you want to stop the import progress?") = True Then
                    Exit For
                End If
            End If

            ' The batch stops once this routine's Static counter reaches the compared value, even
            ' if more IDs remain in e.
            If AppGlobals._showTips = True Then
                If _exportSecondaryCount = AppGlobals._selectedItems(7) Then
                    Exit For
                End If
            End If
        Next
        DeviceState._exporter = Nothing
        FileClose(fileCounter)

        If AppGlobals._showTips AndAlso _exportSecondaryCount = AppGlobals._selectedItems(7) Then
            Me.GetMainStatusBar().Text = "Maximum limit reached. Cannot export external files."
        Else
            Me.GetMainStatusBar().Text = newarrID.ToString + " photo(s) successfully exported..."
        End If

        iForm.CloseWindow()
        If FileLen(AppGlobals._logFolder + "\cannotexport.txt") > 0 Then
            Dim intFinished As DialogResult = MsgBox("A number of files could not properly export. Would you like to see this file?", MsgBoxStyle.YesNo, String.Empty)
            If intFinished = DialogResult.Yes Then
                SharedState.SharedInstance.OpenInExplorer(AppGlobals._logFolder + "\cannotexport.txt", False)
            End If
        End If
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True only when the ID is not -1, FindByDBId finds the track and Remove does not
    ''' throw. Any exception becomes False. The track is removed from the in-memory list only;
    ''' SaveChanges is not called here.
    ''' </summary>
    Public Function RemoveTrackFromIDevice(ByVal lngIPodTrackID As Long) As Boolean
        'This function removes a specified track from the iPod
        Try
            If lngIPodTrackID <> -1 Then
                Dim t As Track = DeviceState.GetIPod().Tracks.FindByDBId(lngIPodTrackID)
                If t IsNot Nothing Then
                    DeviceState.GetIPod().Tracks.Remove(t)
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
#End Region

    ''' <summary>
    ''' The view and status text are cleared only when the view already has items. PopulateTrackList
    ''' is then called with the search string "Path:.ini:", an empty string and False. Any exception
    ''' from it is shown in a message box instead of being rethrown.
    ''' </summary>
    Public Sub LoadIpodTrackList()
        'This routine populates the listview with a list of the detected
        'tracks on the iPod.
        If Me.GetSecondaryView().Items.Count > 0 Then
            Me.GetSecondaryView().Items.Clear()
            Me.GetMainStatusBar().Text = String.Empty
        End If

        Try
            'SEARCH BELOW WILL LOAD ALL TRACKS
            Call PopulateTrackList("Path:.ini:", String.Empty, False)
        Catch ex As Exception
            MsgBox("Out of memory exception - unable to populate photo list. The following error occured: " + ex.Message)
        End Try

    End Sub
End Class
