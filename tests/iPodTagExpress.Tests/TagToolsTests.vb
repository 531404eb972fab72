Imports System.Windows.Forms
Imports iPodTagExpress

''' <summary>
''' The track list's edit tools: copying a field and album info, track numbering, the trim and
''' replace dialogs and the artwork viewer, each run from its menu item.
''' </summary>
Public Class TagToolsTests
    Inherits MainWindowTest

    Private Shared Function Row(ByVal title As String) As ListViewItem
        Dim form As frmMainForm = MainWindow.Form()
        Return form.GetSecondaryView().Items.Cast(Of ListViewItem).First(Function(item) item.SubItems(form.GetColumn17().Index).Text = title)
    End Function

    Private Shared Sub SelectRows(ParamArray titles As String())
        Dim view As ListView = MainWindow.Form().GetSecondaryView()
        view.SelectedItems.Clear()
        For Each title As String In titles
            Row(title).Selected = True
        Next
        view.FocusedItem = Row(titles(0))
    End Sub

    <Fact>
    Public Sub CopyArtistPutsTheFirstSelectedTracksArtistOnTheClipboard()
        Dim form As frmMainForm = MainWindow.Form()
        SelectRows("Lantern Song", "Open Window")
        form._copyArtistMenuItem.PerformClick()
        Assert.Equal("The Paper Lanterns", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub PastingAFieldFromAnEmptyClipboardChangesNoRow()
        Dim form As frmMainForm = MainWindow.Form()
        Clipboard.Clear()
        SelectRows("Lantern Song", "Open Window")
        form._pasteArtistMenuItem.PerformClick()
        Assert.Equal("The Paper Lanterns", Row("Lantern Song").SubItems(form.GetColumn14().Index).Text)
        Assert.Equal(Cursors.Arrow, form.Cursor)
    End Sub

    <Fact>
    Public Sub PastedAlbumInfoAndArtworkReachTheIPodOnSync()
        Dim form As frmMainForm = MainWindow.Form()
        SelectRows("Morning Tide")
        ' The preview keeps a track's artwork in its row's Tag; its own load stops at hidden strings.
        Row("Morning Tide").Tag = New Drawing.Bitmap(8, 8)
        form._copyAlbumSecondMenuItem.PerformClick()
        SelectRows("First Light", "Open Window")
        form._pasteAlbumSecondMenuItem.PerformClick()
        form._syncChangesMenuItem.PerformClick()
        Dim database As XElement = XElement.Load(Path.Combine(MainWindow.DeviceFolder, "iPod_Control", "iTunes", "iTunesDB.xml"))
        For Each track As XElement In database.Elements("Track").Where(Function(t) t.@DBId = "1003" OrElse t.@DBId = "1004")
            Assert.Equal({"The Paper Lanterns", "Quiet Harbour", "2004", "Folk"}, {track.@Artist, track.@Album, track.@Year, track.@Genre})
            Assert.NotEqual(String.Empty, track.@Artwork)
        Next
    End Sub

    <Fact>
    Public Sub TrackNumbersRenumberTheSelectionAndSortItsRows()
        Dim form As frmMainForm = MainWindow.Form()
        SelectRows("Lantern Song", "First Light")
        form._sortTracksByTrackNumberMenuItem.PerformClick()
        Assert.Equal(Row("Lantern Song").Index - 1, Row("First Light").Index)
        SelectRows("Morning Tide", "First Light", "Lantern Song")
        form._reNumberTrackNumbersMenuItem.PerformClick()
        Dim numbers As String() = {"Morning Tide", "First Light", "Lantern Song"}.Select(Function(title) Row(title).SubItems(form.GetColumn16().Index).Text.Trim()).ToArray()
        Assert.Equal({"1", "2", "3"}, numbers)
    End Sub

    <Fact>
    Public Sub CustomReplaceRefusesAnEmptySearchText()
        Dim form As frmMainForm = MainWindow.Form()
        SelectRows("Morning Tide")
        ' The dialog's Replace is clicked from its own message loop, so the timer answers the message.
        Dialogs.Expect(Sub(dialog) dialog.BeginInvoke(New MethodInvoker(Sub()
                                                                             Dialogs.Click(dialog, "Replace")
                                                                             Dialogs.Click(dialog, "Close")
                                                                         End Sub)))
        Dialogs.Expect(Sub(dialog) Return)
        Dialogs.ExpectMessage("OK")
        form._trimCustomMenuItem.PerformClick()
        Assert.Contains("You must enter a value to replace", Dialogs.Messages)
        Assert.Equal("Morning Tide", Row("Morning Tide").SubItems(form.GetColumn17().Index).Text)
    End Sub

    <Fact>
    Public Sub TrimmingOptionsAreRememberedForTheNextUse()
        Dim form As frmMainForm = MainWindow.Form()
        SelectRows("Morning Tide")
        Dialogs.Expect(Sub(dialog) CType(dialog, frmTrimmingOptions).RoundBracketsCheckBox.Checked = True)
        form._trimSpecialCharactersMenuItem.PerformClick()
        Dim ticked As Boolean
        Dialogs.Expect(Sub(dialog) ticked = CType(dialog, frmTrimmingOptions).RoundBracketsCheckBox.Checked)
        form._trimSpecialCharactersMenuItem.PerformClick()
        Assert.True(ticked)
    End Sub

    <Fact>
    Public Sub ArtworkViewerShowsZoomsAndSavesTheTracksArtwork()
        Dim form As frmMainForm = MainWindow.Form()
        Dim viewer As frmArtworkViewer = form.GetArtworkForm()
        Dim file As String = Path.Combine(MainWindow.Root, "Artwork.jpg")
        SelectRows("Morning Tide")
        Row("Morning Tide").Tag = New Drawing.Bitmap(8, 8)
        form._albumArtworkMenuItem.PerformClick()
        Assert.True(viewer.Visible)
        Assert.Same(Row("Morning Tide").Tag, viewer.GetArtworkPictureBox().Image)
        Dim width As Integer = viewer.Width
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(viewer.PictureBox1, {EventArgs.Empty})
        Assert.Equal(width * 2, viewer.Width)
        viewer.Close()
        Dialogs.Expect(Sub(dialog)
                           dialog.Controls.OfType(Of ComboBox).First(Function(box) box.Text = "Artwork.jpg").Text = file
                           Dialogs.Click(dialog, "Save")
                       End Sub)
        viewer.ctxsArtworkViewerOptions.Items(1).PerformClick()
        Assert.Equal(New Drawing.Size(8, 8), Drawing.Image.FromFile(file).Size)
    End Sub

End Class
