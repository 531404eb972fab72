<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectFilesFromAddedFolder
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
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

    'Requird by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grdPnlHeader As GridPanelHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBeginCopy As System.Windows.Forms.Button
    Friend WithEvents ctxsFileOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiUnCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSortByTrackNum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMoveToTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMoveToBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkPrefSkipForm As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListViewTracksToCopy As TagListView
    Friend WithEvents colFullFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTagTrackNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents tsmiSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSelectNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPlayTrack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTipLoadFolderPreview As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectFilesFromAddedFolder))
        Me.ctxsFileOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPlayTrack = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSelectNone = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiUnCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSortByTrackNum = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMoveToTop = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMoveToBottom = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tsslStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ListViewTracksToCopy = New TagListView
        Me.colFullFileName = New System.Windows.Forms.ColumnHeader
        Me.colTagTrackNum = New System.Windows.Forms.ColumnHeader
        Me.grdPnlHeader = New GridPanelHeader
        Me.chkPrefSkipForm = New System.Windows.Forms.CheckBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnBeginCopy = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTipLoadFolderPreview = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctxsFileOptions.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.grdPnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctxsFileOptions
        '
        Me.ctxsFileOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPlayTrack, Me.tsmiSelectAll, Me.tsmiSelectNone, Me.tsmiCheck, Me.tsmiUnCheck, Me.tsmiSortByTrackNum, Me.tsmiMoveToTop, Me.tsmiMoveToBottom})
        Me.ctxsFileOptions.Name = "ctxEditTrack"
        Me.ctxsFileOptions.Size = New System.Drawing.Size(190, 180)
        '
        'tsmiPlayTrack
        '
        Me.tsmiPlayTrack.Name = "tsmiPlayTrack"
        Me.tsmiPlayTrack.Size = New System.Drawing.Size(189, 22)
        Me.tsmiPlayTrack.Text = "Play track"
        '
        'tsmiSelectAll
        '
        Me.tsmiSelectAll.Name = "tsmiSelectAll"
        Me.tsmiSelectAll.Size = New System.Drawing.Size(189, 22)
        Me.tsmiSelectAll.Text = "Check all"
        '
        'tsmiSelectNone
        '
        Me.tsmiSelectNone.Name = "tsmiSelectNone"
        Me.tsmiSelectNone.Size = New System.Drawing.Size(189, 22)
        Me.tsmiSelectNone.Text = "Uncheck all"
        '
        'tsmiCheck
        '
        Me.tsmiCheck.Name = "tsmiCheck"
        Me.tsmiCheck.Size = New System.Drawing.Size(189, 22)
        Me.tsmiCheck.Text = "Check"
        '
        'tsmiUnCheck
        '
        Me.tsmiUnCheck.Name = "tsmiUnCheck"
        Me.tsmiUnCheck.Size = New System.Drawing.Size(189, 22)
        Me.tsmiUnCheck.Text = "Uncheck"
        '
        'tsmiSortByTrackNum
        '
        Me.tsmiSortByTrackNum.Name = "tsmiSortByTrackNum"
        Me.tsmiSortByTrackNum.Size = New System.Drawing.Size(189, 22)
        Me.tsmiSortByTrackNum.Text = "Sort by track number"
        '
        'tsmiMoveToTop
        '
        Me.tsmiMoveToTop.Name = "tsmiMoveToTop"
        Me.tsmiMoveToTop.Size = New System.Drawing.Size(189, 22)
        Me.tsmiMoveToTop.Text = "Move to top"
        '
        'tsmiMoveToBottom
        '
        Me.tsmiMoveToBottom.Name = "tsmiMoveToBottom"
        Me.tsmiMoveToBottom.Size = New System.Drawing.Size(189, 22)
        Me.tsmiMoveToBottom.Text = "Move to bottom"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 306)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(934, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslStatus
        '
        Me.tsslStatus.Name = "tsslStatus"
        Me.tsslStatus.Size = New System.Drawing.Size(121, 17)
        Me.tsslStatus.Text = "ToolStripStatusLabel1"
        '
        'ListViewTracksToCopy
        '
        Me.ListViewTracksToCopy.AllowColumnReorder = True
        Me.ListViewTracksToCopy.AllowDrop = True
        Me.ListViewTracksToCopy.BackColor = System.Drawing.Color.Ivory
        Me.ListViewTracksToCopy.CheckBoxes = True
        Me.ListViewTracksToCopy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFullFileName, Me.colTagTrackNum})
        Me.ListViewTracksToCopy.ContextMenuStrip = Me.ctxsFileOptions
        Me.ListViewTracksToCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewTracksToCopy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewTracksToCopy.ForeColor = System.Drawing.Color.Black
        Me.ListViewTracksToCopy.FullRowSelect = True
        Me.ListViewTracksToCopy.GridLines = True
        Me.ListViewTracksToCopy.HideSelection = False
        Me.ListViewTracksToCopy.SetReordered(False)
        Me.ListViewTracksToCopy.Location = New System.Drawing.Point(0, 87)
        Me.ListViewTracksToCopy.Name = "ListViewTracksToCopy"
        Me.ListViewTracksToCopy.SetSuspended(False)
        Me.ListViewTracksToCopy.ShowGroups = False
        Me.ListViewTracksToCopy.Size = New System.Drawing.Size(934, 219)
        Me.ListViewTracksToCopy.TabIndex = 1
        Me.ListViewTracksToCopy.UseCompatibleStateImageBehavior = False
        Me.ListViewTracksToCopy.View = System.Windows.Forms.View.Details
        '
        'colFullFileName
        '
        Me.colFullFileName.Tag = "Top 100 - by Location"
        Me.colFullFileName.Text = "FullFileName"
        Me.colFullFileName.Width = 865
        '
        'colTagTrackNum
        '
        Me.colTagTrackNum.Tag = "Top 100 - by Plays"
        Me.colTagTrackNum.Text = "Track #"
        Me.colTagTrackNum.Width = 39
        '
        'grdPnlHeader
        '
        Me.grdPnlHeader.BackColor = System.Drawing.Color.Transparent
        Me.grdPnlHeader.SetText("")
        Me.grdPnlHeader.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlHeader.SetTextFont(New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlHeader.SetTextOffsetY(0)
        Me.grdPnlHeader.Controls.Add(Me.chkPrefSkipForm)
        Me.grdPnlHeader.Controls.Add(Me.btnCancel)
        Me.grdPnlHeader.Controls.Add(Me.btnBeginCopy)
        Me.grdPnlHeader.Controls.Add(Me.Label1)
        Me.grdPnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdPnlHeader.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlHeader.SetGradientAngle(30.0!)
        Me.grdPnlHeader.SetSuspendLayout(False)
        Me.grdPnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.grdPnlHeader.Name = "grdPnlHeader"
        Me.grdPnlHeader.Size = New System.Drawing.Size(934, 87)
        Me.grdPnlHeader.TabIndex = 0
        '
        'chkPrefSkipForm
        '
        Me.chkPrefSkipForm.AutoSize = True
        Me.chkPrefSkipForm.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefSkipForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPrefSkipForm.Location = New System.Drawing.Point(259, 57)
        Me.chkPrefSkipForm.Name = "chkPrefSkipForm"
        Me.chkPrefSkipForm.Size = New System.Drawing.Size(584, 20)
        Me.chkPrefSkipForm.TabIndex = 2
        Me.chkPrefSkipForm.Text = "Skip this form when adding lots of files (go directly to copy confirmation)"
        Me.chkPrefSkipForm.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(6, 54)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(115, 26)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Tag = ""
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBeginCopy
        '
        Me.btnBeginCopy.BackColor = System.Drawing.SystemColors.Control
        Me.btnBeginCopy.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBeginCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBeginCopy.Location = New System.Drawing.Point(127, 54)
        Me.btnBeginCopy.Name = "btnBeginCopy"
        Me.btnBeginCopy.Size = New System.Drawing.Size(115, 26)
        Me.btnBeginCopy.TabIndex = 1
        Me.btnBeginCopy.Tag = ""
        Me.btnBeginCopy.Text = "Begin Adding"
        Me.btnBeginCopy.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(741, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "This form allows you to select the exact songs you want to copy from your folder."
        '
        'frmSelectFilesFromAddedFolder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 328)
        Me.Controls.Add(Me.ListViewTracksToCopy)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.grdPnlHeader)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectFilesFromAddedFolder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSelectFilesFromAddedFolder"
        Me.ctxsFileOptions.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.grdPnlHeader.ResumeLayout(False)
        Me.grdPnlHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
