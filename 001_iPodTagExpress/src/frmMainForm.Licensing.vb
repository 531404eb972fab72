Imports Microsoft.Win32

Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

#Region " Licencing Functionality "
    Private Function LoadLicenseFile(ByVal varInstallLicence As Boolean) As Boolean

        Dim intLicenceFileHandle As Integer
        Dim strKeyBase As String
        Dim strKeyBase64 As String
        Dim strKeyInFile As String

        ' If the licence key file doesn't exist, create it
        If Len(Dir(AppState._configFile & StringResolver.ResolveString(-1449049962), vbNormal)) = 0 Then
            ' Open the Licence key file
            intLicenceFileHandle = FreeFile()
            ' The current UTC file time goes between two fixed strings. It is read back below with
            ' FromFileTimeUtc, so it must stay a FileTimeUtc value.
            strKeyBase = StringResolver.ResolveString(-1449015462) & Now.ToFileTimeUtc.ToString & StringResolver.ResolveString(-1449015515)
            ' Encrypt here and Decrypt below must share AppState._artistFilter as key. If that
            ' value changes, existing licence files decrypt to empty and the check fails.
            strKeyBase64 = Crypto.Encrypt(strKeyBase, AppState._artistFilter)
            FileOpen(intLicenceFileHandle, AppState._configFile & StringResolver.ResolveString(-1449049962), OpenMode.Output)
            Print(intLicenceFileHandle, strKeyBase64)
            FileClose(intLicenceFileHandle)
        End If


        ' Read in the key from the file
        Dim intRevisionFile As Integer = 0
        intRevisionFile = FreeFile()
        strKeyInFile = String.Empty
        FileOpen(intRevisionFile, AppState._configFile & StringResolver.ResolveString(-1449049962), OpenMode.Input)
        Input(intRevisionFile, strKeyInFile)
        FileClose(intRevisionFile)

        ' An empty result covers both a damaged file and a wrong key. Either way a message is
        ' shown and False is returned.
        Dim strKeyDecrypted As String = Crypto.Decrypt(strKeyInFile, AppState._artistFilter)
        ' Check the key file is readable
        If Len(strKeyDecrypted) = 0 Then
            MsgBox(StringResolver.ResolveString(-1449015536))
            Return False
        End If

        ' Split up the available information at the pipe separator
        Dim aKeyStrings() As String = strKeyDecrypted.Split("|"c)

        ' Extract the Licence information from the key
        AppInfo.LicenseInfo.Name = aKeyStrings(0)
        AppInfo.LicenseInfo.Company = aKeyStrings(1)
        AppInfo.LicenseInfo.Serial = aKeyStrings(2)
        ' An unparseable date is ignored, and InstallDate keeps whatever value it already held.
        Try
            AppInfo.LicenseInfo.InstallDate = DateTime.FromFileTimeUtc(CLng(aKeyStrings(3)))
        Catch

        End Try
        AppInfo.LicenseInfo.Product = aKeyStrings(4)

        ' All four fields matching fixed values marks the trial licence.
        If AppInfo.LicenseInfo.Name = StringResolver.ResolveString(-1449051935) And _
           AppInfo.LicenseInfo.Company = StringResolver.ResolveString(-1449051951) And _
           AppInfo.LicenseInfo.Serial = StringResolver.ResolveString(-1449051968) And _
           AppInfo.LicenseInfo.Product = StringResolver.ResolveString(-1449051969) Then

            ' The trial length in days comes from AppState._selectedItems(9). Example: installed 1
            ' March 10:00 with 30 days gives 31 March 10:00, so Now.Date first exceeds it on 1
            ' April.
            If Now.Date > AppInfo.LicenseInfo.InstallDate.AddDays(CInt(AppState._selectedItems(9))) Then
                AppInfo.LicenseInfo.IsExpired = True
            End If

            ' The trial path returns False whether expired or not, so callers must read IsExpired
            ' to tell the cases apart.
            Return False

        End If

        ' The licence information has been read in successfully ok, nothing left to check here.
        AppInfo.LicenseInfo.LastChecked = AppInfo.LicenseInfo.InstallDate
        AppState._lastExportPath = AppInfo.LicenseInfo.Name & StringResolver.ResolveString(-1449065619) & AppInfo.LicenseInfo.Company
        Return True

    End Function
    ''' <summary>
    ''' Returns True when the registry holds no licence value, so the caller can prompt again.
    ''' Returns False after showing a message for every other failure.
    ''' </summary>
    Private Function ValidateRegistryLicense() As Boolean
        ' We are installing the license key file onto a machine with an exisiting
        ' licence key file
        Dim c As Char() = {CChar("|")}
        Dim booOK As Boolean = False

        Dim rKey As RegistryKey = Registry.CurrentUser
        ' OpenSubKey opens read-only and returns Nothing when the subkey is absent.
        rKey = rKey.OpenSubKey(StringResolver.ResolveString(-1449016087))

        'Registry Key destination not found
        If rKey Is Nothing Then
            MsgBox(StringResolver.ResolveString(-1449016120) & AppState._albumFilter & StringResolver.ResolveString(-1449016181), MsgBoxStyle.OkOnly)
            Return False
        End If
        'Registry Key contains no values

        If rKey.ValueCount = 0 Then
            'cannot find a licence number prompt to try again
            ' a dialog will popup again in the calling sub to tell the user to
            ' try again
            Return True
        End If

        Dim inputValue As String
        inputValue = CStr(rKey.GetValue(StringResolver.ResolveString(-1449050015)))

        'Registry Key contains no licence value
        If inputValue Is Nothing Then
            'no licence number prompt to try again
            ' a dialog will popup again in the calling sub to tell the user to
            ' try again
            Return True
        End If

        'The licence has been found but is it empty?
        If Len(inputValue) = 0 Then
            ' return empty registry prompt to try again
            MsgBox(StringResolver.ResolveString(-1449016266) & AppState._albumFilter & StringResolver.ResolveString(-1449016319), MsgBoxStyle.OkOnly)
            Return False
        Else
            Dim Key As String

            ' The decryption key joins _artistFilter, the part of _titleFilter before the
            ' separator, and a fixed suffix. A key issued for one version prefix will not decrypt
            ' under another. _titleFilter must contain the separator, or Strings.Left gets a
            ' negative length and throws.
            Key = Crypto.Decrypt(inputValue, AppState._artistFilter & Strings.Left(AppState._titleFilter, AppState._titleFilter.IndexOf(StringResolver.ResolveString(-1449065736))) & StringResolver.ResolveString(-1449049113))

            'The licence has been found but is it invalid?
            If Len(Key) = 0 Then
                ' return error prompt to try again
                MsgBox(StringResolver.ResolveString(-1449015873) & AppState._albumFilter & StringResolver.ResolveString(-1449016319), MsgBoxStyle.OkOnly)
                Return False
            Else
                ' split up the available information at the pipe separator
                Dim aKeyStrings() As String = Key.Split(c)

                Dim strKeyVersion As String
                Dim strAppVersion As String
                ' Catches a missing field 3 or a field 3 without the separator. Both are reported
                ' as an unreadable key.
                Try
                    strKeyVersion = Strings.Left(aKeyStrings(3), aKeyStrings(3).IndexOf(StringResolver.ResolveString(-1449065736)))
                    strAppVersion = Strings.Left(AppState._titleFilter, AppState._titleFilter.IndexOf(StringResolver.ResolveString(-1449065736)))
                Catch ex As Exception
                    MsgBox(StringResolver.ResolveString(-1449015943) & AppState._albumFilter, MsgBoxStyle.OkOnly)
                    Return False
                End Try

                If strKeyVersion <> strAppVersion Then
                    MsgBox(StringResolver.ResolveString(-1449049202) & AppState._albumFilter & StringResolver.ResolveString(-1449016016) & AppState._albumFilter & StringResolver.ResolveString(-1449016617), MsgBoxStyle.OkOnly)
                    Return False
                End If

                ' This binds the key to one machine. The comparison is case-sensitive.
                If System.Environment.MachineName <> aKeyStrings(4) Then
                    MsgBox(StringResolver.ResolveString(-1449016633) & AppState._albumFilter & StringResolver.ResolveString(-1449016693) & AppState._albumFilter & StringResolver.ResolveString(-1449016769) & AppState._albumFilter & StringResolver.ResolveString(-1449016814), MsgBoxStyle.OkOnly)
                    Return False
                End If

                ' These values come from LoadLicenseFile, so it must run first. Field 4 is also
                ' checked against Product, so Product must equal the machine name, ignoring case.
                If Not (LCase(AppInfo.LicenseInfo.Name) = LCase(aKeyStrings(0))) Or _
                   Not (LCase(AppInfo.LicenseInfo.Company) = LCase(aKeyStrings(1))) Or _
                   Not (LCase(AppInfo.LicenseInfo.Serial) = LCase(aKeyStrings(2))) Or _
                   Not (LCase(AppInfo.LicenseInfo.Product) = LCase(aKeyStrings(4))) Then
                    MsgBox(StringResolver.ResolveString(-1449016828) & AppState._albumFilter & StringResolver.ResolveString(-1449016617), MsgBoxStyle.OkOnly)
                    ' return the error message to the user to inform them that the license number
                    ' is incorrect.
                    Return False
                End If

                ' The licence information has been read in successfully ok
                AppState._showTips = False

                Return True

            End If

        End If


    End Function
    ''' <summary>
    ''' True reads the change log stored under the application data folder for the current version.
    ''' False reads the one beside the executable. A missing file throws out of FileOpen.
    ''' </summary>
    Private Sub ShowRevisionHistory(ByVal booLicence As Boolean)

        ' Opens the change log file and reads it into a string
        Dim intTreeFileList As Integer = FreeFile()
        Dim strRevisionString As String = String.Empty
        If booLicence Then
            FileOpen(intTreeFileList, AppState._appDataFolder & StringResolver.ResolveString(-1449065364) & AppInfo.AppInfo.Version2 & StringResolver.ResolveString(-1449044762), OpenMode.Input)
            Do While Not EOF(intTreeFileList)
                ' LineInput strips line endings, so a resolved separator is appended after each
                ' line to rebuild them.
                strRevisionString = strRevisionString & LineInput(intTreeFileList) & StringResolver.ResolveString(-1449063339)
            Loop
            FileClose(intTreeFileList)

            Dim changeLog As New frmChangeLog
            changeLog.txtRevisionText.Text = strRevisionString
            ' Tells the dialog which of the two sources it is showing.
            changeLog.booShowRevisionHistory = True
            changeLog.ShowDialog()
            changeLog.Dispose()
        Else
            ' Read in the current changelog
            FileOpen(intTreeFileList, System.Windows.Forms.Application.StartupPath & StringResolver.ResolveString(-1449016429), OpenMode.Input)
            Do While Not EOF(intTreeFileList)
                strRevisionString = strRevisionString & LineInput(intTreeFileList) & StringResolver.ResolveString(-1449063339)
            Loop
            FileClose(intTreeFileList)

            Dim changeLog As New frmChangeLog
            changeLog.txtRevisionText.Text = strRevisionString
            changeLog.booShowRevisionHistory = False
            changeLog.ShowDialog()
            changeLog.Dispose()

        End If


    End Sub
    Private Sub RevisionHistoryMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowRevisionHistory(True)
    End Sub
