Partial Class frmAbout
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.OpenFileDialogUnlockFile = New System.Windows.Forms.OpenFileDialog()
        Me.grdPnlAbout = New GradientPanel()
        Me.LinkLabelVisitCompanyPage = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelSendEmailToSupport = New System.Windows.Forms.LinkLabel()
        Me.lblBuildDate = New System.Windows.Forms.Label()
        Me.btnHelpAboutEULA = New System.Windows.Forms.Button()
        Me.LinkLabelVisitHomePage = New System.Windows.Forms.LinkLabel()
        Me.btnHelpAboutClose = New System.Windows.Forms.Button()
        Me.lblProductVersion = New System.Windows.Forms.Label()
        Me.LblEvaluationDaysRemaining = New System.Windows.Forms.Label()
        Me.lblCopyRight = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblLicensedTo = New System.Windows.Forms.Label()
        Me.grdPnlAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogUnlockFile
        '
        Me.OpenFileDialogUnlockFile.Filter = "License (*.license)|*.License"
        Me.OpenFileDialogUnlockFile.FilterIndex = 5
        '
        'grdPnlAbout
        '
        Me.grdPnlAbout.BackColor = System.Drawing.Color.Transparent
        Me.grdPnlAbout.SetText(String.Empty)
        Me.grdPnlAbout.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlAbout.SetTextFont(New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlAbout.SetTextOffsetY(0)
        Me.grdPnlAbout.Controls.Add(Me.LinkLabelVisitCompanyPage)
        Me.grdPnlAbout.Controls.Add(Me.LinkLabelSendEmailToSupport)
        Me.grdPnlAbout.Controls.Add(Me.lblBuildDate)
        Me.grdPnlAbout.Controls.Add(Me.btnHelpAboutEULA)
        Me.grdPnlAbout.Controls.Add(Me.LinkLabelVisitHomePage)
        Me.grdPnlAbout.Controls.Add(Me.btnHelpAboutClose)
        Me.grdPnlAbout.Controls.Add(Me.lblProductVersion)
        Me.grdPnlAbout.Controls.Add(Me.LblEvaluationDaysRemaining)
        Me.grdPnlAbout.Controls.Add(Me.lblCopyRight)
        Me.grdPnlAbout.Controls.Add(Me.lblProductName)
        Me.grdPnlAbout.Controls.Add(Me.lblLicensedTo)
        Me.grdPnlAbout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPnlAbout.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlAbout.SetGradientAngle(0.0!)
        Me.grdPnlAbout.SetSuspendLayout(False)
        Me.grdPnlAbout.Location = New System.Drawing.Point(0, 0)
        Me.grdPnlAbout.Name = "grdPnlAbout"
        Me.grdPnlAbout.Size = New System.Drawing.Size(404, 352)
        Me.grdPnlAbout.TabIndex = 1
        '
        'LinkLabelVisitCompanyPage
        '
        Me.LinkLabelVisitCompanyPage.Location = New System.Drawing.Point(148, 218)
        Me.LinkLabelVisitCompanyPage.Name = "LinkLabelVisitCompanyPage"
        Me.LinkLabelVisitCompanyPage.Size = New System.Drawing.Size(110, 16)
        Me.LinkLabelVisitCompanyPage.TabIndex = 3
        Me.LinkLabelVisitCompanyPage.TabStop = True
        Me.LinkLabelVisitCompanyPage.Tag = "http://www.sharepod.com/"
        Me.LinkLabelVisitCompanyPage.Text = "www.sharepod.com"
        Me.LinkLabelVisitCompanyPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabelVisitCompanyPage.Visible = False
        '
        'LinkLabelSendEmailToSupport
        '
        Me.LinkLabelSendEmailToSupport.Location = New System.Drawing.Point(123, 158)
        Me.LinkLabelSendEmailToSupport.Name = "LinkLabelSendEmailToSupport"
        Me.LinkLabelSendEmailToSupport.Size = New System.Drawing.Size(157, 16)
        Me.LinkLabelSendEmailToSupport.TabIndex = 1
        Me.LinkLabelSendEmailToSupport.TabStop = True
        Me.LinkLabelSendEmailToSupport.Text = "support@tagtools.example"
        Me.LinkLabelSendEmailToSupport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBuildDate
        '
        Me.lblBuildDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuildDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuildDate.Location = New System.Drawing.Point(3, 121)
        Me.lblBuildDate.Name = "lblBuildDate"
        Me.lblBuildDate.Size = New System.Drawing.Size(396, 16)
        Me.lblBuildDate.TabIndex = 28
        Me.lblBuildDate.Text = "Build Date: 27, 4, 2012"
        Me.lblBuildDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHelpAboutEULA
        '
        Me.btnHelpAboutEULA.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelpAboutEULA.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpAboutEULA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHelpAboutEULA.Location = New System.Drawing.Point(206, 314)
        Me.btnHelpAboutEULA.Name = "btnHelpAboutEULA"
        Me.btnHelpAboutEULA.Size = New System.Drawing.Size(80, 26)
        Me.btnHelpAboutEULA.TabIndex = 5
        Me.btnHelpAboutEULA.Tag = "Copyright 2006 - 2011 Sample Tools"
        Me.btnHelpAboutEULA.Text = "System Info."
        Me.btnHelpAboutEULA.UseVisualStyleBackColor = True
        '
        'LinkLabelVisitHomePage
        '
        Me.LinkLabelVisitHomePage.Location = New System.Drawing.Point(134, 186)
        Me.LinkLabelVisitHomePage.Name = "LinkLabelVisitHomePage"
        Me.LinkLabelVisitHomePage.Size = New System.Drawing.Size(139, 16)
        Me.LinkLabelVisitHomePage.TabIndex = 2
        Me.LinkLabelVisitHomePage.TabStop = True
        Me.LinkLabelVisitHomePage.Tag = "http://www.sampletools.example/"
        Me.LinkLabelVisitHomePage.Text = "www.tagtools.example"
        Me.LinkLabelVisitHomePage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHelpAboutClose
        '
        Me.btnHelpAboutClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelpAboutClose.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpAboutClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHelpAboutClose.Location = New System.Drawing.Point(121, 314)
        Me.btnHelpAboutClose.Name = "btnHelpAboutClose"
        Me.btnHelpAboutClose.Size = New System.Drawing.Size(79, 26)
        Me.btnHelpAboutClose.TabIndex = 4
        Me.btnHelpAboutClose.Tag = "Copyright 2006 - 2011 Sample Tools"
        Me.btnHelpAboutClose.Text = "&Close"
        Me.btnHelpAboutClose.UseVisualStyleBackColor = True
        '
        'lblProductVersion
        '
        Me.lblProductVersion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProductVersion.Location = New System.Drawing.Point(3, 100)
        Me.lblProductVersion.Name = "lblProductVersion"
        Me.lblProductVersion.Size = New System.Drawing.Size(396, 16)
        Me.lblProductVersion.TabIndex = 27
        Me.lblProductVersion.Text = "Version: 1.0.2196.41629"
        Me.lblProductVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblEvaluationDaysRemaining
        '
        Me.LblEvaluationDaysRemaining.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEvaluationDaysRemaining.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.LblEvaluationDaysRemaining.Location = New System.Drawing.Point(16, 284)
        Me.LblEvaluationDaysRemaining.Name = "LblEvaluationDaysRemaining"
        Me.LblEvaluationDaysRemaining.Size = New System.Drawing.Size(358, 16)
        Me.LblEvaluationDaysRemaining.TabIndex = 26
        Me.LblEvaluationDaysRemaining.Text = "License Type"
        Me.LblEvaluationDaysRemaining.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCopyRight
        '
        Me.lblCopyRight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.lblCopyRight.Location = New System.Drawing.Point(5, 56)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyRight.Size = New System.Drawing.Size(394, 16)
        Me.lblCopyRight.TabIndex = 23
        Me.lblCopyRight.Text = "License Holder: User Name"
        Me.lblCopyRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProductName
        '
        Me.lblProductName.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblProductName.Location = New System.Drawing.Point(5, 13)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(394, 40)
        Me.lblProductName.TabIndex = 20
        Me.lblProductName.Text = "Product Name"
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLicensedTo
        '
        Me.lblLicensedTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensedTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLicensedTo.Location = New System.Drawing.Point(3, 254)
        Me.lblLicensedTo.Name = "lblLicensedTo"
        Me.lblLicensedTo.Size = New System.Drawing.Size(398, 16)
        Me.lblLicensedTo.TabIndex = 18
        Me.lblLicensedTo.Text = "Licensed To:"
        Me.lblLicensedTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(404, 352)
        Me.Controls.Add(Me.grdPnlAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$Resources.Icon1"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "frmAbout"
        Me.Text = "About"
        Me.grdPnlAbout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialogUnlockFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grdPnlAbout As GradientPanel
    Friend WithEvents LinkLabelVisitCompanyPage As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelSendEmailToSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents lblBuildDate As System.Windows.Forms.Label
    Friend WithEvents btnHelpAboutEULA As System.Windows.Forms.Button
    Friend WithEvents LinkLabelVisitHomePage As System.Windows.Forms.LinkLabel
    Friend WithEvents btnHelpAboutClose As System.Windows.Forms.Button
    Friend WithEvents lblProductVersion As System.Windows.Forms.Label
    Friend WithEvents LblEvaluationDaysRemaining As System.Windows.Forms.Label
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblLicensedTo As System.Windows.Forms.Label
#End Region

End Class
