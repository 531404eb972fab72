<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverRideTags
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OldTagValueTextBox = New System.Windows.Forms.TextBox
        Me.NewTagValueTextBox = New System.Windows.Forms.TextBox
        Me.OldTagValueLabel = New System.Windows.Forms.Label
        Me.NewTagValueLabel = New System.Windows.Forms.Label
        Me.SaveButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.ButtonsPanel = New System.Windows.Forms.Panel
        Me.CopyButton = New System.Windows.Forms.Button
        Me.PasteButton = New System.Windows.Forms.Button
        Me.MainPanel = New System.Windows.Forms.Panel
        Me.ButtonsPanel.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'OldTagValueTextBox
        '
        Me.OldTagValueTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OldTagValueTextBox.Location = New System.Drawing.Point(123, 9)
        Me.OldTagValueTextBox.Name = "txtOldTagValue"
        Me.OldTagValueTextBox.ReadOnly = True
        Me.OldTagValueTextBox.Size = New System.Drawing.Size(391, 22)
        Me.OldTagValueTextBox.TabIndex = 0
        '
        'NewTagValueTextBox
        '
        Me.NewTagValueTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewTagValueTextBox.Location = New System.Drawing.Point(123, 37)
        Me.NewTagValueTextBox.Name = "txtNewTagValue"
        Me.NewTagValueTextBox.Size = New System.Drawing.Size(391, 22)
        Me.NewTagValueTextBox.TabIndex = 0
        '
        'OldTagValueLabel
        '
        Me.OldTagValueLabel.AutoSize = True
        Me.OldTagValueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OldTagValueLabel.Location = New System.Drawing.Point(2, 12)
        Me.OldTagValueLabel.Name = "lblOldTagValue"
        Me.OldTagValueLabel.Size = New System.Drawing.Size(101, 16)
        Me.OldTagValueLabel.TabIndex = 2
        Me.OldTagValueLabel.Text = "Old Tag Value"
        '
        'NewTagValueLabel
        '
        Me.NewTagValueLabel.AutoSize = True
        Me.NewTagValueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewTagValueLabel.Location = New System.Drawing.Point(2, 40)
        Me.NewTagValueLabel.Name = "lblNewTagValue"
        Me.NewTagValueLabel.Size = New System.Drawing.Size(107, 16)
        Me.NewTagValueLabel.TabIndex = 3
        Me.NewTagValueLabel.Text = "New Tag Value"
        '
        'SaveButton
        '
        Me.SaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.SaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveButton.Location = New System.Drawing.Point(3, 3)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(88, 26)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Tag = ""
        Me.SaveButton.Text = "OK"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(109, 3)
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.Size = New System.Drawing.Size(88, 26)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Tag = ""
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'ButtonsPanel
        '
        Me.ButtonsPanel.Controls.Add(Me.SaveButton)
        Me.ButtonsPanel.Controls.Add(Me.CancelButton)
        Me.ButtonsPanel.Location = New System.Drawing.Point(191, 65)
        Me.ButtonsPanel.Name = "pnlButtons"
        Me.ButtonsPanel.Size = New System.Drawing.Size(200, 31)
        Me.ButtonsPanel.TabIndex = 2
        '
        'CopyButton
        '
        Me.CopyButton.BackColor = System.Drawing.SystemColors.Control
        Me.CopyButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CopyButton.Location = New System.Drawing.Point(3, 3)
        Me.CopyButton.Name = "btnCopy"
        Me.CopyButton.Size = New System.Drawing.Size(57, 26)
        Me.CopyButton.TabIndex = 0
        Me.CopyButton.Tag = ""
        Me.CopyButton.Text = "Copy"
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'PasteButton
        '
        Me.PasteButton.BackColor = System.Drawing.SystemColors.Control
        Me.PasteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasteButton.Location = New System.Drawing.Point(4, 35)
        Me.PasteButton.Name = "btnPaste"
        Me.PasteButton.Size = New System.Drawing.Size(56, 26)
        Me.PasteButton.TabIndex = 1
        Me.PasteButton.Tag = ""
        Me.PasteButton.Text = "Paste"
        Me.PasteButton.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.CopyButton)
        Me.MainPanel.Controls.Add(Me.PasteButton)
        Me.MainPanel.Location = New System.Drawing.Point(519, 2)
        Me.MainPanel.Name = "Panel1"
        Me.MainPanel.Size = New System.Drawing.Size(63, 62)
        Me.MainPanel.TabIndex = 3
        '
        'frmOverRideTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 103)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.ButtonsPanel)
        Me.Controls.Add(Me.NewTagValueLabel)
        Me.Controls.Add(Me.OldTagValueLabel)
        Me.Controls.Add(Me.NewTagValueTextBox)
        Me.Controls.Add(Me.OldTagValueTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmOverRideTags"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Selected Tags"
        Me.TopMost = True
        Me.ButtonsPanel.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OldTagValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NewTagValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OldTagValueLabel As System.Windows.Forms.Label
    Friend WithEvents NewTagValueLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ButtonsPanel As System.Windows.Forms.Panel
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
End Class
