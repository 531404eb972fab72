''' <summary>
''' A dialog that, on load, docks its registration panel to fill the form. Finish closes it, and
''' Learn More opens a web address built from the application's base site URL plus a resolved
''' string. Two recursive helpers walk the whole control tree: one switches every button's
''' visual-style background on or off, and the other attaches or detaches mouse-enter and
''' mouse-leave handlers that recolour a button while hovered.
''' </summary>
Public Class frmLFA

    ' contains code for formatting the dialog box
    ' and button click handlers.

    '-----------------------------------------------------
    ' ON LOAD
    '-----------------------------------------------------
    Private Sub frmLFA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' fill the dialog with the gradient panel
        RegistrationPanel.Dock = DockStyle.Fill

    End Sub

    '-----------------------------------------------------
    ' EVENTS
    '-----------------------------------------------------

    Private Sub FinishButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishButton.Click
        ' close dialog box
        Me.Close()
    End Sub

    ''' <summary>
    ''' Process.Start hands the joined URL to the system's default handler, normally the web
    ''' browser.
    ''' </summary>
    Private Sub LearnMoreButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LearnMoreButton.Click
        ' launch registration page in web browser
        System.Diagnostics.Process.Start(AppInfo.AppInfo.WebsiteUrl & StringResolver.ResolveString(-1449044225))
    End Sub

    '-----------------------------------------------------
    ' ROUTINES
    '-----------------------------------------------------
    Private Sub SetFlatStyle(ByVal ctl As Control, ByVal Mode As Boolean)
        ' GIVE THEM THE ROUNDED BORDERS

        For Each btn As Control In ctl.Controls
            ' Recursing first reaches buttons nested inside panels or group boxes at any depth,
            ' not just direct children.
            SetFlatStyle(btn, Mode)
            If TypeOf btn Is Button Then
                CType(btn, Button).UseVisualStyleBackColor = Mode
            End If
        Next

    End Sub

    Private Sub MouseOverFX(ByVal ctl As Control, ByVal Mode As Boolean)
        ' HOT TRACK BUTTONS...

        For Each btn As Control In ctl.Controls
            MouseOverFX(btn, Mode)
            If TypeOf btn Is Button Then
                If Mode Then
                    ' Calling with True twice, without False between, attaches the handlers twice.
                    AddHandler btn.MouseEnter, AddressOf btn_MouseEnter
                    AddHandler btn.MouseLeave, AddressOf btn_MouseLeave
                Else
                    ' Detaching a handler that was never attached does nothing.
                    RemoveHandler btn.MouseEnter, AddressOf btn_MouseEnter
                    RemoveHandler btn.MouseLeave, AddressOf btn_MouseLeave
                End If
            End If
        Next

    End Sub
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub
    Private Sub btn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            ' Leaving restores the system default colours, not whatever colours the button had
            ' before the hover.
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub

End Class
