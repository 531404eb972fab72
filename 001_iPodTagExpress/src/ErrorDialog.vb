''' <summary>
''' Shows a logged error with its details, maps the clicked button's caption to a DialogResult, and
''' lets the user open links, expand a details pane, or send the log to support. Each of the three
''' buttons closes the form and returns its result through ReturnButtonValue. All link boxes share
''' OpenNewWebpage. The details pane is sized by hand in btnMore_Click, because the Load handler
''' removes its anchoring. The hover colouring only applies once RecurseButtons has attached
''' handlers, and its reset colours come from the system palette, not from what each button had
''' before.
''' </summary>
Friend NotInheritable Class ErrorDialog
    Inherits System.Windows.Forms.Form

#Region " Functions and methods "
    Private Sub LoadIt(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Only SecurityException is swallowed, so any other failure from Process.Start still reaches
    ''' the caller.
    ''' </summary>
    Private Sub OpenNewWebpage(ByVal strDestinationURL As String)
        Try
            'Launches a webbrowser.
            Process.Start(strDestinationURL)
        Catch objException As System.Security.SecurityException
        End Try
    End Sub

    Private Sub ResizeBox(ByVal _objBox As System.Windows.Forms.RichTextBox)
        Dim _objGraphics As System.Drawing.Graphics = Nothing
        Dim _sizNewSize As System.Drawing.SizeF
        Try
            ' Measures the text with the box's own window and font, within its current width and
            ' height. A measured 42.6 px converts to 43, so the box becomes 48 px tall.
            _objGraphics = Graphics.FromHwnd(_objBox.Handle)
            _sizNewSize = _objGraphics.MeasureString(_objBox.Text, _objBox.Font, New _
            SizeF(_objBox.Width, _objBox.Height))
            _objGraphics.Dispose()
            _objBox.Height = Convert.ToInt32(_sizNewSize.Height) + 5
        Catch objException As System.Security.SecurityException
        Finally
            ' Disposes the Graphics object here when an exception skipped the disposal inside the
            ' Try.
            If Not _objGraphics Is Nothing Then
                _objGraphics.Dispose()
            End If
        End Try
    End Sub
    Private Function ReturnButtonValue(ByVal btnText As String) As System.Windows.Forms.DialogResult
        ' Strips the mnemonic ampersands and lower-cases the caption so it can match enum names.
        ' For example, "&Retry" becomes "retry" and returns DialogResult.Retry.
        btnText = btnText.Replace("&", String.Empty)
        Select Case btnText.ToLower()
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.Abort).ToLower()
                Return DialogResult.Abort
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.Cancel).ToLower()
                Return DialogResult.Cancel
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.Ignore).ToLower()
                Return DialogResult.Ignore
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.No).ToLower()
                Return DialogResult.No
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.None).ToLower()
                Return DialogResult.None
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.OK).ToLower()
                Return DialogResult.OK
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.Retry).ToLower()
                Return DialogResult.Retry
            Case [Enum].GetName(GetType(System.Windows.Forms.DialogResult), DialogResult.Yes).ToLower()
                Return DialogResult.Yes
        End Select
        ' A caption with no match returns Nothing, which for this enum is DialogResult.None (0).
        Return Nothing
    End Function
    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' The result is set after Close, so the caller reads it from DialogResult once the button
        ' has been handled.
        Me.Close()
        Me.DialogResult = ReturnButtonValue(btn1.Text)
    End Sub
    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Click
        Me.Close()
        Me.DialogResult = ReturnButtonValue(btn2.Text)
    End Sub

    Private Sub btn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.Click
        Me.Close()
        Me.DialogResult = ReturnButtonValue(btn3.Text)
    End Sub

    Private Sub ErrorDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turning TopMost on and then off brings the dialog to the front without pinning it above
        ' other windows.
        Me.TopMost = True
        Me.TopMost = False
        Me.lblErrorHeading.Text = "An error has occured and has been logged."
        ' With no anchor, txtMore does not stretch when btnMore_Click changes the form height; it
        ' is sized by hand there.
        Me.txtMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CenterToScreen()
    End Sub
#End Region

    ''' <summary>
    ''' Walks depth-first, so children are visited before their parent's check. The control passed
    ''' in is never itself tested as a Button.
    ''' </summary>
    Private Sub RecurseControls(ByVal ctrl As Control, ByVal predicament As Boolean)
        For Each c As Control In ctrl.Controls
            RecurseControls(c, predicament)
            If TypeOf c Is Button Then CType(c, Button).UseVisualStyleBackColor = predicament
        Next
    End Sub
    Private Sub RecurseButtons(ByVal ctrl As Control, ByVal predicament As Boolean)
        For Each c As Control In ctrl.Controls
            RecurseButtons(c, predicament)
            If TypeOf c Is Button Then
                ' Calling this twice with True attaches the hover handlers twice; each
                ' RemoveHandler pass detaches one copy.
                If predicament Then
                    AddHandler c.MouseEnter, AddressOf Button_MouseEnter
                    AddHandler c.MouseLeave, AddressOf Button_MouseLeave
                Else
                    RemoveHandler c.MouseEnter, AddressOf Button_MouseEnter
                    RemoveHandler c.MouseLeave, AddressOf Button_MouseLeave
                End If
            End If
        Next
    End Sub

    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, System.Windows.Forms.Control)
            .ForeColor = Drawing.Color.Black
            .BackColor = AppState._foregroundColor
        End With
    End Sub

    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, System.Windows.Forms.Control)
            ' Restores the system colours rather than whatever the button had before hovering.
            .ForeColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
            .BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
        End With
    End Sub

    Private Sub btnMore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMore.Click
        ' The state is read from the button's caption, so both caption strings must match exactly.
        If btnMore.Text = "Details >>" Then
            Me.Height += 300
            With txtMore
                ' Places the log box 10 px below its heading. It fills the client area down to 45
                ' px from the bottom and to 20 px short of the full width.
                .Location = New System.Drawing.Point(Me.lblMoreHeading.Left, Me.lblMoreHeading.Top + Me.lblMoreHeading.Height + 10)
                .Height = Me.ClientSize.Height - txtMore.Top - 45
                .Width = Me.ClientSize.Width - 20
            End With
            Me.btn3.Focus()
            btnMore.Text = "Hide Details <<"
        Else
            Me.SuspendLayout()
            btnMore.Text = "Details >>"
            ' Collapses the form to 55 px past the button's bottom edge. For example, Top 100 and
            ' Height 23 give a form height of 178.
            Me.Height = btnMore.Top + btnMore.Height + 10 + 45

            Me.ResumeLayout()
        End If
    End Sub

    Private Sub ErrorBox_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles ErrorBox.LinkClicked
        ' All three link boxes pass the clicked link text straight to OpenNewWebpage.
        OpenNewWebpage(CType(e, System.Windows.Forms.LinkClickedEventArgs).LinkText)
    End Sub

    Private Sub ScopeBox_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles ScopeBox.LinkClicked
        OpenNewWebpage(CType(e, System.Windows.Forms.LinkClickedEventArgs).LinkText)
    End Sub

    Private Sub ActionBox_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles ActionBox.LinkClicked
        OpenNewWebpage(CType(e, System.Windows.Forms.LinkClickedEventArgs).LinkText)
    End Sub

    Private Sub btnReportToSupport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReportToSupport.Click
        'Copying the log to the clipboard.
        System.Windows.Forms.Clipboard.SetDataObject(txtMore.Text)
        Dim Msg As String = "The error log has been copied to the clipboard.  I would will not email the contents of the error log to our support account.  " & _
        "If you do not wish to create an email yourself, please click yes to paste the log into an new email."
        ' The Yes/No answer is stored in AppState._titleText and compared with vbNo on the next
        ' line.
        AppState._titleText = MsgBox(Msg, MsgBoxStyle.YesNo, AppState._albumFilter & " - Email Exception Log to Support")
        If AppState._titleText = vbNo Then
            ' On No, the log is placed on the clipboard as plain text and AppState._isLoaded is
            ' cleared.
            My.Computer.Clipboard.SetText(txtMore.Text)
            AppState._isLoaded = False
        Else
            Dim ProcessInfo As New System.Diagnostics.ProcessStartInfo()
            ' Builds a mailto URI whose subject includes AppState._albumFilter and whose body asks
            ' the user to paste the copied log.
            Dim strSupportEmailBody As String = "mailto:" & AppInfo.AppInfo.PRODUCT_SUPPORT_EMAIL_ADDRESS & "?SUBJECT=" & AppState._albumFilter & " bug submission&BODY=Paste Exception Log here."
            ProcessInfo.FileName = strSupportEmailBody
            ' Shell execution hands the mailto URI to the system's registered mail handler; any
            ' failure to start it is swallowed.
            ProcessInfo.UseShellExecute = True
            Try
                Dim MyProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(ProcessInfo)
            Catch exp As System.Exception
            End Try
        End If
    End Sub
End Class
