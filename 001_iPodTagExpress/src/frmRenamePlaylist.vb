''' <summary>
''' Dialog that asks for a new playlist name. The caller sets strOldPlaylistName before showing it
''' and reads booActionSave and strNewPlaylistName after it closes. Load puts the old name in
''' txtCurrentName and focuses txtNewName. The Enter key or Save checks the name, stores it and
''' closes the form, while Cancel closes it without storing anything. Copy and Paste move text
''' between the two boxes through the clipboard.
''' </summary>
Public Class frmRenamePlaylist
    Public strOldPlaylistName As String = String.Empty
    Public strNewPlaylistName As String = String.Empty
    ''' <summary>
    ''' Becomes True only after the Save check passes, so closing by Cancel or the window button
    ''' leaves it False for the caller to test.
    ''' </summary>
    Public booActionSave As Boolean = False

    Private Sub frmRenameFolder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' IIf inverts _autoSave, so buttons use the visual-style back colour only when _autoSave
        ' is False.
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))

        txtCurrentName.Text = strOldPlaylistName

        Me.ActiveControl = btnSave

        ' The last assignment wins, so focus ends on the new-name box, ready for typing.
        Me.ActiveControl = txtNewName

    End Sub

    Private Sub frmRenameFolder_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub frmRenameFolder_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character code 13) runs the same path as the Save button, and Handled stops the
        ' key from being processed any further.
        If Asc(e.KeyChar) = 13 Then
            btnSave_Click(New Object, New EventArgs)
            e.Handled = True
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' An empty new name is refused only when an old name exists, and the box is refilled with
        ' the old name. If the old name is empty, an empty new name is saved.
        If strOldPlaylistName.Length > 0 And txtNewName.Text.Length = 0 Then
            MsgBox("Please enter a new name for the playlist.")
            txtNewName.Text = strOldPlaylistName
            Exit Sub
        End If

        ' The name is kept as typed, without trimming.
        strNewPlaylistName = txtNewName.Text
        booActionSave = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Leading and trailing spaces are removed before copying.
        Clipboard.SetDataObject(Trim(txtCurrentName.Text))
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click

        txtNewName.Text = CStr(Clipboard.GetData("Text"))
        txtNewName.Focus()
    End Sub

    Private Sub SetButtonsVisualStyle(ByVal ctlParent As Control, ByVal booUseVisualStyle As Boolean)
        ' The recursion runs before the type check, so buttons inside nested containers are
        ' reached too.
        For Each ctl As Control In ctlParent.Controls
            SetButtonsVisualStyle(ctl, booUseVisualStyle)
            If TypeOf ctl Is Button Then
                CType(ctl, Button).UseVisualStyleBackColor = booUseVisualStyle
            End If
        Next
    End Sub

    Private Sub HookButtonsHover(ByVal ctlParent As Control, ByVal booHook As Boolean)
        For Each ctl As Control In ctlParent.Controls
            HookButtonsHover(ctl, booHook)
            If TypeOf ctl Is Button Then
                If booHook Then
                    AddHandler ctl.MouseEnter, AddressOf Button_MouseEnter
                    AddHandler ctl.MouseLeave, AddressOf Button_MouseLeave
                Else
                    RemoveHandler ctl.MouseEnter, AddressOf Button_MouseEnter
                    RemoveHandler ctl.MouseLeave, AddressOf Button_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            ' Leaving restores the system default colours rather than whatever colours the button
            ' had before.
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub

End Class
