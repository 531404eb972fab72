' Looks up album and track details from a web catalogue over HTTP and loads them into the main
' form, alongside handlers for the form's option checkboxes, list edits and the album picker
' window. Most lookups build a URL with UriBuilder from resolved strings and the current culture's
' LCID, use the system proxy with a fixed timeout, and parse the reply through CreateSafeNavigator
' into an XPathNavigator that is read into a typed DataSet. GetAlbumInfoByArtistAndTitleFromZune
' and GetAlbumByIDFromZune chain three requests: a search or album query, then an album-detail
' query by ID, then an image request keyed by a value picked from the detail XML with XPath. They
' pack the results into a ZuneAlbumInfoStructure. The handlers share form state such as
' _clonedItems, _pickAlbumForm, _selectedListIndex and _hasChanges, and the option handlers read
' booIsFormInitializing to ignore changes made while the form loads.
Imports System.IO
Imports System.Net
Imports System.Xml
Imports System.Xml.XPath
Imports System.Drawing.Imaging

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parses the whole response into an in-memory XPathDocument with DTDs ignored and no
    ''' XmlResolver, so no external entities or schemas are fetched during parsing. CloseInput makes
    ''' disposing the reader close the response stream, which is why callers can pass
    ''' GetResponseStream() straight in. The returned navigator stays usable after the Using ends
    ''' because the document is fully loaded before it is created.
    ''' </summary>
    Private Shared Function CreateSafeNavigator(ByVal responseStream As Stream) As XPathNavigator
        Dim settings As New XmlReaderSettings
        settings.DtdProcessing = DtdProcessing.Ignore
        settings.XmlResolver = Nothing
        settings.CloseInput = True
        Using reader As XmlReader = XmlReader.Create(responseStream, settings)
            Return New XPathDocument(reader).CreateNavigator
        End Using
    End Function

    ''' <summary>
    ''' Copies the body into a MemoryStream that is left open, because an image made by
    ''' Image.FromStream needs its source stream for as long as the image lives, while the network
    ''' stream can be disposed here. Request and decode errors propagate to the caller.
    ''' </summary>
    Private Shared Function LoadImageFromResponse(ByVal request As WebRequest) As System.Drawing.Image
        Using resp As WebResponse = request.GetResponse()
            Using s As Stream = resp.GetResponseStream()
                Dim ms As New MemoryStream
                s.CopyTo(ms)
                ' CopyTo leaves the memory stream at its end, so it must be rewound or FromStream
                ' would see no data.
                ms.Position = 0
                Return System.Drawing.Image.FromStream(ms)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Searches the catalogue by track title, then keeps the first result row whose performer
    ''' column equals the given artist, and follows it with detail, artwork and track-list requests.
    ''' </summary>
    Public Function GetAlbumInfoByArtistAndTitleFromZune(ByVal p_strArtist As String,
                                                         ByVal p_strTrackTitle As String) _
        As ZuneAlbumInfoStructure
        
        ' Every field starts filled, so a caller that gets booIsReturnInfo False still receives a
        ' non-null track collection and empty strings.
        Dim zai As ZuneAlbumInfoStructure
        zai.booIsReturnInfo = False
        zai.colTracks = New Microsoft.VisualBasic.Collection
        zai.imgAlbumArtwork = Nothing
        zai.strAlbumName = String.Empty
        zai.strGenre = String.Empty
        zai.strPerformerName = String.Empty
        zai.strReleaseDate = String.Empty
        zai.strTrackLength = String.Empty
        zai.strTrackTitle = String.Empty
        zai.strTrackNumber = String.Empty

        ' The artist, not the title, is kept for the row filter below; the title goes only into
        ' the search query.
        Dim strTmpTitle As String = p_strArtist


        Dim ub As New UriBuilder(StringResolver.ResolveString(-1449018070))

        ' Fills the resolved format string with the escaped title, the current culture LCID and
        ' three more resolved values. Concatenating with String.Empty turns a Nothing title into
        ' "", which keeps EscapeDataString from throwing. Escaping percent-encodes reserved
        ' characters, so "A & B" becomes "A%20%26%20B".
        ub.Query = _
            String.Format(StringResolver.ResolveString(-1449018945), Uri.EscapeDataString(String.Empty & p_strTrackTitle), _
                          System.Globalization.CultureInfo. _
                          CurrentCulture.LCID, _
                          StringResolver.ResolveString(-1449019053), StringResolver.ResolveString(-1449064350), _
                          StringResolver.ResolveString(-1449018783))
        Dim wr As WebRequest = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        ' 15000 ms is 15 seconds. A timeout or network error on the next call raises a
        ' WebException outside the Try, so it reaches the caller.
        wr.Timeout = 15000
        Dim xpn As XPathNavigator = _
                                CreateSafeNavigator(wr.GetResponse().GetResponseStream())
        Try
            Dim dsTmp As New dsTracksByTitle()

            ' InferSchema lets ReadXml add tables and columns that the typed dataset does not
            ' declare. The loop below reads columns by position, so it depends on the layout this
            ' read produces.
            dsTmp.ReadXml(xpn.ReadSubtree, XmlReadMode.InferSchema)
            If IsNothing(dsTmp) = False Then
                If dsTmp.GetTables().Count > 0 Then
                    If dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows.Count > 0 Then
                        For i As Integer = 0 To dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows.Count - _
                                               1
                            ' Column 7 holds the performer. Trimming and lowercasing both sides
                            ' makes the match ignore case and outer spaces, e.g. " The Band" and
                            ' "the band " both become "the band".
                            Dim strTl As String = _
                                Trim(LCase(dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(7)))
                            If strTl = Trim(LCase(strTmpTitle)) Then
                                zai.booIsReturnInfo = True
                                ' Fields are copied by column position: 5 title, 6 track number, 7
                                ' performer, 8 album, 10 genre and 11 release date.
                                zai.strTrackTitle = _
                                    String.Empty & dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(5)
                                zai.strTrackNumber = _
                                    String.Empty & dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(6)
                                zai.strPerformerName = _
                                    String.Empty & dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(7)
                                zai.strAlbumName = _
                                    String.Empty & dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(8)
                                zai.strGenre = _
                                    String.Empty & dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(10)
                                zai.strReleaseDate = _
                                    String.Empty & _
                                    dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(11)

                                ' Column 2 holds the album ID that keys the detail request.
                                Dim strAlbumID As String = dsTmp.GetTables()(StringResolver.ResolveString(-1449059701)).Rows(i)(2)
                                ub = _
                                    New UriBuilder(StringResolver.ResolveString(-1449018795))
                                ' If building the query fails, Exit Function returns the
                                ' function's own default value, a zero-initialised structure, not
                                ' zai. In that result booIsReturnInfo is False and colTracks is
                                ' Nothing.
                                Try
                                    ub.Query = _
                                        String.Format(StringResolver.ResolveString(-1449018869), strAlbumID, _
                                                      System.Globalization.CultureInfo.CurrentCulture.LCID, _
                                                      StringResolver.ResolveString(-1449018424))
                                Catch exTmpErr As Exception
                                    Exit Function
                                End Try

                                ' This second request is not inside an inner Try, so its network
                                ' errors go to the outer Catch and are rethrown.
                                wr = WebRequest.Create(ub.Uri)

                                wr.Proxy = WebRequest.GetSystemWebProxy()
                                wr.Timeout = 15000
                                xpn = _
                                    CreateSafeNavigator(wr. _
                                                      GetResponse(). _
                                                      GetResponseStream())
                                ' A parse failure here also exits with the default structure
                                ' rather than zai.
                                Dim dsAlbumDl As New dsAlbumDetails
                                Try
                                    dsAlbumDl.ReadXml(xpn.ReadSubtree, XmlReadMode.InferSchema)

                                Catch exDl As Exception
                                    Exit Function
                                End Try

                                ' XPath is run on the same navigator. When a node is missing,
                                ' SelectSingleNode returns Nothing and .Value throws. The Catch
                                ' below turns that into a result with no artwork rather than a
                                ' failed lookup.
                                Try
                                    Dim strPuid As String = _
                                        xpn.SelectSingleNode(StringResolver.ResolveString(-1449018448)).Value
                                    Dim strAlbumTitle As String = _
                                        xpn.SelectSingleNode(StringResolver.ResolveString(-1449018455)).Value
                                    ' The image URL is a resolved prefix with the selected value
                                    ' appended directly, without escaping.
                                    wr = _
                                        WebRequest.Create( _
                                            StringResolver.ResolveString(-1449018482) & strPuid)
                                    wr.Proxy = WebRequest.GetSystemWebProxy()
                                    wr.Timeout = 15000

                                    Try
                                        Dim img As System.Drawing.Image = _
                                            LoadImageFromResponse(wr)
                                        ' Any fetch or decode error leaves imgAlbumArtwork as
                                        ' Nothing, while the text fields already set stay in
                                        ' place.
                                        If IsNothing(img) = False Then
                                            zai.imgAlbumArtwork = img
                                        End If
                                    Catch ex As Exception
                                        zai.imgAlbumArtwork = Nothing
                                    End Try
                                Catch ex As Exception
                                    zai.imgAlbumArtwork = Nothing
                                End Try
                                ' The table at index 2 of the detail dataset is taken as the track
                                ' list. Each row adds a three-string array from columns 2, 3 and 4
                                ' to the 1-based Collection. Errors are swallowed, so rows added
                                ' before a failure remain and later ones are dropped.
                                Try
                                    For Each dvTmp As DataRow In dsAlbumDl.GetTables()(2).Rows
                                        zai.colTracks.Add( _
                                            New String() {dvTmp(2), dvTmp(3), dvTmp(4)})
                                    Next
                                Catch ex As Exception

                                End Try
                                ' Returns on the first matching row; later rows are not examined
                                ' even if they also match.
                                Return zai
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' Failures outside the nested Try blocks, such as the detail request, reach the caller
            ' as exceptions.
            Throw ex
        End Try
        ' Reached when no row matches, with booIsReturnInfo False and every string empty.
        Return zai
    End Function
    ''' <summary>
    ''' Searches by album title and an optional artist and returns the parsed result dataset. Any
    ''' failure, including network errors, timeouts and parse errors, yields Nothing. A successful
    ''' request with no matches still returns a dataset.
    ''' </summary>
    Public Function GetAlbumDataset(ByVal strArtist As String, ByVal strAlbum As String) As dsAlbumResults
        Dim strTmpTitle As String = strAlbum
        Dim strTmpArtist As String = strArtist
        Try

            Dim ub As New UriBuilder(StringResolver.ResolveString(-1449018070))

            ' IIf adds the artist fragment, a resolved prefix plus the escaped artist, only when
            ' the artist is non-empty. VB treats Nothing as equal to String.Empty, so a Nothing
            ' artist also gives an empty placeholder. IIf evaluates both branches, which only
            ' builds a string here.
            ub.Query = _
                String.Format(StringResolver.ResolveString(-1449018668), Uri.EscapeDataString(String.Empty & strTmpTitle), _
                              IIf(strTmpArtist <> String.Empty, _
                                  StringResolver.ResolveString(-1449065619) & Uri.EscapeDataString(String.Empty & strTmpArtist), String.Empty), _
                              System.Globalization.CultureInfo.CurrentCulture.LCID, _
                              StringResolver.ResolveString(-1449018761), StringResolver.ResolveString(-1449018755), _
                              StringResolver.ResolveString(-1449018783))
            Dim wr As WebRequest = WebRequest.Create(ub.Uri)

            wr.Proxy = WebRequest.GetSystemWebProxy()
            wr.Timeout = 15000
            Dim xpn As XPathNavigator = _
                                    CreateSafeNavigator(wr.GetResponse().GetResponseStream())
            Try
                Dim dsTmp As New dsAlbumResults()

                dsTmp.ReadXml(xpn.ReadSubtree, XmlReadMode.InferSchema)

                Return dsTmp
            Catch ex As Exception
                Return Nothing
            End Try
        Catch ex As Exception
        End Try

        Return Nothing
    End Function
    ''' <summary>
    ''' Fetches the cover image for an album ID with 10-second timeouts. A request to the base
    ''' address is made and parsed first, and its navigator is replaced by the detail response
    ''' below.
    ''' </summary>
    Private Function FetchAlbumArtwork(ByVal strAlbumID As String) As System.Drawing.Image
        Dim ub As New UriBuilder(StringResolver.ResolveString(-1449018070))

        Dim wr As WebRequest = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 10000
        Dim xpn As XPathNavigator = _
                                CreateSafeNavigator(wr.GetResponse().GetResponseStream())
        ub = New UriBuilder(StringResolver.ResolveString(-1449018795))
        ' A failure while building the detail query returns Nothing before any detail request is
        ' sent.
        Try
            ub.Query = _
                String.Format(StringResolver.ResolveString(-1449018869), strAlbumID, _
                              System.Globalization.CultureInfo.CurrentCulture.LCID, _
                              StringResolver.ResolveString(-1449018424))
        Catch exTmpErr As Exception
            Return Nothing
        End Try

        wr = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 10000
        ' Errors from the detail request and from the two XPath reads are not caught here and
        ' propagate to the caller. Only loading the image itself is wrapped and returns Nothing on
        ' failure.
        xpn = _
            CreateSafeNavigator(wr. _
                              GetResponse(). _
                              GetResponseStream())
        Dim strPuid As String = xpn.SelectSingleNode(StringResolver.ResolveString(-1449018448)).Value
        Dim strAlbumTitle As String = xpn.SelectSingleNode(StringResolver.ResolveString(-1449018455)).Value
        wr = _
            WebRequest.Create(StringResolver.ResolveString(-1449018482) & strPuid)
        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 10000
        Try
            Return LoadImageFromResponse(wr)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Looks up an album by ID. The first reply is read as album results and only row 0 is used.
    ''' The album ID from that row then drives the same detail, artwork and track-list steps as the
    ''' title search.
    ''' </summary>
    Public Function GetAlbumByIDFromZune(ByVal p_strAlbumPUID As String) As ZuneAlbumInfoStructure
        Dim zai As ZuneAlbumInfoStructure
        zai.booIsReturnInfo = False
        zai.colTracks = New Microsoft.VisualBasic.Collection
        zai.imgAlbumArtwork = Nothing
        zai.strAlbumName = String.Empty
        zai.strGenre = String.Empty
        zai.strPerformerName = String.Empty
        zai.strReleaseDate = String.Empty
        zai.strTrackLength = String.Empty
        zai.strTrackTitle = String.Empty
        zai.strTrackNumber = String.Empty

        Dim ub As New UriBuilder(StringResolver.ResolveString(-1449018070))

        ' Uses the same resolved format string as the later detail query, filled with the passed
        ' ID.
        ub.Query = _
            String.Format(StringResolver.ResolveString(-1449018869), p_strAlbumPUID, _
                          System.Globalization.CultureInfo.CurrentCulture.LCID, _
                          StringResolver.ResolveString(-1449018424))
        Dim wr As WebRequest = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 10000
        Dim xpn As XPathNavigator = _
                                CreateSafeNavigator(wr.GetResponse().GetResponseStream())
        Try
            Dim dsTmp As New dsAlbumResults()

            dsTmp.ReadXml(xpn.ReadSubtree, XmlReadMode.InferSchema)
            If IsNothing(dsTmp) = False Then
                If dsTmp.GetTableCollection().Count > 0 Then
                    If dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows.Count > 0 Then
                        zai.booIsReturnInfo = True
                        ' Column positions differ from the title search: 6 performer, 4 album, 9
                        ' release date and 8 genre, all from row 0. Other rows are ignored.
                        zai.strPerformerName = _
                            String.Empty & dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0)(6)
                        zai.strAlbumName = _
                            String.Empty & dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0)(4)
                        zai.strReleaseDate = _
                            String.Empty & dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0)(9)
                        zai.strGenre = _
                            String.Empty & dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0)(8)

                        ' The detail request uses column 1 of the first row, not the ID passed in.
                        Dim strAlbumID As String = dsTmp.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0)(1)
                        ub =
                            New UriBuilder(StringResolver.ResolveString(-1449018795))
                        Try
                            ub.Query = _
                                String.Format(StringResolver.ResolveString(-1449018869), strAlbumID, _
                                              System.Globalization.CultureInfo.CurrentCulture.LCID, _
                                              StringResolver.ResolveString(-1449018424))
                        Catch exTmpErr As Exception
                            ' Exit Function returns the default structure here too, so colTracks
                            ' is Nothing in that result.
                            Exit Function
                        End Try

                        wr = WebRequest.Create(ub.Uri)

                        wr.Proxy = WebRequest.GetSystemWebProxy()
                        wr.Timeout = 15000
                        xpn = _
                            CreateSafeNavigator(wr.GetResponse().GetResponseStream())

                        Dim dsAlbumDl As New dsAlbumDetails
                        Try
                            dsAlbumDl.ReadXml(xpn.ReadSubtree, XmlReadMode.InferSchema)
                        Catch exDl As Exception
                            ' A detail parse failure also exits with the default structure.
                            Exit Function
                        End Try

                        ' As in the title search, a missing XPath node or an image error leaves
                        ' only the artwork empty.
                        Try
                            Dim strPuid As String = _
                                xpn.SelectSingleNode(StringResolver.ResolveString(-1449018448)).Value
                            Dim strAlbumTitle As String = _
                                xpn.SelectSingleNode(StringResolver.ResolveString(-1449018455)).Value
                            wr = _
                                WebRequest.Create( _
                                    StringResolver.ResolveString(-1449018482) & strPuid)
                            wr.Proxy = WebRequest.GetSystemWebProxy()
                            wr.Timeout = 15000

                            Try
                                Dim img As System.Drawing.Image = _
                                    LoadImageFromResponse(wr)
                                If IsNothing(img) = False Then
                                    zai.imgAlbumArtwork = img
                                End If
                            Catch ex As Exception
                                zai.imgAlbumArtwork = Nothing
                            End Try
                        Catch ex As Exception
                            zai.imgAlbumArtwork = Nothing
                        End Try
                        ' Unlike the title search, a track-list failure shows a message box with
                        ' the error text. Tracks added before the failure remain in zai.
                        Try
                            For Each dvTmp As DataRow In dsAlbumDl.GetTables()(2).Rows
                                zai.colTracks.Add( _
                                    New String() {dvTmp(2), dvTmp(3), dvTmp(4)})
                            Next
                        Catch ex As Exception
                            MsgBox(StringResolver.ResolveString(-1449019220) & ex.Message)
                        End Try
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors from the first or detail request reach the caller.
            Throw ex
        End Try
        Return zai
    End Function
    ''' <summary>
    ''' Runs the same request chain with 30-second timeouts, but reads the detail XML into the form
    ''' field _albumDetailsData instead of a local dataset. Every path shown returns Nothing, so the
    ''' parsed details are left only in that field.
    ''' </summary>
    Private Function FetchAlbumDetails(ByVal strAlbumID As String) As dsAlbumDetails

        Dim ub As New UriBuilder(StringResolver.ResolveString(-1449018070))

        Dim wr As WebRequest = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 30000
        Dim xpn As XPathNavigator = _
                                CreateSafeNavigator(wr. _
                                              GetResponse(). _
                                              GetResponseStream())
        ' If the query cannot be built, the method returns before _albumDetailsData is touched.
        ub = New UriBuilder(StringResolver.ResolveString(-1449018795))
        Try
            ub.Query = _
                String.Format(StringResolver.ResolveString(-1449018869), strAlbumID, _
                              System.Globalization.CultureInfo.CurrentCulture.LCID, _
                              StringResolver.ResolveString(-1449018424))
        Catch exTmpErr As Exception
            Return Nothing
        End Try

        wr = WebRequest.Create(ub.Uri)

        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 30000
        xpn = _
            CreateSafeNavigator(wr. _
                              GetResponse(). _
                              GetResponseStream())
        ' ReadXml merges into whatever _albumDetailsData already holds, so rows from earlier calls
        ' stay unless the dataset is cleared first.
        _albumDetailsData.ReadXml(xpn.ReadSubtree, _
                                         XmlReadMode.InferSchema)

        ' A missing node makes .Value throw, and the exception reaches the caller after
        ' _albumDetailsData has already been filled.
        Dim strPuid As String = xpn.SelectSingleNode(StringResolver.ResolveString(-1449018448)).Value
        Dim strAlbumTitle As String = xpn.SelectSingleNode(StringResolver.ResolveString(-1449018455)).Value
        wr = _
            WebRequest.Create(StringResolver.ResolveString(-1449018482) & strPuid)
        wr.Proxy = WebRequest.GetSystemWebProxy()
        wr.Timeout = 30000
        Try
            Return Nothing

        Catch ex As Exception
            Return Nothing
        End Try



    End Function
    ''' <summary>
    ''' Dir returns an empty string when nothing matches, so a missing path returns Nothing before
    ''' any read. Dir also accepts wildcards, so a pattern that matches some file passes this check.
    ''' </summary>
    Public Function LoadDataSetFromXML(ByVal strXmlFile As String) As DataSet
        If Len(Dir(strXmlFile)) <= 0 Then
            Return Nothing
        End If
        Dim books As New DataSet
        Try
            ' The file is deleted after a successful read, so each file can be loaded only once. A
            ' failed delete is ignored and the dataset is still returned, while a failed read
            ' returns Nothing and leaves the file in place.
            books.ReadXml(strXmlFile)
            Try
                Kill(strXmlFile)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Return Nothing
        End Try

        Return books
    End Function
    ''' <summary>
    ''' Encodes the image in the requested format into a memory buffer and returns its bytes. A bare
    ''' Throw rethrows encoder errors with their original stack trace.
    ''' </summary>
    Private Shared Function ImageToBytes(ByVal sourceImage As Image,
                                         ByVal targetFormat As ImageFormat) As Byte()
        Try
            Using nostream As New MemoryStream
                sourceImage.Save(nostream, targetFormat)
                Return nostream.ToArray
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Applies pending edits from the secondary list through ApplyListEdits, which supplies the
    ''' status text u. Then it sets the status bar according to whether DeviceState.SaveIfNeeded
    ''' reports success.
    ''' </summary>
    Private Function UpdateStatusText() As Boolean
        Dim u As String = String.Empty
        u = ApplyListEdits(GetSecondaryView())
        If DeviceState.SaveIfNeeded() Then
            GetMainStatusBar().Text = u & StringResolver.ResolveString(-1449023475)
            ' Button four is hidden only on the success path; the other path leaves its visibility
            ' unchanged.
            GetButtonFour().Visible = False
        Else
            GetMainStatusBar().Text = StringResolver.ResolveString(-1449022998)
        End If
        ' When _showTips is set, this overwrites either message above with u alone, whatever the
        ' save result.
        If Global.AppState._showTips = True Then
            GetMainStatusBar().Text = u
        End If
        ' The change flag is cleared after every call, including when the save branch is not
        ' taken.
        _hasChanges = False
    End Function
    Private Sub OnOption1CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Skips changes made while booIsFormInitializing is True, so setting checkboxes during
        ' load leaves ShowHiddenTags untouched. Handler and checkbox numbers do not line up:
        ' options 1 to 7 map to checkboxes seven down to one.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxSeven().Checked Then
            ShowHiddenTags = True
        Else
            ShowHiddenTags = False
        End If
    End Sub
    Private Sub OnOption2CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Same load guard; CheckBoxSix drives AutoSyncOnConnect.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxSix().Checked Then
            AutoSyncOnConnect = True
        Else
            AutoSyncOnConnect = False
        End If
    End Sub
    Private Sub OnOption3CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Same load guard; CheckBoxFour drives ConfirmDelete.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxFour().Checked Then
            ConfirmDelete = True
        Else
            ConfirmDelete = False
        End If
    End Sub
    Private Sub OnOption4CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Same load guard; CheckBoxFive drives ShowStatusBar.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxFive().Checked Then
            ShowStatusBar = True
        Else
            ShowStatusBar = False
        End If
    End Sub
    Private Sub OnOption5CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Same load guard; CheckBoxThree drives CompactView.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxThree().Checked Then
            CompactView = True
        Else
            CompactView = False
        End If
    End Sub
    Private Sub OnOption6CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' Same load guard; CheckBoxTwo drives EnableLogging.
        If booIsFormInitializing = True Then
            Exit Sub
        End If
        If GetCheckBoxTwo().Checked Then
            EnableLogging = True
        Else
            EnableLogging = False
        End If
    End Sub
    Private Sub OnOption7CheckedChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs)
        ' This handler has no booIsFormInitializing guard, so ShowGridLines follows CheckBoxOne
        ' even while the form loads.
        If GetCheckBoxOne().Checked Then
            ShowGridLines = True
        Else
            ShowGridLines = False
        End If
    End Sub
    Private Sub CheckSelectedItems(ByVal sender As Object, _
                                   ByVal e As System.EventArgs)
        ' Redraw is suspended so the list repaints once after all selected rows are checked
        ' instead of once per row. Setting Checked can still raise the list's check events for
        ' each row.
        GetSecondaryView().SetRedraw(False)

        For Each qq As ListViewItem In GetSecondaryView().SelectedItems
            qq.Checked = True
        Next
        GetSecondaryView().SetRedraw(True)
    End Sub
    Private Sub UncheckSelectedItems(ByVal sender As Object, _
                                     ByVal e As System.EventArgs)
        ' Mirror of CheckSelectedItems: clears the check on each selected row with redraw
        ' suspended.
        GetSecondaryView().SetRedraw(False)

        For Each qq As ListViewItem In GetSecondaryView().SelectedItems
            qq.Checked = False
        Next
        GetSecondaryView().SetRedraw(True)
    End Sub


    Private Sub OnActionOneClick(ByVal sender As Object, _
                                 ByVal e As System.EventArgs)
        CaptureFocusedItem()
    End Sub
    Private Sub OnActionTwoClick(ByVal sender As Object, _
                                 ByVal e As System.EventArgs)
        ApplyCopiedTags()
    End Sub
    ''' <summary>
    ''' Restores each selected row from the stored entry in _clonedItems whose key column
    ''' (GetColumn23) text matches the row's text in that column. With nothing stored, it returns
    ''' before touching the list.
    ''' </summary>
    Private Sub UpdateMatchedListItems(ByVal sender As Object, _
                                       ByVal e As System.EventArgs)
        If _clonedItems.Count = 0 Then
            Exit Sub
        End If
        GetSecondaryView().BeginUpdate()

        For Each lvwItem As ListViewItem In GetSecondaryView().SelectedItems
            Dim lvwClone As ListViewItem = Nothing
            ' _clonedItems is a 1-based Collection read through late-bound CallByName property
            ' gets. The loop does not stop at a match, so if entries 2 and 5 both match, entry 5
            ' is used.
            For i As Integer = 1 To _clonedItems.Count
                If CallByName(CallByName(_clonedItems(i), StringResolver.ResolveString(-1449022122), CallType.Get, GetColumn23().Index), _
                              StringResolver.ResolveString(-1449051060), CallType.Get) = lvwItem.SubItems(GetColumn23().Index).Text Then
                    lvwClone = CType(CallByName(_clonedItems(i), StringResolver.ResolveString(-1449019047), CallType.Get), ListViewItem)
                End If
            Next
            If lvwClone IsNot Nothing Then
                ' A fresh clone is assigned so the stored entry stays detached and reusable. A
                ' ListViewItem cannot belong to two lists or be added twice.
                GetSecondaryView().Items(lvwItem.Index) = CType(lvwClone.Clone(), ListViewItem)
            End If
        Next
        GetSecondaryView().EndUpdate()
    End Sub
    Private Sub OnPickAlbumClick(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs)
        ShowPickAlbumForm()
    End Sub


    ''' <summary>
    ''' Creates the album picker once and reuses it. Each call passes it the artist (column 14),
    ''' album (column 15) and the track (column 17) after TextHelpers.RemoveDigitRuns, all taken
    ''' from the first selected row. With no selection, Item(0) throws and the Catch shows the error
    ''' in a message box.
    ''' </summary>
    Private Sub ShowPickAlbumForm()
        Try
            If _pickAlbumForm Is Nothing Then
                _pickAlbumForm = New frmPickAlbumFromMLS
            End If
            _pickAlbumForm.ArtistName = _
                GetSecondaryView().SelectedItems.Item(0).SubItems(GetColumn14().Index).Text
            _pickAlbumForm.AlbumName = _
                GetSecondaryView().SelectedItems.Item(0).SubItems(GetColumn15().Index).Text
            _pickAlbumForm.AlbumTrack = _
                TextHelpers.RemoveDigitRuns(GetSecondaryView().SelectedItems.Item(0).
                                                SubItems(GetColumn17().Index).Text)

            ' Records which row the lookup started from.
            _selectedListIndex = GetSecondaryView().SelectedItems.Item(0).Index
            ' If the picker is visible or minimised, it is restored, brought forward and refreshed
            ' with the new values. Otherwise it is refreshed before Show, so it opens with the
            ' current lookup values.
            If _pickAlbumForm.Visible Or _pickAlbumForm.WindowState = FormWindowState.Minimized Then
                If _pickAlbumForm.WindowState = FormWindowState.Minimized Then
                    _pickAlbumForm.WindowState = FormWindowState.Normal
                End If
                _pickAlbumForm.BringToFront()
                _pickAlbumForm.RefreshArtistLookupParams()
            Else
                _pickAlbumForm.RefreshArtistLookupParams()
                _pickAlbumForm.Show()
            End If
        Catch ex As Exception
            ' DoEvents lets the form repaint after the message box closes.
            MsgBox(StringResolver.ResolveString(-1449019718) & ex.Message)
            Application.DoEvents()
        End Try
    End Sub

End Class
