Imports System.Windows.Forms
Imports iPodTagExpress

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's main window, started once for all tests that use it, behind the SharePodLib licence
''' check: the test sets DeviceState._isLicensed before the window loads. Settings and the iPod
''' folder live under a temporary folder; the trial key file, which the program writes from hidden
''' strings, is written here in its trial form; the first-run screens are switched off in the INI
''' settings; the dialogs that open are answered by Dialogs.
''' </summary>
Public NotInheritable Class MainWindow
    Public Shared ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "iPodTagExpress.Tests." & Guid.NewGuid().ToString("N"))
    Public Shared ReadOnly DeviceFolder As String = Path.Combine(Root, "iPod")
    Private Shared _form As frmMainForm

    ''' <summary>
    ''' The loaded window with the sample device connected and all its tracks listed.
    ''' </summary>
    Public Shared Function Form() As frmMainForm
        If _form Is Nothing Then Start()
        Return _form
    End Function

    Private Shared Sub Start()
        ' Mono reads the application data folder once per process, so the program's folders are
        ' pointed at the temporary folder the same way AppState builds them.
        AppState._appDataFolder = Path.Combine(Root, "config") & "\iPodTagExpress"
        AppState._configFile = AppState._appDataFolder & "\config.xml"
        AppState._logFolder = AppState._appDataFolder & "\playfileadd.xml"
        AppState._backupFolder = AppState._appDataFolder & "\filenaming.xml"
        AppState._tempFolder = AppState._appDataFolder & "\versioninfo.xml"
        AppState._exportFolder = AppState._appDataFolder & "\import_export.xml"
        AppState._libraryFolder = AppState._appDataFolder & "\trackinfo_playercapture.xml"
        Environment.SetEnvironmentVariable("IPOD_FOLDER", DeviceFolder)
        Directory.CreateDirectory(AppState._appDataFolder)
        File.WriteAllText(AppState._configFile & "-1449049962", Crypto.Encrypt("-1449051935|-1449051951|-1449051968|" & Now.ToFileTimeUtc() & "|-1449051969", iPodTagExpress.My.Resources.LibraryName))
        Dim settings As New IniFile(AppState._configFile & "-1449027083")
        settings.WriteBool("-1449024714", "-1449024730", False)
        settings.WriteBool("-1449024714", "-1449024748", True)
        DeviceState._isLicensed = True
        ' Load takes the last character off the base folder (which ends with a separator for the
        ' program itself but not for the test host) and adds the profile's name.
        Dim baseFolder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim profile As String = baseFolder.Substring(0, baseFolder.Length - 1) & "-1449015380"
        If Not File.Exists(profile) Then File.Copy(baseFolder.TrimEnd("/"c, "\"c) & "-1449015380", profile)

        _form = iPodTagExpress.My.MyProject.Forms.frmMainForm
        Dialogs.Watch()
        _form.Show()
        Connect()
    End Sub

    ''' <summary>
    ''' Before each test: the started window on its first tab, a fresh device connected and listed,
    ''' no answers or messages left from an earlier test.
    ''' </summary>
    Public Shared Sub Reset()
        Form().GetMainTabControl().SelectedTab = _form.GetMainTabPage()
        Dialogs.Reset()
        Connect()
    End Sub

    ''' <summary>
    ''' Puts a fresh copy of the sample device in place, as if it were plugged in, waits for the
    ''' program to load it and lists all its tracks.
    ''' </summary>
    Public Shared Sub Connect()
        If Directory.Exists(DeviceFolder) Then
            Directory.Delete(DeviceFolder, True)
            WaitFor(Function() Not DeviceState.IsConnectedAndReady())
        End If
        CopyFolder(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Device"), DeviceFolder)
        WaitFor(Function() DeviceState.IsConnectedAndReady() AndAlso _form.GetMainTabControl().Visible)
        _form._filterArtistAllButton.PerformClick()
    End Sub

    ''' <summary>
    ''' After a test has let the program's closing code run and cancelled the close: the settings it wrote
    ''' are read back as at a new start. The folder caches keep what this session chose, because the
    ''' program reads them once per run: read back, an empty folder turns into Nothing, which a second
    ''' close in the same process refuses to save.
    ''' </summary>
    Public Shared Sub ReadSettingsBack()
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Dim caches As Reflection.FieldInfo() = {GetType(frmMainForm).GetField("LastFolderPathCache", flags), GetType(frmMainForm).GetField("LastImportPathCache", flags)}
        Dim kept As Object() = caches.Select(Function(cache) cache.GetValue(_form)).ToArray()
        For Each name As String In {"LoadWindowSettings", "RestoreMenuState"}
            GetType(frmMainForm).GetMethod(name, flags).Invoke(_form, Nothing)
        Next
        For i As Integer = 0 To caches.Length - 1
            caches(i).SetValue(_form, kept(i))
        Next
    End Sub

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until condition()
            If Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    Private Shared Sub CopyFolder(ByVal source As String, ByVal target As String)
        Directory.CreateDirectory(target)
        For Each file As String In Directory.GetFiles(source)
            IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)))
        Next
        For Each folder As String In Directory.GetDirectories(source)
            CopyFolder(folder, Path.Combine(target, Path.GetFileName(folder)))
        Next
    End Sub

    ''' <summary>
    ''' The track rows of the track list (group header rows left out), as "Artist|Album|Title".
    ''' </summary>
    Public Shared Function ListedTracks() As List(Of String)
        Dim tracks As New List(Of String)
        For Each row As ListViewItem In _form.GetSecondaryView().Items
            If row.SubItems(_form.GetColumn23().Index).Text <> String.Empty Then
                tracks.Add(row.SubItems(_form.GetColumn14().Index).Text & "|" & row.SubItems(_form.GetColumn15().Index).Text & "|" & row.SubItems(_form.GetColumn17().Index).Text)
            End If
        Next
        Return tracks
    End Function

End Class

''' <summary>
''' The base of the tests that use the main window: xunit makes one instance per test, so each test
''' starts from MainWindow.Reset.
''' </summary>
Public MustInherit Class MainWindowTest
    Protected Sub New()
        MainWindow.Reset()
    End Sub
End Class
