<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AudioPlayer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AudioPlayer))
        Me.lblPlayFileTrackTime = New System.Windows.Forms.Label
        Me.TimerAudioTrack = New System.Windows.Forms.Timer(Me.components)
        Me.XpProgressBar1 = New XpProgressBar
        Me.XpProgressBar2 = New XpProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblAudioPlaybackVolume = New System.Windows.Forms.Label
        Me.tbVolume = New System.Windows.Forms.TrackBar
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPlayTrack = New System.Windows.Forms.Button
        Me.btnPausePlayback = New System.Windows.Forms.Button
        Me.tbPlayFileSlider = New System.Windows.Forms.TrackBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTimePosition = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPlayFileSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPlayFileTrackTime
        '
        Me.lblPlayFileTrackTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPlayFileTrackTime.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblPlayFileTrackTime.Location = New System.Drawing.Point(43, 58)
        Me.lblPlayFileTrackTime.Name = "lblPlayFileTrackTime"
        Me.lblPlayFileTrackTime.Size = New System.Drawing.Size(36, 13)
        Me.lblPlayFileTrackTime.TabIndex = 26
        '
        'XpProgressBar1
        '
        Me.XpProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XpProgressBar1.SetBackColor(System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer)))
        Me.XpProgressBar1.SetGradientStartColor(System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer)))
        Me.XpProgressBar1.SetGradientEndColor(System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(10, Byte), Integer)))
        Me.XpProgressBar1.SetTextColor(System.Drawing.Color.Black)
        Me.XpProgressBar1.Location = New System.Drawing.Point(27, 8)
        Me.XpProgressBar1.Name = "XpProgressBar1"
        Me.XpProgressBar1.SetValue(0)
        Me.XpProgressBar1.SetMaximum(8192)
        Me.XpProgressBar1.SetMinimum(0)
        Me.XpProgressBar1.Size = New System.Drawing.Size(438, 18)
        Me.XpProgressBar1.SetBlockWidth(10)
        Me.XpProgressBar1.TabIndex = 33
        '
        'XpProgressBar2
        '
        Me.XpProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XpProgressBar2.SetBackColor(System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer)))
        Me.XpProgressBar2.SetGradientStartColor(System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(170, Byte), Integer)))
        Me.XpProgressBar2.SetGradientEndColor(System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(10, Byte), Integer)))
        Me.XpProgressBar2.SetTextColor(System.Drawing.Color.Black)
        Me.XpProgressBar2.Location = New System.Drawing.Point(27, 30)
        Me.XpProgressBar2.Name = "XpProgressBar2"
        Me.XpProgressBar2.SetValue(0)
        Me.XpProgressBar2.SetMaximum(8192)
        Me.XpProgressBar2.SetMinimum(0)
        Me.XpProgressBar2.Size = New System.Drawing.Size(438, 18)
        Me.XpProgressBar2.SetBlockWidth(10)
        Me.XpProgressBar2.TabIndex = 34
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblAudioPlaybackVolume)
        Me.Panel1.Controls.Add(Me.tbVolume)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnPlayTrack)
        Me.Panel1.Controls.Add(Me.btnPausePlayback)
        Me.Panel1.Location = New System.Drawing.Point(2, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 36)
        Me.Panel1.TabIndex = 1
        '
        'lblAudioPlaybackVolume
        '
        Me.lblAudioPlaybackVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAudioPlaybackVolume.AutoSize = True
        Me.lblAudioPlaybackVolume.ForeColor = System.Drawing.Color.Black
        Me.lblAudioPlaybackVolume.Location = New System.Drawing.Point(272, 11)
        Me.lblAudioPlaybackVolume.Name = "lblAudioPlaybackVolume"
        Me.lblAudioPlaybackVolume.Size = New System.Drawing.Size(42, 13)
        Me.lblAudioPlaybackVolume.TabIndex = 35
        Me.lblAudioPlaybackVolume.Text = "btnClose"
        '
        'tbVolume
        '
        Me.tbVolume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbVolume.AutoSize = False
        Me.tbVolume.LargeChange = 10
        Me.tbVolume.Location = New System.Drawing.Point(315, 9)
        Me.tbVolume.Maximum = 100
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.Size = New System.Drawing.Size(147, 20)
        Me.tbVolume.SmallChange = 5
        Me.tbVolume.TabIndex = 4
        Me.tbVolume.TickFrequency = 10
        Me.tbVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbVolume.Value = 50
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(181, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(73, 26)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPlayTrack
        '
        Me.btnPlayTrack.BackColor = System.Drawing.SystemColors.Control
        Me.btnPlayTrack.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayTrack.Location = New System.Drawing.Point(4, 5)
        Me.btnPlayTrack.Name = "btnPlayTrack"
        Me.btnPlayTrack.Size = New System.Drawing.Size(92, 26)
        Me.btnPlayTrack.TabIndex = 1
        Me.btnPlayTrack.Text = "4"
        Me.btnPlayTrack.UseVisualStyleBackColor = True
        '
        'btnPausePlayback
        '
        Me.btnPausePlayback.BackColor = System.Drawing.SystemColors.Control
        Me.btnPausePlayback.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPausePlayback.Location = New System.Drawing.Point(102, 5)
        Me.btnPausePlayback.Name = "btnPausePlayback"
        Me.btnPausePlayback.Size = New System.Drawing.Size(73, 26)
        Me.btnPausePlayback.TabIndex = 2
        Me.btnPausePlayback.Text = "4"
        Me.btnPausePlayback.UseVisualStyleBackColor = True
        '
        'tbPlayFileSlider
        '
        Me.tbPlayFileSlider.AutoSize = False
        Me.tbPlayFileSlider.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbPlayFileSlider.Location = New System.Drawing.Point(85, 54)
        Me.tbPlayFileSlider.Name = "tbPlayFileSlider"
        Me.tbPlayFileSlider.Size = New System.Drawing.Size(328, 20)
        Me.tbPlayFileSlider.TabIndex = 5
        Me.tbPlayFileSlider.TabStop = False
        Me.tbPlayFileSlider.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(6, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Ò"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = StringResolver.ResolveString(-1449050924)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "¸"
        '
        'lblTimePosition
        '
        Me.lblTimePosition.AutoSize = True
        Me.lblTimePosition.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblTimePosition.Location = New System.Drawing.Point(419, 56)
        Me.lblTimePosition.Name = "lblTimePosition"
        Me.lblTimePosition.Size = New System.Drawing.Size(43, 13)
        Me.lblTimePosition.TabIndex = 28
        Me.lblTimePosition.Text = "00:00:00"
        '
        'AudioPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(474, 116)
        Me.Controls.Add(Me.XpProgressBar2)
        Me.Controls.Add(Me.XpProgressBar1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTimePosition)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPlayFileTrackTime)
        Me.Controls.Add(Me.tbPlayFileSlider)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(490, 154)
        Me.MinimumSize = New System.Drawing.Size(490, 154)
        Me.Name = "AudioPlayer"
        Me.Tag = "fromformloadgsrstream"
        Me.Text = "Audio Player"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tbVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPlayFileSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPlayTrack As System.Windows.Forms.Button
    Friend WithEvents btnPausePlayback As System.Windows.Forms.Button
    Friend WithEvents tbPlayFileSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPlayFileTrackTime As System.Windows.Forms.Label
    Friend WithEvents lblTimePosition As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbVolume As System.Windows.Forms.TrackBar
    Friend WithEvents lblAudioPlaybackVolume As System.Windows.Forms.Label
    Friend WithEvents TimerAudioTrack As System.Windows.Forms.Timer
    Friend WithEvents XpProgressBar1 As XpProgressBar
    Friend WithEvents XpProgressBar2 As XpProgressBar
End Class
