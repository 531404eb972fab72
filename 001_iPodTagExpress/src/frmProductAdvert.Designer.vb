<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmProductAdvert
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
        Me.RegistrationPanel = New GradientPanel
        Me.LearnMoreButton = New System.Windows.Forms.Button
        Me.FinishButton = New System.Windows.Forms.Button
        Me.ProductAdvertLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.RegistrationPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdPnlRegistration
        '
        Me.RegistrationPanel.SetText(String.Empty)
        Me.RegistrationPanel.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.RegistrationPanel.SetTextFont(New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.RegistrationPanel.SetTextOffsetY(-60)
        Me.RegistrationPanel.Controls.Add(Me.LearnMoreButton)
        Me.RegistrationPanel.Controls.Add(Me.FinishButton)
        Me.RegistrationPanel.Controls.Add(Me.ProductAdvertLabel)
        Me.RegistrationPanel.Controls.Add(Me.TitleLabel)
        Me.RegistrationPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RegistrationPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.RegistrationPanel.SetGradientAngle(270.0!)
        Me.RegistrationPanel.SetSuspendLayout(False)
        Me.RegistrationPanel.Location = New System.Drawing.Point(0, 0)
        Me.RegistrationPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.RegistrationPanel.Name = "grdPnlRegistration"
        Me.RegistrationPanel.Size = New System.Drawing.Size(764, 367)
        Me.RegistrationPanel.TabIndex = 6
        '
        'btnRegistrationLearnMore
        '
        Me.LearnMoreButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LearnMoreButton.Location = New System.Drawing.Point(515, 325)
        Me.LearnMoreButton.Name = "btnRegistrationLearnMore"
        Me.LearnMoreButton.Size = New System.Drawing.Size(116, 32)
        Me.LearnMoreButton.TabIndex = 0
        Me.LearnMoreButton.Text = "Learn &More..."
        Me.LearnMoreButton.UseVisualStyleBackColor = True
        '
        'btnRegistrationFinish
        '
        Me.FinishButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FinishButton.Location = New System.Drawing.Point(637, 325)
        Me.FinishButton.Name = "btnRegistrationFinish"
        Me.FinishButton.Size = New System.Drawing.Size(116, 32)
        Me.FinishButton.TabIndex = 1
        Me.FinishButton.Text = "&Continue"
        Me.FinishButton.UseVisualStyleBackColor = True
        '
        'lblProductAdvertMsg
        '
        Me.ProductAdvertLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProductAdvertLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductAdvertLabel.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.ProductAdvertLabel.Location = New System.Drawing.Point(28, 56)
        Me.ProductAdvertLabel.Name = "lblProductAdvertMsg"
        Me.ProductAdvertLabel.Size = New System.Drawing.Size(702, 302)
        Me.ProductAdvertLabel.TabIndex = 1
        Me.ProductAdvertLabel.Tag = ""
        Me.ProductAdvertLabel.Text = "Text"
        '
        'Label11
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.SteelBlue
        Me.TitleLabel.Location = New System.Drawing.Point(28, 18)
        Me.TitleLabel.Name = "Label11"
        Me.TitleLabel.Size = New System.Drawing.Size(612, 31)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Now tagging your iPod(s) even easier!"
        '
        'frmProductAdvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.RegistrationPanel)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmProductAdvert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version 1.0.0.1"
        Me.RegistrationPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RegistrationPanel As GradientPanel
    Friend WithEvents LearnMoreButton As System.Windows.Forms.Button
    Friend WithEvents FinishButton As System.Windows.Forms.Button
    Friend WithEvents ProductAdvertLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
