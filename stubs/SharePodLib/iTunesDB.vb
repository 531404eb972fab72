' Stand-in for the SharePodLib iPod library: the tracks, playlists and artwork of the music database.
' The device is the folder named by the environment variable IPOD_FOLDER; its database is the XML file
' iPod_Control\iTunes\iTunesDB.xml (one <Track> element per track with the fields below as attributes,
' one <Playlist Name="" Tracks="DBId DBId ..."/> per playlist, the master playlist first; see IPod.vb).
' Adding or removing a track copies in or deletes its file at once; SaveChanges writes the XML.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Xml

Namespace SharePodLib.Parsers.iTunesDB

    Public Class Track
        Private ReadOnly _iPod As IPod
        Private ReadOnly _dbId As Long
        Private ReadOnly _id As Integer
        Private ReadOnly _filePath As String
        Private ReadOnly _lengthMs As UInteger
        Private _artist As String
        Private _album As String
        Private _title As String
        Private _genre As String
        Private _year As Integer
        Private _trackNumber As UInteger
        Private _artworkPath As String = String.Empty

        Friend Sub New(ByVal iPod As IPod, ByVal dbId As Long, ByVal id As Integer, ByVal filePath As String, ByVal lengthMs As UInteger)
            _iPod = iPod
            _dbId = dbId
            _id = id
            _filePath = filePath
            _lengthMs = lengthMs
        End Sub

        Friend Sub New(ByVal iPod As IPod, ByVal e As XmlElement)
            Me.New(iPod, CLng(e.GetAttribute("DBId")), CInt(e.GetAttribute("Id")), e.GetAttribute("FilePath"), CUInt(e.GetAttribute("Length")))
            _artist = e.GetAttribute("Artist")
            _album = e.GetAttribute("Album")
            _title = e.GetAttribute("Title")
            _genre = e.GetAttribute("Genre")
            _year = CInt(e.GetAttribute("Year"))
            _trackNumber = CUInt(e.GetAttribute("TrackNumber"))
            _artworkPath = e.GetAttribute("Artwork")
        End Sub

        Friend Function ToXml(ByVal doc As XmlDocument) As XmlElement
            Dim e As XmlElement = doc.CreateElement("Track")
            e.SetAttribute("DBId", CStr(_dbId))
            e.SetAttribute("Id", CStr(_id))
            e.SetAttribute("Artist", _artist)
            e.SetAttribute("Album", _album)
            e.SetAttribute("Title", _title)
            e.SetAttribute("Genre", _genre)
            e.SetAttribute("Year", CStr(_year))
            e.SetAttribute("TrackNumber", CStr(_trackNumber))
            e.SetAttribute("Length", CStr(_lengthMs))
            e.SetAttribute("FilePath", _filePath)
            e.SetAttribute("Artwork", _artworkPath)
            Return e
        End Function

        Public ReadOnly Property DBId As Long
            Get
                Return _dbId
            End Get
        End Property

        Public ReadOnly Property Id As Integer
            Get
                Return _id
            End Get
        End Property

        ' The file's place in the device folder, "\" separated.
        Public ReadOnly Property FilePath As String
            Get
                Return _filePath
            End Get
        End Property

        Public ReadOnly Property Length As TrackLength
            Get
                Return New TrackLength(_lengthMs)
            End Get
        End Property

        Public Property Artist As String
            Get
                Return _artist
            End Get
            Set(ByVal value As String)
                _artist = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public Property Album As String
            Get
                Return _album
            End Get
            Set(ByVal value As String)
                _album = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public Property Genre As String
            Get
                Return _genre
            End Get
            Set(ByVal value As String)
                _genre = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public Property Year As Integer
            Get
                Return _year
            End Get
            Set(ByVal value As Integer)
                _year = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public Property TrackNumber As UInteger
            Get
                Return _trackNumber
            End Get
            Set(ByVal value As UInteger)
                _trackNumber = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public ReadOnly Property Artwork As ArtworkList
            Get
                Return New ArtworkList(If(_artworkPath = String.Empty, Nothing, _iPod.MapPath(_artworkPath)))
            End Get
        End Property

        Friend ReadOnly Property ArtworkPath As String
            Get
                Return _artworkPath
            End Get
        End Property

        ' The image given becomes the track's artwork.
        Public Sub RewriteTagsOnSave(ByVal artwork As Object)
            SetArtwork(DirectCast(artwork, Image))
        End Sub

        ' Writes the artwork at once as iPod_Control\Artwork\A<DBId>.png.
        Friend Sub SetArtwork(ByVal picture As Image)
            _artworkPath = "iPod_Control\Artwork\A" & CStr(_dbId) & ".png"
            Dim target As String = _iPod.MapPath(_artworkPath)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            picture.Save(target, ImageFormat.Png)
            _iPod.MarkChanged()
        End Sub
    End Class

    Public Class TrackLength
        Private ReadOnly _milliseconds As UInteger

        Friend Sub New(ByVal milliseconds As UInteger)
            _milliseconds = milliseconds
        End Sub

        ' The whole length in seconds.
        Public ReadOnly Property Seconds As Integer
            Get
                Return CInt(_milliseconds \ 1000UI)
            End Get
        End Property
    End Class

    ' A track has no artwork or one picture.
    Public Class ArtworkList
        Private ReadOnly _items As New List(Of ArtworkItem)

        Friend Sub New(ByVal file As String)
            If file IsNot Nothing Then _items.Add(New ArtworkItem(file))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ArtworkItem
            Get
                Return _items(index)
            End Get
        End Property
    End Class

    Public Class ArtworkItem
        Private ReadOnly _file As String

        Friend Sub New(ByVal file As String)
            _file = file
        End Sub

        Public Function LoadFromFile() As Image
            Return ReadImage(_file)
        End Function

        ' A new image each call, which keeps no hold on the file.
        Friend Shared Function ReadImage(ByVal file As String) As Image
            Using stream As New MemoryStream(IO.File.ReadAllBytes(file)), picture As Image = Image.FromStream(stream)
                Return New Bitmap(picture)
            End Using
        End Function
    End Class

    Public Class TrackList
        Implements IEnumerable(Of Track)

        Private ReadOnly _iPod As IPod
        Private ReadOnly _tracks As New List(Of Track)
        Private _lastDBId As Long
        Private _lastId As Integer

        Friend Sub New(ByVal iPod As IPod)
            _iPod = iPod
        End Sub

        Friend Sub Load(ByVal track As Track)
            _tracks.Add(track)
            _lastDBId = Math.Max(_lastDBId, track.DBId)
            _lastId = Math.Max(_lastId, track.Id)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _tracks.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Track
            Get
                Return _tracks(index)
            End Get
        End Property

        ' Nothing when no track has that id.
        Public Function FindByDBId(ByVal dbId As Long) As Track
            Return _tracks.Find(Function(t) t.DBId = dbId)
        End Function

        ' Copies the file into iPod_Control\Music\Fnn\ and appends the track to the master playlist.
        ' A file whose bytes match a track's file, or the same artist, album and title, is refused.
        Public Function Add(ByVal newTrack As NewTrack) As Track
            Dim content As Byte() = File.ReadAllBytes(newTrack.FilePath)
            For Each t As Track In _tracks
                Dim existing As String = _iPod.MapPath(t.FilePath)
                If New FileInfo(existing).Length = content.Length AndAlso File.ReadAllBytes(existing).SequenceEqual(content) Then Throw New Exception("Duplicate file detected")
            Next
            If _tracks.Exists(Function(t) Trim(t.Artist) = Trim(newTrack.Artist) AndAlso Trim(t.Album) = Trim(newTrack.Album) AndAlso Trim(t.Title) = Trim(newTrack.Title)) Then Throw New Exception("Duplicate track detected")

            Dim picture As Image = Nothing
            If Not String.IsNullOrEmpty(newTrack.ArtworkFile) Then picture = ArtworkItem.ReadImage(newTrack.ArtworkFile)

            _lastDBId += 1
            _lastId += 1
            Dim filePath As String = "iPod_Control\Music\F" & (_lastId Mod 20).ToString("00") & "\T" & CStr(_lastDBId) & Path.GetExtension(newTrack.FilePath).ToLowerInvariant()
            Dim target As String = _iPod.MapPath(filePath)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.WriteAllBytes(target, content)

            Dim track As New Track(_iPod, _lastDBId, _lastId, filePath, newTrack.Length)
            track.Artist = If(newTrack.Artist, String.Empty)
            track.Album = If(newTrack.Album, String.Empty)
            track.Title = If(newTrack.Title, String.Empty)
            track.Genre = If(newTrack.Genre, String.Empty)
            track.Year = CInt(newTrack.Year)
            track.TrackNumber = newTrack.TrackNumber
            If picture IsNot Nothing Then
                track.SetArtwork(picture)
                picture.Dispose()
            End If
            _tracks.Add(track)
            _iPod.Playlists(0).AddTrack(track)
            Return track
        End Function

        ' Takes the track out of the database and every playlist and deletes its files at once.
        Public Sub Remove(ByVal track As Track)
            _tracks.Remove(track)
            For i As Integer = 0 To _iPod.Playlists.Count - 1
                _iPod.Playlists(i).Forget(track)
            Next
            File.Delete(_iPod.MapPath(track.FilePath))
            If track.ArtworkPath <> String.Empty Then File.Delete(_iPod.MapPath(track.ArtworkPath))
            _iPod.MarkChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Track) Implements IEnumerable(Of Track).GetEnumerator
            Return _tracks.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _tracks.GetEnumerator()
        End Function
    End Class

    Public Class Playlist
        Private ReadOnly _iPod As IPod
        Private ReadOnly _tracks As New List(Of Track)
        Private _name As String

        Friend Sub New(ByVal iPod As IPod, ByVal name As String)
            _iPod = iPod
            _name = name
        End Sub

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
                _iPod.MarkChanged()
            End Set
        End Property

        Public ReadOnly Property TrackCount As Integer
            Get
                Return _tracks.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Track
            Get
                Return _tracks(index)
            End Get
        End Property

        Public Sub AddTrack(ByVal track As Track)
            _tracks.Add(track)
            _iPod.MarkChanged()
        End Sub

        Public Sub RemoveTrack(ByVal track As Track)
            _tracks.Remove(track)
            _iPod.MarkChanged()
        End Sub

        ' Used while loading and when a track leaves the device; the caller marks the change.
        Friend Sub Load(ByVal track As Track)
            _tracks.Add(track)
        End Sub

        Friend Sub Forget(ByVal track As Track)
            _tracks.RemoveAll(Function(t) t Is track)
        End Sub
    End Class

    ' Index 0 is the master playlist, holding every track.
    Public Class PlaylistList
        Private ReadOnly _iPod As IPod
        Private ReadOnly _playlists As New List(Of Playlist)

        Friend Sub New(ByVal iPod As IPod)
            _iPod = iPod
        End Sub

        Friend Sub Load(ByVal name As String, ByVal dbIds As String)
            Dim list As New Playlist(_iPod, name)
            For Each id As String In dbIds.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                list.Load(_iPod.Tracks.FindByDBId(CLng(id)))
            Next
            _playlists.Add(list)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _playlists.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Playlist
            Get
                Return _playlists(index)
            End Get
        End Property

        Public Function Add(ByVal name As String) As Playlist
            Dim list As New Playlist(_iPod, name)
            _playlists.Add(list)
            _iPod.MarkChanged()
            Return list
        End Function

        ' The program always passes False for withTracks: only the playlist goes, its tracks stay.
        Public Sub Remove(ByVal playlist As Playlist, ByVal withTracks As Boolean)
            _playlists.Remove(playlist)
            _iPod.MarkChanged()
        End Sub
    End Class

End Namespace
