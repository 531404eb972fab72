''' <summary>
''' Lets the user pick an album (and optionally one of its tracks) from the music lookup service for
''' the track list's selected rows. The choice is handed back through frmMainForm.UpdateUIFromMLS.
''' </summary>
Public Class frmPickAlbumFromMLS

    Public ArtistName As String = String.Empty
    Public AlbumName As String = String.Empty
    Public AlbumTrack As String = String.Empty

    Public IsReturnAlbumInfo As Boolean
    Public IsReturnTrackInfo As Boolean
    Public ReturnAlbumArtwork As Image
    Public ReturnPerformerName As String = String.Empty
    Public ReturnAlbumName As String = String.Empty
    Public ReturnGenre As String = String.Empty
    Public ReturnReleaseDate As String = String.Empty
    Public ReturnTrackName As String = String.Empty
    Public ReturnTrackLength As String = String.Empty
    Public ReturnTrackNumber As String = String.Empty

    Private _album As frmMainForm.ZuneAlbumInfoStructure

    ''' <summary>
    ''' Takes the artist and album the main form set and searches for them again.
    ''' </summary>
    Public Sub RefreshArtistLookupParams()
        txtArtist.Text = ArtistName
        txtAlbum.Text = AlbumName
        SearchAlbums()
    End Sub

    Private Sub SearchAlbums()
        lvAlbums.Items.Clear()
        lvTracks.Items.Clear()
        btnUseAlbum.Enabled = False
        btnUseTrack.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim results As dsAlbumResults = My.Forms.frmMainForm.GetAlbumDataset(txtArtist.Text, txtAlbum.Text)
        Me.Cursor = Cursors.Arrow
        If results Is Nothing OrElse results.GetTableCollection().IndexOf(StringResolver.ResolveString(-1449059701)) < 0 Then
            lblStatus.Text = "No albums found for this artist and album."
            Exit Sub
        End If
        For Each row As DataRow In results.GetTableCollection()(StringResolver.ResolveString(-1449059701)).Rows
            Dim item As ListViewItem = lvAlbums.Items.Add(String.Empty & row(6))
            item.SubItems.Add(String.Empty & row(4))
            item.SubItems.Add(String.Empty & row(9))
            item.SubItems.Add(String.Empty & row(8))
            item.Tag = String.Empty & row(1)
        Next
        lblStatus.Text = lvAlbums.Items.Count & " albums found."
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        SearchAlbums()
    End Sub

    ''' <summary>
    ''' Loads the chosen album's details and lists its tracks, marking the one that matches the
    ''' selected row's title.
    ''' </summary>
    Private Sub lvAlbums_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvAlbums.SelectedIndexChanged
        lvTracks.Items.Clear()
        btnUseTrack.Enabled = False
        btnUseAlbum.Enabled = False
        If lvAlbums.SelectedItems.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            _album = My.Forms.frmMainForm.GetAlbumByIDFromZune(CStr(lvAlbums.SelectedItems(0).Tag))
        Catch ex As Exception
            lblStatus.Text = ex.Message
            Exit Sub
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
        If Not _album.booIsReturnInfo Then
            lblStatus.Text = "No details found for this album."
            Exit Sub
        End If
        For Each track As String() In _album.colTracks
            Dim item As ListViewItem = lvTracks.Items.Add(track(0))
            item.SubItems.Add(track(1))
            item.SubItems.Add(track(2))
            If LCase(Trim(track(1))) = LCase(Trim(AlbumTrack)) Then item.Selected = True
        Next
        btnUseAlbum.Enabled = True
    End Sub

    Private Sub lvTracks_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvTracks.SelectedIndexChanged
        btnUseTrack.Enabled = lvTracks.SelectedItems.Count > 0
    End Sub

    Private Sub btnUseAlbum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUseAlbum.Click, btnUseTrack.Click
        IsReturnTrackInfo = sender Is btnUseTrack
        IsReturnAlbumInfo = Not IsReturnTrackInfo
        ReturnPerformerName = _album.strPerformerName
        ReturnAlbumName = _album.strAlbumName
        ReturnGenre = _album.strGenre
        ReturnReleaseDate = _album.strReleaseDate
        ReturnAlbumArtwork = _album.imgAlbumArtwork
        If IsReturnTrackInfo Then
            ReturnTrackNumber = lvTracks.SelectedItems(0).Text
            ReturnTrackName = lvTracks.SelectedItems(0).SubItems(1).Text
            ReturnTrackLength = lvTracks.SelectedItems(0).SubItems(2).Text
        End If
        My.Forms.frmMainForm.Invoke(New frmMainForm.PickAlbumFromMlsHandler(AddressOf My.Forms.frmMainForm.UpdateUIFromMLS), Me)
        Me.Hide()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The main form keeps this window and shows it again, so closing only hides it.
    ''' </summary>
    Private Sub frmPickAlbumFromMLS_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
