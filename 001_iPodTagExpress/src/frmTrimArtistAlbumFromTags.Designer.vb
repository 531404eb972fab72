<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrimArtistAlbumFromTags
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkReplaceInFileName = New System.Windows.Forms.CheckBox()
        Me.chkReplaceInTitle = New System.Windows.Forms.CheckBox()
        Me.chkReplaceInAlbum = New System.Windows.Forms.CheckBox()
        Me.chkReplaceInArtist = New System.Windows.Forms.CheckBox()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnReplace = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.chkTrimAlbumFromArtist = New System.Windows.Forms.CheckBox()
        Me.chkTrimArtistFromAlbum = New System.Windows.Forms.CheckBox()
        Me.chkTrimAlbumFromTitle = New System.Windows.Forms.CheckBox()
        Me.chkTrimArtistFromTitle = New System.Windows.Forms.CheckBox()
        Me.chkTrimArtistFromFileName = New System.Windows.Forms.CheckBox()
        Me.chkTrimAlbumFromFileName = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkTrimExtra = New System.Windows.Forms.CheckBox()
        Me.pnlButtons.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(180, 16)
        Me.Label6.Name = StringResolver.ResolveString(-1449050890)
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = StringResolver.ResolveString(-1449008200)
        '
        'chkReplaceInFileName
        '
        Me.chkReplaceInFileName.AutoSize = True
        Me.chkReplaceInFileName.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReplaceInFileName.Location = New System.Drawing.Point(183, 113)
        Me.chkReplaceInFileName.Name = StringResolver.ResolveString(-1449044831)
        Me.chkReplaceInFileName.Size = New System.Drawing.Size(118, 20)
        Me.chkReplaceInFileName.TabIndex = 9
        Me.chkReplaceInFileName.Text = StringResolver.ResolveString(-1449008212)
        Me.chkReplaceInFileName.UseVisualStyleBackColor = True
        Me.chkReplaceInFileName.Visible = False
        '
        'chkReplaceInTitle
        '
        Me.chkReplaceInTitle.AutoSize = True
        Me.chkReplaceInTitle.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReplaceInTitle.Location = New System.Drawing.Point(183, 87)
        Me.chkReplaceInTitle.Name = StringResolver.ResolveString(-1449044876)
        Me.chkReplaceInTitle.Size = New System.Drawing.Size(82, 20)
        Me.chkReplaceInTitle.TabIndex = 6
        Me.chkReplaceInTitle.Text = StringResolver.ResolveString(-1449008231)
        Me.chkReplaceInTitle.UseVisualStyleBackColor = True
        '
        'chkReplaceInAlbum
        '
        Me.chkReplaceInAlbum.AutoSize = True
        Me.chkReplaceInAlbum.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReplaceInAlbum.Location = New System.Drawing.Point(183, 61)
        Me.chkReplaceInAlbum.Name = StringResolver.ResolveString(-1449044900)
        Me.chkReplaceInAlbum.Size = New System.Drawing.Size(94, 20)
        Me.chkReplaceInAlbum.TabIndex = 3
        Me.chkReplaceInAlbum.Text = StringResolver.ResolveString(-1449008266)
        Me.chkReplaceInAlbum.UseVisualStyleBackColor = True
        '
        'chkReplaceInArtist
        '
        Me.chkReplaceInArtist.AutoSize = True
        Me.chkReplaceInArtist.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReplaceInArtist.Location = New System.Drawing.Point(183, 35)
        Me.chkReplaceInArtist.Name = StringResolver.ResolveString(-1449044956)
        Me.chkReplaceInArtist.Size = New System.Drawing.Size(85, 20)
        Me.chkReplaceInArtist.TabIndex = 1
        Me.chkReplaceInArtist.Text = StringResolver.ResolveString(-1449008281)
        Me.chkReplaceInArtist.UseVisualStyleBackColor = True
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnReplace)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Location = New System.Drawing.Point(56, 155)
        Me.pnlButtons.Name = StringResolver.ResolveString(-1449052952)
        Me.pnlButtons.Size = New System.Drawing.Size(200, 31)
        Me.pnlButtons.TabIndex = 1
        '
        'btnReplace
        '
        Me.btnReplace.BackColor = System.Drawing.SystemColors.Control
        Me.btnReplace.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplace.Location = New System.Drawing.Point(3, 3)
        Me.btnReplace.Name = StringResolver.ResolveString(-1449044511)
        Me.btnReplace.Size = New System.Drawing.Size(88, 26)
        Me.btnReplace.TabIndex = 0
        Me.btnReplace.Tag = ""
        Me.btnReplace.Text = StringResolver.ResolveString(-1449044514)
        Me.btnReplace.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(109, 3)
        Me.btnCancel.Name = StringResolver.ResolveString(-1449053352)
        Me.btnCancel.Size = New System.Drawing.Size(88, 26)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = StringResolver.ResolveString(-1449065177)
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkTrimAlbumFromArtist
        '
        Me.chkTrimAlbumFromArtist.AutoSize = True
        Me.chkTrimAlbumFromArtist.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimAlbumFromArtist.Location = New System.Drawing.Point(11, 35)
        Me.chkTrimAlbumFromArtist.Name = StringResolver.ResolveString(-1449008299)
        Me.chkTrimAlbumFromArtist.Size = New System.Drawing.Size(65, 20)
        Me.chkTrimAlbumFromArtist.TabIndex = 0
        Me.chkTrimAlbumFromArtist.Text = StringResolver.ResolveString(-1449058189)
        Me.chkTrimAlbumFromArtist.UseVisualStyleBackColor = True
        '
        'chkTrimArtistFromAlbum
        '
        Me.chkTrimArtistFromAlbum.AutoSize = True
        Me.chkTrimArtistFromAlbum.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimArtistFromAlbum.Location = New System.Drawing.Point(11, 61)
        Me.chkTrimArtistFromAlbum.Name = StringResolver.ResolveString(-1449008330)
        Me.chkTrimArtistFromAlbum.Size = New System.Drawing.Size(56, 20)
        Me.chkTrimArtistFromAlbum.TabIndex = 2
        Me.chkTrimArtistFromAlbum.Text = StringResolver.ResolveString(-1449058162)
        Me.chkTrimArtistFromAlbum.UseVisualStyleBackColor = True
        '
        'chkTrimAlbumFromTitle
        '
        Me.chkTrimAlbumFromTitle.AutoSize = True
        Me.chkTrimAlbumFromTitle.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimAlbumFromTitle.Location = New System.Drawing.Point(73, 87)
        Me.chkTrimAlbumFromTitle.Name = StringResolver.ResolveString(-1449008341)
        Me.chkTrimAlbumFromTitle.Size = New System.Drawing.Size(65, 20)
        Me.chkTrimAlbumFromTitle.TabIndex = 5
        Me.chkTrimAlbumFromTitle.Text = StringResolver.ResolveString(-1449058189)
        Me.chkTrimAlbumFromTitle.UseVisualStyleBackColor = True
        '
        'chkTrimArtistFromTitle
        '
        Me.chkTrimArtistFromTitle.AutoSize = True
        Me.chkTrimArtistFromTitle.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimArtistFromTitle.Location = New System.Drawing.Point(11, 87)
        Me.chkTrimArtistFromTitle.Name = StringResolver.ResolveString(-1449008369)
        Me.chkTrimArtistFromTitle.Size = New System.Drawing.Size(56, 20)
        Me.chkTrimArtistFromTitle.TabIndex = 4
        Me.chkTrimArtistFromTitle.Text = StringResolver.ResolveString(-1449058162)
        Me.chkTrimArtistFromTitle.UseVisualStyleBackColor = True
        '
        'chkTrimArtistFromFileName
        '
        Me.chkTrimArtistFromFileName.AutoSize = True
        Me.chkTrimArtistFromFileName.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimArtistFromFileName.Location = New System.Drawing.Point(11, 113)
        Me.chkTrimArtistFromFileName.Name = StringResolver.ResolveString(-1449008928)
        Me.chkTrimArtistFromFileName.Size = New System.Drawing.Size(56, 20)
        Me.chkTrimArtistFromFileName.TabIndex = 7
        Me.chkTrimArtistFromFileName.Text = StringResolver.ResolveString(-1449058162)
        Me.chkTrimArtistFromFileName.UseVisualStyleBackColor = True
        Me.chkTrimArtistFromFileName.Visible = False
        '
        'chkTrimAlbumFromFileName
        '
        Me.chkTrimAlbumFromFileName.AutoSize = True
        Me.chkTrimAlbumFromFileName.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimAlbumFromFileName.Location = New System.Drawing.Point(73, 113)
        Me.chkTrimAlbumFromFileName.Name = StringResolver.ResolveString(-1449008960)
        Me.chkTrimAlbumFromFileName.Size = New System.Drawing.Size(65, 20)
        Me.chkTrimAlbumFromFileName.TabIndex = 8
        Me.chkTrimAlbumFromFileName.Text = StringResolver.ResolveString(-1449058189)
        Me.chkTrimAlbumFromFileName.UseVisualStyleBackColor = True
        Me.chkTrimAlbumFromFileName.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 16)
        Me.Label3.Name = StringResolver.ResolveString(-1449050909)
        Me.Label3.Size = New System.Drawing.Size(43, 16)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = StringResolver.ResolveString(-1449008989)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTrimExtra)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.chkReplaceInArtist)
        Me.GroupBox1.Controls.Add(Me.chkTrimArtistFromFileName)
        Me.GroupBox1.Controls.Add(Me.chkReplaceInAlbum)
        Me.GroupBox1.Controls.Add(Me.chkTrimAlbumFromFileName)
        Me.GroupBox1.Controls.Add(Me.chkReplaceInTitle)
        Me.GroupBox1.Controls.Add(Me.chkTrimArtistFromTitle)
        Me.GroupBox1.Controls.Add(Me.chkReplaceInFileName)
        Me.GroupBox1.Controls.Add(Me.chkTrimAlbumFromTitle)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.chkTrimArtistFromAlbum)
        Me.GroupBox1.Controls.Add(Me.chkTrimAlbumFromArtist)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox1.Name = StringResolver.ResolveString(-1449044665)
        Me.GroupBox1.Size = New System.Drawing.Size(306, 149)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chkTrimExtra
        '
        Me.chkTrimExtra.AutoSize = True
        Me.chkTrimExtra.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449055876), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrimExtra.Location = New System.Drawing.Point(56, 115)
        Me.chkTrimExtra.Name = StringResolver.ResolveString(-1449009001)
        Me.chkTrimExtra.Size = New System.Drawing.Size(196, 20)
        Me.chkTrimExtra.TabIndex = 10
        Me.chkTrimExtra.Text = StringResolver.ResolveString(-1449009022)
        Me.chkTrimExtra.UseVisualStyleBackColor = True
        '
        'frmTrimArtistAlbumFromTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 190)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = StringResolver.ResolveString(-1449009042)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringResolver.ResolveString(-1449009073)
        Me.TopMost = True
        Me.pnlButtons.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label6 As Label
    Friend WithEvents chkReplaceInFileName As CheckBox
    Friend WithEvents chkReplaceInTitle As CheckBox
    Friend WithEvents chkReplaceInAlbum As CheckBox
    Friend WithEvents chkReplaceInArtist As CheckBox
    Friend WithEvents pnlButtons As Panel
    Friend WithEvents btnReplace As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents chkTrimAlbumFromArtist As CheckBox
    Friend WithEvents chkTrimArtistFromAlbum As CheckBox
    Friend WithEvents chkTrimAlbumFromTitle As CheckBox
    Friend WithEvents chkTrimArtistFromTitle As CheckBox
    Friend WithEvents chkTrimArtistFromFileName As CheckBox
    Friend WithEvents chkTrimAlbumFromFileName As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chkTrimExtra As System.Windows.Forms.CheckBox
End Class
