' Stand-in for the SharePodLib iPod library: the iPod, its device notices and its licence check.
' The device is the folder named by the environment variable IPOD_FOLDER. Its music database is the
' plain XML file iPod_Control\iTunes\iTunesDB.xml in that folder:
'   <iPod Version="firmware" FamilyId="model code" Descriptor="device text" TotalSize="bytes">
'     <Track DBId="" Id="" Artist="" Album="" Title="" Genre="" Year="" TrackNumber="" Length="ms"
'            FilePath="iPod_Control\Music\Fnn\T<DBId>.mp3" Artwork="iPod_Control\Artwork\A<DBId>.png or empty"/>
'     <Playlist Name="" Tracks="DBId DBId ..."/>   (the first playlist is the master playlist)
'   </iPod>
' Paths are relative to the folder; the track and artwork files lie there.
Imports System.IO
Imports System.Threading
Imports System.Xml
Imports SharePodLib.Parsers.iTunesDB

Namespace SharePodLib

    Public NotInheritable Class SharePodLib
        ' The licence check: no key is accepted.
        Public Shared Sub SetLicence(ByVal licensee As String, ByVal key As String)
            Throw New Exception("The licence key is not valid.")
        End Sub
    End Class

    Public NotInheritable Class DebugLogger
        ' No log is kept.
        Public Shared Sub StartLogging(ByVal logFile As String)
        End Sub
    End Class

    ' Both ways of loading read the same folder.
    Public Enum IPodLoadAction
        Standard = 0
        UsbLoad = 1
    End Enum

    Public Class IPod
        Private Const DatabaseFile As String = "iPod_Control\iTunes\iTunesDB.xml"
        Private ReadOnly _folder As String
        Private ReadOnly _deviceInfo As IPodDeviceInfo
        Private ReadOnly _fileSystem As IPodFileSystem
        Private ReadOnly _tracks As TrackList
        Private ReadOnly _playlists As PlaylistList
        Private _needsSaving As Boolean

        Public Shared Function GetConnectedIPod(ByVal action As IPodLoadAction) As IPod
            Dim folder As String = Environment.GetEnvironmentVariable("IPOD_FOLDER")
            If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Throw New Exception("No iPod was found.")
            Return New IPod(folder)
        End Function

        Private Sub New(ByVal folder As String)
            _folder = folder
            Dim doc As New XmlDocument()
            doc.Load(MapPath(DatabaseFile))
            Dim root As XmlElement = doc.DocumentElement
            _deviceInfo = New IPodDeviceInfo(root.GetAttribute("Version"), CInt(root.GetAttribute("FamilyId")), root.GetAttribute("Descriptor"))
            _fileSystem = New IPodFileSystem(Me, CLng(root.GetAttribute("TotalSize")))
            _tracks = New TrackList(Me)
            For Each e As XmlElement In root.SelectNodes("Track")
                _tracks.Load(New Track(Me, e))
            Next
            _playlists = New PlaylistList(Me)
            For Each e As XmlElement In root.SelectNodes("Playlist")
                _playlists.Load(e.GetAttribute("Name"), e.GetAttribute("Tracks"))
            Next
        End Sub

        Public ReadOnly Property Tracks As TrackList
            Get
                Return _tracks
            End Get
        End Property

        Public ReadOnly Property Playlists As PlaylistList
            Get
                Return _playlists
            End Get
        End Property

        Public ReadOnly Property FileSystem As IPodFileSystem
            Get
                Return _fileSystem
            End Get
        End Property

        Public ReadOnly Property DeviceInfo As IPodDeviceInfo
            Get
                Return _deviceInfo
            End Get
        End Property

        Public ReadOnly Property NeedsSaving As Boolean
            Get
                Return _needsSaving
            End Get
        End Property

        ' Writes the whole database back; files were already copied in or deleted when tracks were
        ' added or removed.
        Public Sub SaveChanges()
            Dim doc As New XmlDocument()
            doc.AppendChild(doc.CreateXmlDeclaration("1.0", "utf-8", Nothing))
            Dim root As XmlElement = doc.CreateElement("iPod")
            doc.AppendChild(root)
            root.SetAttribute("Version", _deviceInfo.Version)
            root.SetAttribute("FamilyId", CStr(_deviceInfo.FamilyId))
            root.SetAttribute("Descriptor", CStr(_deviceInfo.RawDeviceDescriptor))
            root.SetAttribute("TotalSize", CStr(_fileSystem.TotalSize))
            For Each t As Track In _tracks
                root.AppendChild(t.ToXml(doc))
            Next
            For i As Integer = 0 To _playlists.Count - 1
                Dim e As XmlElement = doc.CreateElement("Playlist")
                Dim ids As New List(Of String)
                For n As Integer = 0 To _playlists(i).TrackCount - 1
                    ids.Add(CStr(_playlists(i)(n).DBId))
                Next
                e.SetAttribute("Name", _playlists(i).Name)
                e.SetAttribute("Tracks", String.Join(" ", ids))
                root.AppendChild(e)
            Next
            doc.Save(MapPath(DatabaseFile))
            _needsSaving = False
        End Sub

        ' A folder holds no lock, so there is nothing to release.
        Public Sub ReleaseLock()
        End Sub

        ' A folder cannot be ejected; ejecting only releases it.
        Public Sub Eject()
            ReleaseLock()
        End Sub

        Friend ReadOnly Property Folder As String
            Get
                Return _folder
            End Get
        End Property

        ' Turns a device path (relative, "\" separated) into a path on this machine.
        Friend Function MapPath(ByVal devicePath As String) As String
            Return Path.Combine(_folder, devicePath.Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        Friend Sub MarkChanged()
            _needsSaving = True
        End Sub
    End Class

    Public Class IPodDeviceInfo
        Private ReadOnly _version As String
        Private ReadOnly _familyId As Integer
        Private ReadOnly _descriptor As String

        Friend Sub New(ByVal version As String, ByVal familyId As Integer, ByVal descriptor As String)
            _version = version
            _familyId = familyId
            _descriptor = descriptor
        End Sub

        Public ReadOnly Property Version As String
            Get
                Return _version
            End Get
        End Property

        Public ReadOnly Property FamilyId As Integer
            Get
                Return _familyId
            End Get
        End Property

        Public ReadOnly Property RawDeviceDescriptor As Object
            Get
                Return _descriptor
            End Get
        End Property
    End Class

    Public Class IPodFileSystem
        Private ReadOnly _iPod As IPod
        Private ReadOnly _totalSize As Long

        Friend Sub New(ByVal iPod As IPod, ByVal totalSize As Long)
            _iPod = iPod
            _totalSize = totalSize
        End Sub

        Public ReadOnly Property TotalSize As Long
            Get
                Return _totalSize
            End Get
        End Property

        ' The total less the size of every file in the folder.
        Public ReadOnly Property AvailableFreeSpace As Long
            Get
                Dim used As Long = 0
                For Each f As String In Directory.GetFiles(_iPod.Folder, "*", SearchOption.AllDirectories)
                    used += New FileInfo(f).Length
                Next
                Return _totalSize - used
            End Get
        End Property

        ' Copies a track's file out, making the target folder and replacing an older copy.
        Public Sub CopyFileFromDevice(ByVal devicePath As String, ByVal localPath As String)
            Dim target As String = Path.GetFullPath(localPath)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(_iPod.MapPath(devicePath), target, True)
        End Sub
    End Class

    ' What Tracks.Add is given: a local file and its tags. Length is in milliseconds.
    Public Class NewTrack
        Public Property FilePath As String
        Public Property Album As String
        Public Property AlbumArtist As String
        Public Property AlbumTrackCount As UInteger
        Public Property Artist As String
        Public Property Bitrate As UInteger
        Public Property Composer As String
        Public Property Genre As String
        Public Property IsVideo As Boolean
        Public Property Length As UInteger
        Public Property Title As String
        Public Property TrackNumber As UInteger
        Public Property Year As UInteger
        Public Property ArtworkFile As String
        Public Property Comments As String
        Public Property DiscNumber As UInteger
        Public Property TotalDiscCount As UInteger
    End Class

    Public Delegate Sub IPodConnectedEventHandler(ByVal iPod As IPod)
    Public Delegate Sub IPodDisconnectedEventHandler(ByVal e As EventArgs)

    Public Class IPhoneDisconnectEventArgs
        Inherits EventArgs
    End Class

    ' Device notices: once a second a timer looks whether the IPOD_FOLDER folder has appeared or
    ' gone, and raises the event on the timer's thread.
    Public NotInheritable Class Device
        Private Shared ReadOnly _pollLock As New Object()
        Private Shared _timer As Timer
        Private Shared _present As Boolean

        Public Shared Event IPodConnected As IPodConnectedEventHandler
        Public Shared Event IPodDisconnected As IPodDisconnectedEventHandler

        Public Shared Sub ListenForDeviceChanges(ByVal windowHandle As IntPtr)
            StopListeningForDeviceChanges()
            _present = IsPresent()
            _timer = New Timer(AddressOf Poll, Nothing, 1000, 1000)
        End Sub

        Public Shared Sub StopListeningForDeviceChanges()
            If _timer IsNot Nothing Then _timer.Dispose()
            _timer = Nothing
        End Sub

        Private Shared Function IsPresent() As Boolean
            Dim folder As String = Environment.GetEnvironmentVariable("IPOD_FOLDER")
            Return Not String.IsNullOrEmpty(folder) AndAlso Directory.Exists(folder)
        End Function

        Private Shared Sub Poll(ByVal state As Object)
            SyncLock _pollLock
                Dim present As Boolean = IsPresent()
                If present = _present Then Return
                If present Then
                    Dim found As IPod
                    Try
                        found = IPod.GetConnectedIPod(IPodLoadAction.Standard)
                    Catch ex As Exception
                        ' The database is not readable yet; the next look tries again.
                        Return
                    End Try
                    _present = True
                    RaiseEvent IPodConnected(found)
                Else
                    _present = False
                    RaiseEvent IPodDisconnected(New IPhoneDisconnectEventArgs())
                End If
            End SyncLock
        End Sub
    End Class

    Namespace Export

        ' Gives the export jobs the device whose files they copy out.
        Public Class IPodFileExporter
            Private ReadOnly _iPod As IPod

            Public Sub New(ByVal iPod As IPod)
                _iPod = iPod
            End Sub

            Public ReadOnly Property IPod As IPod
                Get
                    Return _iPod
                End Get
            End Property
        End Class

    End Namespace

End Namespace
