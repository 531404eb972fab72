Imports System.Windows.Forms
Imports iPodTagExpress

''' <summary>
''' The track list of the main window: connecting and removing the iPod, reloading, filtering,
''' sorting, selecting and checking, overriding one field of the selected tracks through its dialog,
''' and writing the changes back to the iPod's database.
''' </summary>
Public Class TrackListTests
    Inherits MainWindowTest

    Private Shared Function Form() As frmMainForm
        Return MainWindow.Form()
    End Function

    Private Shared Function Titles() As List(Of String)
        Return MainWindow.ListedTracks().Select(Function(track) track.Split("|"c)(2)).ToList()
    End Function

    Private Shared Function Row(ByVal title As String) As ListViewItem
        Return Form().GetSecondaryView().Items.Cast(Of ListViewItem).First(Function(item) item.SubItems(Form().GetColumn17().Index).Text = title)
    End Function

    Private Shared Sub SelectTracks(ByVal ParamArray titles As String())
        Form().GetSecondaryView().SelectedItems.Clear()
        For Each title As String In titles
            Row(title).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' Raises a protected event handler of a control (OnKeyPress, OnColumnClick), as the user's key
    ''' or click would.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal handler As String, ByVal e As EventArgs)
        control.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    Private Shared Sub PressEnter(ByVal control As Control)
        Raise(control, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    <Fact>
    Public Sub RemovingTheIPodEmptiesTheListAndHidesTheTabs()
        Directory.Delete(MainWindow.DeviceFolder, True)
        MainWindow.WaitFor(Function() Not DeviceState.IsConnectedAndReady())
        Assert.Empty(Form().GetSecondaryView().Items)
        Assert.False(Form().GetMainTabControl().Visible)
        Assert.True(Form().GetPanelView02().Visible)
    End Sub

    <Fact>
    Public Sub SyncPlayCountsOptionSwitchesHowTheNextConnectLoads()
        Dim before As Boolean = DeviceState._useUsbLoad
        Form()._viewOptionMenuItem.PerformClick()
        Assert.Equal(Not before, DeviceState._useUsbLoad)
        Assert.Equal(DeviceState._useUsbLoad, Form()._viewOptionMenuItem.Checked)
        Form()._viewOptionMenuItem.PerformClick()
        Assert.Equal(before, DeviceState._useUsbLoad)
    End Sub

    <Fact>
    Public Sub FilterBoxEnterListsMatchesAndRefreshListsAllAgain()
        Form().GetSearchTextBox().Text = "okafor"
        PressEnter(Form().GetSearchTextBox())
        Assert.Equal({"First Light", "Open Window"}, Titles())
        Form()._refreshMenuItem.PerformClick()
        Assert.Equal(4, Titles().Count)
    End Sub

    <Fact>
    Public Sub FilterButtonsMatchArtistAlbumAndTitle()
        Form().GetSearchTextBox().Text = "lanterns"
        Form()._playlistFilterByArtistButton.PerformClick()
        Assert.Equal({"Morning Tide", "Lantern Song"}, Titles())
        Form().GetSearchTextBox().Text = "rooms"
        Form()._playlistFilterByAlbumButton.PerformClick()
        Assert.Equal({"First Light", "Open Window"}, Titles())
        Form().GetSearchTextBox().Text = "light"
        Form()._playlistFilterByTitleButton.PerformClick()
        Assert.Equal({"First Light"}, Titles())
        Form().GetSearchTextBox().Text = " "
        Form()._playlistFilterByTitleButton.PerformClick()
        Assert.Equal("-1449022379", Form().GetMainStatusBar().Text)
    End Sub

    <Fact>
    Public Sub GenreComboFiltersByTheGenreTyped()
        Form().GetSelectionComboBox().Text = "jazz"
        PressEnter(Form().GetSelectionComboBox())
        Assert.Equal({"First Light", "Open Window"}, Titles())
    End Sub

    <Fact>
    Public Sub ColumnClickSortsByTitleAndASecondClickReverses()
        Dim column As Integer = Form().GetColumn17().Index
        Raise(Form().GetSecondaryView(), "OnColumnClick", New ColumnClickEventArgs(column))
        Assert.Equal({"First Light", "Lantern Song", "Morning Tide", "Open Window"}, Titles())
        Raise(Form().GetSecondaryView(), "OnColumnClick", New ColumnClickEventArgs(column))
        Assert.Equal({"Open Window", "Morning Tide", "Lantern Song", "First Light"}, Titles())
    End Sub

    <Fact>
    Public Sub SelectAllSelectsTheTrackRowsOnly()
        Form().GetSecondaryView().SelectedItems.Clear()
        Form()._selectAllMenuItem.PerformClick()
        Assert.Equal(4, Form().GetSecondaryView().SelectedItems.Count)
    End Sub

    <Fact>
    Public Sub CheckAndUncheckSelectedAndAllOnTheLookupTab()
        Dim view As ListView = Form().GetSecondaryView()
        Form().GetMainTabControl().SelectedTab = Form().GetTabPageOne()
        Try
            SelectTracks("Morning Tide", "First Light")
            Form()._checkMenuItem.PerformClick()
            Assert.Equal(2, view.CheckedItems.Count)
            SelectTracks("Morning Tide")
            Form()._unCheckMenuItem.PerformClick()
            Assert.Equal({"First Light"}, view.CheckedItems.Cast(Of ListViewItem).Select(Function(item) item.SubItems(Form().GetColumn17().Index).Text))
            Form()._onlineLookupSelectAllMenuItem.PerformClick()
            Assert.Equal(view.Items.Count, view.CheckedItems.Count)
            Form()._onlineLookupSelectNoneMenuItem.PerformClick()
            Assert.Empty(view.CheckedItems)
        Finally
            Form().GetMainTabControl().SelectedTab = Form().GetMainTabPage()
        End Try
    End Sub

    <Fact>
    Public Sub OverridesNeedASelection()
        Form().GetSecondaryView().SelectedItems.Clear()
        Dialogs.Messages.Clear()
        Form()._editArtistMenuItem.PerformClick()
        MainWindow.WaitFor(Function() Dialogs.Messages.Count > 0)
        Assert.Equal({"-1449022819"}, Dialogs.Messages)
    End Sub

    <Fact>
    Public Sub EachOverrideDialogChangesItsFieldInTheSelectedRows()
        SelectTracks("Morning Tide", "Lantern Song")
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideTags).NewTagValueTextBox, "Lanterns", CType(dialog, frmOverRideTags).SaveButton))
        Form()._editArtistMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideTags).NewTagValueTextBox, "Harbour", CType(dialog, frmOverRideTags).SaveButton))
        Form()._editAlbumMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideTags).NewTagValueTextBox, "Tide", CType(dialog, frmOverRideTags).SaveButton))
        Form()._editTitleMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideTrackNumber).txtNewTrackNumberValue, "7", CType(dialog, frmOverRideTrackNumber).btnSave))
        Form()._editTrackNumberMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideYear).txtNewYearValue, "1999", CType(dialog, frmOverRideYear).btnSave))
        Form()._editYearMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideGenre).cboOverRideGenre, "Blues", CType(dialog, frmOverRideGenre).btnSave))
        Form()._editGenreMenuItem.PerformClick()
        For Each item As ListViewItem In Form().GetSecondaryView().SelectedItems
            Assert.Equal({"Lanterns", "Harbour", "7", "Tide", "1999", "Blues"}, {Form().GetColumn14(), Form().GetColumn15(), Form().GetColumn16(), Form().GetColumn17(), Form().GetColumn19(), Form().GetColumn20()}.Select(Function(column) item.SubItems(column.Index).Text))
        Next
        Assert.Equal(2, MainWindow.ListedTracks().Where(Function(track) track.StartsWith("Mira Okafor|Northern Rooms|")).Count())
    End Sub

    <Fact>
    Public Sub SyncChangesWritesTheEditedRowsToTheIPod()
        SelectTracks("First Light", "Open Window")
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideYear).txtNewYearValue, "2020", CType(dialog, frmOverRideYear).btnSave))
        Form()._editYearMenuItem.PerformClick()
        Form()._syncChangesMenuItem.PerformClick()
        Dim years As List(Of String) = Xml.Linq.XDocument.Load(Path.Combine(MainWindow.DeviceFolder, "iPod_Control", "iTunes", "iTunesDB.xml")).Root.Elements("Track").Select(Function(track) CStr(track.Attribute("Year"))).ToList()
        Assert.Equal({"2004", "2004", "2020", "2020"}, years)
    End Sub

    <Fact>
    Public Sub TrackNumberAndYearDialogsRefuseABadEntry()
        SelectTracks("Morning Tide")
        Dialogs.Messages.Clear()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideTrackNumber).txtNewTrackNumberValue, String.Empty, CType(dialog, frmOverRideTrackNumber).btnSave))
        Form()._editTrackNumberMenuItem.PerformClick()
        Dialogs.Expect(Sub(dialog) Save(CType(dialog, frmOverRideYear).txtNewYearValue, "99", CType(dialog, frmOverRideYear).btnSave))
        Form()._editYearMenuItem.PerformClick()
        Assert.Equal({Utilities.sMsg.cr.NoActionEntered, "Year can only be four characters in length"}, Dialogs.Messages)
        Assert.Equal("1", Row("Morning Tide").SubItems(Form().GetColumn16().Index).Text)
        Assert.Equal("2004", Row("Morning Tide").SubItems(Form().GetColumn19().Index).Text)
    End Sub

    ''' <summary>
    ''' Types the value and clicks the dialog's save button once this answer is over, so that a
    ''' message the dialog shows is answered too.
    ''' </summary>
    Private Shared Sub Save(ByVal box As Control, ByVal value As String, ByVal button As Button)
        box.Text = value
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub

End Class
