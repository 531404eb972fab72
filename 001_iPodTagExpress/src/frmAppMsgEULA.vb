''' <summary>
''' Shows the license agreement, read from an RTF file in the startup folder whose name starts with
''' the product name. The caller sets booShowCloseButton before the form loads. Load then chooses
''' which close button is visible, sets the title and loads the file, closing the form at once if
''' loading throws. Otherwise it scrolls to the top and applies hover and visual-style settings
''' based on AppState._autoSave. The two recursive helpers walk every nested child control and act
''' only on buttons.
''' </summary>
Public Class frmAppMsgEULA

    ''' <summary>
    ''' Built when the form is constructed, so the path is fixed before Load runs.
    ''' </summary>
    Private strPath As String = IO.Path.Combine(Application.StartupPath, Application.ProductName & _
                ".EndUserLicenseAgreement.rtf")
    ''' <summary>
    ''' Read only in Load, so it must be set before the form is shown.
    ''' </summary>
    Public booShowCloseButton As Boolean

    Private Sub frmAppMsgEULA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            'If the close button is requested, the btnCloseEULA
            'button is visible, otherwise the btnAppMessageClose
            'button is displayed
            If Me.booShowCloseButton = True Then
                ' The buttons are swapped only when the flag is True; otherwise they keep their
                ' designer visibility.
                btnAppMessageClose.Visible = False
                btnCloseEULA.Visible = True
            End If

            Me.Text = AppState._albumFilter & ": Software License Agreement"

            Try
                rtbEULA.LoadFile(strPath)
            Catch
                MsgBox("Cannot load the license agreement file: " & strPath)
                .Close()
                Exit Sub
            End Try
            'Start at the top of the page and scroll to the
            'top
            rtbEULA.SelectionStart = 0
            rtbEULA.ScrollToCaret()
            ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
            ' IIf inverts the flag, so visual styles are turned off when _autoSave is True and on
            ' when it is False.
            ControlHelpers.SetVisualStyleRecursive(Me, IIf(AppState._autoSave = True, False, True))
            Me.ActiveControl = rtbEULA
        End With
    End Sub

    Private Sub setMouseOverColorForChildrens(ByVal c As Control, ByVal b As Boolean)
        Dim ctrl As Control

        For Each ctrl In c.Controls
            ' Recursing before the type check reaches buttons inside nested containers as well.
            setMouseOverColorForChildrens(ctrl, b)

            'If the control is a button
            If TypeOf ctrl Is Button Then
                CType(ctrl, Button).UseVisualStyleBackColor = b
            End If
        Next
    End Sub

    Private Sub EnableMouseOverColorForChildrens(ByVal c As Control, ByVal b As Boolean)
        Dim ctrl As Control

        For Each ctrl In c.Controls
            EnableMouseOverColorForChildrens(ctrl, b)

            If TypeOf ctrl Is Button Then
                If b = True Then
                    ' Each call with True attaches another pair of handlers, and each call with
                    ' False removes only one pair.
                    AddHandler ctrl.MouseEnter, AddressOf ChangeToMouseOverColor
                    AddHandler ctrl.MouseLeave, AddressOf ChangeBackToOldColor
                Else
                    RemoveHandler ctrl.MouseEnter, AddressOf ChangeToMouseOverColor
                    RemoveHandler ctrl.MouseLeave, AddressOf ChangeBackToOldColor
                End If
            End If
        Next
    End Sub

    Private Sub ChangeToMouseOverColor(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As Control = CType(sender, Control)
        c.ForeColor = Color.Black
        c.BackColor = AppState._foregroundColor
        c = Nothing
    End Sub

    Private Sub ChangeBackToOldColor(ByVal sender As Object, ByVal e As EventArgs)
        Dim c As Control = CType(sender, Control)
        ' Resets to the system default colors, not to whatever colors the button had before the
        ' hover.
        c.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        c.BackColor = Color.FromKnownColor(KnownColor.Control)
        c = Nothing
    End Sub

    Private Sub btnAppMessageClose_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles btnAppMessageClose.Click
        ' OnEulaAccepted runs before Close, so it sees the form still open.
        OnEulaAccepted()
        Me.Close()
    End Sub

    Private Sub OnEulaAccepted()
    End Sub

    Private Sub btnCloseEULA_Click(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles btnCloseEULA.Click
        ' Closes without calling OnEulaAccepted, unlike btnAppMessageClose.
        Me.Close()
    End Sub

End Class