#End Region

    Public Delegate Sub PickAlbumFromMlsHandler(ByVal frm As frmPickAlbumFromMLS)

    Public Delegate Sub SelectIndexHandler(ByVal index As Integer)

    Private Structure AlbumLookupState
        Public MusicIpAlbumInfo As frmMainForm.MusicIPAlbumInfoStructure
        Public ZuneAlbumInfo As frmMainForm.ZuneAlbumInfoStructure
        Public FilePath As String
        Public ListItem As System.Windows.Forms.ListViewItem
        Public ItemIndex As Integer
        Public Tag As String
        Public IsSelected As Boolean
        Public Title As String
        Public FileTime As Long
    End Structure

    Public Delegate Sub DeviceStatusHandler(ByVal status As String)

    Public Structure MusicIPAlbumInfoStructure
        Public booIsReturnInfo As Boolean
        Public strPerformerName As String
        Public strAlbumName As String
        Public strTrackTitle As String
        Public strTrackNumber As String
        Public strTrackLength As String
        Public strGenre As String
        Public strReleaseYear As String
        Public strTrackPUID As String
        Public strReleasePUID As String
    End Structure

    Public Structure ZuneAlbumInfoStructure
        Public booIsReturnInfo As Boolean
        Public strPerformerName As String
        Public strAlbumName As String
        Public strTrackTitle As String
        Public strTrackNumber As String
        Public strTrackLength As String
        Public strGenre As String
        Public strReleaseDate As String
        Public imgAlbumArtwork As System.Drawing.Image
        Public colTracks As Microsoft.VisualBasic.Collection
    End Structure
End Class
