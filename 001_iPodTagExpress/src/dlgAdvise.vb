''' <summary>
''' Dialog form that closes with OK when its OK button is clicked, and whose Cancel_Button_Click
''' handler sets Cancel before closing. On load it passes AppState._autoSave to
''' ControlHelpers.HookHoverEffects and the inverse of that flag to
''' ControlHelpers.SetVisualStyleRecursive, so when _autoSave is True the second call gets False,
''' and the reverse. The private helpers walk the control tree depth-first, recursing into each
''' child before testing whether it is a Button: one sets UseVisualStyleBackColor, the other adds or
''' removes the hover handler pair. Entering a hooked button shows black text on
''' AppState._foregroundColor, and leaving restores the system Control and ControlText colors rather
''' than any earlier custom ones.
''' </summary>
Public Class dlgAdvise

    Private Sub dlgAdvise_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
