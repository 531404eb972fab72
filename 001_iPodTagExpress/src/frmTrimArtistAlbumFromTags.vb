' A dialog that collects which tag fields (artist, album, title, file name) should have the artist
' or album text trimmed out of them, for a caller to read after it closes. On load it restores its
' position and checkbox states from value slots 88 to 97 on frmMainForm. On closing it writes them
' back to the same slots, so the next opening shows the last choices. Replace, or the Enter key,
' turns the checkboxes into three parallel four-element Boolean arrays plus booTrimExtra, then
' sets booProceedWithReplace. Cancel clears that flag. IPodMode must be set before the form loads
' if the file-name options are to be locked.
Partial Public Class frmTrimArtistAlbumFromTags
    ''' <summary>
    ''' Index 0 is artist, 1 album, 2 title and 3 file name. arrReplaceArtist and arrReplaceAlbum
    ''' use the same slot order.
    ''' </summary>
    Public arrReplaceInEnabled() As Boolean = New Boolean() {False, False, False, False}
    ''' <summary>
    ''' Entry 0 is never written by btnReplace_Click, so it keeps its initial False and the artist
    ''' field is never trimmed of the artist.
    ''' </summary>
    Public arrReplaceArtist() As Boolean = New Boolean() {False, False, False, False}
    ''' <summary>
    ''' Entry 1 is never written by btnReplace_Click, so the album field is never trimmed of the
    ''' album.
    ''' </summary>
    Public arrReplaceAlbum() As Boolean = New Boolean() {False, False, False, False}
    Public booTrimExtra As Boolean
    ''' <summary>
    ''' The caller reads this after the form closes to tell Replace from other ways of closing,
    ''' which leave it unchanged.
    ''' </summary>
    Public booProceedWithReplace As Boolean = False
    Public m_booIPodMode As Boolean = False

    Public Property IPodMode() As Boolean
        Get
            Return m_booIPodMode
        End Get
        Set(ByVal value As Boolean)
            m_booIPodMode = value
        End Set
    End Property

    Private Sub frmTrimArtistAlbumFromTags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadPosition()
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' The flag is inverted. For example, with _autoSave True, visual styles are set to False.
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))

        ' The flag is checked only here, so setting IPodMode after the form has loaded has no
        ' effect on the controls.
        If m_booIPodMode Then

            Me.chkReplaceInFileName.Enabled = False
            Me.chkTrimAlbumFromFileName.Enabled = False
            Me.chkTrimArtistFromFileName.Enabled = False

        End If

    End Sub

    Private Sub frmTrimArtistAlbumFromTags_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closing runs on every close path, including Cancel and the window's close box, so the
        ' choices are kept even when no replace happens. Each slot number here must match the one
        ' LoadPosition reads for the same value.
        My.Forms.frmMainForm.FilterSlotButton88.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton89.SetValue(Me.Left, True)
        My.Forms.frmMainForm.FilterSlotButton90.SetValue(Me.chkReplaceInArtist.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton91.SetValue(Me.chkReplaceInAlbum.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton92.SetValue(Me.chkReplaceInTitle.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton93.SetValue(Me.chkTrimAlbumFromArtist.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton94.SetValue(Me.chkTrimArtistFromAlbum.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton95.SetValue(Me.chkTrimArtistFromTitle.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton96.SetValue(Me.chkTrimAlbumFromTitle.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton97.SetValue(Me.chkTrimExtra.Checked, True)

    End Sub

    Private Sub frmTrimArtistAlbumFromTags_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            ' Enter behaves like clicking Replace. Marking the key as handled stops any further
            ' processing of it.
            btnReplace_Click(New Object, New EventArgs)
            e.Handled = True
        End If

    End Sub

    Private Sub CheckAction()

    End Sub

    Private Sub CheckArtist()

    End Sub

    Private Sub LoadPosition()

        Dim intLeft As Integer
        Dim intTop As Integer

        intTop = CInt(My.Forms.frmMainForm.FilterSlotButton88.GetValue(Nothing))
        intLeft = CInt(My.Forms.frmMainForm.FilterSlotButton89.GetValue(Nothing))

        ' The form is centred only when both stored values are zero. A stored top of 0 with a left
        ' of 250 still places the form at left 250, top 0.
        If intTop = 0 AndAlso intLeft = 0 Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = intTop
            Me.Left = intLeft
        End If

        ' Each checkbox is restored from the slot that the Closing handler writes it to, in the
        ' same order.
        Me.chkReplaceInArtist.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton90.GetValue(False))
        Me.chkReplaceInAlbum.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton91.GetValue(True))
        Me.chkReplaceInTitle.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton92.GetValue(True))
        Me.chkTrimAlbumFromArtist.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton93.GetValue(False))
        Me.chkTrimArtistFromAlbum.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton94.GetValue(False))
        Me.chkTrimArtistFromTitle.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton95.GetValue(False))
        Me.chkTrimAlbumFromTitle.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton96.GetValue(False))
        Me.chkTrimExtra.Checked = CBool(My.Forms.frmMainForm.FilterSlotButton97.GetValue(True))

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Setting False explicitly marks the dialog as abandoned for the caller, even if an
        ' earlier Replace had set it True.
        Me.booProceedWithReplace = False
        Me.Close()

    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click

        ' Every field block follows the same rule: the outer "replace in" box enables the field,
        ' and its trim flags are copied only while it is checked. Otherwise they are forced to
        ' False, so a stale True from an earlier run cannot survive.
        If Me.chkReplaceInArtist.Checked Then
            arrReplaceInEnabled(0) = True
            If Me.chkTrimAlbumFromArtist.Checked Then
                arrReplaceAlbum(0) = True
            Else
                arrReplaceAlbum(0) = False
            End If
        Else
            arrReplaceInEnabled(0) = False
            arrReplaceAlbum(0) = False
        End If

        If Me.chkReplaceInAlbum.Checked Then
            arrReplaceInEnabled(1) = True
            If Me.chkTrimArtistFromAlbum.Checked Then
                arrReplaceArtist(1) = True
            Else
                arrReplaceArtist(1) = False
            End If
        Else
            arrReplaceInEnabled(1) = False
            arrReplaceArtist(1) = False
        End If

        If Me.chkReplaceInTitle.Checked Then
            arrReplaceInEnabled(2) = True
            If Me.chkTrimArtistFromTitle.Checked Then
                arrReplaceArtist(2) = True
            Else
                arrReplaceArtist(2) = False
            End If
            If Me.chkTrimAlbumFromTitle.Checked Then
                arrReplaceAlbum(2) = True
            Else
                arrReplaceAlbum(2) = False
            End If
        Else
            arrReplaceInEnabled(2) = False
            arrReplaceArtist(2) = False
            arrReplaceAlbum(2) = False
        End If

        ' In iPod mode these boxes are disabled, but a disabled checkbox keeps its Checked state,
        ' and that state is still read here.
        If Me.chkReplaceInFileName.Checked Then
            arrReplaceInEnabled(3) = True
            If Me.chkTrimArtistFromFileName.Checked Then
                arrReplaceArtist(3) = True
            Else
                arrReplaceArtist(3) = False
            End If
            If Me.chkTrimAlbumFromFileName.Checked Then
                arrReplaceAlbum(3) = True
            Else
                arrReplaceAlbum(3) = False
            End If
        Else
            arrReplaceInEnabled(3) = False
            arrReplaceArtist(3) = False
            arrReplaceAlbum(3) = False
        End If

        ' This flag applies to the whole operation rather than to a single field, so it is kept
        ' apart from the arrays.
        Me.booTrimExtra = Me.chkTrimExtra.Checked

        CheckAction()

        ' The flag is set before Close so that it is already True when the Closing handler and the
        ' caller run.
        Me.booProceedWithReplace = True
        Me.Close()

    End Sub

    Private Sub SetControlsUseVisualStyleBackColorProperty(ByVal ctrlToExclude As Control, ByVal booValue As Boolean)

        'sets the VisualStyle property for all controls (recursively)

        Dim ctrlChild As Control

        ' The method descends into each child before handling the child itself, so buttons nested
        ' inside containers at any depth are reached.
        For Each ctrlChild In ctrlToExclude.Controls

            SetControlsUseVisualStyleBackColorProperty(ctrlChild, booValue)

            If TypeOf ctrlChild Is Button Then
                CType(ctrlChild, Button).UseVisualStyleBackColor = booValue
            End If
        Next

    End Sub

    Private Sub SetControlsMouseOverMouseLeaveProperty(ByVal ctrlToExclude As Control, ByVal booValue As Boolean)

        '02.09.07
        'add mouse over/leave events

        Dim ctrlChild As Control

        For Each ctrlChild In ctrlToExclude.Controls

            SetControlsMouseOverMouseLeaveProperty(ctrlChild, booValue)

            If TypeOf ctrlChild Is Button Then
                If booValue Then
                    ' Calling again with False removes the same two delegates, because AddressOf
                    ' the same methods yields matching handlers.
                    AddHandler ctrlChild.MouseEnter, AddressOf ctrlButton_MouseEnter
                    AddHandler ctrlChild.MouseLeave, AddressOf ctrlButton_MouseLeave
                Else
                    RemoveHandler ctrlChild.MouseEnter, AddressOf ctrlButton_MouseEnter
                    RemoveHandler ctrlChild.MouseLeave, AddressOf ctrlButton_MouseLeave
                End If
            End If
        Next

    End Sub

    Private Sub ctrlButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ctrlCurrent As Control
        ctrlCurrent = CType(sender, Control)

        With ctrlCurrent
            .ForeColor = Color.Black
            ' The hover colour comes from AppState, and the text is forced to black for contrast.
            .BackColor = AppState._foregroundColor
        End With

        ctrlCurrent = Nothing

    End Sub

    Private Sub ctrlButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ctrlCurrent As Control
        ctrlCurrent = CType(sender, Control)

        With ctrlCurrent
            ' Leaving the button restores the system control colours, not the colours the button
            ' had before the hover.
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With

        ctrlCurrent = Nothing

    End Sub
End Class
