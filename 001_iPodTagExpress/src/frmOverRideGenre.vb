''' <summary>
''' A dialog that lets the user replace a track's genre by picking or typing one from a fixed,
''' alphabetized list of genre names. The caller sets strOldTagValue before showing the form. Load
''' then fills the combo box, shows the old value in txtGenre and restores the last window position
''' kept on the main form. Saving, by button or Enter key, copies the combo text into strNewTagValue
''' and sets booActionSave before closing; Cancel closes with booActionSave still False, so the
''' caller can tell the two apart after the form closes. Every close writes the current Top and Left
''' back for the next opening.
''' </summary>
Public Class frmOverRideGenre
    ''' <summary>
    ''' Both arrays have 256 slots (indexes 0 to 255). Only 0 to 147 are filled, and the rest stay
    ''' Nothing.
    ''' </summary>
    Private strGenre(255) As String
    Private strSortedGenre(255) As String
    Public strOldTagValue As String = String.Empty
    Public strNewTagValue As String = String.Empty
    Public booActionSave As Boolean = False

    ''' <summary>
    ''' Fills strGenre by fixed index, then copies it into strSortedGenre and sorts the copy.
    ''' strGenre keeps its index-to-name order, while the sorted copy is what the combo box shows.
    ''' </summary>
    Private Sub PopulateGenre()
        strGenre(0) = "Blues"
        strGenre(1) = "Classic Rock"
        strGenre(2) = "Country"
        strGenre(3) = "Dance"
        strGenre(4) = "Disco"
        strGenre(5) = "Funk"
        strGenre(6) = "Grunge"
        strGenre(7) = "Hip-Hop"
        strGenre(8) = "Jazz"
        strGenre(9) = "Metal"
        strGenre(10) = "New Age"
        strGenre(11) = "Oldies"
        strGenre(12) = "Other"
        strGenre(13) = "Pop"
        strGenre(14) = "R&B"
        strGenre(15) = "Rap"
        strGenre(16) = "Reggae"
        strGenre(17) = "Rock"
        strGenre(18) = "Techno"
        strGenre(19) = "Industrial"
        strGenre(20) = "Alternative"
        strGenre(21) = "Ska"
        strGenre(22) = "Death Metal"
        strGenre(23) = "Pranks"
        strGenre(24) = "Soundtrack"
        strGenre(25) = "Euro-Techno"
        strGenre(26) = "Ambient"
        strGenre(27) = "Trip-Hop"
        strGenre(28) = "Vocal"
        strGenre(29) = "Jazz Funk"
        strGenre(30) = "Fusion"
        strGenre(31) = "Trance"
        strGenre(32) = "Classical"
        strGenre(33) = "Instrumental"
        strGenre(34) = "Acid"
        strGenre(35) = "House"
        strGenre(36) = "Game"
        strGenre(37) = "Sound Clip"
        strGenre(38) = "Gospel"
        strGenre(39) = "Noise"
        strGenre(40) = "AlternRock"
        strGenre(41) = "Bass"
        strGenre(42) = "Soul"
        strGenre(43) = "Punk"
        strGenre(44) = "Space"
        strGenre(45) = "Meditative"
        strGenre(46) = "Instrumental Pop"
        strGenre(47) = "Instrumental Rock"
        strGenre(48) = "Ethnic"
        strGenre(49) = "Gothic"
        strGenre(50) = "Darkwave"
        strGenre(51) = "Techno-Industrial"
        strGenre(52) = "Electronic"
        strGenre(53) = "Pop-Folk"
        strGenre(54) = "Eurodance"
        strGenre(55) = "Dream"
        strGenre(56) = "Southern Rock"
        strGenre(57) = "Comedy"
        strGenre(58) = "Cult"
        strGenre(59) = "Gangsta"
        strGenre(60) = "Top 40"
        strGenre(61) = "Christian Rap"
        strGenre(62) = "Pop/Funk"
        strGenre(63) = "Jungle"
        strGenre(64) = "Native American"
        strGenre(65) = "Cabaret"
        strGenre(66) = "New Wave"
        strGenre(67) = "Psychadelic"
        strGenre(68) = "Rave"
        strGenre(69) = "Showtunes"
        strGenre(70) = "Trailer"
        strGenre(71) = "Lo-Fi"
        strGenre(72) = "Tribal"
        strGenre(73) = "Acid Punk"
        strGenre(74) = "Acid Jazz"
        strGenre(75) = "Polka"
        strGenre(76) = "Retro"
        strGenre(77) = "Musical"
        strGenre(78) = "Rock n' Roll"
        strGenre(79) = "Hard Rock"
        strGenre(80) = "Folk"
        strGenre(81) = "Folk-Rock"
        strGenre(82) = "National Folk"
        strGenre(83) = "Swing"
        strGenre(84) = "Fusion"
        strGenre(85) = "BeBob"
        strGenre(86) = "Latin"
        strGenre(87) = "Revival"
        strGenre(88) = "Celtic"
        strGenre(89) = "Bluegrass"
        strGenre(90) = "Avantgarde"
        strGenre(91) = "Gothic Rock"
        strGenre(92) = "Progressive"
        strGenre(93) = "Psychedelic"
        strGenre(94) = "Symphonic"
        strGenre(95) = "Slow Rock"
        strGenre(96) = "Big Band"
        strGenre(97) = "Chorus"
        strGenre(98) = "Easy Listening"
        strGenre(99) = "Acoustic"
        strGenre(100) = "Humour"
        strGenre(101) = "Speech"
        strGenre(102) = "Chanson"
        strGenre(103) = "Opera"
        strGenre(104) = "Chamber Music"
        strGenre(105) = "Sonata"
        strGenre(106) = "Symphony"
        strGenre(107) = "Booty Brass"
        strGenre(108) = "Primus"
        strGenre(109) = "Porn Groove"
        strGenre(110) = "Satire"
        strGenre(111) = "Slow Jam"
        strGenre(112) = "Club"
        strGenre(113) = "Tango"
        strGenre(114) = "Samba"
        strGenre(115) = "Folklore"
        strGenre(116) = "Ballad"
        strGenre(117) = "Power Ballad"
        strGenre(118) = "Rhythmic Soul"
        strGenre(119) = "Freestyle"
        strGenre(120) = "Duet"
        strGenre(121) = "Punk Rock"
        strGenre(122) = "Drum Solo"
        strGenre(123) = "Acapella"
        strGenre(124) = "Euro-House"
        strGenre(125) = "Dance Hall"
        strGenre(126) = "Goa"
        strGenre(127) = "Drum & Bass"
        strGenre(128) = "Club-House"
        strGenre(129) = "Hardcore"
        strGenre(130) = "Terror"
        strGenre(131) = "Indie"
        strGenre(132) = "BritPop"
        strGenre(133) = "Negerpunk"
        strGenre(134) = "Polsk Punk"
        strGenre(135) = "Beat"
        strGenre(136) = "Christian Gangsta Rap"
        strGenre(137) = "Heavy Metal"
        strGenre(138) = "Black Metal"
        strGenre(139) = "Crossover"
        strGenre(140) = "Contemporary Christian"
        strGenre(141) = "Christian Rock"
        strGenre(142) = "Merengue"
        strGenre(143) = "Salsa"
        strGenre(144) = "Thrash Metal"
        strGenre(145) = "Anime"
        strGenre(146) = "JPop"
        strGenre(147) = "SynthPop"


        ' Nothing slots are skipped when copying, so indexes 148 to 255 of strSortedGenre also
        ' stay Nothing before the sort.
        Dim intCounter As Integer = 0
        For intCounter = 0 To strGenre.Length - 1
            If strGenre(intCounter) <> vbNullString Then
                strSortedGenre(intCounter) = strGenre(intCounter)
            End If

        Next

        ' The default string sort places Nothing before any name. After sorting, the 108 empty
        ' slots (256 minus 148) sit at the front and the 148 names follow in order, which is why
        ' the Load loop has to skip empty entries.
        Array.Sort(strSortedGenre)

    End Sub

    Private Sub frmOverRideGenre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HandleStartUpPosition()
        Me.Text = "Override Genre"
        ' Focus starts in the combo box so the user can type a genre straight away.
        Me.ActiveControl = cboOverRideGenre

        PopulateGenre()
        Dim intAdd As Integer = 0
        ' Only non-Nothing entries become items, giving the sorted names without the empty slots
        ' the sort moved to the front.
        For intAdd = 0 To strSortedGenre.Length - 1
            If strSortedGenre(intAdd) <> vbNullString Then
                cboOverRideGenre.Items.Add(strSortedGenre(intAdd))
            End If
        Next
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' The IIf yields the opposite of AppState._autoSave, so visual styles are turned on only
        ' when auto-save is off.
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))
        ' The incoming value is only displayed here; saving reads the combo box, not txtGenre.
        txtGenre.Text = strOldTagValue

    End Sub

    ''' <summary>
    ''' Position is saved on every close, whether by Save, Cancel or the window frame. It is stored
    ''' as two values on main-form controls that HandleStartUpPosition reads back, with
    ''' FilterSlotButton66 holding Top and FilterSlotButton67 holding Left.
    ''' </summary>
    Private Sub frmOverRideGenre_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        My.Forms.frmMainForm.FilterSlotButton66.SetValue(Me.Top, True)
        My.Forms.frmMainForm.FilterSlotButton67.SetValue(Me.Left, True)
    End Sub

    ''' <summary>
    ''' Example: on the first opening both stored values are 0, so the form is centered on screen.
    ''' If it was last closed at Top 120, Left 300, the next opening puts it at exactly that spot.
    ''' </summary>
    Private Sub HandleStartUpPosition()
        Dim IntVal1 As Integer = My.Forms.frmMainForm.FilterSlotButton66.GetValue(Nothing)
        Dim IntVal2 As Integer = My.Forms.frmMainForm.FilterSlotButton67.GetValue(Nothing)
        If IntVal1 = 0 And IntVal2 = 0 Then
            Me.StartPosition = FormStartPosition.CenterScreen
        Else
            Me.Top = IntVal1
            Me.Left = IntVal2
        End If
    End Sub


    ''' <summary>
    ''' Enter (character 13) acts like the Save button, and marking the key handled keeps it from
    ''' being processed further. The sender passed to btnSave_Click is a plain new Object, which
    ''' that handler does not use.
    ''' </summary>
    Private Sub frmOverRideGenre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(13) Then
            btnSave_Click(New Object, New System.EventArgs)
            e.Handled = True
        End If
    End Sub

    Private Sub cboOverRideGenre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOverRideGenre.TextChanged
        ' Only an exact ComboBox type name passes this check, so a class derived from ComboBox
        ' would not get the auto-complete call.
        If sender.GetType.Name = "ComboBox" Then
            SharedState.SharedInstance.AutoCompleteComboBox(sender)
        End If
    End Sub

    Private Sub cboOverRideGenre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        txtGenre.Text = cboOverRideGenre.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The combo text may be a typed value that is not in the list. It is stored as is,
        ' including an empty string.
        strNewTagValue = cboOverRideGenre.Text
        ' This flag is the only signal of a save; closing by Cancel or the window frame leaves it
        ' False.
        booActionSave = True
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, visiting children before checking the parent. It sets
    ''' UseVisualStyleBackColor on every Button at any nesting level.
    ''' </summary>
    Private Sub PerformButtonLayout(ByVal topControl As Control, ByVal enable As Boolean)
        For Each ctl As Control In topControl.Controls
            PerformButtonLayout(ctl, enable)
            If TypeOf ctl Is Button Then
                CType(ctl, Button).UseVisualStyleBackColor = enable
            End If
        Next ctl
    End Sub

    ''' <summary>
    ''' Uses the same recursive walk to add or remove the hover handlers on each Button. Handlers
    ''' are not checked for duplicates, so enabling twice attaches them twice, and one disable call
    ''' removes only one pair.
    ''' </summary>
    Private Sub ChangeMouseSetting(ByVal topControl As Control, ByVal enable As Boolean)
        For Each ctl As Control In topControl.Controls
            ChangeMouseSetting(ctl, enable)
            If TypeOf ctl Is Button Then
                If enable = True Then
                    AddHandler ctl.MouseEnter, AddressOf FlatButtonEnter
                    AddHandler ctl.MouseLeave, AddressOf FlatButtonLeave
                Else
                    RemoveHandler ctl.MouseEnter, AddressOf FlatButtonEnter
                    RemoveHandler ctl.MouseLeave, AddressOf FlatButtonLeave
                End If
            End If
        Next ctl
    End Sub

    Private Sub FlatButtonEnter(ByVal sender As Object, ByVal e As EventArgs)

        Dim ctl As Control
        ' sender is converted implicitly to Control, so this handler must only be attached to
        ' controls; any other type would raise an invalid cast.
        ctl = sender
        ctl.ForeColor = System.Drawing.Color.Black
        ' On hover, the text turns black on the application's chosen foreground color.
        ctl.BackColor = AppState._foregroundColor
        ctl = Nothing
    End Sub

    Private Sub FlatButtonLeave(ByVal sender As Object, ByVal e As EventArgs)

        Dim ctl As Control
        ctl = sender
        ' On leave, the standard system colors are restored rather than whatever colors the button
        ' had before the mouse entered.
        ctl.ForeColor = System.Drawing.SystemColors.ControlText
        ctl.BackColor = System.Drawing.SystemColors.Control
        ctl = Nothing
    End Sub
End Class
