''' <summary>
''' A dialog that collects a search value, a replacement value and which of four fields (artist,
''' album, title, file name) to apply them to. The caller reads the results from the public fields
''' once the form has closed. On load, it restores its last position and the artist/album/title
''' checkboxes from settings held on frmMainForm's FilterSlotButton68 to 72 objects. It writes those
''' settings back when the form closes, and also before a successful Replace closes it.
''' booProceedWithReplace becomes True only when Replace passes validation, and IPodMode must be set
''' before the form loads.
''' </summary>
Public Class frmCustomStringReplace
    Public strValueToReplace As String = String.Empty
    Public strReplaceValue As String = String.Empty
    ''' <summary>
    ''' Index order is fixed by btnReplace_Click: 0 artist, 1 album, 2 title, 3 file name.
    ''' </summary>
    Public arrReplaceInEnabled() As Boolean = {False, False, False, False}
    Public booProceedWithReplace As Boolean = False

    ''' <summary>
    ''' Backing field for IPodMode; being Public, the caller can also set it directly, with the same
    ''' effect.
    ''' </summary>
    Public m_booIPodMode As Boolean = False
    Public Property IPodMode() As Boolean
        Get
            Return m_booIPodMode
        End Get
        Set(ByVal value As Boolean)
            m_booIPodMode = value
        End Set
    End Property

    Private Sub frmCustomStringReplace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'On Load() remember last size and position
        Call REMEMBER_CUSTOM_FORM_SIZE_AND_POSITION()

        'Start off with the focus on the value to replace box
        Me.ActiveControl = Me.btnReplace
        ' The later assignment wins, so the dialog opens with the cursor in the value-to-replace
        ' box.
        Me.ActiveControl = Me.txtValueToReplace
        Call ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' IIf returns Object, hence CBool; the passed flag is the inverse of AppState._autoSave.
        Call ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))

        ' Only read during Load. A disabled file-name checkbox still keeps its Checked value,
        ' which btnReplace_Click copies into slot 3.
        If m_booIPodMode = True Then
            chkReplaceInFileName.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This runs on every close path, so after a successful Replace the settings are written a
    ''' second time.
    ''' </summary>
    Private Sub frmCustomStringReplace_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'On closing remember last size and position
        Call REMEMBER_CUSTOM_FORM_SIZE_AND_POSITION_default()
    End Sub
#Region "GUI modification functions"
    Private Sub SET_BUTTON_STATE(ByVal p_Control As Windows.Forms.Control, ByVal p_State As Boolean)
        Dim m_Control As Windows.Forms.Control

        ' Recursion happens before the type test, so buttons nested inside panels or group boxes
        ' are reached as well.
        For Each m_Control In p_Control.Controls
            Call SET_BUTTON_STATE(m_Control, p_State)
            If TypeOf (m_Control) Is Button Then
                DirectCast(m_Control, Button).UseVisualStyleBackColor = p_State
            End If
        Next
    End Sub

    Private Sub SET_FORM_COMPONENTS_TO_ENABLED_STATE(ByVal p_Control As Windows.Forms.Control, ByVal p_State As Boolean)
        Dim m_Control As Windows.Forms.Control

        For Each m_Control In p_Control.Controls
            Call SET_FORM_COMPONENTS_TO_ENABLED_STATE(m_Control, p_State)
            If TypeOf (m_Control) Is Button Then
                If p_State = True Then
                    ' Each call with True adds another handler pair, and each call with False
                    ' removes one matching pair.
                    AddHandler m_Control.MouseEnter, AddressOf Button_onMouseOver
                    AddHandler m_Control.MouseLeave, AddressOf Button_onMouseLeave
                Else
                    RemoveHandler m_Control.MouseEnter, AddressOf Button_onMouseOver
                    RemoveHandler m_Control.MouseLeave, AddressOf Button_onMouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub Button_onMouseOver(ByVal sender As Object, ByVal e As EventArgs)
        Dim btnSender As Windows.Forms.Control

        ' Implicit conversion from Object; the handler is only attached to Button controls, so
        ' sender is always a Control.
        btnSender = sender

        'Change background colour on mouse over
        btnSender.ForeColor = Color.Black
        btnSender.BackColor = AppState._foregroundColor

        btnSender = Nothing
    End Sub

    Private Sub Button_onMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim btnSender As Windows.Forms.Control

        btnSender = sender

        'Change background colour on mouse leave
        btnSender.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        btnSender.BackColor = Color.FromKnownColor(KnownColor.Control)

        btnSender = Nothing
    End Sub
