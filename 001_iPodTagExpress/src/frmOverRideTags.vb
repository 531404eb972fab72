''' <summary>
''' A dialog for replacing one tag value. The caller fills strTagType and strOldTagValue before
''' showing it, then reads booActionSave and strNewTagValue after it closes. Load labels the form by
''' tag type, seeds both text boxes with the old value and restores the last saved position. Save,
''' or the Enter key, copies the new text out and sets booActionSave before closing, while Cancel
''' closes with booActionSave still False. On closing, the form's Top and Left go to the main form's
''' FilterSlotButton73 and FilterSlotButton74 through SetValue, and SetForm_Location reads them back
''' on the next load.
''' </summary>
Public Class frmOverRideTags

    Public strTagType As String = String.Empty
    Public strOldTagValue As String = String.Empty
    Public strNewTagValue As String = String.Empty
    Public booActionSave As Boolean = False

    Private Sub frmOverRideTags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both helpers take the same AppState._autoSave flag, the second one inverted, so they are
        ' always driven in opposite directions.
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ControlHelpers.SetVisualStyleRecursive(Me, (Not AppState._autoSave))
        SetForm_Location()
        Me.Text = "Edit Selected " & Me.strTagType & " Tags"
        Me.OldTagValueLabel.Text = "Old " & Me.strTagType & " Value"
        Me.NewTagValueLabel.Text = "New " & Me.strTagType & " Value"

        Me.OldTagValueTextBox.Text = Me.strOldTagValue
        ' The new-value box starts as a copy of the old value, so saving without edits hands back
        ' the value unchanged.
        Me.NewTagValueTextBox.Text = Me.strOldTagValue

        Me.ActiveControl = Me.SaveButton

        Me.ActiveControl = Me.NewTagValueTextBox
    End Sub

    Private Sub frmOverRideTags_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        My.Forms.frmMainForm.FilterSlotButton73.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton74.SetValue(Me.Left, True)
    End Sub

    Private Sub frmOverRideTags_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter acts like the Save button, and marking the key handled keeps it from reaching the
        ' focused control.
        If e.KeyChar = ChrW(Keys.Enter) Then
            btnSave_Click(New Object, New EventArgs)
            e.Handled = True
        End If


    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' booActionSave is the caller's only sign of confirmation; Cancel and the window's close
        ' button leave it False.
        Me.strNewTagValue = Me.NewTagValueTextBox.Text
        Me.booActionSave = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        Clipboard.SetDataObject(Me.OldTagValueTextBox.Text)
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteButton.Click
        ' If the clipboard holds no string, GetData returns Nothing and the box ends up empty.
        Me.NewTagValueTextBox.Text = CType(Clipboard.GetData("System.String"), String)
    End Sub

    Private Sub SetForm_Location()
        Dim t As Integer = CType(My.Forms.frmMainForm.FilterSlotButton73.GetValue(Nothing), Integer)
        Dim l As Integer = CType(My.Forms.frmMainForm.FilterSlotButton74.GetValue(Nothing), Integer)

        'If the form has never been moved before, then set "startposition" to "centerscreen".

        If t = 0 AndAlso l = 0 Then
            ' Only when both values are zero is the form centred; t = 0 with l = 150 takes the
            ' Else branch and puts the form on the top screen edge, 150 pixels in.
            StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = t
            Me.Left = l
        End If
    End Sub
    Private Sub SetButtonColors(ByVal ctl As Control, ByVal bw As Boolean)

        ' Recursing into each child before testing it reaches buttons nested in panels or group
        ' boxes at any depth.
        For Each c As Control In ctl.Controls
            SetButtonColors(c, bw)
            If TypeOf c Is Button Then
                CType(c, Button).UseVisualStyleBackColor = bw
            End If
        Next
    End Sub

    Private Sub AddHandler_StopRipping_Or_Encoding(ByVal ctl As Control, ByVal bw As Boolean)

        For Each c As Control In ctl.Controls
            AddHandler_StopRipping_Or_Encoding(c, bw)
            If TypeOf c Is Button Then
                ' True attaches the hover handlers and False detaches them, so the same walk both
                ' turns the effect on and off.
                If bw = True Then
                    AddHandler c.MouseEnter, AddressOf Button_MouseEnter
                    AddHandler c.MouseLeave, AddressOf Button_MouseLeave
                Else
                    RemoveHandler c.MouseEnter, AddressOf Button_MouseEnter
                    RemoveHandler c.MouseLeave, AddressOf Button_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            ' Hovering paints the button black on the app's foreground colour, and MouseLeave
            ' restores the system control colours.
            .BackColor = AppState._foregroundColor
        End With
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub
End Class
