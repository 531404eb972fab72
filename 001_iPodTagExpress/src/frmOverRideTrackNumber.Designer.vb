<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverRideTrackNumber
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
		Me.pnlButtons = New System.Windows.Forms.Panel
		Me.btnSave = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.txtNewTrackNumberValue = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.pnlButtons.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlButtons
		'
		Me.pnlButtons.Controls.Add(Me.btnSave)
		Me.pnlButtons.Controls.Add(Me.btnCancel)
		Me.pnlButtons.Location = New System.Drawing.Point(41, 43)
		Me.pnlButtons.Name = "pnlButtons"
		Me.pnlButtons.Size = New System.Drawing.Size(200, 31)
		Me.pnlButtons.TabIndex = 1
		'
		'btnSave
		'
		Me.btnSave.BackColor = System.Drawing.SystemColors.Control
		Me.btnSave.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnSave.Location = New System.Drawing.Point(3, 3)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(88, 26)
		Me.btnSave.TabIndex = 0
		Me.btnSave.Tag = String.Empty
		Me.btnSave.Text = "Save"
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
		Me.btnCancel.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnCancel.Location = New System.Drawing.Point(109, 3)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(88, 26)
		Me.btnCancel.TabIndex = 1
		Me.btnCancel.Tag = String.Empty
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'txtNewTrackNumberValue
		'
		Me.txtNewTrackNumberValue.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNewTrackNumberValue.Location = New System.Drawing.Point(154, 10)
		Me.txtNewTrackNumberValue.Name = "txtNewTrackNumberValue"
		Me.txtNewTrackNumberValue.Size = New System.Drawing.Size(39, 22)
		Me.txtNewTrackNumberValue.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("微软雅黑", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(67, 13)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(83, 16)
		Me.Label1.TabIndex = 24
		Me.Label1.Text = "Track number:"
		'
		'frmOverRideTrackNumber
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(284, 82)
		Me.Controls.Add(Me.pnlButtons)
		Me.Controls.Add(Me.txtNewTrackNumberValue)
		Me.Controls.Add(Me.Label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.KeyPreview = True
		Me.Name = "frmOverRideTrackNumber"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "New track number"
		Me.pnlButtons.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents pnlButtons As System.Windows.Forms.Panel
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents txtNewTrackNumberValue As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
