<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class _frmProgress
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only designer components are released here, and only when disposing; the base call runs
        ' on both paths.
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
        Me.ProgressGroup = New System.Windows.Forms.GroupBox
        Me.CancelButton = New System.Windows.Forms.Button
        Me.ProgressIndicator = New System.Windows.Forms.ProgressBar
        Me.MessageLabel = New System.Windows.Forms.Label
        Me.ProgressGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.CancelButton)
        Me.ProgressGroup.Controls.Add(Me.ProgressIndicator)
        Me.ProgressGroup.Controls.Add(Me.MessageLabel)
        Me.ProgressGroup.Location = New System.Drawing.Point(-1, -2)
        Me.ProgressGroup.Name = StringResolver.ResolveString(-1449053909)
        Me.ProgressGroup.Size = New System.Drawing.Size(406, 114)
        Me.ProgressGroup.TabIndex = 0
        Me.ProgressGroup.TabStop = False
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.Silver
        Me.CancelButton.Font = New System.Drawing.Font(StringResolver.ResolveString(-1449052611), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(160, 78)
        Me.CancelButton.Name = StringResolver.ResolveString(-1449053927)
        Me.CancelButton.Size = New System.Drawing.Size(85, 24)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = StringResolver.ResolveString(-1449065177)
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'ProgressIndicator
        '
        Me.ProgressIndicator.Location = New System.Drawing.Point(13, 40)
        Me.ProgressIndicator.Name = StringResolver.ResolveString(-1449050383)
        Me.ProgressIndicator.Size = New System.Drawing.Size(380, 23)
        Me.ProgressIndicator.TabIndex = 1
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(13, 11)
        Me.MessageLabel.Name = StringResolver.ResolveString(-1449050409)
        Me.MessageLabel.Size = New System.Drawing.Size(380, 24)
        Me.MessageLabel.TabIndex = 0
        Me.MessageLabel.Text = StringResolver.ResolveString(-1449050420)
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_frmProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 112)
        Me.Controls.Add(Me.ProgressGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = StringResolver.ResolveString(-1449050457)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringResolver.ResolveString(-1449050475)
        Me.ProgressGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Shadows hides the inherited Form.CancelButton property, so assigning this field does not
    ''' make Esc click the button.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ProgressIndicator As System.Windows.Forms.ProgressBar
End Class
