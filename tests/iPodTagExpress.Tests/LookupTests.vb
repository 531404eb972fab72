Imports System.Windows.Forms
Imports iPodTagExpress

''' <summary>
''' The manual album lookup: frmPickAlbumFromMLS opened from the track list, and the album it hands
''' back through frmMainForm.UpdateUIFromMLS. The lookup service's address is a hidden string, so
''' the search itself ends in the form's "no albums" state.
''' </summary>
Public Class LookupTests
    Inherits MainWindowTest

    <Fact>
    Public Sub TheManualLookupSearchesForTheSelectedRowAndHandsThePickBack()
        Dim form As frmMainForm = MainWindow.Form()
        Dim row As ListViewItem = form.GetSecondaryView().Items.Cast(Of ListViewItem).First(Function(item) item.SubItems(form.GetColumn23().Index).Text <> String.Empty)
        form.GetSecondaryView().SelectedItems.Clear()
        row.Selected = True

        form._manualLookupMenuItem.PerformClick()
        Dim pick As frmPickAlbumFromMLS = Application.OpenForms.OfType(Of frmPickAlbumFromMLS).Single()
        Assert.Equal(row.SubItems(form.GetColumn14().Index).Text, pick.txtArtist.Text)
        Assert.Equal(row.SubItems(form.GetColumn15().Index).Text, pick.txtAlbum.Text)
        Assert.Equal(0, pick.lvAlbums.Items.Count)

        pick.IsReturnAlbumInfo = True
        pick.ReturnPerformerName = "Picked Artist"
        pick.ReturnAlbumName = "Picked Album"
        pick.ReturnReleaseDate = "1999-04-01"
        pick.ReturnGenre = "Blues"
        form.UpdateUIFromMLS(pick)
        pick.Hide()

        Assert.Equal({"Picked Artist", "Picked Album", "1999", "Blues", CHANGED_TAGS}, {form.GetColumn14(), form.GetColumn15(), form.GetColumn19(), form.GetColumn20(), form.GetColumn12()}.Select(Function(column) row.SubItems(column.Index).Text))
    End Sub

End Class
