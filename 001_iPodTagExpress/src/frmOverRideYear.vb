''' <summary>
''' Prompts for a replacement year. The caller sets strOldYearValue before showing the form, then
''' reads booActionSave and strNewYearValue after it closes. Load restores the last window position
''' from two values on frmMainForm and puts focus in the new-year box. Save, or Enter, validates the
''' entry and only then sets the result fields and closes; Cancel leaves booActionSave False.
''' </summary>
Public Class frmOverRideYear
    Public strOldYearValue As String = String.Empty
    Public strNewYearValue As String = String.Empty
    ''' <summary>
    ''' Stays False unless btnSave_Click's checks pass, so callers can tell a save from a cancel or
    ''' a window close.
    ''' </summary>
    Public booActionSave As Boolean = False

    Private Sub frmOverRideYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DisplayLocation()
        Me.txtYearValue.Text = strOldYearValue
        Me.ActiveControl = Me.btnSave
        ' Focus ends on the new-year text box; this overrides the btnSave assignment just before
        ' it.
        Me.ActiveControl = Me.txtNewYearValue
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ControlHelpers.SetVisualStyleRecursive(Me, Not (AppState._autoSave))
    End Sub
    Private Sub DisplayLocation()
        Dim sngTop As Integer = CInt(My.Forms.frmMainForm.FilterSlotButton77.GetValue(Nothing))
        Dim sngLeft As Integer = CInt(My.Forms.frmMainForm.FilterSlotButton78.GetValue(Nothing))

        ' A stored position of 0,0 is treated as never saved, so the form is centred instead.
        If sngTop = 0 AndAlso sngLeft = 0 Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = sngTop
            Me.Left = sngLeft
        End If
    End Sub

    Private Sub frmOverRideYear_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs on every close path, save or cancel, so the next instance reopens where this one
        ' was.
        My.Forms.frmMainForm.FilterSlotButton77.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton78.SetValue(Me.Left, True)
    End Sub
    Private Sub frmOverRideYear_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Chr(13) is Enter; marking it handled stops further processing of the key.
        If e.KeyChar = Chr(13) Then
            'Call save code
            btnSave_Click(New Object, New System.EventArgs)
            e.Handled = True

        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Both checks apply only when an old year exists; with strOldYearValue empty, any text,
        ' even blank, is saved.
        If Me.strOldYearValue.Length > 0 And Me.txtNewYearValue.Text.Length = 0 Then
            MsgBox("If changing the year value, new value cannot be blank.")
            Me.txtNewYearValue.Text = Me.strOldYearValue
            Exit Sub
        End If

        ' Only length is checked, not digits: with old year "1999", "99" is rejected and reset to
        ' "1999", while "abcd" passes.
        If Me.strOldYearValue.Length > 0 And Me.txtNewYearValue.Text.Length <> 4 Then
            MsgBox("Year can only be four characters in length")
            Me.txtNewYearValue.Text = Me.strOldYearValue
            Exit Sub
        End If

        Me.strNewYearValue = Me.txtNewYearValue.Text
        booActionSave = True
        Me.Close()
    End Sub
   
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub EnableControls(ByVal con As Control, ByVal style As Boolean)
        'Recursive function to enumerate all controls on form
        Dim c As Control
        For Each c In con.Controls
            EnableControls(c, style)
            If TypeOf c Is Button Then
                Dim btn As Button = c
                btn.UseVisualStyleBackColor = style
            End If

        Next

    End Sub
    ''' <summary>
    ''' Adds or removes the MouseHover and MouseExit handlers on each nested button, depending on
    ''' style.
    ''' </summary>
    Private Sub HandleButtonHovers(ByVal con As Control, ByVal style As Boolean)
        'Recursive function to assign hover event handlers to all buttons on form
        Dim c As Control
        For Each c In con.Controls
            HandleButtonHovers(c, style)
            If TypeOf c Is Button Then
                If style = True Then
                    AddHandler c.MouseEnter, AddressOf MouseHover
                    AddHandler c.MouseLeave, AddressOf MouseExit
                Else
                    RemoveHandler c.MouseEnter, AddressOf MouseHover
                    RemoveHandler c.MouseLeave, AddressOf MouseExit
                End If

            End If

        Next

    End Sub
    Private Sub MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Mouse enters button and changes colors
        Dim btn As Control
        btn = CType(sender, Control)
        btn.ForeColor = Color.Black
        ' The hover colour comes from AppState, and MouseExit restores the system default colours.
        btn.BackColor = AppState._foregroundColor
        btn = Nothing
    End Sub
    Private Sub MouseExit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Mouse leaves button and restores colors
        Dim btn As Control
        btn = CType(sender, Control)
        btn.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        btn.BackColor = Color.FromKnownColor(KnownColor.Control)
        btn = Nothing
    End Sub

End Class
