<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLFA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLFA))
        Me.RegistrationPanel = New GradientPanel
        Me.LearnMoreButton = New System.Windows.Forms.Button
        Me.DetailLabel = New System.Windows.Forms.Label
        Me.FinishButton = New System.Windows.Forms.Button
        Me.IntroLabel = New System.Windows.Forms.Label
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.RegistrationPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'RegistrationPanel
        '
        Me.RegistrationPanel.SetText("")
        Me.RegistrationPanel.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.RegistrationPanel.SetTextFont(New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.RegistrationPanel.SetTextOffsetY(-60)
        Me.RegistrationPanel.Controls.Add(Me.LearnMoreButton)
        Me.RegistrationPanel.Controls.Add(Me.DetailLabel)
        Me.RegistrationPanel.Controls.Add(Me.FinishButton)
        Me.RegistrationPanel.Controls.Add(Me.IntroLabel)
        Me.RegistrationPanel.Controls.Add(Me.TitleLabel)
        Me.RegistrationPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RegistrationPanel.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.RegistrationPanel.SetGradientAngle(270.0!)
        Me.RegistrationPanel.SetSuspendLayout(False)
        Me.RegistrationPanel.Location = New System.Drawing.Point(0, 0)
        Me.RegistrationPanel.Margin = New System.Windows.Forms.Padding(4)
        Me.RegistrationPanel.Name = "grdPnlRegistration"
        Me.RegistrationPanel.Size = New System.Drawing.Size(764, 367)
        Me.RegistrationPanel.TabIndex = 5
        '
        'LearnMoreButton
        '
        Me.LearnMoreButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LearnMoreButton.Location = New System.Drawing.Point(515, 325)
        Me.LearnMoreButton.Name = "btnRegistrationLearnMore"
        Me.LearnMoreButton.Size = New System.Drawing.Size(116, 32)
        Me.LearnMoreButton.TabIndex = 0
        Me.LearnMoreButton.Text = "&Learn More"
        Me.LearnMoreButton.UseVisualStyleBackColor = True
        '
        'DetailLabel
        '
        Me.DetailLabel.BackColor = System.Drawing.Color.Transparent
        Me.DetailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailLabel.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.DetailLabel.Location = New System.Drawing.Point(31, 132)
        Me.DetailLabel.Name = "Label9"
        Me.DetailLabel.Size = New System.Drawing.Size(702, 51)
        Me.DetailLabel.TabIndex = 9
        Me.DetailLabel.Text = "There is no charge for the premium features.  As our guest, you have full access" & _
            " to all the premium tag editing abilities of tE1."
        '
        'FinishButton
        '
        Me.FinishButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FinishButton.Location = New System.Drawing.Point(637, 325)
        Me.FinishButton.Name = "btnRegistrationFinish"
        Me.FinishButton.Size = New System.Drawing.Size(116, 32)
        Me.FinishButton.TabIndex = 1
        Me.FinishButton.Text = "&Close"
        Me.FinishButton.UseVisualStyleBackColor = True
        '
        'IntroLabel
        '
        Me.IntroLabel.BackColor = System.Drawing.Color.Transparent
        Me.IntroLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntroLabel.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.IntroLabel.Location = New System.Drawing.Point(28, 56)
        Me.IntroLabel.Name = "Label10"
        Me.IntroLabel.Size = New System.Drawing.Size(702, 63)
        Me.IntroLabel.TabIndex = 1
        Me.IntroLabel.Text = resources.GetString("Label10.Text")
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.SteelBlue
        Me.TitleLabel.Location = New System.Drawing.Point(28, 18)
        Me.TitleLabel.Name = "Label11"
        Me.TitleLabel.Size = New System.Drawing.Size(612, 31)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "tE1 has been registered successfully"
        '
        'frmLFA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.RegistrationPanel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmLFA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License File Activation"
        Me.RegistrationPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RegistrationPanel As GradientPanel
    Friend WithEvents LearnMoreButton As System.Windows.Forms.Button
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents FinishButton As System.Windows.Forms.Button
    Friend WithEvents IntroLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
End Class
