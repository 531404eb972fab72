''' <summary>
''' Dialog that gathers character-replacement options for tag text and hands them to the caller
''' through public arrays instead of a return value. On load it restores its last position and
''' selections from value slots on frmMainForm, and on each close it writes them back to the same
''' slots. Replace, or the Enter key, turns the check boxes and text boxes into the parallel arrays,
''' sets booProceedWithReplace to True and closes. Cancel sets the flag to False, so the caller
''' should test it before reading the arrays. IPodMode must be set before the form loads for the
''' file-name option to be disabled.
''' </summary>
Public Class frmTrimmingOptions


#Region "Variables"
    'don't changed these, just declare so the intisialized data is contant between opertaions

    Public arrReplaceTypes() As String = {"[", "]", "(", ")", "{", "}", "#", "%20", "-", "_", " "}
    ''' <summary>
    ''' Parallel to arrReplaceTypes, with eleven entries each, and matched by index: each entry is
    ''' the replacement for the character at that index, so index 7 pairs %20 with a single space by
    ''' default. btnReplace_Click rewrites every slot, so these defaults only matter if the arrays
    ''' are read before Replace is pressed.
    ''' </summary>
    Public arrReplaceValues() As String = {String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, " ", String.Empty, String.Empty, String.Empty}
    ''' <summary>
    ''' Number of consecutive characters that make up one match for that index. This code only
    ''' changes indexes 8 to 10 (dash, underscore, space), and it takes the value from the length of
    ''' their quantity text boxes.
    ''' </summary>
    Public arrReplaceQty() As Integer = {1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1}
    ''' <summary>
    ''' Per-index on/off switch filled in by btnReplace_Click; square, round and curly brackets each
    ''' switch two adjacent indexes together.
    ''' </summary>
    Public arrReplaceTypesEnabled() As Boolean = {False, False, False, False, False, False, False, False, False, False, False}
    ''' <summary>
    ''' Which tag fields the replacements apply to, indexed 0 artist, 1 album, 2 title, 3 file name;
    ''' its length is independent of the eleven-entry arrays.
    ''' </summary>
    Public arrReplaceInEnabled() As Boolean = {False, False, False, False}
    'replce types are [, ], (,), {, }, #, %20, -, _, ' '
    'These values are translated from frmTrimming options
    Public booProceedWithReplace As Boolean = False
#End Region

#Region "Scalar Properties"
    ''' <summary>
    ''' The backing field is Public, so callers can set it directly or through IPodMode; either way
    ''' only Me_Load reads it, so a change made after loading has no effect.
    ''' </summary>
    Public m_booIPodMode As Boolean = False
    Public Property IPodMode() As Boolean
        Get
            Return m_booIPodMode
        End Get
        Set(ByVal Value As Boolean)
            m_booIPodMode = Value
        End Set
    End Property
#End Region