#End Region
#Region "Saved window settings"
    Private Sub REMEMBER_CUSTOM_FORM_SIZE_AND_POSITION()
        Dim intTop As Integer = My.Forms.frmMainForm.FilterSlotButton68.GetValue(Nothing)
        Dim intLeft As Integer = My.Forms.frmMainForm.FilterSlotButton69.GetValue(Nothing)

        ' A saved 0/0 pair means "nothing stored", so a form genuinely placed at the screen's
        ' top-left corner is centred instead.
        If intTop = 0 AndAlso intLeft = 0 Then
            'If we use the default position, then centre on screen
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = intTop
            Me.Left = intLeft
        End If

        ' Defaults when nothing is stored: artist checked, album and title unchecked. The
        ' file-name checkbox is never persisted.
        chkReplaceInArtist.Checked = My.Forms.frmMainForm.FilterSlotButton70.GetValue(True)
        chkReplaceInAlbum.Checked = My.Forms.frmMainForm.FilterSlotButton71.GetValue(False)
        chkReplaceInTitle.Checked = My.Forms.frmMainForm.FilterSlotButton72.GetValue(False)
    End Sub

    Private Sub REMEMBER_CUSTOM_FORM_SIZE_AND_POSITION_default()
        My.Forms.frmMainForm.FilterSlotButton68.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton69.SetValue(Me.Left, True)

        My.Forms.frmMainForm.FilterSlotButton70.SetValue(chkReplaceInArtist.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton71.SetValue(chkReplaceInAlbum.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton72.SetValue(chkReplaceInTitle.Checked, True)
    End Sub
#End Region
    Private Sub btnPasteReplacementValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReplaceWithPaste.Click
        ' With no text on the clipboard, GetData gives Nothing, and assigning Nothing to a TextBox
        ' leaves it empty.
        txtReplaceWith.Text = CStr(Clipboard.GetData(DataFormats.StringFormat))
    End Sub

    Private Sub btnPasteValue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tnReplaceValuePaste.Click
        txtValueToReplace.Text = CStr(Clipboard.GetData(DataFormats.StringFormat))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        booProceedWithReplace = False
        Me.Close()
    End Sub

    Private Sub txtReplaceWith_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReplaceWith.Enter
        ' "(Empty)" is a placeholder: it is cleared on entry and restored on leaving when the box
        ' is blank, and btnReplace_Click maps it back to an empty string.
        If txtReplaceWith.Text = "(Empty)" Then txtReplaceWith.Text = String.Empty
    End Sub

    Private Sub txtReplaceWith_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReplaceWith.Leave
        If txtReplaceWith.Text = String.Empty Then txtReplaceWith.Text = "(Empty)"
    End Sub

    Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        ' Every slot is overwritten on each click, so flags from an earlier use of the form never
        ' carry over.
        If chkReplaceInArtist.Checked = True Then
            arrReplaceInEnabled(0) = True
        Else
            arrReplaceInEnabled(0) = False
        End If

        If chkReplaceInAlbum.Checked = True Then
            arrReplaceInEnabled(1) = True
        Else
            arrReplaceInEnabled(1) = False
        End If

        If chkReplaceInTitle.Checked = True Then
            arrReplaceInEnabled(2) = True
        Else
            arrReplaceInEnabled(2) = False
        End If

        If chkReplaceInFileName.Checked = True Then
            arrReplaceInEnabled(3) = True
        Else
            arrReplaceInEnabled(3) = False
        End If

        ' Only zero length is rejected; a value of spaces such as "  " is accepted. On rejection
        ' the form stays open and booProceedWithReplace is unchanged.
        If txtValueToReplace.Text.Length > 0 Then
            strValueToReplace = txtValueToReplace.Text
        Else
            MsgBox("You must enter a value to replace", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' Typing the literal text "(Empty)" therefore also yields an empty replacement.
        If txtReplaceWith.Text <> "(Empty)" Then
            strReplaceValue = txtReplaceWith.Text
        Else
            strReplaceValue = String.Empty
        End If

        'Only runs if all tests pass and there are no "ExitSub's", so OK to remember size and position of form
        Call REMEMBER_CUSTOM_FORM_SIZE_AND_POSITION_default()

        booProceedWithReplace = True
        Me.Close()
    End Sub

    Private Sub frmCustomStringReplace_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(13) is the Enter key. It runs the same validation as the Replace button, so an empty
        ' search value still shows the message and keeps the form open.
        If e.KeyChar = Chr(13) Then  ' Enter key
            Call btnReplace_Click(New Object, New EventArgs)
            e.Handled = True
        End If
    End Sub
End Class
