''' <summary>
''' Yes/no confirmation form whose OK and Cancel buttons both set DialogResult and then close it, so
''' a caller using ShowDialog reads OK or Cancel from the result. On load it hands
''' AppState._autoSave to ControlHelpers.HookHoverEffects and the negated flag, built with IIf and
''' CBool, to ControlHelpers.SetVisualStyleRecursive. The private recursive helpers visit nested
''' children before checking each control, so buttons inside panels are reached too: one toggles
''' UseVisualStyleBackColor, the other adds or removes MouseEnter and MouseLeave handlers. On hover
''' a button turns black on AppState._foregroundColor; on leave it resets to system Control and
''' ControlText colors, discarding any custom colors set before the hover.
''' </summary>
Public Class dlgYesNoConfirm

    Private Sub dlgYesNoConfirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'use button theme colors
    Private Sub ChangeAllButtons(ByVal ctrlVal As Control, ByVal UseDefaultTheme As Boolean)
        For Each ctrl As Control In ctrlVal.Controls
            ChangeAllButtons(ctrl, UseDefaultTheme)
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).UseVisualStyleBackColor = UseDefaultTheme
            End If
        Next
    End Sub

    Private Sub AssignButtonEvents(ByVal ctrlVal As Control, ByVal SetEvents As Boolean)
        'Move through the controls, assigning button handlers
        For Each ctrl As Control In ctrlVal.Controls
            AssignButtonEvents(ctrl, SetEvents)
            If TypeOf ctrl Is Button Then
                If SetEvents Then
                    AddHandler ctrl.MouseEnter, AddressOf btn_MouseEnter
                    AddHandler ctrl.MouseLeave, AddressOf btn_MouseLeave
                Else
                    RemoveHandler ctrl.MouseEnter, AddressOf btn_MouseEnter
                    RemoveHandler ctrl.MouseLeave, AddressOf btn_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub btn_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub
    Private Sub btn_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
            .BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)
        End With
    End Sub

End Class
