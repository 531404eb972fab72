Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports iPodTagExpress
Imports Un4seen.Bass

''' <summary>
''' Adding, removing and copying tracks, the playlists, playing a track and the exit prompt, each
''' through the menu items and buttons the program joins them to.
''' </summary>
Public Class FilesAndPlaylistsTests
    Inherits MainWindowTest

    <Fact>
    Public Sub AddingFilesPutsTheirTagsOnTheIPodAndLogsWhatItRefuses()
        Dim form As frmMainForm = MainWindow.Form()
        Dim folder As String = NewFolder()
        Dim dawn As String = MakeMp3(Path.Combine(folder, "dawn.mp3"), "Nova Reed", "Glass Hours", "Dawn Bells", 8)
        Dim field As String = MakeMp3(Path.Combine(folder, "field.mp3"), "Nova Reed", "Glass Hours", "Quiet Field", 8)
        Dim again As String = MakeMp3(Path.Combine(folder, "again.mp3"), "Mira Okafor", "Northern Rooms", "First Light", 8)
        Dialogs.Expect(Sub(dialog) ChooseFiles(dialog, dawn, field, again))
        form._mainFileAddFilesMenuItem.PerformClick()

        Assert.Contains("Nova Reed|Glass Hours|Dawn Bells", MainWindow.ListedTracks())
        Assert.Contains("Nova Reed|Glass Hours|Quiet Field", MainWindow.ListedTracks())
        Assert.Contains("Title=""Quiet Field""", DeviceDatabase())
        Assert.Equal(6, Regex.Matches(DeviceDatabase(), "<Track ").Count)
        Assert.Contains("File is already on iPod (Duplicate track in database): " & again, File.ReadAllText(AppState._logFolder & "\cannotimport.txt"))
        Assert.Contains("Some files could not be imported. Would you like to see this file?", Dialogs.Messages)

        ' A file that TagLib cannot read is logged, and the import goes on with the next one.
        Dim broken As String = Path.Combine(folder, "broken.mp3")
        File.WriteAllText(broken, "not audio")
        Dim noon As String = MakeMp3(Path.Combine(folder, "noon.mp3"), "Nova Reed", "Glass Hours", "Noon Light", 8)
        Dialogs.Expect(Sub(dialog) ChooseFiles(dialog, broken, noon))
        form._mainFileAddFilesMenuItem.PerformClick()
        Assert.Contains("Title=""Noon Light""", DeviceDatabase())
        Assert.Contains("with file " & broken, File.ReadAllText(AppState._logFolder & "\cannotimport.txt"))

        ' A file already on the iPod stops the import there.
        Dim evening As String = MakeMp3(Path.Combine(folder, "evening.mp3"), "Nova Reed", "Glass Hours", "Evening Rain", 8)
        Dialogs.Expect(Sub(dialog) ChooseFiles(dialog, dawn, evening))
        form._mainFileAddFilesMenuItem.PerformClick()
        Assert.DoesNotContain("Evening Rain", DeviceDatabase())
    End Sub

    ''' <summary>
    ''' FileCollector searches with two hidden patterns, so a folder of MP3 files gives the
    ''' program's own "nothing found" message before the preview dialog or its skip option.
    ''' </summary>
    <Fact>
    Public Sub AddingAFolderFindsNoFilesThroughTheHiddenSearchPatterns()
        Dim form As frmMainForm = MainWindow.Form()
        Dim folder As String = NewFolder()
        MakeMp3(Path.Combine(folder, "dawn.mp3"), "Nova Reed", "Glass Hours", "Dawn Bells", 8)
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, folder))
        form._mainFileAddFoldersMenuItem.PerformClick()

        Assert.Contains("-1449021377", Dialogs.Messages)
        Assert.Equal(4, DeviceState.GetIPod().Tracks.Count)
    End Sub

    <Fact>
    Public Sub RemovingSelectedTracksDeletesThemFromTheIPod()
        Dim form As frmMainForm = MainWindow.Form()
        form._removeSelectedTracksFromIDeviceMenuItem.PerformClick()
        Assert.Contains("-1449022819", Dialogs.Messages)

        SelectTracks(form, "Morning Tide", "Open Window")
        Dialogs.ExpectMessage("Yes")
        form._removeSelectedTracksFromIDeviceMenuItem.PerformClick()

        Assert.Equal({"Mira Okafor|Northern Rooms|First Light", "The Paper Lanterns|Quiet Harbour|Lantern Song"}, MainWindow.ListedTracks().OrderBy(Function(track) track))
        Assert.DoesNotContain("Morning Tide", DeviceDatabase())
        Assert.DoesNotContain("Open Window", DeviceDatabase())
        Assert.False(File.Exists(DeviceFile("F01", "T1001.mp3")))
    End Sub

    ''' <summary>
    ''' The copy's folder and file names are joined from hidden strings (the path separator, the
    ''' rename option, the extension dot), so every track of one folder lands on one path beside
    ''' the chosen folder, the last one copied winning.
    ''' </summary>
    <Fact>
    Public Sub CopyingTracksToOneFolderWritesThemOffTheIPod()
        Dim form As frmMainForm = MainWindow.Form()
        Dim target As String = NewFolder()
        SelectTracks(form, "Lantern Song", "Open Window")
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, target))
        form._copyTracksToSingleFolderMenuItem.PerformClick()

        Assert.Equal("2 photo(s) successfully exported...", form.GetMainStatusBar().Text)
        Assert.Equal(File.ReadAllBytes(DeviceFile("F04", "T1004.mp3")), File.ReadAllBytes(target & "-1449065364 + -1449065736"))
    End Sub

    ''' <summary>
    ''' Artist and album folders, and the trial cap: ten files per kind of copy in a session.
    ''' </summary>
    <Fact>
    Public Sub CopyingTracksToArtistAlbumFoldersStopsAtTheTrialCap()
        Dim form As frmMainForm = MainWindow.Form()
        Dim target As String = NewFolder()
        SelectTracks(form, "Lantern Song", "Open Window")
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, target))
        form._copyTracksToStructuredFoldersMenuItem.PerformClick()
        Assert.Equal(File.ReadAllBytes(DeviceFile("F02", "T1002.mp3")), File.ReadAllBytes(target & "-1449065364The Paper Lanterns + Quiet Harbour + -1449065736"))
        Assert.Equal(File.ReadAllBytes(DeviceFile("F04", "T1004.mp3")), File.ReadAllBytes(target & "-1449065364Mira Okafor + Northern Rooms + -1449065736"))

        SelectTracks(form, "Morning Tide", "Lantern Song", "First Light", "Open Window")
        For copies As Integer = 1 To 2
            Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, target))
            form._copyTracksToStructuredFoldersMenuItem.PerformClick()
        Next
        Assert.Equal("Maximum limit reached. Cannot export external files.", form.GetMainStatusBar().Text)

        Dim another As String = NewFolder()
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, another))
        form._copyTracksToStructuredFoldersMenuItem.PerformClick()
        Assert.False(File.Exists(another & "-1449065364Mira Okafor + Northern Rooms + -1449065736"))
    End Sub

    <Fact>
    Public Sub NewPlaylistTakesTracksByMenuAndByDropAndIsRenamedAndDeleted()
        Dim form As frmMainForm = MainWindow.Form()
        form.GetMainTabControl().SelectedTab = form.GetMainTabPage()
        form._playlistsNewPlaylistButton.PerformClick()
        EndLabelEdit(form.GetPlaylistView(), "evening")
        Assert.Equal("'New Playlist' is already created. Please rename this playlist.", form.GetMainStatusBar().Text)
        EndLabelEdit(form.GetPlaylistView(), "Morning Mix")

        SelectTracks(form, "Morning Tide")
        ' The new playlist stays the current one when no playlist is selected in the list.
        form.GetPlaylistView().SelectedItems.Clear()
        form._addToPlaylistMenuItem.PerformClick()
        SelectTracks(form, "Open Window")
        DropOn(form.GetPlaylistView(), "Morning Mix")
        OpenPlaylist(form, "Morning Mix")
        ' With no track selected, adding to the open playlist adds nothing.
        form.GetSecondaryView().SelectedItems.Clear()
        form._addToPlaylistMenuItem.PerformClick()
        form._playlistsSaveChangesButton.PerformClick()
        Assert.Equal("1001 1004", PlaylistOnDevice("Morning Mix"))
        ' The same holds for a track dropped from the playlist editor.
        form.GetMainTabControl().SelectedTab = form.GetTabPage02()
        SelectRows(form.GetPrimaryView(), "Open Window")
        DropOn(form.GetPlaylistView(), "Evening")
        form._playlistsSaveChangesButton.PerformClick()
        Assert.Equal("1002 1004 1003 1004", PlaylistOnDevice("Evening"))

        FocusPlaylist(form, "Morning Mix")
        Dialogs.Expect(Sub(dialog)
                           CType(dialog, frmRenamePlaylist).txtNewName.Text = "Sunrise"
                           Dialogs.Click(dialog, "Save")
                       End Sub)
        form._playlistsRenameMenuItem.PerformClick()
        ' The open playlist goes on under its new name.
        SelectRows(form.GetPrimaryView(), "Open Window")
        form._playlistEditorMoveToTopMenuItem.PerformClick()
        form._playlistsSaveChangesButton.PerformClick()
        Assert.Equal("1004 1001", PlaylistOnDevice("Sunrise"))
        Assert.Null(PlaylistOnDevice("Morning Mix"))
        OpenPlaylist(form, "Sunrise")
        Assert.Equal({"Open Window", "Morning Tide"}, Titles(form.GetPrimaryView()))

        FocusPlaylist(form, "Sunrise")
        Dialogs.ExpectMessage("Yes")
        form._playlistsRemoveMenuItem.PerformClick()
        Assert.Null(PlaylistOnDevice("Sunrise"))
        Assert.DoesNotContain("Sunrise", form.GetPlaylistView().Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
    End Sub

    <Fact>
    Public Sub EditingAPlaylistMovesRemovesShufflesSavesAndClearsItsTracks()
        Dim form As frmMainForm = MainWindow.Form()
        OpenPlaylist(form, "Evening")
        SelectRows(form.GetPrimaryView(), "First Light")
        form._playlistEditorMoveToTopMenuItem.PerformClick()
        SelectRows(form.GetPrimaryView(), "Lantern Song")
        form._playlistEditorMoveToBottomMenuItem.PerformClick()
        SelectRows(form.GetPrimaryView(), "Open Window")
        form._playlistEditorRemoveTracksMenuItem.PerformClick()
        Assert.Equal({"First Light", "Lantern Song"}, Titles(form.GetPrimaryView()))
        Assert.Equal("1002 1004 1003", PlaylistOnDevice("Evening"))

        form._playlistsSaveChangesButton.PerformClick()
        Assert.Equal("1003 1002", PlaylistOnDevice("Evening"))
        Assert.False(form.GetButton03().Visible)

        form._playlistsTabShuffleButton.PerformClick()
        Assert.Equal({"First Light", "Lantern Song"}, Titles(form.GetPrimaryView()).OrderBy(Function(title) title))
        Assert.True(form.GetButton03().Visible)

        Dialogs.ExpectMessage("Yes")
        form._playlistClearPlaylistButton.PerformClick()
        Assert.Empty(form.GetPrimaryView().Items)
    End Sub

    ''' <summary>
    ''' The copy goes into a folder named after the playlist, through the same hidden names as the
    ''' track copy; the m3u check box is read by nothing, so no list is written.
    ''' </summary>
    <Fact>
    Public Sub CopyingAPlaylistOrItsSelectedTracksWritesThemOffTheIPod()
        Dim form As frmMainForm = MainWindow.Form()
        Dim target As String = NewFolder()
        OpenPlaylist(form, "Road Trip")
        form._playlistTabCopyTracksToPCButton.PerformClick()
        Assert.Contains("-1449020621", Dialogs.Messages)

        SelectRows(form.GetPrimaryView(), "First Light")
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, target))
        form._playlistTabCopyTracksToPCButton.PerformClick()
        Assert.Equal(File.ReadAllBytes(DeviceFile("F03", "T1003.mp3")), File.ReadAllBytes(target & "-1449065364Road Trip + -1449065736"))

        form._createM3uOnCopyCheckBox.Checked = True
        Dialogs.Expect(Sub(dialog) ChooseFolder(dialog, target))
        form._playlistTabCopyPlaylistToPCButton.PerformClick()
        Assert.Equal("2 photo(s) successfully exported...", form.GetMainStatusBar().Text)
        Assert.Equal(File.ReadAllBytes(DeviceFile("F01", "T1001.mp3")), File.ReadAllBytes(target & "-1449065364Road Trip + -1449065736"))
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(target), "*.m3u", SearchOption.AllDirectories))
    End Sub

    ''' <summary>
    ''' The backup joins its fields and lines with hidden strings. The restore splits at "|", fails on
    ''' the first line and leaves the file open, so it is not run here.
    ''' </summary>
    <Fact>
    Public Sub BackingUpPlaylistsWritesEveryPlaylistTrackToTheExportFile()
        Dim form As frmMainForm = MainWindow.Form()
        form._mainFileBackupPlaylistsMenuItem.PerformClick()
        Assert.Contains("-1449021260", Dialogs.Messages)
        Assert.Contains("Evening-1449049938The Paper Lanterns-1449049938Quiet Harbour-1449049938Lantern Song-1449063339", File.ReadAllText(AppState._exportFolder & "-1449021221"))
    End Sub

    <Fact>
    Public Sub PlayingATrackPlaysACopyThatIsRemovedOnClose()
        Dim form As frmMainForm = MainWindow.Form()
        ' About ten seconds of sound in place of the sample's one-second file.
        MakeMp3(DeviceFile("F03", "T1003.mp3"), "Mira Okafor", "Northern Rooms", "First Light", 400)
        form.GetMainTabControl().SelectedTab = form.GetMainTabPage()
        SelectTracks(form, "First Light")
        Dim copy As String = Nothing
        Dim states As New List(Of String)
        Dim position As Double
        Dialogs.Expect(Sub(window)
                           Dim player As AudioPlayer = CType(window, AudioPlayer)
                           copy = player.m_strFileName
                           states.Add(Bass.BASS_ChannelIsActive(player.BassAudioStream).ToString())
                           player.btnPausePlayback.PerformClick()
                           states.Add(Bass.BASS_ChannelIsActive(player.BassAudioStream).ToString())
                           player.btnPausePlayback.PerformClick()
                           player.tbPlayFileSlider.Value = 5
                           Raise(player.tbPlayFileSlider, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                           position = Bass.BASS_ChannelBytes2Seconds(player.BassAudioStream, Bass.BASS_ChannelGetPosition(player.BassAudioStream))
                           player.tbVolume.Value = 40
                           Raise(player.tbVolume, "OnScroll", EventArgs.Empty)
                           states.Add(Bass.BASS_ChannelIsActive(player.BassAudioStream).ToString())
                           player.btnPlayTrack.PerformClick()
                           states.Add(Bass.BASS_ChannelIsActive(player.BassAudioStream).ToString())
                           ' A track that ends between two timer ticks can be played again.
                           player.btnPlayTrack.PerformClick()
                           player.tbPlayFileSlider.Value = player.tbPlayFileSlider.Maximum
                           Raise(player.tbPlayFileSlider, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                           Threading.Thread.Sleep(1000)
                           GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(player.TimerAudioTrack, {EventArgs.Empty})
                           player.btnPlayTrack.PerformClick()
                           states.Add(Bass.BASS_ChannelIsActive(player.BassAudioStream).ToString())
                           If File.Exists(copy) Then player.btnClose.PerformClick()
                       End Sub)
        form._playTrackMenuItem.PerformClick()
        MainWindow.WaitFor(Function() states.Count > 0 AndAlso Not File.Exists(copy))

        Assert.Equal({"BASS_ACTIVE_PLAYING", "BASS_ACTIVE_PAUSED", "BASS_ACTIVE_PLAYING", "BASS_ACTIVE_STOPPED", "BASS_ACTIVE_PLAYING"}, states)
        Assert.InRange(position, 5, 6)
        Assert.Equal(40, AppConfig.ViewOptions.Volume)
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveChangedPlaylistsAndThenSavesTheSettings()
        Dim form As frmMainForm = MainWindow.Form()
        OpenPlaylist(form, "Evening")
        SelectRows(form.GetPrimaryView(), "First Light")
        form._playlistEditorMoveToTopMenuItem.PerformClick()
        Dialogs.ExpectMessage("Cancel")
        form._exitAppMenuItem.PerformClick()
        Assert.Contains("-1449017628", Dialogs.Messages)
        Assert.Equal("1002 1004 1003", PlaylistOnDevice("Evening"))

        form.Width = 1111
        ' The window is kept open once the program's own closing code has run.
        AddHandler form.FormClosing, AddressOf KeepOpen
        Try
            Dialogs.ExpectMessage("Yes")
            form._exitAppMenuItem.PerformClick()
        Finally
            RemoveHandler form.FormClosing, AddressOf KeepOpen
        End Try
        Assert.Equal("1003 1002 1004", PlaylistOnDevice("Evening"))
        Assert.Equal(1111, New IniFile(AppState._configFile & "-1449027083").ReadInt("-1449027103", "-1449027137", 0))
    End Sub

    Private Shared Sub KeepOpen(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        e.Cancel = True
        ' The window goes on as after a new start: the closing code dropped the undo stack, and the
        ' settings it wrote are read back.
        AppState._undoStack = New Collections.Stack
        MainWindow.ReadSettingsBack()
    End Sub

    ''' <summary>
    ''' Silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz, 26 ms each), tagged by TagLib.
    ''' </summary>
    Private Shared Function MakeMp3(ByVal file As String, ByVal artist As String, ByVal album As String, ByVal title As String, ByVal frames As Integer) As String
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90
        Using stream As FileStream = IO.File.Create(file)
            For count As Integer = 1 To frames
                stream.Write(frame, 0, frame.Length)
            Next
        End Using
        Using tagged As TagLib.File = TagLib.File.Create(file)
            tagged.Tag.Performers = {artist}
            tagged.Tag.Album = album
            tagged.Tag.Title = title
            tagged.Save()
        End Using
        Return file
    End Function

    Private Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(MainWindow.Root, Guid.NewGuid().ToString("N"))).FullName
    End Function

    Private Shared Function DeviceFile(ByVal folder As String, ByVal name As String) As String
        Return Path.Combine(MainWindow.DeviceFolder, "iPod_Control", "Music", folder, name)
    End Function

    Private Shared Function DeviceDatabase() As String
        Return File.ReadAllText(Path.Combine(MainWindow.DeviceFolder, "iPod_Control", "iTunes", "iTunesDB.xml"))
    End Function

    ''' <summary>
    ''' The track ids of the playlist as saved on the iPod, or Nothing when it has none of that name.
    ''' </summary>
    Private Shared Function PlaylistOnDevice(ByVal name As String) As String
        Dim found As Match = Regex.Match(DeviceDatabase(), "<Playlist Name=""" & name & """ Tracks=""([^""]*)""")
        Return If(found.Success, found.Groups(1).Value, Nothing)
    End Function

    ''' <summary>
    ''' The file dialog's name box takes several quoted paths.
    ''' </summary>
    Private Shared Sub ChooseFiles(ByVal dialog As Form, ByVal ParamArray files As String())
        Dim label As Control = dialog.Controls.Cast(Of Control).First(Function(control) control.Text = "File name:")
        dialog.Controls.OfType(Of ComboBox).OrderBy(Function(box) Math.Abs(box.Top - label.Top)).First().Text = String.Join(" ", files.Select(Function(file) """" & file & """"))
        Dialogs.Click(dialog, "Open")
    End Sub

    ''' <summary>
    ''' The folder dialog's window holds the dialog in its owner field.
    ''' </summary>
    Private Shared Sub ChooseFolder(ByVal dialog As Form, ByVal folder As String)
        CType(dialog.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), FolderBrowserDialog).SelectedPath = folder
        Dialogs.Click(dialog, "OK")
    End Sub

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Types the label into the list's open edit box and presses Enter.
    ''' </summary>
    Private Shared Sub EndLabelEdit(ByVal list As ListView, ByVal label As String)
        Dim items As Control = CType(GetType(ListView).GetField("item_control", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(list), Control)
        Dim box As TextBox = items.Controls.OfType(Of TextBox).First(Function(edit) edit.Visible)
        box.Text = label
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' The drop of a text drag (what the track list sends) over the named playlist.
    ''' </summary>
    Private Shared Sub DropOn(ByVal list As ListView, ByVal name As String)
        Dim bounds As Drawing.Rectangle = list.Items.Cast(Of ListViewItem).First(Function(item) item.Text = name).Bounds
        Dim point As Drawing.Point = list.PointToScreen(New Drawing.Point(bounds.X + bounds.Width \ 2, bounds.Y + bounds.Height \ 2))
        For Each method As String In {"OnDragEnter", "OnDragOver", "OnDragDrop"}
            Raise(list, method, New DragEventArgs(New DataObject(DataFormats.Text, name), 0, point.X, point.Y, DragDropEffects.Move, DragDropEffects.Move))
        Next
    End Sub

    Private Shared Sub FocusPlaylist(ByVal form As frmMainForm, ByVal name As String)
        Dim item As ListViewItem = form.GetPlaylistView().Items.Cast(Of ListViewItem).First(Function(playlist) playlist.Text = name)
        item.Selected = True
        item.Focused = True
    End Sub

    ''' <summary>
    ''' Opens the playlist from its menu, starting from the track tab so that it is loaded afresh.
    ''' </summary>
    Private Shared Sub OpenPlaylist(ByVal form As frmMainForm, ByVal name As String)
        form.GetMainTabControl().SelectedTab = form.GetMainTabPage()
        FocusPlaylist(form, name)
        form._playlistsOpenMenuItem.PerformClick()
    End Sub

    Private Shared Sub SelectTracks(ByVal form As frmMainForm, ByVal ParamArray titles As String())
        For Each row As ListViewItem In form.GetSecondaryView().Items
            row.Selected = titles.Contains(row.SubItems(form.GetColumn17().Index).Text)
        Next
    End Sub

    ''' <summary>
    ''' Rows of the playlist editor, whose fourth column is the title.
    ''' </summary>
    Private Shared Sub SelectRows(ByVal view As ListView, ByVal ParamArray titles As String())
        For Each row As ListViewItem In view.Items
            row.Selected = titles.Contains(row.SubItems(3).Text)
            If row.Selected Then row.Focused = True
        Next
    End Sub

    Private Shared Function Titles(ByVal view As ListView) As List(Of String)
        Return view.Items.Cast(Of ListViewItem).Select(Function(row) row.SubItems(3).Text).ToList()
    End Function

End Class
