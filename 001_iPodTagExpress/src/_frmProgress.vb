' Provides a progress dialog whose cancel button does one of three things depending on its current
' caption: close the form, ask whether to retry, or ask whether to cancel. The answers are
' reported only through the public flags booProgressCancel and booProgressRetry, for the owning
' code to read. Two recursive helpers walk the control tree: one sets each button's visual-style
' background, and the other attaches or detaches rollover colour handlers.
Imports System.Windows.Forms

Public Class _frmProgress
    ''' <summary>
    ''' These flags are only ever set to True here and are never cleared by this form.
    ''' </summary>
    Public booProgressCancel As Boolean
    Public booProgressRetry As Boolean

    Private Sub _frmProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Remove focus from command button
        Me.ActiveControl = ProgressGroup
    End Sub

    Private Sub _FormControlSetVisualStyle(ByVal ctl As Control, ByVal VisualStyle As Boolean)
        Dim c As Control
        For Each c In ctl.Controls
            ' The helper recurses into containers so that buttons nested in panels or group boxes
            ' are reached too.
            If (c.Controls.Count > 0) Then
                _FormControlSetVisualStyle(c, VisualStyle)
            End If
            If (TypeOf (c) Is Button) Then
                CType(c, Button).UseVisualStyleBackColor = VisualStyle
            End If
        Next
    End Sub

    Private Sub _FormControlSetRolloverColor(ByVal ctl As Control, ByVal Rollover As Boolean)
        Dim c As Control
        For Each c In ctl.Controls
            If (c.Controls.Count > 0) Then
                _FormControlSetRolloverColor(c, Rollover)
            End If
            If (TypeOf (c) Is Button) Then
                If Rollover = True Then
                    AddHandler c.MouseEnter, AddressOf RolloverColorOn
                    AddHandler c.MouseLeave, AddressOf RolloverColorOff
                Else
                    ' Removal passes the same method addresses, so it detaches handlers that were
                    ' attached earlier with Rollover set to True.
                    RemoveHandler c.MouseEnter, AddressOf RolloverColorOn
                    RemoveHandler c.MouseLeave, AddressOf RolloverColorOff
                End If
            End If
        Next
    End Sub

    Private Sub RolloverColorOn(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            ' The hover background comes from the shared AppState._foregroundColor, with black
            ' text.
            .BackColor = AppState._foregroundColor
        End With
    End Sub

    Private Sub RolloverColorOff(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            ' Leaving a button restores the system control colours, not whatever colours the
            ' button had before.
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub

    Private Sub btnProgressCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Dim dlgYesNoResult As MsgBoxResult

        ' The caption is compared against resolved resource strings, so a change to those
        ' resources changes which branch runs.
        If CancelButton.Text = StringResolver.ResolveString(-1449050492) Then
            Me.Close()
        ElseIf CancelButton.Text = StringResolver.ResolveString(-1449050488) Then
            'Prompt for retry
            dlgYesNoResult = MsgBox(StringResolver.ResolveString(-1449050500), MsgBoxStyle.YesNo, StringResolver.ResolveString(-1449050553))
            ' A No answer sets the cancel flag and a Yes answer sets the retry flag; the form
            ' stays open either way.
            If dlgYesNoResult = MsgBoxResult.No Then
                'User does not want to retry
                booProgressCancel = True
            Else
                'User wants to retry
                booProgressRetry = True
            End If
        Else
            'Prompt for cancel
            dlgYesNoResult = MsgBox(StringResolver.ResolveString(-1449050573), MsgBoxStyle.YesNo, StringResolver.ResolveString(-1449050122))
            ' Only a No answer sets the cancel flag; a Yes answer leaves both flags unchanged.
            If dlgYesNoResult = MsgBoxResult.Yes Then
                'user does not want to cancel
            Else
                booProgressCancel = True
            End If
        End If
    End Sub
End Class
