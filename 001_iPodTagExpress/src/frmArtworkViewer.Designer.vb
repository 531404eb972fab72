<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArtworkViewer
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ctxsArtworkViewerOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyArtworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveArtworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxsArtworkViewerOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.ContextMenuStrip = Me.ctxsArtworkViewerOptions
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 180)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'ctxsArtworkViewerOptions
        '
        Me.ctxsArtworkViewerOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyArtworkToolStripMenuItem, Me.SaveArtworkToolStripMenuItem})
        Me.ctxsArtworkViewerOptions.Name = "ctxsArtworkViewerOptions"
        Me.ctxsArtworkViewerOptions.Size = New System.Drawing.Size(148, 48)
        '
        'CopyArtworkToolStripMenuItem
        '
        Me.CopyArtworkToolStripMenuItem.Name = "CopyArtworkToolStripMenuItem"
        Me.CopyArtworkToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyArtworkToolStripMenuItem.Text = "Copy Artwork"
        '
        'SaveArtworkToolStripMenuItem
        '
        Me.SaveArtworkToolStripMenuItem.Name = "SaveArtworkToolStripMenuItem"
        Me.SaveArtworkToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveArtworkToolStripMenuItem.Text = "Save Artwork As"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "jpg"
        Me.SaveFileDialog1.Filter = "JPEG Images|*.jpg|Gif Files|*.gif|Bitmap Files|*.bmp|PNG Files|*.png"
        Me.SaveFileDialog1.Title = "Save As"
        '
        'frmArtworkViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(200, 181)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmArtworkViewer"
        Me.Text = "Artwork Viewer"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxsArtworkViewerOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ctxsArtworkViewerOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyArtworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveArtworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
