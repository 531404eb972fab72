Imports System.Windows.Forms
Imports iPodTagExpress

Public Class DeviceTests
    Inherits MainWindowTest

    <Fact>
    Public Sub ConnectingListsTheTracksPlaylistsAndSpaceOfTheIPod()
        Dim form As frmMainForm = MainWindow.Form()
        Assert.Equal(4, MainWindow.ListedTracks().Count)
        Dim playlists As List(Of String) = form.GetPlaylistView().Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToList()
        Assert.Equal({"Evening", "Road Trip"}, playlists.OrderBy(Function(name) name))
        Assert.NotEqual(String.Empty, form.lblSpace.Text)
    End Sub

End Class
