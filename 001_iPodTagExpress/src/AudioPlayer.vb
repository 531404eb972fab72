' A form that plays one audio file through the BASS library, with a seek slider, two level meters,
' a volume bar and a time label. On load it applies the stored volume and starts playback through
' the play button's handler. A timer then polls the channel to refresh the meters, slider and
' label, and frees the stream when the track ends. Every handler shares the single BassAudioStream
' handle, and the play button's caption doubles as the playback state: "4" when idle, "<<" after a
' start. On closing, playback is stopped and the file is deleted unless PreserveSourceFile is set.
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Aac


Public Class AudioPlayer
    ''' <summary>
    ''' Path of the file to play; it must be set before the form loads, because the load handler
    ''' uses it for the caption and for playback, and closing clears it.
    ''' </summary>
    Public m_strFileName As String
    Public BassIncomingMsgStream As Integer
    ' Incoming music track stream
    Public BassAudioStream As Integer
    ''' <summary>
    ''' When True the label shows remaining seconds instead of elapsed seconds; clicking the label
    ''' flips it.
    ''' </summary>
    Private m_bIsTimeDisplayMode As Boolean
    ''' <summary>
    ''' True while the seek slider is being dragged, so the timer stops overwriting the slider and
    ''' label until the mouse is released.
    ''' </summary>
    Private m_bIsSliding As Boolean
    ''' <summary>
    ''' Elapsed seconds as last read by the timer; the end of the track is detected when this
    ''' reaches m_iSliderTimeTotal.
    ''' </summary>
    Private m_iSliderTimeCurrent As Integer
    ''' <summary>
    ''' Whole-second track length, set by PlayAudioFile and also used as the slider maximum.
    ''' </summary>
    Private m_iSliderTimeTotal As Integer
    ''' <summary>
    ''' Set while the volume bar is scrolled and cleared on mouse up.
    ''' </summary>
    Private m_bAudioDragAndDropInUse As Boolean
    ''' <summary>
    ''' Backing flag for PreserveSourceFile; when False, the closing handler deletes the file.
    ''' </summary>
    Private m_bPreserveFileOnExit As Boolean
    Public Property PreserveSourceFile() As Boolean
        Get
            Return m_bPreserveFileOnExit
        End Get
        Set(ByVal value As Boolean)
            m_bPreserveFileOnExit = value
        End Set
    End Property
    ''' <summary>
    ''' The volume bar is set before playback starts, so PlayAudioFile applies the stored level
    ''' through setPlaybackVolume(tbVolume.Value); the play handler starts only when the caption
    ''' reads "4".
    ''' </summary>
    Private Sub FrmAudioPlayer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form load
        Me.Text = "Audio Player - " & SharedState.SharedInstance.GetTextAfterLastBackslash(Me.m_strFileName)
        ' Playback volume
        Me.tbVolume.Value = AppConfig.ViewOptions.Volume
        ' Play the track
        btnPlayTrack_Click(sender, e)
        ' Track time countdown
        TimerAudioTrack.Enabled = True
        ' Apply theme
        ControlHelpers.HookHoverEffects(Me, AppState._autoSave)
        ' The IIf inverts the flag, so visual styles are switched on exactly when
        ' AppState._autoSave is False.
        ControlHelpers.SetVisualStyleRecursive(Me, CBool(IIf(AppState._autoSave, False, True)))
    End Sub
    ''' <summary>
    ''' A "&lt;&lt;" caption means a start was issued, so the play handler is reused to stop and
    ''' free the stream before the file is deleted.
    ''' </summary>
    Private Sub FrmAudioPlayer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Make sure playback is stopped
        If (Me.btnPlayTrack.Text = "<<") Then
            btnPlayTrack_Click(sender, New EventArgs)
        End If
        Try
            ' Delete file
            If Not (Me.m_bPreserveFileOnExit) Then
                ' Kill raises if the file is missing or locked; the message is shown and the
                ' Finally block still clears the stored name.
                Kill(Me.m_strFileName)
            End If
        Catch ex As Exception
            ' Error
            MsgBox(ex.Message)
        Finally
            m_strFileName = String.Empty
        End Try
    End Sub
    ''' <summary>
    ''' Applied on every scroll step, so the level changes live while dragging.
    ''' </summary>
    Private Sub tbVolume_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVolume.Scroll
        ' Update volume level
        Me.m_bAudioDragAndDropInUse = True
        ' Change the volume level
        setPlaybackVolume(tbVolume.Value)
    End Sub
    Private Sub tbVolume_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbVolume.MouseUp
        ' Change the volume level
        setPlaybackVolume(tbVolume.Value)
        ' Update volume level
        Me.m_bAudioDragAndDropInUse = False
    End Sub
    ''' <summary>
    ''' While dragging, only the label follows the slider; the actual seek happens on MouseUp. Both
    ''' handlers do nothing while UpdateFlags.SkipUpdateCheck is False.
    ''' </summary>
    Private Sub tbPlayFileSlider_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPlayFileSlider.Scroll
        ' Make sure the track is playing
        If Not (UpdateFlags.SkipUpdateCheck) Then
            Exit Sub
        End If
        Me.m_bIsSliding = True
        ' Update the time on the play file
        Me.lblTimePosition.Text = SharedState.SharedInstance.FormatSecondsAsTime(Me.tbPlayFileSlider.Value, String.Empty)
    End Sub
    Private Sub tbPlayFileSlider_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbPlayFileSlider.MouseUp
        ' Make sure the track is playing
        If Not (UpdateFlags.SkipUpdateCheck) Then
            Exit Sub
        End If
        ' Update the time on the play file
        Dim loc As Single = Me.tbPlayFileSlider.Value
        ' The Single overload takes seconds, which matches the slider's units because its maximum
        ' is the track length in seconds.
        Bass.BASS_ChannelSetPosition(Me.BassAudioStream, loc)
        Dim active As BASSActive = Bass.BASS_ChannelIsActive(Me.BassAudioStream)
        ' A channel that had already stopped is restarted from the newly chosen position without
        ' rewinding.
        If (active = BASSActive.BASS_ACTIVE_STOPPED) Then
            Bass.BASS_ChannelPlay(Me.BassAudioStream, False)
        End If
        Me.m_bIsSliding = False
    End Sub
    Private Sub TimerAudioTrack_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerAudioTrack.Tick
        ' Current playback time
        Dim CurrentPlayTime As Long = 0
        ' Current playback state
        Dim active As BASSActive = Bass.BASS_ChannelIsActive(Me.BassAudioStream)
        ' A paused channel leaves meters, slider and label frozen at their last values.
        If (active = BASSActive.BASS_ACTIVE_PAUSED) Then
            Exit Sub
        End If
        ' Once the channel has stopped, the meters and slider are reset to zero. A track that ended
        ' before the end-of-track check below fired is freed here, and the caption set back to "4".
        If (active = BASSActive.BASS_ACTIVE_STOPPED) Then
            Me.XpProgressBar1.SetValue(0)
            Me.XpProgressBar2.SetValue(0)
            Me.tbPlayFileSlider.Value = 0
            Bass.BASS_StreamFree(Me.BassAudioStream)
            Me.btnPlayTrack.Text = "4"
            Exit Sub
        End If
        'Playing
        'Get the current level and split it into left and right channel
        Dim level As Integer = Bass.BASS_ChannelGetLevel(Me.BassAudioStream)
        ' The level packs one channel into each 16-bit word, each up to 32768; dividing by 4
        ' scales it to 0..8192, e.g. a high word of 20000 puts 5000 on the first meter.
        Me.XpProgressBar1.SetValue(CInt(Utils.HighWord(level) / 4))
        Me.XpProgressBar2.SetValue(CInt(Utils.LowWord(level) / 4))
        ' The byte position is converted to seconds and rounded by CInt, e.g. 61.5 s becomes 62.
        Dim pos As Long = Bass.BASS_ChannelGetPosition(Me.BassAudioStream)
        ' position in bytes
        Me.m_iSliderTimeCurrent = CInt(Bass.BASS_ChannelBytes2Seconds(Me.BassAudioStream, pos))
        ' the elapsed time length
        If Not (Me.m_bIsSliding) Then
            ' Set track-bar
            Me.tbPlayFileSlider.Value = Me.m_iSliderTimeCurrent
            ' Set play time
            Dim CurrentTime As Integer
            ' With a total of 200 and 50 elapsed, remaining mode shows 150 and elapsed mode shows
            ' 50.
            If (Me.m_bIsTimeDisplayMode) Then
                CurrentTime = Me.m_iSliderTimeTotal - Me.m_iSliderTimeCurrent
            Else
                CurrentTime = Me.m_iSliderTimeCurrent
            End If
            Me.lblTimePosition.Text = SharedState.SharedInstance.FormatSecondsAsTime(CurrentTime, String.Empty)
        End If
        ' Using >= also catches the case where rounding pushes the elapsed seconds past the
        ' rounded total.
        If (Me.m_iSliderTimeCurrent >= Me.m_iSliderTimeTotal) Then
            'The track has ended
            Try
                'Stop playback
                BassStreamStop(Me.BassAudioStream)
                'Free resources
                Bass.BASS_StreamFree(Me.BassAudioStream)
                ' Re-set the dialog
                Me.btnPlayTrack.Text = "4"
            Catch
                ' Ignore any errors
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Walks the whole control tree depth-first and sets UseVisualStyleBackColor on every Button,
    ''' nested ones included.
    ''' </summary>
    Private Sub SetThemeVisuals(ByVal parent As Control, ByVal blnEnable As Boolean)
        ' Reset any themed visuals
        For Each ctrl As Control In parent.Controls
            SetThemeVisuals(ctrl, blnEnable)
            If (TypeOf ctrl Is Button) Then
                DirectCast(ctrl, Button).UseVisualStyleBackColor = blnEnable
            End If
        Next ctrl
    End Sub
    ''' <summary>
    ''' Recursively attaches or detaches the hover handlers on every Button; each True call adds
    ''' another copy of the handlers, and each False call removes one.
    ''' </summary>
    Private Sub SetThemeColors(ByVal parent As Control, ByVal blnEnabled As Boolean)
        ' Enable theme visuals
        For Each ctrl As Control In parent.Controls
            SetThemeColors(ctrl, blnEnabled)
            If (TypeOf ctrl Is Button) Then
                If (blnEnabled) Then
                    AddHandler ctrl.MouseEnter, AddressOf btnMouseEnter
                    AddHandler ctrl.MouseLeave, AddressOf btnMouseExit
                Else
                    RemoveHandler ctrl.MouseEnter, AddressOf btnMouseEnter
                    RemoveHandler ctrl.MouseLeave, AddressOf btnMouseExit
                End If
            End If
        Next ctrl
    End Sub
    ''' <summary>
    ''' Hover colors: black text on AppState._foregroundColor.
    ''' </summary>
    Private Sub btnMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Set focused colors here
        Dim Ctrl As Control = DirectCast(sender, Control)
        Ctrl.ForeColor = System.Drawing.Color.Black
        Ctrl.BackColor = AppState._foregroundColor
        Ctrl = Nothing
    End Sub
    ''' <summary>
    ''' Restores the system default control colors.
    ''' </summary>
    Private Sub btnMouseExit(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Set de-focused colors here
        Dim Ctrl As Control = DirectCast(sender, Control)
        Ctrl.ForeColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.ControlText)
        Ctrl.BackColor = System.Drawing.Color.FromKnownColor(Drawing.KnownColor.Control)
        Ctrl = Nothing
    End Sub
    ''' <summary>
    ''' Late-bound access to sender.Text needs Option Strict off; a stopped or stalled channel is
    ''' left untouched.
    ''' </summary>
    Private Sub btnPausePlayback_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPausePlayback.Click
        ' Toggle playback state active/paused
        Dim active As BASSActive = Bass.BASS_ChannelIsActive(Me.BassAudioStream)
        If (active = BASSActive.BASS_ACTIVE_PLAYING) Then
            Bass.BASS_ChannelPause(Me.BassAudioStream)
            sender.Text = "c╗"
        ElseIf (active = BASSActive.BASS_ACTIVE_PAUSED) Then
            Bass.BASS_ChannelPlay(Me.BassAudioStream, False)
            sender.Text = "4"
        End If
    End Sub
    ''' <summary>
    ''' A "4" caption starts the file from the beginning. Any other caption stops and frees the
    ''' stream only if it is playing or paused; if the channel already stopped, the timer will
    ''' already have reset the caption to "4".
    ''' </summary>
    Private Sub btnPlayTrack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPlayTrack.Click
        If (Me.btnPlayTrack.Text = "4") Then
            ' Begin playback
            PlayAudioFile(Me.m_strFileName, 0)
            ' Set the text to the next operation
            Me.btnPlayTrack.Text = "<<"
        Else
            Dim acitve As BASSActive = Bass.BASS_ChannelIsActive(Me.BassAudioStream)
            If ((acitve = BASSActive.BASS_ACTIVE_PLAYING) Or (acitve = BASSActive.BASS_ACTIVE_PAUSED)) Then
                ' Stop plaback
                Bass.BASS_ChannelStop(BassAudioStream)
                Bass.BASS_StreamFree(BassAudioStream)
                ' Set the text to the next operation
                Me.btnPlayTrack.Text = "4"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Close raises FormClosing; the caption may still be "&lt;&lt;", but the reused play handler
    ''' then finds the channel inactive and does nothing further.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Stop audio playback
        Dim active As BASSActive = Bass.BASS_ChannelIsActive(Me.BassAudioStream)
        If ((active = BASSActive.BASS_ACTIVE_PLAYING) Or (active = BASSActive.BASS_ACTIVE_PAUSED)) Then
            Bass.BASS_ChannelStop(BassAudioStream)
            Bass.BASS_StreamFree(BassAudioStream)
        End If
        ' Close form
        Me.Close()
    End Sub
    ''' <summary>
    ''' The new mode shows up at the next timer tick, which rewrites the label.
    ''' </summary>
    Private Sub SwapTimeDisplayMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTimePosition.Click
        ' Toggle time mode for audio position
        If Not (Me.m_bIsTimeDisplayMode) Then
            Me.m_bIsTimeDisplayMode = True
        Else
            Me.m_bIsTimeDisplayMode = False
        End If
    End Sub
    ''' <summary>
    ''' Returns False when the flag gate is off or no stream could be created, otherwise True. Any
    ''' earlier stream is stopped and freed first, with errors ignored. The trailing segment of the
    ''' name is compared with two resolved strings, and the second match uses the AAC add-on with
    ''' its stereo flag.
    ''' </summary>
    Private Function PlayAudioFile(ByVal strFileName As String, ByVal iStartPosition As Integer) As Boolean
        Static dblLastPosition As Double = 0
        Dim iResult As Integer = 0
        ' Make sure the audio library is ready
        If Not (UpdateFlags.SkipUpdateCheck) Then
            Return False
        End If
        Try
            ' Stop any current playback
            BassStreamStop(Me.BassAudioStream)
            Bass.BASS_StreamFree(Me.BassAudioStream)
        Catch ex As Exception
        End Try
        Dim iFlags As Integer = 0
        ' Create the stream for the file type
        If (LCase(SharedState.SharedInstance.GetTrailingSegment(strFileName)) = StringResolver.ResolveString(-1449051100)) Then
            Me.BassAudioStream = Bass.BASS_StreamCreateFile(strFileName, 0, 0, BASSStream.BASS_DEFAULT)
        ElseIf (LCase(SharedState.SharedInstance.GetTrailingSegment(strFileName)) = StringResolver.ResolveString(-1449065360)) Then
            Me.BassAudioStream = BassAac.BASS_AAC_StreamCreateFile(strFileName, 0, 0, BASSStream.BASS_AAC_STEREO)
        Else
            Me.BassAudioStream = Bass.BASS_StreamCreateFile(strFileName, 0, 0, BASSStream.BASS_DEFAULT)
        End If
        ' In this call -1 and -101 leave the frequency and pan unchanged and set the volume to
        ' 100; setPlaybackVolume later replaces that with the slider's value.
        Bass.BASS_ChannelSetAttributes(Me.BassAudioStream, -1, 100, -101)
        If (Me.BassAudioStream = 0) Then
            Return False
        End If
        ' Track length
        Dim lngLength As Long = Bass.BASS_ChannelGetLength(Me.BassAudioStream)
        ' The byte length is rounded to whole seconds and used both as the end-of-track threshold
        ' and as the slider maximum.
        Me.m_iSliderTimeTotal = CInt(Bass.BASS_ChannelBytes2Seconds(Me.BassAudioStream, lngLength))
        Me.tbPlayFileSlider.Maximum = Me.m_iSliderTimeTotal
        Try
            ' Short tracks get one tick per second; longer ones get about 20 ticks, e.g. 300 s
            ' gives a frequency of 15.
            If (Me.tbPlayFileSlider.Maximum < 10) Then
                Me.tbPlayFileSlider.TickFrequency = 1
            Else
                Me.tbPlayFileSlider.TickFrequency = CInt(Me.tbPlayFileSlider.Maximum / 20)
            End If
        Catch ex As Exception
        End Try
        Me.lblPlayFileTrackTime.Text = SharedState.SharedInstance.FormatSecondsAsTime(CInt(Bass.BASS_ChannelBytes2Seconds(Me.BassAudioStream, lngLength)), String.Empty)
        setPlaybackVolume(Me.tbVolume.Value)
        ' Start playback
        If (iStartPosition > 0) Then
            Dim fPosition As Single = iStartPosition
            Bass.BASS_ChannelSetPosition(Me.BassAudioStream, fPosition)
            Bass.BASS_ChannelPlay(Me.BassAudioStream, False)
        Else
            Bass.BASS_ChannelPlay(Me.BassAudioStream, True)
        End If
        Return True
    End Function
    ''' <summary>
    ''' The level is written back to the configuration, so the next player opens at the same volume.
    ''' </summary>
    Private Sub setPlaybackVolume(ByVal iVolume As Integer)
        ' Store and apply the volume level
        AppConfig.ViewOptions.Volume = iVolume
        Bass.BASS_ChannelSetAttributes(Me.BassAudioStream, -1, AppConfig.ViewOptions.Volume, -101)
    End Sub
    ''' <summary>
    ''' The stop result is converted but not used; the stream is freed straight after stopping.
    ''' </summary>
    Public Sub BassStreamStop(ByVal strmAudioStream As Integer)
        Dim iResult As Integer = CInt(Bass.BASS_ChannelStop(strmAudioStream))
        Bass.BASS_StreamFree(strmAudioStream)
    End Sub
    ''' <summary>
    ''' Pauses any state other than stopped or paused, resumes a paused channel, and updates the
    ''' pause button's caption to match.
    ''' </summary>
    Private Function TogglePausePlayback() As Boolean
        Dim bResult As Boolean
        ' Toggle playback state active/paused
        Select Case Bass.BASS_ChannelIsActive(Me.BassAudioStream)
            Case BASSActive.BASS_ACTIVE_STOPPED
            Case BASSActive.BASS_ACTIVE_PAUSED
                Bass.BASS_ChannelPlay(Me.BassAudioStream, False)
                Me.btnPausePlayback.Text = "4"
            Case Else
                Bass.BASS_ChannelPause(Me.BassAudioStream)
                Me.btnPausePlayback.Text = "c╗"
        End Select
        Return bResult
    End Function
End Class
