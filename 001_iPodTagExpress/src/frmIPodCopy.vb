Public Class frmIPodCopy
    Private _WindowTitleText As String
    Private _Maximum As Integer
    Private _IsCancelled As Boolean

    ''' <summary>
    ''' Gets or Sets the Maximum value of the progress bar.
    ''' </summary>
    Public Property Maximum() As Integer
        Get
            Return _Maximum
        End Get
        Set(value As Integer)
            _Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or Sets the text that appears in the title bar of the window.
    ''' </summary>
    Public Property WindowTitleText() As String
        Get
            Return _WindowTitleText
        End Get
        Set(value As String)
            _WindowTitleText = value
        End Set
    End Property

    ''' <summary>
    ''' Gets a value that specifies if the user has cancelled the operation.
    ''' </summary>
    Public ReadOnly Property IsCancelled() As Boolean
        Get
            Return _IsCancelled
        End Get
    End Property

    ''' <summary>
    ''' Updates the progress bar with a value indicating its completion status.
    ''' </summary>
    ''' <param name="intValue"></param>
    Public Sub UpdateProgress(ByVal intValue As Integer)
        Me.ProgBarPlusCurrentProgress.Value = intValue
        ' Pumps pending window messages so the bar repaints and a Cancel click can be handled
        ' between calls from the caller's loop. Other queued handlers may also run here.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Updates the status text immediately above the progress bar.
    ''' </summary>
    ''' <param name="strStatusText"></param>
    Public Sub UpdateStatus(ByVal strStatusText As String)
        Me.lblCurrentProgress.Text = strStatusText
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Prompts the user to confirm that they wish to cancel the operation.
    ''' </summary>
    ''' <param name="strConfirmCancelText">Specifies the text that appears in the message box.</param>
    ''' <returns>True if the the user selects Yes, otherwise False.</returns>
    Public Function ConfirmCancel(ByVal strConfirmCancelText As String) As Boolean

        'prompt to make sure that the user intends to cancel the operation
        Dim dlgConfirmation As DialogResult = CType(MsgBox(strConfirmCancelText, MsgBoxStyle.YesNo, AppState._albumFilter), DialogResult)

        If dlgConfirmation = DialogResult.Yes Then
            Return True
        Else
            ' A declined confirmation clears the flag so the copy can carry on.
            _IsCancelled = False
        End If

    End Function

    ''' <summary>
    ''' Closes the progress window.
    ''' </summary>
    Public Sub CloseWindow()
        Me.Close()
    End Sub

    Private Sub Progress_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The title is read only here, so WindowTitleText must be set before the form loads.
        Me.Text = Me._WindowTitleText
        ' Maximum is copied to the bar only once, on load. Set it before the form is shown, and
        ' keep the values passed to UpdateProgress between zero and it.
        Me.ProgBarPlusCurrentProgress.Maximum = Me._Maximum

        'change color scheme at runtime
        ThemeHelper.HookHoverEffects(Me, AppGlobals._autoSave)
        ' The visual-style flag is the inverse of the auto-save setting passed to
        ' HookHoverEffects.
        ThemeHelper.SetVisualStyleRecursive(Me, CBool(IIf(AppGlobals._autoSave, False, True)))
    End Sub

    ''' <summary>
    ''' Sets IsCancelled to true when the Cancel button is clicked.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' This only raises the flag and leaves the window open. The title bar has no close box, so
        ' the caller polls IsCancelled and ends with CloseWindow.
        _IsCancelled = True
    End Sub

    ''' <summary>
    ''' Sets back color 
    ''' </summary>
    ''' <param name="FromControl">Current control to apply settings.</param>
    Private Sub SetSysColors(ByVal FromControl As Control, ByVal toValue As Boolean)
        Dim ctrl As System.Windows.Forms.Control
        For Each ctrl In FromControl.Controls
            ' Recursing first reaches buttons inside nested containers.
            SetSysColors(ctrl, toValue)
            If TypeOf ctrl Is System.Windows.Forms.Button Then  'check for the control type
                Dim aButton As System.Windows.Forms.Button
                aButton = CType(ctrl, System.Windows.Forms.Button)           'pass it to a variable of the correct type
                'This has a side-effect of making the mouseover effect work when
                'the button is made to be flat.
                aButton.UseVisualStyleBackColor = toValue    'rather than being specific you can use a variable set elsewhere
            End If
        Next ctrl
    End Sub

    ''' <summary>
    ''' Hooks or unhooks the mouse over effects of the buttons.
    ''' </summary>
    ''' <param name="FromControl">Current control to apply settings.</param>
    Private Sub SetMouseOverEffects(ByVal FromControl As Control, ByVal toValue As Boolean)
        Dim ctrl As System.Windows.Forms.Control
        For Each ctrl In FromControl.Controls
            SetMouseOverEffects(ctrl, toValue)

            'MOUSEOVER on buttons only
            If TypeOf ctrl Is Button Then        'check for the control type
                If toValue = True Then
                    ' Each call with True adds another pair of handlers, and each call with False
                    ' removes one pair.
                    AddHandler ctrl.MouseEnter, AddressOf ChangeButton_MouseEnter
                    AddHandler ctrl.MouseLeave, AddressOf ChangeButton_MouseLeave
                Else
                    RemoveHandler ctrl.MouseEnter, AddressOf ChangeButton_MouseEnter
                    RemoveHandler ctrl.MouseLeave, AddressOf ChangeButton_MouseLeave
                End If
            End If
        Next ctrl
    End Sub

    '--------------------------------------------------
    '--------------- Mouse Over effects ---------------
    '--------------------------------------------------

    Private Sub ChangeButton_MouseEnter(sender As Object, e As EventArgs)
        Dim b As Control = DirectCast(sender, System.Windows.Forms.Control)
        b.ForeColor = Color.Black
        b.BackColor = AppGlobals._foregroundColor

        b = Nothing
    End Sub

    Private Sub ChangeButton_MouseLeave(sender As Object, e As EventArgs)
        Dim b As Control = DirectCast(sender, System.Windows.Forms.Control)
        ' Leaving restores the system colours, not whatever colours the button had before.
        b.ForeColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
        b.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Control)

        b = Nothing
    End Sub
End Class
