Imports System.Globalization
Imports System.Threading
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Net
Imports System.IO.File
Imports System.Data
Imports System.Diagnostics
Imports System.Data.Sql
Imports System.Text.RegularExpressions
Imports System.Text.Encoding
Imports System.Security.Cryptography
Imports System.Collections.ObjectModel
Imports System.IO.Directory
Imports System.Drawing.SystemIcons
Imports Microsoft.Win32.Registry

Imports System.Runtime.InteropServices


Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    'GetTrackInfoFromMusicIP
    Public Function GetTrackInfoFromMusicIP(ByVal ProcessPath As String, ByVal strTrackName As String) As MusicIPAlbumInfoStructure

        Try
            _musicIpProcess = New Process
            _musicIpProcess.StartInfo.FileName = ProcessPath
            _musicIpProcess.StartInfo.Arguments = "searchname --xml --match-only ""1"" """ & strTrackName & """ | TREEINFO -all"" > """ & strTrackName
            _musicIpProcess.StartInfo.UseShellExecute = True
            _musicIpProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            _musicIpProcess.Start()
            If Not _musicIpProcess.WaitForExit(10000) Then _musicIpProcess.Kill()
            Dim dtmStartTime, dtmNowTime As Date
            Dim tmsSpan As TimeSpan
            dtmStartTime = Now()
            dtmNowTime = Now()
            tmsSpan = dtmNowTime.TimeOfDay

            Do Until _musicIpProcess.HasExited = True
                Thread.Sleep(500)
                dtmNowTime = Now()
                tmsSpan = dtmNowTime.Subtract(dtmStartTime)
                If tmsSpan.TotalSeconds >= 10 Then
                    _musicIpProcess.Kill()
                    Exit Do
                End If
            Loop

            Return ParseMusicIpResult(strTrackName.Replace("Error.", String.Empty))

        Catch ex As Exception
            Throw ex
        Finally
            _musicIpProcess.Close()
            _musicIpProcess.Dispose()
            _musicIpProcess = Nothing
        End Try
    End Function

    Private Function ParseMusicIpResult(ByVal strTrackName As String) As MusicIPAlbumInfoStructure
        Dim AlbumInfo As New MusicIPAlbumInfoStructure
        Dim strTrackPUID As String = String.Empty
        Dim strReleasePUID As String = String.Empty
        Dim strPerformerName As String = String.Empty
        Dim strAlbumName As String = String.Empty
        Dim strTrackTitle As String = String.Empty
        Dim strTrackNumber As String = String.Empty
        Dim strReleaseYear As String = String.Empty
        Dim strGenre As String = String.Empty

        Dim XMLFileName As String = strTrackName
        Dim dsResults As DataSet = LoadDataSetFromXML(XMLFileName & ".txt")

        If (Not dsResults Is Nothing) Then
            Try
                Dim dtTrackInfo As DataTable = dsResults.Tables("UNIQUEID")
                strTrackTitle = CStr(dtTrackInfo.Rows(0).Item(0))
                strReleaseYear = CStr(dtTrackInfo.Rows(0).Item(2))
                If Trim(strReleaseYear) = Trim(strTrackName) Then
                    strReleaseYear = String.Empty
                    strTrackPUID = CStr(dtTrackInfo.Rows(0).Item(3))
                Else
                    strTrackPUID = CStr(dtTrackInfo.Rows(0).Item(4))
                End If
                dtTrackInfo = Nothing
            Catch
                strTrackTitle = String.Empty
                strReleaseYear = String.Empty
                strTrackName = String.Empty
                strTrackPUID = String.Empty
            End Try
            Try
                Dim dtPerformerInfo As DataTable = dsResults.Tables("ARTISTNAME")
                strPerformerName = CStr(dtPerformerInfo.Rows(0).Item(0))
                dtPerformerInfo = Nothing
            Catch ex As Exception
                strPerformerName = String.Empty
            End Try
            Try
                Dim dtAlbumInfo As DataTable = dsResults.Tables("ALBUMNAME")
                strAlbumName = CStr(dtAlbumInfo.Rows(0).Item(0))
                strReleasePUID = CStr(dtAlbumInfo.Rows(0).Item(2))
                dtAlbumInfo = Nothing
            Catch ex As Exception
                strAlbumName = String.Empty
                strReleasePUID = String.Empty
            End Try
            Try
                If Not dsResults.Tables("TRACKINDEX") Is Nothing Then
                    Dim dtTrackNumber As DataTable = dsResults.Tables("TRACKINDEX")
                    Dim strValue As String = CStr(dtTrackNumber.Rows(0).Item(0))
                    If Len(strValue) > 0 Then
                        strTrackNumber = (CInt(dtTrackNumber.Rows(0).Item(0)) + 1).ToString
                    Else
                        strTrackNumber = String.Empty
                    End If
                    dtTrackNumber = Nothing
                Else
                    strTrackNumber = String.Empty
                End If
            Catch ex As Exception
                strTrackNumber = String.Empty
            End Try
            Try
                Dim dtGenreInfo As DataTable = dsResults.Tables("GENRENAME")
                strGenre = CStr(dtGenreInfo.Rows(0).Item(0))
                dtGenreInfo = Nothing
            Catch ex As Exception
                strGenre = String.Empty
            End Try

            If strReleaseYear = "Not found." Or Len(strReleaseYear) > 4 Then
                strReleaseYear = String.Empty
            End If

            If strTrackNumber = "Not found." Then
                strTrackNumber = String.Empty
            End If

            If strTrackPUID <> String.Empty And strReleasePUID <> String.Empty Then
                AlbumInfo.booIsReturnInfo = True
            Else
                AlbumInfo.booIsReturnInfo = False
            End If
        Else
            Return Nothing
        End If

        AlbumInfo.strTrackTitle = strTrackTitle
        AlbumInfo.strPerformerName = strPerformerName
        AlbumInfo.strAlbumName = strAlbumName
        AlbumInfo.strTrackNumber = strTrackNumber
        AlbumInfo.strReleaseYear = strReleaseYear
        AlbumInfo.strGenre = strGenre
        AlbumInfo.strTrackPUID = strTrackPUID
        AlbumInfo.strReleasePUID = strReleasePUID

        Return AlbumInfo

    End Function

    Public Function GetAlbumAndTrackInfoFromZune(ByVal p_strArtist As String, ByVal p_strAlbum As String, ByVal p_strTrackLength As String) As ZuneAlbumInfoStructure

        Dim albumInfo As ZuneAlbumInfoStructure
        albumInfo.booIsReturnInfo = False
        albumInfo.colTracks = New Collection
        albumInfo.imgAlbumArtwork = Nothing
        albumInfo.strAlbumName = String.Empty
        albumInfo.strGenre = String.Empty
        albumInfo.strPerformerName = String.Empty
        albumInfo.strReleaseDate = String.Empty
        albumInfo.strTrackLength = String.Empty
        albumInfo.strTrackTitle = String.Empty
        albumInfo.strTrackNumber = String.Empty


        Dim strAlbum As String = p_strAlbum
        Dim strPerformer As String = p_strArtist

        Dim ubBuilder As New UriBuilder("http://musicsearch.zune.net/musicsearchhandler.axd")
        ubBuilder.Query = String.Format("search={0}{1}&language={2}&method=FindAlbum&v=7.2&pr=0&pl=0", _
                                        Uri.EscapeDataString(String.Empty & strAlbum), IIf(strPerformer <> String.Empty, "&drilldown=artist:" & Uri.EscapeDataString(String.Empty & strPerformer), String.Empty), _
                                        Globalization.CultureInfo.CurrentCulture.LCID, _
                                        StringResolver.ResolveString(-1449018761), StringResolver.ResolveString(-1449018755), StringResolver.ResolveString(-1449018783))

        Dim req As WebRequest = WebRequest.Create(ubBuilder.Uri)
        req.Proxy = WebRequest.GetSystemWebProxy
        req.Timeout = 15000
        Dim resp As WebResponse = req.GetResponse

        Dim reader As XPathDocument = New XPathDocument(XmlReader.Create(resp.GetResponseStream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}))
        Dim albumXmlReader As XPathNavigator = reader.CreateNavigator
        Dim AlbumSearchResults As dsAlbumResults

        Try
            AlbumSearchResults = New dsAlbumResults
            AlbumSearchResults.ReadXml(albumXmlReader.ReadSubtree, XmlReadMode.InferSchema)

            If Not AlbumSearchResults Is Nothing Then
                If AlbumSearchResults.GetTableCollection().Count > 0 Then
                    If AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows.Count > 0 Then
                        If Trim(LCase(AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(6))) <> Trim(LCase(strPerformer)) Then
                        End If

                        albumInfo.booIsReturnInfo = True
                        albumInfo.strPerformerName = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(6)
                        albumInfo.strAlbumName = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(4)
                        albumInfo.strReleaseDate = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(9)
                        albumInfo.strGenre = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(8)
                        Dim strAlbumId As String = AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(1)


                        'Now that we have the album id, we can get more info!

                        ubBuilder = New UriBuilder("http://catalog.zune.net/v3.2/en-US/?method=GetAlbum&pucv=6&rag=n&id=")
                        Try
                            ubBuilder.Query = String.Format("method=GetAlbum&pucv=6&rag=n&id={0}&language={1}&color={2}", strAlbumId, Globalization.CultureInfo.CurrentCulture.LCID, "4695DC")
                        Catch excep As Exception
                            Return Nothing
                        End Try

                        req = WebRequest.Create(ubBuilder.Uri)
                        req.Proxy = WebRequest.GetSystemWebProxy
                        req.Timeout = 15000
                        Using detailsResp As WebResponse = req.GetResponse
                            reader = New XPathDocument(XmlReader.Create(detailsResp.GetResponseStream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}))
                        End Using
                        Dim AlbumDetailsXmlReader As XPathNavigator = reader.CreateNavigator
                        Dim AlbumDetails As New dsAlbumDetails

                        Try
                            AlbumDetails.ReadXml(AlbumDetailsXmlReader.ReadSubtree, XmlReadMode.InferSchema)
                        Catch excep As Exception
                            Return Nothing
                        End Try
                        Try
                            Dim strHash As String = AlbumDetailsXmlReader.SelectSingleNode("/CATALOG/ALBUM/IMAGES/IMAGE/ID").Value
                            Dim strCoverCode As String = AlbumDetailsXmlReader.SelectSingleNode("/CATALOG/ALBUM/IMAGES/IMAGE/CID").Value

                            req = WebRequest.Create("http://catalog.zune.net/v3.2/en-US/image/" & strHash)
                            req.Proxy = WebRequest.GetSystemWebProxy
                            req.Timeout = 15000

                            Try
                                Dim imgArtwork As Image = LoadImageFromResponse(req)
                                If Not imgArtwork Is Nothing Then
                                    albumInfo.imgAlbumArtwork = imgArtwork
                                End If
                            Catch excep As Exception
                                albumInfo.imgAlbumArtwork = Nothing
                            End Try

                        Catch excep As Exception
                            albumInfo.imgAlbumArtwork = Nothing
                        End Try

                        Try
                            For Each AlbumRow As Data.DataRow In AlbumDetails.GetTables()(2).Rows
                                Dim objTrackInfo(2) As String
                                objTrackInfo(0) = CStr(AlbumRow.Item(2))
                                objTrackInfo(1) = CStr(AlbumRow.Item(3))
                                objTrackInfo(2) = CStr(AlbumRow.Item(4))
                                albumInfo.colTracks.Add(objTrackInfo)
                            Next
                        Catch excep As Exception
                            Throw New Exception(StringResolver.ResolveString(-1449019220) & excep.Message)
                        End Try

                    End If
                End If

            End If

        Catch ex As Exception
            Throw ex
        Finally
            resp.Close()
        End Try

        Return albumInfo
    End Function


    Public Function GetAlbumAndTrackInfoFromLastFM(ByVal p_strArtist As String, ByVal p_strAlbum As String, ByVal p_strTrackLength As String) As ZuneAlbumInfoStructure

        Dim albumInfo As ZuneAlbumInfoStructure
        albumInfo.booIsReturnInfo = False
        albumInfo.colTracks = New Collection
        albumInfo.imgAlbumArtwork = Nothing
        albumInfo.strAlbumName = String.Empty
        albumInfo.strGenre = String.Empty
        albumInfo.strPerformerName = String.Empty
        albumInfo.strReleaseDate = String.Empty
        albumInfo.strTrackLength = String.Empty
        albumInfo.strTrackTitle = String.Empty
        albumInfo.strTrackNumber = String.Empty

        Dim strAlbum As String = p_strAlbum
        Dim strPerformer As String = p_strArtist

        Dim ubBuilder As New UriBuilder("http://music.lastfm/sr/")
        ubBuilder.Query = String.Format(StringResolver.ResolveString(-1449019350), StringResolver.ResolveString(-1449018888), StringResolver.ResolveString(-1449018924), Uri.EscapeDataString(String.Empty & strPerformer), Uri.EscapeDataString(String.Empty & strAlbum))

        Dim req As WebRequest = WebRequest.Create(ubBuilder.Uri)
        req.Proxy = WebRequest.GetSystemWebProxy
        req.Timeout = 15000
        Dim resp As WebResponse = req.GetResponse

        Dim reader As XPathDocument = New XPathDocument(XmlReader.Create(resp.GetResponseStream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}))
        Dim albumXmlReader As XPathNavigator = reader.CreateNavigator
        Dim AlbumSearchResults As dsAlbumResults

        Try
            AlbumSearchResults = New dsAlbumResults
            AlbumSearchResults.ReadXml(albumXmlReader.ReadSubtree, XmlReadMode.ReadSchema)

            If Not AlbumSearchResults Is Nothing Then
                If AlbumSearchResults.GetTableCollection().Count > 0 Then
                    If AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059263)).Rows.Count > 0 Then
                        If Trim(LCase(AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(6))) <> Trim(LCase(strPerformer)) Then
                        End If

                        albumInfo.booIsReturnInfo = True
                        albumInfo.strPerformerName = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(6)
                        albumInfo.strAlbumName = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(4)
                        albumInfo.strReleaseDate = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(9)
                        albumInfo.strGenre = String.Empty & AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(8)
                        Dim strAlbumId As String = AlbumSearchResults.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows(0).Item(1)


                        'Now that we have the album id, we can get more info!

                        ubBuilder = New UriBuilder("http://catalog.zune.net/v3.2/en-US/?method=GetAlbum&pucv=6&rag=n&id=")
                        Try
                            ubBuilder.Query = String.Format("method=GetAlbum&pucv=6&rag=n&id={0}&language={1}&color={2}", strAlbumId, Globalization.CultureInfo.CurrentCulture.LCID, "4695DC")
                        Catch excep As Exception
                            Return Nothing
                        End Try

                        req = WebRequest.Create(ubBuilder.Uri)
                        req.Proxy = WebRequest.GetSystemWebProxy
                        req.Timeout = 15000
                        Using detailsResp As WebResponse = req.GetResponse
                            reader = New XPathDocument(XmlReader.Create(detailsResp.GetResponseStream, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore, .XmlResolver = Nothing}))
                        End Using
                        Dim AlbumDetailsXmlReader As XPathNavigator = reader.CreateNavigator
                        Dim AlbumDetails As New dsAlbumDetails

                        Try
                            AlbumDetails.ReadXml(AlbumDetailsXmlReader.ReadSubtree, XmlReadMode.InferSchema)
                        Catch excep As Exception
                            Return Nothing
                        End Try
                        Try
                            Dim strHash As String = AlbumDetailsXmlReader.SelectSingleNode("/CATALOG/ALBUM/IMAGES/IMAGE/ID").Value
                            Dim strCoverCode As String = AlbumDetailsXmlReader.SelectSingleNode("/CATALOG/ALBUM/IMAGES/IMAGE/CID").Value

                            req = WebRequest.Create("http://catalog.zune.net/v3.2/en-US/image/" & strHash)
                            req.Proxy = WebRequest.GetSystemWebProxy
                            req.Timeout = 15000

                            Try
                                Dim imgArtwork As Image = LoadImageFromResponse(req)
                                If Not imgArtwork Is Nothing Then
                                    albumInfo.imgAlbumArtwork = imgArtwork
                                End If
                            Catch excep As Exception
                                albumInfo.imgAlbumArtwork = Nothing
                            End Try

                        Catch excep As Exception
                            albumInfo.imgAlbumArtwork = Nothing
                        End Try

                        Try
                            For Each AlbumRow As Data.DataRow In AlbumDetails.GetTables()(2).Rows
                                Dim objTrackInfo(2) As String
                                objTrackInfo(0) = CStr(AlbumRow.Item(2))
                                objTrackInfo(1) = CStr(AlbumRow.Item(3))
                                objTrackInfo(2) = CStr(AlbumRow.Item(4))
                                albumInfo.colTracks.Add(objTrackInfo)
                            Next
                        Catch excep As Exception
                            MsgBox(StringResolver.ResolveString(-1449019220) & excep.Message, MsgBoxStyle.OkOnly)
                        End Try

                    End If
                End If

            End If

        Catch ex As Exception
            Throw ex
        Finally
            resp.Close()
        End Try

        Return albumInfo
    End Function

End Class
