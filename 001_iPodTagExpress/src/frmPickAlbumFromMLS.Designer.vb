<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPickAlbumFromMLS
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
        Me.txtArtist = New System.Windows.Forms.TextBox
        Me.txtAlbum = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lvAlbums = New System.Windows.Forms.ListView
        Me.colArtist = New System.Windows.Forms.ColumnHeader
        Me.colAlbum = New System.Windows.Forms.ColumnHeader
        Me.colReleaseDate = New System.Windows.Forms.ColumnHeader
        Me.colGenre = New System.Windows.Forms.ColumnHeader
        Me.lvTracks = New System.Windows.Forms.ListView
        Me.colTrackNumber = New System.Windows.Forms.ColumnHeader
        Me.colTrackTitle = New System.Windows.Forms.ColumnHeader
        Me.colTrackLength = New System.Windows.Forms.ColumnHeader
        Me.btnUseAlbum = New System.Windows.Forms.Button
        Me.btnUseTrack = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtArtist
        '
        Me.txtArtist.Location = New System.Drawing.Point(8, 8)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(200, 20)
        Me.txtArtist.TabIndex = 0
        '
        'txtAlbum
        '
        Me.txtAlbum.Location = New System.Drawing.Point(216, 8)
        Me.txtAlbum.Name = "txtAlbum"
        Me.txtAlbum.Size = New System.Drawing.Size(200, 20)
        Me.txtAlbum.TabIndex = 1
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(424, 6)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(88, 24)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Search"
        '
        'lvAlbums
        '
        Me.lvAlbums.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colArtist, Me.colAlbum, Me.colReleaseDate, Me.colGenre})
        Me.lvAlbums.FullRowSelect = True
        Me.lvAlbums.HideSelection = False
        Me.lvAlbums.Location = New System.Drawing.Point(8, 36)
        Me.lvAlbums.MultiSelect = False
        Me.lvAlbums.Name = "lvAlbums"
        Me.lvAlbums.Size = New System.Drawing.Size(504, 150)
        Me.lvAlbums.TabIndex = 3
        Me.lvAlbums.View = System.Windows.Forms.View.Details
        '
        'colArtist
        '
        Me.colArtist.Text = "Artist"
        Me.colArtist.Width = 150
        '
        'colAlbum
        '
        Me.colAlbum.Text = "Album"
        Me.colAlbum.Width = 180
        '
        'colReleaseDate
        '
        Me.colReleaseDate.Text = "Released"
        Me.colReleaseDate.Width = 80
        '
        'colGenre
        '
        Me.colGenre.Text = "Genre"
        Me.colGenre.Width = 80
        '
        'lvTracks
        '
        Me.lvTracks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTrackNumber, Me.colTrackTitle, Me.colTrackLength})
        Me.lvTracks.FullRowSelect = True
        Me.lvTracks.HideSelection = False
        Me.lvTracks.Location = New System.Drawing.Point(8, 192)
        Me.lvTracks.MultiSelect = False
        Me.lvTracks.Name = "lvTracks"
        Me.lvTracks.Size = New System.Drawing.Size(504, 150)
        Me.lvTracks.TabIndex = 4
        Me.lvTracks.View = System.Windows.Forms.View.Details
        '
        'colTrackNumber
        '
        Me.colTrackNumber.Text = "#"
        Me.colTrackNumber.Width = 40
        '
        'colTrackTitle
        '
        Me.colTrackTitle.Text = "Title"
        Me.colTrackTitle.Width = 360
        '
        'colTrackLength
        '
        Me.colTrackLength.Text = "Length"
        Me.colTrackLength.Width = 80
        '
        'btnUseAlbum
        '
        Me.btnUseAlbum.Enabled = False
        Me.btnUseAlbum.Location = New System.Drawing.Point(232, 350)
        Me.btnUseAlbum.Name = "btnUseAlbum"
        Me.btnUseAlbum.Size = New System.Drawing.Size(88, 24)
        Me.btnUseAlbum.TabIndex = 5
        Me.btnUseAlbum.Text = "Use Album"
        '
        'btnUseTrack
        '
        Me.btnUseTrack.Enabled = False
        Me.btnUseTrack.Location = New System.Drawing.Point(328, 350)
        Me.btnUseTrack.Name = "btnUseTrack"
        Me.btnUseTrack.Size = New System.Drawing.Size(88, 24)
        Me.btnUseTrack.TabIndex = 6
        Me.btnUseTrack.Text = "Use Track"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(424, 350)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 24)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 354)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(216, 20)
        Me.lblStatus.TabIndex = 8
        '
        'frmPickAlbumFromMLS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 382)
        Me.Controls.Add(Me.txtArtist)
        Me.Controls.Add(Me.txtAlbum)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lvAlbums)
        Me.Controls.Add(Me.lvTracks)
        Me.Controls.Add(Me.btnUseAlbum)
        Me.Controls.Add(Me.btnUseTrack)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmPickAlbumFromMLS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pick Album"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents txtAlbum As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lvAlbums As System.Windows.Forms.ListView
    Friend WithEvents colArtist As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlbum As System.Windows.Forms.ColumnHeader
    Friend WithEvents colReleaseDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colGenre As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvTracks As System.Windows.Forms.ListView
    Friend WithEvents colTrackNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTrackTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTrackLength As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnUseAlbum As System.Windows.Forms.Button
    Friend WithEvents btnUseTrack As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
