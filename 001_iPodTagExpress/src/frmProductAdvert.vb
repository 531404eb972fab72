''' <summary>
''' Shows a registration message followed by a URL, closes on Finish, and opens the product website
''' on Learn More. Two recursive helpers walk all nested controls: one sets the visual-style back
''' colour flag on buttons, the other attaches or detaches hover handlers that recolour a button on
''' enter and restore system colours on leave.
''' </summary>
Public Class frmProductAdvert

    Private Sub ProductAdvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's "Text" placeholder at load, with a line break placed between the
        ' message and the URL.
        ProductAdvertLabel.Text = StringTable.vbMessage.RegistrationAdvertisement & vbCrLf & "http://www.vendor.example/ipod-tag-express/endorsement/"
    End Sub


    Private Sub OnFinish(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishButton.Click
        Me.Close()
    End Sub

    Private Sub LearnMore(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LearnMoreButton.Click
        System.Diagnostics.Process.Start(AppInfo.AppInfo.WebsiteUrl)
    End Sub

    Private Sub SetButtonFlatStyle(ByVal ctl As Control, ByVal value As Boolean)
        Dim c As Control
        For Each c In ctl.Controls
            ' Recursing before the type check reaches buttons nested inside panels or group boxes
            ' too.
            SetButtonFlatStyle(c, value)
            If TypeOf c Is Button Then
                CType(c, Button).UseVisualStyleBackColor = value
            End If
        Next c
    End Sub

    ''' <summary>
    ''' Wiring twice adds duplicate handlers, and each unwire call removes only one subscription, so
    ''' calls should be paired.
    ''' </summary>
    Private Sub WireMouseEvents(ByVal ctl As Control, ByVal bWire As Boolean)
        Dim c As Control
        For Each c In ctl.Controls
            WireMouseEvents(c, bWire)
            If TypeOf c Is Button Then
                If bWire Then
                    AddHandler c.MouseEnter, AddressOf btn_MouseEnter
                    AddHandler c.MouseLeave, AddressOf btn_MouseLeave
                Else
                    RemoveHandler c.MouseEnter, AddressOf btn_MouseEnter
                    RemoveHandler c.MouseLeave, AddressOf btn_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub btn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            .ForeColor = Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub

    Private Sub btn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Control)
            ' Restores fixed system colours, not whatever colours the button had before hovering.
            .ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            .BackColor = Color.FromKnownColor(KnownColor.Control)
        End With
    End Sub

End Class
