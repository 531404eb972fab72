<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppWelcome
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAppWelcome))
        Me.grdPnlRegistration = New GradientPanel
        Me.btnRegistrationLearnMore = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnRegistrationFinish = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.grdPnlConfigureITunes = New GradientPanel
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnConfigureITunesNext = New System.Windows.Forms.Button
        Me.btnConfigureITunesBack = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblWelcomeText = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdPnlCheckIDeviceConnectivity = New GradientPanel
        Me.lblCheckIDeviceConnectivityPrompt = New System.Windows.Forms.Label
        Me.btnCheckDevice = New System.Windows.Forms.Button
        Me.btnCheckIDeviceConnectivityNext = New System.Windows.Forms.Button
        Me.btnCheckIDeviceConnectivityBack = New System.Windows.Forms.Button
        Me.lblCheckIDeviceConnectivityParagraph = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.grdPnlWelcome = New GradientPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnWelcomeNext = New System.Windows.Forms.Button
        Me.btnWelcomeExit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.grdPnlRegistration.SuspendLayout()
        Me.grdPnlConfigureITunes.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grdPnlCheckIDeviceConnectivity.SuspendLayout()
        Me.grdPnlWelcome.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdPnlRegistration
        '
        Me.grdPnlRegistration.SetText(String.Empty)
        Me.grdPnlRegistration.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlRegistration.SetTextFont(New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlRegistration.SetTextOffsetY(-60)
        Me.grdPnlRegistration.Controls.Add(Me.btnRegistrationLearnMore)
        Me.grdPnlRegistration.Controls.Add(Me.Label9)
        Me.grdPnlRegistration.Controls.Add(Me.btnRegistrationFinish)
        Me.grdPnlRegistration.Controls.Add(Me.Label10)
        Me.grdPnlRegistration.Controls.Add(Me.Label11)
        Me.grdPnlRegistration.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlRegistration.SetGradientAngle(270.0!)
        Me.grdPnlRegistration.SetSuspendLayout(False)
        Me.grdPnlRegistration.Location = New System.Drawing.Point(13, 179)
        Me.grdPnlRegistration.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPnlRegistration.Name = "grdPnlRegistration"
        Me.grdPnlRegistration.Size = New System.Drawing.Size(175, 161)
        Me.grdPnlRegistration.TabIndex = 4
        Me.grdPnlRegistration.Visible = False
        '
        'btnRegistrationLearnMore
        '
        Me.btnRegistrationLearnMore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRegistrationLearnMore.Location = New System.Drawing.Point(515, 325)
        Me.btnRegistrationLearnMore.Name = "btnRegistrationLearnMore"
        Me.btnRegistrationLearnMore.Size = New System.Drawing.Size(116, 32)
        Me.btnRegistrationLearnMore.TabIndex = 0
        Me.btnRegistrationLearnMore.Text = "Next"
        Me.btnRegistrationLearnMore.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label9.Location = New System.Drawing.Point(31, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(702, 51)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "iPodTag Express will first need to configure iTunes so it can install songs to yo" & _
            "ur device. This is done once, at installation, and only takes moments."
        '
        'btnRegistrationFinish
        '
        Me.btnRegistrationFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnRegistrationFinish.Location = New System.Drawing.Point(637, 325)
        Me.btnRegistrationFinish.Name = "btnRegistrationFinish"
        Me.btnRegistrationFinish.Size = New System.Drawing.Size(116, 32)
        Me.btnRegistrationFinish.TabIndex = 1
        Me.btnRegistrationFinish.Text = "< Back"
        Me.btnRegistrationFinish.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label10.Location = New System.Drawing.Point(28, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(702, 63)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(28, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(612, 31)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Configuring iTunes"
        '
        'grdPnlConfigureITunes
        '
        Me.grdPnlConfigureITunes.SetText(String.Empty)
        Me.grdPnlConfigureITunes.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlConfigureITunes.SetTextFont(New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlConfigureITunes.SetTextOffsetY(0)
        Me.grdPnlConfigureITunes.Controls.Add(Me.Label8)
        Me.grdPnlConfigureITunes.Controls.Add(Me.PictureBox3)
        Me.grdPnlConfigureITunes.Controls.Add(Me.Label7)
        Me.grdPnlConfigureITunes.Controls.Add(Me.PictureBox2)
        Me.grdPnlConfigureITunes.Controls.Add(Me.btnConfigureITunesNext)
        Me.grdPnlConfigureITunes.Controls.Add(Me.btnConfigureITunesBack)
        Me.grdPnlConfigureITunes.Controls.Add(Me.Label2)
        Me.grdPnlConfigureITunes.Controls.Add(Me.PictureBox1)
        Me.grdPnlConfigureITunes.Controls.Add(Me.lblWelcomeText)
        Me.grdPnlConfigureITunes.Controls.Add(Me.Label1)
        Me.grdPnlConfigureITunes.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlConfigureITunes.SetGradientAngle(270.0!)
        Me.grdPnlConfigureITunes.SetSuspendLayout(False)
        Me.grdPnlConfigureITunes.Location = New System.Drawing.Point(258, 13)
        Me.grdPnlConfigureITunes.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPnlConfigureITunes.Name = "grdPnlConfigureITunes"
        Me.grdPnlConfigureITunes.Size = New System.Drawing.Size(225, 142)
        Me.grdPnlConfigureITunes.TabIndex = 2
        Me.grdPnlConfigureITunes.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(90, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(223, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Step 1 - Connect your iPod to your PC"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(92, 146)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(218, 55)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(350, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(346, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = StringResolver.ResolveString(-1449046031)
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(352, 277)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(334, 30)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'btnConfigureITunesNext
        '
        Me.btnConfigureITunesNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConfigureITunesNext.Location = New System.Drawing.Point(637, 325)
        Me.btnConfigureITunesNext.Name = "btnConfigureITunesNext"
        Me.btnConfigureITunesNext.Size = New System.Drawing.Size(116, 32)
        Me.btnConfigureITunesNext.TabIndex = 1
        Me.btnConfigureITunesNext.Text = "Next >"
        Me.btnConfigureITunesNext.UseVisualStyleBackColor = True
        '
        'btnConfigureITunesBack
        '
        Me.btnConfigureITunesBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnConfigureITunesBack.Location = New System.Drawing.Point(512, 325)
        Me.btnConfigureITunesBack.Name = "btnConfigureITunesBack"
        Me.btnConfigureITunesBack.Size = New System.Drawing.Size(116, 32)
        Me.btnConfigureITunesBack.TabIndex = 0
        Me.btnConfigureITunesBack.Text = "Test Connection"
        Me.btnConfigureITunesBack.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(350, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = StringResolver.ResolveString(-1449046224)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(352, 146)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(319, 107)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'lblWelcomeText
        '
        Me.lblWelcomeText.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcomeText.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeText.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblWelcomeText.Location = New System.Drawing.Point(28, 52)
        Me.lblWelcomeText.Name = "lblWelcomeText"
        Me.lblWelcomeText.Size = New System.Drawing.Size(708, 66)
        Me.lblWelcomeText.TabIndex = 1
        Me.lblWelcomeText.Text = resources.GetString("lblWelcomeText.Text")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Location = New System.Drawing.Point(28, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(634, 31)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Checking Device Connectivity"
        '
        'grdPnlCheckIDeviceConnectivity
        '
        Me.grdPnlCheckIDeviceConnectivity.SetText(String.Empty)
        Me.grdPnlCheckIDeviceConnectivity.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlCheckIDeviceConnectivity.SetTextFont(New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlCheckIDeviceConnectivity.SetTextOffsetY(-60)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.lblCheckIDeviceConnectivityPrompt)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.btnCheckDevice)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.btnCheckIDeviceConnectivityNext)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.btnCheckIDeviceConnectivityBack)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.lblCheckIDeviceConnectivityParagraph)
        Me.grdPnlCheckIDeviceConnectivity.Controls.Add(Me.Label5)
        Me.grdPnlCheckIDeviceConnectivity.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlCheckIDeviceConnectivity.SetGradientAngle(270.0!)
        Me.grdPnlCheckIDeviceConnectivity.SetSuspendLayout(False)
        Me.grdPnlCheckIDeviceConnectivity.Location = New System.Drawing.Point(512, 13)
        Me.grdPnlCheckIDeviceConnectivity.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPnlCheckIDeviceConnectivity.Name = "grdPnlCheckIDeviceConnectivity"
        Me.grdPnlCheckIDeviceConnectivity.Size = New System.Drawing.Size(239, 142)
        Me.grdPnlCheckIDeviceConnectivity.TabIndex = 3
        Me.grdPnlCheckIDeviceConnectivity.Visible = False
        '
        'lblCheckIDeviceConnectivityPrompt
        '
        Me.lblCheckIDeviceConnectivityPrompt.BackColor = System.Drawing.Color.Transparent
        Me.lblCheckIDeviceConnectivityPrompt.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckIDeviceConnectivityPrompt.ForeColor = System.Drawing.Color.Black
        Me.lblCheckIDeviceConnectivityPrompt.Location = New System.Drawing.Point(139, 234)
        Me.lblCheckIDeviceConnectivityPrompt.Name = "lblCheckIDeviceConnectivityPrompt"
        Me.lblCheckIDeviceConnectivityPrompt.Size = New System.Drawing.Size(483, 32)
        Me.lblCheckIDeviceConnectivityPrompt.TabIndex = 10
        Me.lblCheckIDeviceConnectivityPrompt.Text = "Searching for an iPod..."
        Me.lblCheckIDeviceConnectivityPrompt.Visible = False
        '
        'btnCheckDevice
        '
        Me.btnCheckDevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCheckDevice.Location = New System.Drawing.Point(282, 154)
        Me.btnCheckDevice.Name = "btnCheckDevice"
        Me.btnCheckDevice.Size = New System.Drawing.Size(207, 54)
        Me.btnCheckDevice.TabIndex = 0
        Me.btnCheckDevice.Text = StringResolver.ResolveString(-1449046549)
        Me.btnCheckDevice.UseVisualStyleBackColor = True
        '
        'btnCheckIDeviceConnectivityNext
        '
        Me.btnCheckIDeviceConnectivityNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCheckIDeviceConnectivityNext.Location = New System.Drawing.Point(637, 325)
        Me.btnCheckIDeviceConnectivityNext.Name = "btnCheckIDeviceConnectivityNext"
        Me.btnCheckIDeviceConnectivityNext.Size = New System.Drawing.Size(116, 32)
        Me.btnCheckIDeviceConnectivityNext.TabIndex = 2
        Me.btnCheckIDeviceConnectivityNext.Text = "Next >"
        Me.btnCheckIDeviceConnectivityNext.UseVisualStyleBackColor = True
        '
        'btnCheckIDeviceConnectivityBack
        '
        Me.btnCheckIDeviceConnectivityBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCheckIDeviceConnectivityBack.Location = New System.Drawing.Point(512, 325)
        Me.btnCheckIDeviceConnectivityBack.Name = "btnCheckIDeviceConnectivityBack"
        Me.btnCheckIDeviceConnectivityBack.Size = New System.Drawing.Size(116, 32)
        Me.btnCheckIDeviceConnectivityBack.TabIndex = 1
        Me.btnCheckIDeviceConnectivityBack.Text = "Test Connection"
        Me.btnCheckIDeviceConnectivityBack.UseVisualStyleBackColor = True
        '
        'lblCheckIDeviceConnectivityParagraph
        '
        Me.lblCheckIDeviceConnectivityParagraph.BackColor = System.Drawing.Color.Transparent
        Me.lblCheckIDeviceConnectivityParagraph.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckIDeviceConnectivityParagraph.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.lblCheckIDeviceConnectivityParagraph.Location = New System.Drawing.Point(28, 56)
        Me.lblCheckIDeviceConnectivityParagraph.Name = "lblCheckIDeviceConnectivityParagraph"
        Me.lblCheckIDeviceConnectivityParagraph.Size = New System.Drawing.Size(713, 50)
        Me.lblCheckIDeviceConnectivityParagraph.TabIndex = 1
        Me.lblCheckIDeviceConnectivityParagraph.Text = resources.GetString("lblCheckIDeviceConnectivityParagraph.Text")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(28, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(634, 31)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Registration"
        '
        'grdPnlWelcome
        '
        Me.grdPnlWelcome.SetText(String.Empty)
        Me.grdPnlWelcome.SetTextColor(System.Drawing.SystemColors.ControlDarkDark)
        Me.grdPnlWelcome.SetTextFont(New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)))
        Me.grdPnlWelcome.SetTextOffsetY(-60)
        Me.grdPnlWelcome.Controls.Add(Me.Label4)
        Me.grdPnlWelcome.Controls.Add(Me.btnWelcomeNext)
        Me.grdPnlWelcome.Controls.Add(Me.btnWelcomeExit)
        Me.grdPnlWelcome.Controls.Add(Me.Label3)
        Me.grdPnlWelcome.Controls.Add(Me.Label6)
        Me.grdPnlWelcome.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.grdPnlWelcome.SetGradientAngle(270.0!)
        Me.grdPnlWelcome.SetSuspendLayout(False)
        Me.grdPnlWelcome.Location = New System.Drawing.Point(13, 13)
        Me.grdPnlWelcome.Margin = New System.Windows.Forms.Padding(4)
        Me.grdPnlWelcome.Name = "grdPnlWelcome"
        Me.grdPnlWelcome.Size = New System.Drawing.Size(212, 142)
        Me.grdPnlWelcome.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label4.Location = New System.Drawing.Point(28, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(718, 50)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Let's begin! iPodTag Express will now guide you through three simple steps. When " & _
            "you're done, you'll have added automatic album art to your device,  and will morp" & _
            "h into a makeup-wearing iPodTag wizard!"
        '
        'btnWelcomeNext
        '
        Me.btnWelcomeNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnWelcomeNext.Location = New System.Drawing.Point(637, 325)
        Me.btnWelcomeNext.Name = "btnWelcomeNext"
        Me.btnWelcomeNext.Size = New System.Drawing.Size(116, 32)
        Me.btnWelcomeNext.TabIndex = 1
        Me.btnWelcomeNext.Text = "Next >"
        Me.btnWelcomeNext.UseVisualStyleBackColor = True
        '
        'btnWelcomeExit
        '
        Me.btnWelcomeExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnWelcomeExit.Location = New System.Drawing.Point(512, 325)
        Me.btnWelcomeExit.Name = "btnWelcomeExit"
        Me.btnWelcomeExit.Size = New System.Drawing.Size(116, 32)
        Me.btnWelcomeExit.TabIndex = 0
        Me.btnWelcomeExit.Text = "Register"
        Me.btnWelcomeExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label3.Location = New System.Drawing.Point(28, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(702, 72)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(28, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(612, 31)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Welcome to iPodTag Express!"
        '
        'frmAppWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 367)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdPnlRegistration)
        Me.Controls.Add(Me.grdPnlConfigureITunes)
        Me.Controls.Add(Me.grdPnlCheckIDeviceConnectivity)
        Me.Controls.Add(Me.grdPnlWelcome)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmAppWelcome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPodTag Express"
        Me.grdPnlRegistration.ResumeLayout(False)
        Me.grdPnlConfigureITunes.ResumeLayout(False)
        Me.grdPnlConfigureITunes.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grdPnlCheckIDeviceConnectivity.ResumeLayout(False)
        Me.grdPnlWelcome.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#Region " Controls "
    Friend WithEvents grdPnlConfigureITunes As GradientPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblWelcomeText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnConfigureITunesNext As System.Windows.Forms.Button
    Friend WithEvents btnConfigureITunesBack As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblCheckIDeviceConnectivityParagraph As System.Windows.Forms.Label
    Friend WithEvents btnCheckIDeviceConnectivityBack As System.Windows.Forms.Button
    Friend WithEvents btnCheckIDeviceConnectivityNext As System.Windows.Forms.Button
    Friend WithEvents btnCheckDevice As System.Windows.Forms.Button
    Friend WithEvents grdPnlCheckIDeviceConnectivity As GradientPanel
    Friend WithEvents grdPnlWelcome As GradientPanel
    Friend WithEvents btnWelcomeNext As System.Windows.Forms.Button
    Friend WithEvents btnWelcomeExit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCheckIDeviceConnectivityPrompt As System.Windows.Forms.Label
    Friend WithEvents grdPnlRegistration As GradientPanel
    Friend WithEvents btnRegistrationFinish As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnRegistrationLearnMore As System.Windows.Forms.Button
#End Region
End Class
