' Runs a background tag lookup over the rows of the secondary list view, then shows the results in
' those rows. For each selected row, the worker copies the track file from the iPod into the
' backup folder and runs a fingerprint lookup on the copy. It then passes the returned artist and
' album to a catalogue lookup. Each finished row goes to the UI thread through ReportProgress with
' _currentLookup as its user state. There LookupWorkerProgressChanged writes the values of the
' chosen source into the checkbox-enabled columns, and LookupWorkerCompleted restores the tabs,
' labels and buttons once the run ends. GetArtwork is separate: it fetches an album image through
' two XML queries and one image download.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml
Imports System.Xml.XPath
Imports SharePodLib

Partial Public Class frmMainForm
    Inherits Form

#Region "Member Variables"
#End Region


    ''' <summary>
    ''' DoWork handler, running on the worker thread. cnt counts only the rows actually looked up
    ''' and is sent as the progress value, so after the third looked-up row the bar is set to 3,
    ''' however many rows were skipped.
    ''' </summary>
    Private Sub LookupWorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim wrkThrdCaller As BackgroundWorker = TryCast(sender, BackgroundWorker)
        Dim intCount As Integer = 0
        Dim cnt As Integer = 0
        ' Stays True for the whole run; LookupWorkerCompleted sets it back to False.
        _isCoverChanged = True

        ' A VB For loop evaluates its upper bound once, so rows added to the view after the run
        ' starts are not visited.
        For intCount = 0 To Me.GetSecondaryView().Items.Count - 1
            ' Leaving here does not set e.Cancel, so unless an error occurs, LookupWorkerCompleted
            ' takes its normal-finish branch rather than the cancelled one.
            If _cancelRequested Then
                Exit For
            End If
            ' Invoke blocks until CaptureTrackState has run on the UI thread with this row index,
            ' so that call has finished before _currentLookup is read below.
            Me.Invoke(New SelectIndexHandler(AddressOf CaptureTrackState), intCount)

            ' Holds the current row until _isLookupPaused turns False. It is checked every 250
            ' ms, so resuming can lag by up to a quarter second.
            While _isLookupPaused
                System.Threading.Thread.Sleep(250)
            End While
            ' Rows that are not selected, or whose Title equals this resolved string, are skipped
            ' entirely: they are neither counted nor reported.
            If _currentLookup.IsSelected AndAlso _currentLookup.Title <> StringResolver.ResolveString(-1449022119) Then

                ' Starts as the row's Tag. If the track is found on the device, it is replaced by
                ' the path of the local copy. Whichever path it holds is passed to the lookup and
                ' then deleted by Kill.
                Dim originalTrackFileName As String = _currentLookup.Tag

                Dim mipAlbumInfoToUse As New MusicIPAlbumInfoStructure
                Dim zuneAlbumInfoToUse As New ZuneAlbumInfoStructure

                Dim originalTrack As SharePodLib.Parsers.iTunesDB.Track

                ' FileTime supplies the id passed to FindByDBId.
                Dim iPodTrackID As Int64 = _currentLookup.FileTime
                ' Any exception rethrown from these blocks ends the whole run. BackgroundWorker
                ' hands it to LookupWorkerCompleted as e.Error, and that handler shows its
                ' message.
                Try
                    ' A new exporter is built from DeviceState.GetIPod() for every row, and its
                    ' IPod.FileSystem performs the copy below.
                    DeviceState._exporter = New SharePodLib.Export.IPodFileExporter(DeviceState.GetIPod())

                    ' When no track has this id, the result is Nothing and the copy step is
                    ' skipped, leaving originalTrackFileName at the Tag value.
                    originalTrack = DeviceState.GetIPod().Tracks.FindByDBId(iPodTrackID)

                    If originalTrack IsNot Nothing Then
                        Dim filePath As String = CStr(originalTrack.FilePath)
                        Dim fileName As String = SharedState.SharedInstance.GetTextAfterLastBackslash(filePath)
                        Dim format As String = LCase(SharedState.SharedInstance.GetTrailingSegment(filePath))
                        Dim tempDir As String = Global.AppState._backupFolder
                        ' The copy keeps the device file name. It lands directly in _backupFolder
                        ' and is removed by Kill before the next row, so copies from different
                        ' rows never coexist.
                        DeviceState._exporter.IPod.FileSystem.CopyFileFromDevice(filePath, tempDir & "\" & fileName)
                        originalTrackFileName = tempDir & "\" & fileName
                    End If

                    Try
                        ' Len of Nothing is 0, so a row with no Tag and no device track skips the
                        ' lookup, and mipAlbumInfoToUse keeps its default value.
                        If Len(originalTrackFileName) > 0 Then
                            Try
                                ' The file path is wrapped in double quotes, so C:\Backup\a b.mp3
                                ' is passed as "C:\Backup\a b.mp3".
                                mipAlbumInfoToUse = GetTrackInfoFromMusicIP(Global.AppState._selectedPath & StringResolver.ResolveString(-1449017874), """" & originalTrackFileName & """")
                            Finally
                                ' Runs whether or not the lookup throws, so the copy is not left
                                ' in the backup folder.
                                Kill(originalTrackFileName)
                            End Try
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try

                    ' Marks FilePath with one resolved marker when the fingerprint lookup
                    ' returned. The marker is overwritten below if the catalogue lookup also
                    ' returns.
                    If mipAlbumInfoToUse.booIsReturnInfo Then
                        _currentLookup.FilePath = StringResolver.ResolveString(-1449017907)
                    End If

                Catch ex As Exception
                    Throw ex
                End Try

                ' The catalogue lookup runs only after a fingerprint result. It uses the trimmed
                ' artist and album, and passes an empty string in the third argument.
                If mipAlbumInfoToUse.booIsReturnInfo Then
                    Try
                        Dim artist As String = mipAlbumInfoToUse.strPerformerName
                        Dim album As String = mipAlbumInfoToUse.strAlbumName
                        Dim track As String = mipAlbumInfoToUse.strTrackTitle

                        Dim artist2 As String = Trim(artist)
                        Dim album2 As String = Trim(album)
                        Dim track2 As String = Trim(track)
                        zuneAlbumInfoToUse = GetAlbumAndTrackInfoFromZune(artist2, album2, String.Empty)
                        If zuneAlbumInfoToUse.booIsReturnInfo Then
                            ' FilePath ends with the marker of the last source that returned.
                            _currentLookup.FilePath = StringResolver.ResolveString(-1449017921)
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try
                End If

                ' Both results are stored on the shared _currentLookup, which then goes to
                ' ReportProgress as the user state read by LookupWorkerProgressChanged.
                _currentLookup.MusicIpAlbumInfo = mipAlbumInfoToUse
                _currentLookup.ZuneAlbumInfo = zuneAlbumInfoToUse
                cnt += 1
                _bgWorker.ReportProgress(cnt, _currentLookup)

                mipAlbumInfoToUse = Nothing
                zuneAlbumInfoToUse = Nothing
            End If

            ' Checked after each row. Setting e.Cancel makes LookupWorkerCompleted take its
            ' cancelled branch.
            If wrkThrdCaller.CancellationPending Then
                e.Cancel = True
                Exit For
            End If
        Next
        ' Delays the end of DoWork, and so the completion handler, by one second after the last
        ' row.
        System.Threading.Thread.Sleep(1000)

        If wrkThrdCaller.CancellationPending Then
            If _bgWorker.IsBusy Then
                _bgWorker.CancelAsync()
                While Me._bgWorker IsNot Nothing AndAlso _bgWorker.IsBusy
                    System.Threading.Thread.Sleep(3000)
                    _bgWorker = Nothing
                End While
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each reported row and chooses a branch from the two
    ''' booIsReturnInfo flags. With neither flag set, the row is marked and _copyCount goes up. With
    ''' one flag set, that source fills the columns. With both set, the preference flags choose the
    ''' source. Every branch with a result increments _renamedCount and sets _hasUpdates.
    ''' </summary>
    Private Sub LookupWorkerProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        If Me.GetLabelTwo().Text <> "Pause" Then
            ' Reads the bar before SetValue at the end of this handler runs, so the percent
            ' reflects the previous report. For example, value 30 with maximum 120 formats as
            ' "25%". The text is not changed while the label reads exactly "Pause".
            Me.GetLabelTwo().Text = "Pause " & " - " & Format(Me.GetCurrentProgressBar().GetValue() / Me.GetCurrentProgressBar().Maximum, "0%") & " complete"
        End If
        Dim bwdArgs As AlbumLookupState = CType(e.UserState, AlbumLookupState)
        Dim RowIndex As Integer = bwdArgs.ItemIndex
        ' Column12 first receives the same resolved string that DoWork compares Title against. The
        ' no-result branch then overwrites it.
        Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn12().Index).Text = StringResolver.ResolveString(-1449022119)
        ' And evaluates both sides, which is harmless here because both sides only read flags.
        If bwdArgs.MusicIpAlbumInfo.booIsReturnInfo = False And bwdArgs.ZuneAlbumInfo.booIsReturnInfo = False Then
            Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn12().Index).Text = StringResolver.ResolveString(-1449018283)
            ' Rows with no result get TabBackColor as their background.
            Me.GetSecondaryView().Items(RowIndex).BackColor = Me.TabBackColor
            Me._copyCount += 1
            Me.GetLabelThree().Text = Me._copyCount.ToString & StringResolver.ResolveString(-1449017993)
        Else
            If bwdArgs.MusicIpAlbumInfo.booIsReturnInfo = True And bwdArgs.ZuneAlbumInfo.booIsReturnInfo = False Then

                If Me.GetCheckBoxSeven().Checked Then
                    ' Each checkbox gates one column. The performer, album, year and genre values
                    ' are written even when empty, replacing existing text.
                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn14().Index).Text = bwdArgs.MusicIpAlbumInfo.strPerformerName
                End If
                If Me.GetCheckBoxSix().Checked Then
                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn15().Index).Text = bwdArgs.MusicIpAlbumInfo.strAlbumName
                End If
                If Me.GetCheckBoxThree().Checked Then
                    ' Track number and title are written only when non-empty, so an empty result
                    ' keeps the row's existing text.
                    If Len(bwdArgs.MusicIpAlbumInfo.strTrackNumber) > 0 Then
                        Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn16().Index).Text = bwdArgs.MusicIpAlbumInfo.strTrackNumber
                    End If
                End If
                If Me.GetCheckBoxFour().Checked Then
                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn19().Index).Text = bwdArgs.MusicIpAlbumInfo.strReleaseYear
                End If
                If Me.GetCheckBoxFive().Checked Then
                    If Len(bwdArgs.MusicIpAlbumInfo.strTrackTitle) > 0 Then
                        Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn17().Index).Text = bwdArgs.MusicIpAlbumInfo.strTrackTitle
                    End If
                End If

                If Me.GetGenreCheckBox().Checked Then
                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn20().Index).Text = bwdArgs.MusicIpAlbumInfo.strGenre
                End If

                Me._renamedCount += 1
                Me.GetLabelFour().Text = Me._renamedCount.ToString & StringResolver.ResolveString(-1449018012)
                _hasUpdates = True
            Else
                If bwdArgs.MusicIpAlbumInfo.booIsReturnInfo = False And bwdArgs.ZuneAlbumInfo.booIsReturnInfo = True Then
                    ' Besides bwdArgs, this branch also requires the result flag on the shared
                    ' _currentLookup.
                    If Me._currentLookup.ZuneAlbumInfo.booIsReturnInfo Then
                        If Me.GetCheckBoxSeven().Checked Then
                            Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn14().Index).Text = bwdArgs.ZuneAlbumInfo.strPerformerName
                        End If
                        If Me.GetCheckBoxSix().Checked Then
                            Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn15().Index).Text = bwdArgs.ZuneAlbumInfo.strAlbumName
                        End If
                        If Me.GetCheckBoxThree().Checked Then
                            If Len(bwdArgs.ZuneAlbumInfo.strTrackNumber) > 0 Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn16().Index).Text = bwdArgs.ZuneAlbumInfo.strTrackNumber
                            End If
                        End If
                        If Me.GetCheckBoxFour().Checked Then
                            ' Only the first four characters of the release date are kept, so
                            ' "2008-05-12" becomes "2008". Strings.Left returns a shorter string
                            ' whole.
                            Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn19().Index).Text = Strings.Left(bwdArgs.ZuneAlbumInfo.strReleaseDate, 4)
                        End If
                        If Me.GetCheckBoxFive().Checked Then
                            If Len(bwdArgs.ZuneAlbumInfo.strTrackTitle) > 0 Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn17().Index).Text = bwdArgs.ZuneAlbumInfo.strTrackTitle
                            End If
                        End If
                        If Me.GetGenreCheckBox().Checked Then
                            Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn20().Index).Text = bwdArgs.ZuneAlbumInfo.strGenre
                        End If

                        Me._renamedCount += 1
                        Me.GetLabelFour().Text = Me._renamedCount.ToString & StringResolver.ResolveString(-1449018012)
                        Me._hasUpdates = True
                        ' Only the catalogue-only branch sets this marker on FilePath.
                        _currentLookup.FilePath = StringResolver.ResolveString(-1449062998)
                    End If
                Else
                    ' Both sources returned. _preferFingerprintValues selects the fingerprint values,
                    ' otherwise _preferCatalogueValues selects the catalogue values. When both flags
                    ' are False, no text column changes, but artwork and the counter below still
                    ' apply.
                    If bwdArgs.MusicIpAlbumInfo.booIsReturnInfo = True And bwdArgs.ZuneAlbumInfo.booIsReturnInfo = True Then
                        If _preferFingerprintValues Then
                            If Me.GetCheckBoxSeven().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn14().Index).Text = bwdArgs.MusicIpAlbumInfo.strPerformerName
                            End If
                            If Me.GetCheckBoxSix().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn15().Index).Text = bwdArgs.MusicIpAlbumInfo.strAlbumName
                            End If
                            If Me.GetCheckBoxThree().Checked Then
                                If Len(bwdArgs.MusicIpAlbumInfo.strTrackNumber) > 0 Then
                                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn16().Index).Text = bwdArgs.MusicIpAlbumInfo.strTrackNumber
                                End If
                            End If
                            If Me.GetCheckBoxFour().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn19().Index).Text = bwdArgs.MusicIpAlbumInfo.strReleaseYear
                            End If
                            If Me.GetCheckBoxFive().Checked Then
                                If Len(bwdArgs.MusicIpAlbumInfo.strTrackTitle) > 0 Then
                                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn17().Index).Text = bwdArgs.MusicIpAlbumInfo.strTrackTitle
                                End If
                            End If
                            If Me.GetGenreCheckBox().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn20().Index).Text = bwdArgs.MusicIpAlbumInfo.strGenre
                            End If
                        ElseIf _preferCatalogueValues Then
                            If Me.GetCheckBoxSeven().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn14().Index).Text = bwdArgs.ZuneAlbumInfo.strPerformerName
                            End If
                            If Me.GetCheckBoxSix().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn15().Index).Text = bwdArgs.ZuneAlbumInfo.strAlbumName
                            End If
                            If Me.GetCheckBoxThree().Checked Then
                                If Len(bwdArgs.ZuneAlbumInfo.strTrackNumber) > 0 Then
                                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn16().Index).Text = bwdArgs.ZuneAlbumInfo.strTrackNumber
                                End If
                            End If
                            If Me.GetCheckBoxFour().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn19().Index).Text = Strings.Left(bwdArgs.ZuneAlbumInfo.strReleaseDate, 4)
                            End If
                            If Me.GetCheckBoxFive().Checked Then
                                If Len(bwdArgs.ZuneAlbumInfo.strTrackTitle) > 0 Then
                                    Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn17().Index).Text = bwdArgs.ZuneAlbumInfo.strTrackTitle
                                End If
                            End If
                            If Me.GetGenreCheckBox().Checked Then
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetColumn20().Index).Text = bwdArgs.ZuneAlbumInfo.strGenre
                            End If
                        End If

                        ' Artwork is applied only in the both-sources branch, and only while
                        ' ShowGridLines is True and an image came back. The image is kept in the
                        ' row's Tag and shown in PictureBoxOne. It is copied to the artwork
                        ' preview as well when the row is selected and IsAutoSync is set.
                        If ShowGridLines Then
                            If bwdArgs.ZuneAlbumInfo.imgAlbumArtwork IsNot Nothing Then
                                Me.GetSecondaryView().Items(RowIndex).Tag = bwdArgs.ZuneAlbumInfo.imgAlbumArtwork
                                Me.GetSecondaryView().Items(RowIndex).SubItems.Item(Me.GetArtworkColumn().Index).Text = StringResolver.ResolveString(-1449035610)
                                Me.GetPictureBoxOne().Image = bwdArgs.ZuneAlbumInfo.imgAlbumArtwork
                                If Me.GetSecondaryView().Items(RowIndex).Selected AndAlso IsAutoSync Then
                                    If Me.GetPictureBoxOne().Image IsNot Nothing Then
                                        Me.GetArtworkPreview().GetArtworkPictureBox().Image = Me.GetPictureBoxOne().Image
                                    Else
                                        Me.GetArtworkPreview().GetArtworkPictureBox().Image = Nothing
                                    End If
                                End If
                            End If
                        End If

                        ' This counter still increases when neither preference flag is set and no
                        ' text column changed.
                        Me._renamedCount += 1
                        Me.GetLabelFour().Text = Me._renamedCount.ToString & StringResolver.ResolveString(-1449018012)
                        _hasUpdates = True
                    End If
                End If
            End If
        End If

        ' Clears the result flags on the shared _currentLookup once this row has been written.
        _currentLookup.MusicIpAlbumInfo.booIsReturnInfo = False
        _currentLookup.ZuneAlbumInfo.booIsReturnInfo = False
        ' The bar value is cnt from DoWork, not a percentage. DoEvents lets the view repaint
        ' between reports.
        Me.GetCurrentProgressBar().SetValue(e.ProgressPercentage)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, whether it ended normally, by cancellation or by
    ''' an exception.
    ''' </summary>
    Private Sub LookupWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' On error, the message is shown and the form is then restored as after any other run.
        If Not e.Error Is Nothing Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            Me.GetMainStatusBar().Text = StringResolver.ResolveString(-1449018007)
        Else
            Me.GetLabelTwo().Text = StringResolver.ResolveString(-1449018040)
        End If
        _isCoverChanged = False
        Me.GetCurrentProgressBar().Visible = False
        ' TabPageOne is removed and then added after the main tab and TabPage02, so the Add order
        ' sets the final tab order and TabPageOne ends up last and selected.
        Me.GetMainTabControl().TabPages.Remove(Me.GetTabPageOne())
        Me.GetMainTabControl().TabPages.Add(Me.GetMainTabPage())
        Me.GetMainTabControl().TabPages.Add(Me.GetTabPage02())
        Me.GetMainTabControl().TabPages.Add(Me.GetTabPageOne())
        Me.GetMainTabControl().SelectedTab = Me.GetTabPageOne()
        Me.GetButtonThree().Text = StringResolver.ResolveString(-1449033010)
        Me.GetLabelTwo().Visible = False
        Me.GetStatusLabel().Visible = False
        Me.GetLabelTwo().Text = String.Empty
        Me.GetStatusLabel().Text = String.Empty
        ' ButtonFour appears when any row was updated during the run, or when Button04 already
        ' shows this resolved text. Otherwise its visibility is left unchanged.
        If Me._hasUpdates Or Me.GetButton04().Text = StringResolver.ResolveString(-1449041536) Then
            Me.GetButtonFour().Visible = True
        End If
        Me.Cursor = Cursors.Arrow
        Application.DoEvents()
        ' _cancelRequested is cleared here after every run, including one that ended with an
        ' error.
        _cancelRequested = False
    End Sub

    ''' <summary>
    ''' Makes three HTTP requests, each with the system proxy and a 10000 ms (10 second) timeout. A
    ''' search yields an id, a metadata request for that id yields a prefix, and the image URL is a
    ''' resolved base plus that prefix. Exceptions from the first two responses propagate to the
    ''' caller.
    ''' </summary>
    Public Function GetArtwork(ByVal strArtist As String, ByVal strAlbum As String) As Image
        Dim strAlbumFind As String = strAlbum
        Dim strPerformerFind As String = strArtist
        Dim xmlSettings As New XmlReaderSettings()
        ' DTDs are ignored and the resolver is Nothing, so no external entity or DTD is fetched
        ' while parsing either response.
        xmlSettings.DtdProcessing = DtdProcessing.Ignore
        xmlSettings.XmlResolver = Nothing
        Dim zuneUriBuilder As UriBuilder = New UriBuilder(StringResolver.ResolveString(-1449018070))
        ' The album is escaped, and a non-empty artist is escaped with a leading space. For album
        ' "A B" and artist "C", the arguments are "A%20B" and " C". The current culture's LCID is
        ' added as well.
        zuneUriBuilder.Query = String.Format(StringResolver.ResolveString(-1449018668), Uri.EscapeDataString(strAlbumFind), IIf(strPerformerFind <> String.Empty, " " & Uri.EscapeDataString(strPerformerFind), String.Empty), CultureInfo.CurrentCulture.LCID, StringResolver.ResolveString(-1449018761), StringResolver.ResolveString(-1449018755), StringResolver.ResolveString(-1449018783))
        Dim zuneWebReg As WebRequest = WebRequest.Create(zuneUriBuilder.Uri)
        zuneWebReg.Proxy = WebRequest.GetSystemWebProxy()
        zuneWebReg.Timeout = 10000
        Dim zuneXPath As XPathNavigator
        Using zuneSearchResponse As WebResponse = zuneWebReg.GetResponse()
            Dim zuneStream As Stream = zuneSearchResponse.GetResponseStream()
            zuneXPath = New XPathDocument(XmlReader.Create(zuneStream, xmlSettings)).CreateNavigator()
        End Using
        If zuneXPath IsNot Nothing Then
            zuneUriBuilder = New UriBuilder(StringResolver.ResolveString(-1449018795))
            Try
                ' If the search returns no matching node, SelectSingleNode gives Nothing, and
                ' reading InnerXml throws. That case is caught and returns Nothing.
                zuneUriBuilder.Query = String.Format(StringResolver.ResolveString(-1449018869), zuneXPath.SelectSingleNode(StringResolver.ResolveString(-1449018413)).InnerXml, CultureInfo.CurrentCulture.LCID, StringResolver.ResolveString(-1449018424))
            Catch ex As Exception
                Return Nothing
            End Try
            zuneWebReg = WebRequest.Create(zuneUriBuilder.Uri)
            zuneWebReg.Proxy = WebRequest.GetSystemWebProxy()
            zuneWebReg.Timeout = 10000
            Using zuneMetaResponse As WebResponse = zuneWebReg.GetResponse()
                zuneXPath = New XPathDocument(XmlReader.Create(zuneMetaResponse.GetResponseStream(), xmlSettings)).CreateNavigator()
            End Using
            ' Unlike the id step, a missing prefix node is not caught here, so reading its Value
            ' throws out of GetArtwork.
            Dim zunePrefix As String = zuneXPath.SelectSingleNode("/ImageMetadata/prefix").Value
            Dim zuneEncodedSpace As String = zuneXPath.SelectSingleNode("/ImageMetadata/encodedSpace").Value
            zuneWebReg = WebRequest.Create(StringResolver.ResolveString(-1449018482) & zunePrefix)
            zuneWebReg.Proxy = WebRequest.GetSystemWebProxy()
            zuneWebReg.Timeout = 10000
            Dim zuneImg As Image
            ' Any failure while loading the image yields Nothing instead of an exception.
            Try
                zuneImg = LoadImageFromResponse(zuneWebReg)
            Catch ex As Exception
                zuneImg = Nothing
            End Try
            Return zuneImg
        Else
            Return Nothing
        End If
    End Function
End Class
