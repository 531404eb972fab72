''' <summary>
''' Tool window that shows artwork. Clicking it toggles between normal and double size, and its
''' context menu copies or saves the image.
''' </summary>
Public Class frmArtworkViewer
    Private booArtworkIsMagnified As Boolean = False 'If the artwork is magnified

    Sub New()
        'This call is required by the windows form designer.
        InitializeComponent()
        'Add any initialization after the call to InitializeComponent().
    End Sub

    ''' <summary>
    ''' The form is hidden instead of closed, so it is not disposed and the same instance can be
    ''' shown again. The main form's menu check and flag are cleared first so they match the hidden
    ''' state.
    ''' </summary>
    Private Sub frmArtworkViewer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        frmMain.GetShowArtworkButton().Checked = False 'Untoggle the menu item (Picture Viewer)
        frmMain.IsAutoSync = False 'Set the  flag
        Me.Hide()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The picture box that shows the artwork, for the main form to fill or clear.
    ''' </summary>
    Friend Function GetArtworkPictureBox() As PictureBox
        Return PictureBox1
    End Function

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If Me.booArtworkIsMagnified = True Then ' if photobox control is magnified
            Me.booArtworkIsMagnified = False 'set flag to reflect that the photo is no longer magnified
            ' Halving undoes the earlier doubling only if the user has not resized the form in
            ' between.
            Me.Width = Me.Width / 2 'shrink the form
            Me.Height = Me.Height / 2 'shrink the form
            Me.Text = "Artwork Viewer"
        Else
            Me.booArtworkIsMagnified = True 'set flag to reflect that the photo is magnified
            Me.Width = Me.Width * 2 'enlarge the form
            Me.Height = Me.Height * 2 'enlarge the form
            Me.Text = "Artwork Viewer (Click to Zoom Out)"
        End If

    End Sub

    Private Sub CopyArtworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyArtworkToolStripMenuItem.Click
        Dim da As New DataObject
        ' Passing True for autoConvert lets other programs read the bitmap in any format it can be
        ' converted to.
        da.SetData(DataFormats.Bitmap, True, PictureBox1.Image)
        Clipboard.SetDataObject(da)
    End Sub

    Private Sub SaveArtworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveArtworkToolStripMenuItem.Click
        Dim l_as_Filename As String = String.Empty 'Path to the output file
        Dim l_pic_existing As Image = PictureBox1.Image
        SaveFileDialog1.FileName = "Artwork.jpg"
        If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        Dim l_as_Format As String = String.Empty
        Dim l_pic As Image = Nothing 'Self descriptive
        Dim l_img As System.Drawing.Imaging.ImageFormat = Nothing

        'Decide on the format for saving the image (if no extension is given use jpg, default).
        Dim l_as_fileExtension As String = SharedState.SharedInstance.GetTrailingSegment(Me.SaveFileDialog1.FileName)
        ' Any unmatched extension falls back to JPEG, but the chosen file name is kept unchanged.
        If l_as_fileExtension = "jpg" Then
            l_img = System.Drawing.Imaging.ImageFormat.Jpeg
        ElseIf l_as_fileExtension = "gif" Then
            l_img = System.Drawing.Imaging.ImageFormat.Gif
        ElseIf l_as_fileExtension = "bmp" Then
            l_img = System.Drawing.Imaging.ImageFormat.Bmp
        ElseIf l_as_fileExtension = "png" Then
            l_img = System.Drawing.Imaging.ImageFormat.Png
        Else
            l_img = System.Drawing.Imaging.ImageFormat.Jpeg
        End If

        l_pic = PictureBox1.Image 'put the images data into the new form (to save they way you want)
        ' With no image loaded, nothing is written and the user gets no message.
        If l_pic IsNot Nothing Then
            l_pic.Save(SaveFileDialog1.FileName, l_img)
        End If

    End Sub

End Class
