''' <summary>
''' Shows either the revision history or a "what's new" note, depending on a flag the caller sets
''' before the form loads. Loading sets the title and button caption, then styles the buttons
''' through the shared helpers according to AppState._autoSave. In "what's new" mode, the continue
''' button saves the text box contents to a revision file tied to the current version. It puts the
''' new text above any earlier log and then deletes the change log file. The two private routines
''' walk nested controls to reach every button.
''' </summary>
Public Class frmChangeLog
    ''' <summary>
    ''' Load reads this only once, so it must be set before the form is shown; True means view only,
    ''' and nothing is written on close.
    ''' </summary>
    Public booShowRevisionHistory As Boolean 'exposed property, set this in main class
    Private Sub frmChangeLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If booShowRevisionHistory = True Then
            Me.Text = AppState._albumFilter & " - Revision History"
            btnContinue.Text = "Close"
        Else
            Me.Text = AppState._albumFilter & " - What's New in " & AppInfo.AppInfo.PRODUCT_VERSION
            btnContinue.Text = "Close && Update Log"
        End If
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' The IIf passes the inverse of _autoSave, so buttons use the visual-style back colour
        ' only when _autoSave is False.
        ControlHelpers.SetVisualStyleRecursive(Me, IIf(AppState._autoSave = True, False, True))

    End Sub
    Private Sub mo_SetControlFormShade(ByVal pControl As Control, ByVal Value As Boolean)
        Dim cont As Control

        ' Recursing before the type check reaches buttons inside panels or group boxes at any
        ' depth.
        For Each cont In pControl.Controls
            mo_SetControlFormShade(cont, Value)
            If (TypeOf cont Is System.Windows.Forms.Button) Then
                CType(cont, Button).UseVisualStyleBackColor = Value
            End If
        Next
    End Sub

    Private Sub mo_SetButtonHover(ByVal pControl As Control, ByVal Value As Boolean)
        Dim cont As Control

        For Each cont In pControl.Controls
            mo_SetButtonHover(cont, Value)
            If (TypeOf cont Is System.Windows.Forms.Button) Then
                ' Removal uses the same delegates as AddHandler, so a later call with False
                ' detaches what a True call attached.
                If Value = True Then
                    AddHandler cont.MouseEnter, AddressOf mo_btnMouseHover
                    AddHandler cont.MouseLeave, AddressOf mo_btnMouseLeave
                Else
                    RemoveHandler cont.MouseEnter, AddressOf mo_btnMouseHover
                    RemoveHandler cont.MouseLeave, AddressOf mo_btnMouseLeave
                End If
            End If
        Next
    End Sub
    Private Sub mo_btnMouseHover(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub
    Private Sub mo_btnMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
            ' Leaving restores the system Control colours rather than whatever colours the button
            ' had before the hover.
            .BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
        End With
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        'Load existing, append new text.
        If booShowRevisionHistory = False Then   'lets not write anything to revision log if clicking here
            Dim strRevisionLog As String = String.Empty
            Dim l_int As Integer = FreeFile()
            ' Dir$ returns an empty string when the file is missing, so this is an existence test;
            ' each line read gets its vbCrLf back.
            If Len(Dir$(AppState._appDataFolder & "\System\" & AppInfo.AppInfo.Version2 & "Revision_History.txt", FileAttribute.Normal)) > 0 Then
                FileOpen(l_int, AppState._appDataFolder & "\System\" & AppInfo.AppInfo.Version2 & "Revision_History.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
                While Not EOF(l_int)
                    strRevisionLog += LineInput(l_int) & vbCrLf
                End While
                FileClose(l_int)
            End If

            l_int = FreeFile()
            ' Output mode truncates the file, which is why the old log was read into memory first;
            ' with old text "A" and new text "B", the file ends up as B, the separator, then A.
            FileOpen(l_int, AppState._appDataFolder & "\System\" & AppInfo.AppInfo.Version2 & "Revision_History.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
            Print(l_int, txtRevisionText.Text)
            If Len(strRevisionLog) > 0 Then   'append existing, appending more after a revision edit
                Print(l_int, "-------- REVISION EDIT --------" & vbCrLf)
                Print(l_int, strRevisionLog)
            End If
            FileClose(l_int)

            Kill(AppState._appDataFolder & "\System\" & AppInfo.AppInfo.Version2 & strChngLogFile) 'delete the xml file (no longer needed)

        End If
        Me.Close()

    End Sub

End Class