#Region "Events"

    ''' <summary>
    ''' Restores saved state first, then applies hover effects and visual styles, then applies iPod
    ''' mode.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' all the buzy work to load datas 
        loadPositionSizeandLastData()

        'iPodExpress stuff
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' IIf returns Object; the second argument is simply the inverse of AppState._autoSave.
        ControlHelpers.SetVisualStyleRecursive(Me, IIf(AppState._autoSave = True, False, True))

        If m_booIPodMode = True Then
            InFileNameCheckBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Runs on every close, whether the user pressed Replace or Cancel or closed the window, so the
    ''' options are kept even when no replacement ran. The slot numbers and value types here must
    ''' stay in step with loadPositionSizeandLastData; the file-name check box is not among them.
    ''' </summary>
    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'save position and size data
        My.Forms.frmMainForm.FilterSlotButton98.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton99.SetValue(Me.Left, True)
        My.Forms.frmMainForm.FilterSlotButton100.SetValue(InArtistCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton101.SetValue(InAlbumCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton102.SetValue(InTitleCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton103.SetValue(SquareBracketsCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton104.SetValue(RoundBracketsCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton105.SetValue(CurlyBracesCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton106.SetValue(SharpCharCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton107.SetValue(PercentTwentyCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton108.SetValue(DashesCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton109.SetValue(UnderscoresCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton110.SetValue(SpacesCheckBox.Checked, True)
        My.Forms.frmMainForm.FilterSlotButton111.SetValue(SquareBracketsWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton112.SetValue(RoundBracketsWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton113.SetValue(CurlyBracesWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton114.SetValue(SharpCharWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton115.SetValue(PercentTwentyWithTextBox.Text, True)
        ' Quantities are stored as the length of the repeated-character run, e.g. a Qty box
        ' holding '---' is saved as 3.
        My.Forms.frmMainForm.FilterSlotButton116.SetValue(DashQtyTextBox.Text.Length, True)
        My.Forms.frmMainForm.FilterSlotButton117.SetValue(UnderscoreQtyTextBox.Text.Length, True)
        My.Forms.frmMainForm.FilterSlotButton118.SetValue(SpaceQtyTextBox.Text.Length, True)
        My.Forms.frmMainForm.FilterSlotButton119.SetValue(DashWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton120.SetValue(UnderscoreWithTextBox.Text, True)
        My.Forms.frmMainForm.FilterSlotButton121.SetValue(SpaceWithTextBox.Text, True)
    End Sub


    ''' <summary>
    ''' Enter reaching the form's KeyPress takes the same path as the Replace button, so it also
    ''' fills the arrays and closes the form.
    ''' </summary>
    Private Sub Me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            btnReplace_Click(New Object, New System.EventArgs)
            e.Handled = True  'make sure system dosn't process enter key
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Tells the caller not to use the arrays; Me_Closing still saves the current options.
        booProceedWithReplace = False
        Me.Close()
    End Sub


#Region "Activation and Settings Events"

#Region "Text Boxes"
    ''' <summary>
    ''' Entering a replace-with box wipes it, placeholder included, so the user types a fresh value;
    ''' the matching Leave handler puts the placeholder back if the box is left empty.
    ''' </summary>
    Private Sub txtReplaceDashWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashWithTextBox.Enter
        'clear textbox
        DashWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtReplaceDashWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashWithTextBox.Leave

        'make sure textbox has textin it
        If DashWithTextBox.Text.Length = 0 Then
            ' 'nothing' is a placeholder that btnReplace_Click turns into an empty replacement, so
            ' typing the word itself also gives an empty replacement.
            DashWithTextBox.Text = "nothing"
        End If

    End Sub

    ''' <summary>
    ''' Same clear-on-enter, placeholder-on-leave pair as the dash box.
    ''' </summary>
    Private Sub txtReplaceUnderscoreWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderscoreWithTextBox.Enter
        'clear textbox
        UnderscoreWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtReplaceUnderscoreWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderscoreWithTextBox.Leave

        'make sure textbox has textin it
        If UnderscoreWithTextBox.Text.Length = 0 Then
            UnderscoreWithTextBox.Text = "nothing"
        End If

    End Sub

    ''' <summary>
    ''' Same pair for the space replacement box.
    ''' </summary>
    Private Sub txtReplaceSpaceWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpaceWithTextBox.Enter
        'clear textbox
        SpaceWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtReplaceSpaceWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpaceWithTextBox.Leave

        'make sure textbox has textin it
        If SpaceWithTextBox.Text.Length = 0 Then
            SpaceWithTextBox.Text = "nothing"
        End If

    End Sub

    Private Sub txtSquareBracketsReplaceWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquareBracketsWithTextBox.Enter
        'clear textbox
        SquareBracketsWithTextBox.Text = String.Empty
    End Sub
    ''' <summary>
    ''' Tests against String.Empty where the other Leave handlers test Length; both catch an empty
    ''' box.
    ''' </summary>
    Private Sub txtSquareBracketsReplaceWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquareBracketsWithTextBox.Leave

        'make sure textbox has textin it
        If SquareBracketsWithTextBox.Text = String.Empty Then
            SquareBracketsWithTextBox.Text = "nothing"
        End If

    End Sub

    Private Sub txtRoundBracketsReplaceWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundBracketsWithTextBox.Enter
        'clear textbox
        RoundBracketsWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtRoundBracketsReplaceWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundBracketsWithTextBox.Leave

        'make sure textbox has textin it
        If RoundBracketsWithTextBox.Text.Length = 0 Then
            RoundBracketsWithTextBox.Text = "nothing"
        End If

    End Sub


    Private Sub txtCurlyBracesReplaceWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurlyBracesWithTextBox.Enter
        'clear textbox
        CurlyBracesWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtCurlyBracesReplaceWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurlyBracesWithTextBox.Leave

        'make sure textbox has textin it
        If CurlyBracesWithTextBox.Text.Length = 0 Then
            CurlyBracesWithTextBox.Text = "nothing"
        End If

    End Sub

    Private Sub txtSharpCharReplaceWith_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SharpCharWithTextBox.Enter
        'clear textbox
        SharpCharWithTextBox.Text = String.Empty
    End Sub
    Private Sub txtSharpCharReplaceWith_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SharpCharWithTextBox.Leave

        'make sure textbox has textin it
        If SharpCharWithTextBox.Text.Length = 0 Then
            SharpCharWithTextBox.Text = "nothing"
        End If

    End Sub


    ''' <summary>
    ''' The box holds a run of dashes whose length is the quantity, e.g. '---' means 3. If the user
    ''' deletes everything, one dash is put back, so the count never drops below 1. Setting Text
    ''' raises TextChanged again; that second pass finds length 1 and does not refill.
    ''' </summary>
    Private Sub txtReplaceDashQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashQtyTextBox.TextChanged

        'make sure textbox has textin it
        If DashQtyTextBox.Text.Length = 0 Then
            DashQtyTextBox.Text = "-"
            ' Caret goes after the inserted dash, so further typing extends the run.
            DashQtyTextBox.SelectionStart = 1
        End If

        'change label to follow number in textbox for grammatical purposes
        DashesCheckBox.Text = CStr(DashQtyTextBox.Text.Length) & " - (Dash)"

    End Sub
    ''' <summary>
    ''' Same refill-and-relabel logic as the dash quantity, using underscores.
    ''' </summary>
    Private Sub txtReplaceUnderscoreQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderscoreQtyTextBox.TextChanged

        'make sure textbox has textin it
        If UnderscoreQtyTextBox.Text.Length = 0 Then
            UnderscoreQtyTextBox.Text = "_"
            UnderscoreQtyTextBox.SelectionStart = 1
        End If

        'change label to follow number in textbox for grammatical purposes
        UnderscoresCheckBox.Text = CStr(UnderscoreQtyTextBox.Text.Length) & " _ (Underscore)"

    End Sub
    ''' <summary>
    ''' Same logic with spaces; the run is invisible in the box, so the check box label is the only
    ''' visible count.
    ''' </summary>
    Private Sub txtReplaceSpaceQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpaceQtyTextBox.TextChanged

        'make sure textbox has textin it
        If SpaceQtyTextBox.Text.Length = 0 Then
            SpaceQtyTextBox.Text = " "
            SpaceQtyTextBox.SelectionStart = 1
        End If

        'change label to follow number in textbox for grammatical purposes
        SpacesCheckBox.Text = CStr(SpaceQtyTextBox.Text.Length) & " _ (Space)"

    End Sub
#End Region

#Region "Check Boxes"
    ''' <summary>
    ''' The quantity and replacement boxes can only be edited while the option is checked.
    ''' loadPositionSizeandLastData raises this handler when the restored Checked value differs from
    ''' the current one.
    ''' </summary>
    Private Sub DashChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashesCheckBox.CheckedChanged

        If DashesCheckBox.Checked = True Then
            DashWithTextBox.Enabled = True
            DashQtyTextBox.Enabled = True
        Else
            DashWithTextBox.Enabled = False
            DashQtyTextBox.Enabled = False
        End If

    End Sub
    Private Sub SpaceChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpacesCheckBox.CheckedChanged

        If SpacesCheckBox.Checked = True Then
            SpaceWithTextBox.Enabled = True
            SpaceQtyTextBox.Enabled = True
        Else
            SpaceWithTextBox.Enabled = False
            SpaceQtyTextBox.Enabled = False
        End If

    End Sub
    Private Sub UnderscoreChk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnderscoresCheckBox.CheckedChanged

        If UnderscoresCheckBox.Checked = True Then
            UnderscoreWithTextBox.Enabled = True
            UnderscoreQtyTextBox.Enabled = True
        Else
            UnderscoreWithTextBox.Enabled = False
            UnderscoreQtyTextBox.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Sharp and the three bracket options have no quantity box, so only the replacement box
    ''' follows the check box.
    ''' </summary>
    Private Sub chkReplaceSharpChar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SharpCharCheckBox.CheckedChanged

        If SharpCharCheckBox.Checked = True Then
            SharpCharWithTextBox.Enabled = True
        Else
            SharpCharWithTextBox.Enabled = False
        End If

    End Sub
    Private Sub chkReplaceCurlyBraces_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurlyBracesCheckBox.CheckedChanged

        If CurlyBracesCheckBox.Checked = True Then
            CurlyBracesWithTextBox.Enabled = True
        Else
            CurlyBracesWithTextBox.Enabled = False
        End If
    End Sub
    Private Sub chkReplacePercentTwenty_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PercentTwentyCheckBox.CheckedChanged

    End Sub
    Private Sub chkReplaceSquareBrackets_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquareBracketsCheckBox.CheckedChanged
        If SquareBracketsCheckBox.Checked = True Then
            SquareBracketsWithTextBox.Enabled = True
        Else
            SquareBracketsWithTextBox.Enabled = False
        End If
    End Sub
    Private Sub chkReplaceRoundBrackets_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoundBracketsCheckBox.CheckedChanged
        If RoundBracketsCheckBox.Checked = True Then
            RoundBracketsWithTextBox.Enabled = True
        Else
            RoundBracketsWithTextBox.Enabled = False
        End If
    End Sub
#End Region

#End Region

#End Region

#Region "Helper Functions"
    ''' <summary>
    ''' Reads back the slots written by Me_Closing. Each slot is read with a value of the same type
    ''' it was saved with: Integer for position and counts, Boolean for check boxes, String for
    ''' texts.
    ''' </summary>
    Private Sub loadPositionSizeandLastData()
        'Get Position Data
        Dim intTop As Integer = My.Forms.frmMainForm.FilterSlotButton98.GetValue(Nothing)
        Dim intLeft As Integer = My.Forms.frmMainForm.FilterSlotButton99.GetValue(Nothing)

        ' Both zero is taken as no saved position, e.g. on first use, and the form is centered; a
        ' form saved exactly at the top-left corner is also centered.
        If intTop = 0 AndAlso intLeft = 0 Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = intTop
            Me.Left = intLeft
        End If

        'restore last used Selections
        InArtistCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton100.GetValue(True)
        ' Field check boxes are read with True, and the character check boxes below with False.
        InAlbumCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton101.GetValue(True)
        InTitleCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton102.GetValue(True)
        SquareBracketsCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton103.GetValue(False)
        RoundBracketsCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton104.GetValue(False)
        CurlyBracesCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton105.GetValue(False)
        SharpCharCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton106.GetValue(False)
        PercentTwentyCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton107.GetValue(False)
        DashesCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton108.GetValue(False)
        UnderscoresCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton109.GetValue(False)
        SpacesCheckBox.Checked = My.Forms.frmMainForm.FilterSlotButton110.GetValue(False)

        ' An empty saved text is shown as the 'nothing' placeholder, matching what the Leave
        ' handlers do, so btnReplace_Click sees the same marker.
        SquareBracketsWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton111.GetValue(String.Empty)
        If SquareBracketsWithTextBox.Text.Length = 0 Then SquareBracketsWithTextBox.Text = "nothing"
        RoundBracketsWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton112.GetValue(String.Empty)
        If RoundBracketsWithTextBox.Text.Length = 0 Then RoundBracketsWithTextBox.Text = "nothing"
        CurlyBracesWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton113.GetValue(String.Empty)
        If CurlyBracesWithTextBox.Text.Length = 0 Then CurlyBracesWithTextBox.Text = "nothing"
        SharpCharWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton114.GetValue(String.Empty)
        If SharpCharWithTextBox.Text.Length = 0 Then SharpCharWithTextBox.Text = "nothing"
        PercentTwentyWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton115.GetValue(String.Empty)
        If PercentTwentyWithTextBox.Text.Length = 0 Then PercentTwentyWithTextBox.Text = "nothing"

        ' RepeatString gets the character and the saved count, and its result fills the Qty box.
        ' That raises the box's TextChanged handler, which refills an empty result with one
        ' character and updates the check box label.
        DashQtyTextBox.Text = SharedState.SharedInstance.RepeatString("-", My.Forms.frmMainForm.FilterSlotButton116.GetValue(0))
        UnderscoreQtyTextBox.Text = SharedState.SharedInstance.RepeatString("_", My.Forms.frmMainForm.FilterSlotButton117.GetValue(0))
        SpaceQtyTextBox.Text = SharedState.SharedInstance.RepeatString(" ", My.Forms.frmMainForm.FilterSlotButton118.GetValue(0))
        DashWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton119.GetValue(String.Empty)
        UnderscoreWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton120.GetValue(String.Empty)
        SpaceWithTextBox.Text = My.Forms.frmMainForm.FilterSlotButton121.GetValue(String.Empty)
    End Sub

    ''' <summary>
    ''' Copies the controls into the public arrays, then marks the run as accepted and closes. Every
    ''' index of arrReplaceInEnabled, arrReplaceTypesEnabled and arrReplaceValues is rewritten on
    ''' each call, so no earlier choice carries over into these three.
    ''' </summary>
    Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReplaceButton.Click
        If InArtistCheckBox.Checked = True Then
            arrReplaceInEnabled(0) = True
        Else
            arrReplaceInEnabled(0) = False
        End If
        If InAlbumCheckBox.Checked = True Then
            arrReplaceInEnabled(1) = True
        Else
            arrReplaceInEnabled(1) = False
        End If
        If InTitleCheckBox.Checked = True Then
            arrReplaceInEnabled(2) = True
        Else
            arrReplaceInEnabled(2) = False
        End If
        ' Still read in iPod mode; the disabled box then reports whatever Checked state it already
        ' had.
        If InFileNameCheckBox.Checked = True Then
            arrReplaceInEnabled(3) = True
        Else
            arrReplaceInEnabled(3) = False
        End If

        ' Opening and closing brackets share one check box and one replacement text, so both
        ' indexes get the same value, e.g. typing '_' stores '_' at indexes 0 and 1.
        If SquareBracketsCheckBox.Checked = True Then
            arrReplaceTypesEnabled(0) = True
            arrReplaceTypesEnabled(1) = True

            ' The placeholder is stored as String.Empty, not as the word itself.
            If SquareBracketsWithTextBox.Text <> "nothing" Then
                arrReplaceValues(0) = SquareBracketsWithTextBox.Text
                arrReplaceValues(1) = SquareBracketsWithTextBox.Text
            Else
                arrReplaceValues(0) = String.Empty
                arrReplaceValues(1) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(0) = False
            arrReplaceTypesEnabled(1) = False

            arrReplaceValues(0) = String.Empty
            arrReplaceValues(1) = String.Empty
        End If
        ' Round brackets fill indexes 2 and 3 in the same way.
        If RoundBracketsCheckBox.Checked = True Then
            arrReplaceTypesEnabled(2) = True
            arrReplaceTypesEnabled(3) = True

            If RoundBracketsWithTextBox.Text <> "nothing" Then
                arrReplaceValues(2) = RoundBracketsWithTextBox.Text
                arrReplaceValues(3) = RoundBracketsWithTextBox.Text
            Else
                arrReplaceValues(2) = String.Empty
                arrReplaceValues(3) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(2) = False
            arrReplaceTypesEnabled(3) = False

            arrReplaceValues(2) = String.Empty
            arrReplaceValues(3) = String.Empty
        End If
        ' Curly braces fill indexes 4 and 5 in the same way.
        If CurlyBracesCheckBox.Checked = True Then
            arrReplaceTypesEnabled(4) = True
            arrReplaceTypesEnabled(5) = True

            If CurlyBracesWithTextBox.Text <> "nothing" Then
                arrReplaceValues(4) = CurlyBracesWithTextBox.Text
                arrReplaceValues(5) = CurlyBracesWithTextBox.Text
            Else
                arrReplaceValues(4) = String.Empty
                arrReplaceValues(5) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(4) = False
            arrReplaceTypesEnabled(5) = False

            arrReplaceValues(4) = String.Empty
            arrReplaceValues(5) = String.Empty
        End If
        If SharpCharCheckBox.Checked = True Then
            arrReplaceTypesEnabled(6) = True

            If SharpCharWithTextBox.Text <> "nothing" Then
                arrReplaceValues(6) = SharpCharWithTextBox.Text
            Else
                arrReplaceValues(6) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(6) = False

            arrReplaceValues(6) = String.Empty
        End If

        ' Index 7 (%20) gets the text box value or String.Empty here, replacing its default single
        ' space.
        If PercentTwentyCheckBox.Checked = True Then
            arrReplaceTypesEnabled(7) = True

            If PercentTwentyWithTextBox.Text <> "nothing" Then
                arrReplaceValues(7) = PercentTwentyWithTextBox.Text
            Else
                arrReplaceValues(7) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(7) = False

            arrReplaceValues(7) = String.Empty
        End If


        ' Dash, underscore and space also carry a quantity. The quantity is the length of the Qty
        ' box, e.g. '--' stores 2 at arrReplaceQty(8), and it is set only when a replacement other
        ' than the placeholder is given.
        If DashesCheckBox.Checked = True Then
            arrReplaceTypesEnabled(8) = True

            If DashWithTextBox.Text <> "nothing" Then
                arrReplaceValues(8) = DashWithTextBox.Text
                arrReplaceQty(8) = DashQtyTextBox.Text.Length
            Else
                arrReplaceValues(8) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(8) = False

            arrReplaceValues(8) = String.Empty
            ' Unchecked dash resets its quantity to 1, the same as its starting value.
            arrReplaceQty(8) = 1
        End If
        ' Underscore uses index 9 and follows the dash rules.
        If UnderscoresCheckBox.Checked = True Then
            arrReplaceTypesEnabled(9) = True

            If UnderscoreWithTextBox.Text <> "nothing" Then
                arrReplaceValues(9) = UnderscoreWithTextBox.Text
                arrReplaceQty(9) = UnderscoreQtyTextBox.Text.Length
            Else
                arrReplaceValues(9) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(9) = False

            arrReplaceValues(9) = String.Empty
            arrReplaceQty(9) = 1
        End If
        ' Space uses index 10; its quantity comes from the length of the space run.
        If SpacesCheckBox.Checked = True Then
            arrReplaceTypesEnabled(10) = True
            If SpaceWithTextBox.Text <> "nothing" Then
                arrReplaceValues(10) = SpaceWithTextBox.Text
                arrReplaceQty(10) = SpaceQtyTextBox.Text.Length
            Else
                arrReplaceValues(10) = String.Empty
            End If
        Else
            arrReplaceTypesEnabled(10) = False
            arrReplaceValues(10) = String.Empty
            arrReplaceQty(10) = 0
        End If

        'save this data
        SaveDataOptions()

        ' Set only after every array has been filled, so a caller that sees True gets the full set
        ' of choices.
        booProceedWithReplace = True
        ' Closing raises Me_Closing, which saves the current control values to the slots.
        Me.Close()
    End Sub

    Private Sub SaveDataOptions()


    End Sub
#End Region

End Class
