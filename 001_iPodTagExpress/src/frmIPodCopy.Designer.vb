<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIPodCopy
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
        Me.components = New System.ComponentModel.Container()
        Dim ColorBlendInfo1 As ColorBlendInfo = New ColorBlendInfo()
        Dim GradientPoints1 As iPodTagExpress.GradientPoints = New iPodTagExpress.GradientPoints()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIPodCopy))
        Dim ColorBlendInfo2 As ColorBlendInfo = New ColorBlendInfo()
        Dim GradientPoints2 As iPodTagExpress.GradientPoints = New iPodTagExpress.GradientPoints()
        Dim ColorBlendInfo3 As ColorBlendInfo = New ColorBlendInfo()
        Dim GradientPoints3 As iPodTagExpress.GradientPoints = New iPodTagExpress.GradientPoints()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblCurrentProgress = New System.Windows.Forms.Label()
        Me.lblOverallProgress = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgBarPlusCurrentProgressTmp = New iPodTagExpress.ProgressBarPlus()
        Me.ProgBarPlusCurrentProgress = New iPodTagExpress.ProgressBarPlus()
        Me.pbPlusProgressBarMainForm = New iPodTagExpress.ProgressBarPlus()
        Me.ProgressBarMainForm = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(242, 55)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblCurrentProgress
        '
        Me.lblCurrentProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentProgress.Location = New System.Drawing.Point(12, 8)
        Me.lblCurrentProgress.Name = "lblCurrentProgress"
        Me.lblCurrentProgress.Size = New System.Drawing.Size(531, 16)
        Me.lblCurrentProgress.TabIndex = 3
        Me.lblCurrentProgress.Text = " Searching for Tracks"
        Me.lblCurrentProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOverallProgress
        '
        Me.lblOverallProgress.Location = New System.Drawing.Point(9, 83)
        Me.lblOverallProgress.Name = "lblOverallProgress"
        Me.lblOverallProgress.Size = New System.Drawing.Size(531, 16)
        Me.lblOverallProgress.TabIndex = 4
        Me.lblOverallProgress.Text = " Searching for Tracks"
        Me.lblOverallProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOverallProgress.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ProgBarPlusCurrentProgressTmp
        '
        ColorBlendInfo1.SetColors(New System.Drawing.Color() {System.Drawing.Color.Navy, System.Drawing.Color.Blue})
        ColorBlendInfo1.SetPositions(New Single() {0.0!, 1.0!})
        Me.ProgBarPlusCurrentProgressTmp.BarColorBlend = ColorBlendInfo1
        Me.ProgBarPlusCurrentProgressTmp.BarColorSolid = System.Drawing.Color.LightSteelBlue
        Me.ProgBarPlusCurrentProgressTmp.BarColorSolidB = System.Drawing.Color.White
        Me.ProgBarPlusCurrentProgressTmp.BarFillMode = iPodTagExpress.ProgressBarPlus.FillMode.Full
        Me.ProgBarPlusCurrentProgressTmp.BarLength = 25
        Me.ProgBarPlusCurrentProgressTmp.BarPadding = New System.Windows.Forms.Padding(0)
        Me.ProgBarPlusCurrentProgressTmp.BarStyleFill = iPodTagExpress.ProgressBarPlus.FillStyle.Solid
        Me.ProgBarPlusCurrentProgressTmp.BarStyleHatch = System.Drawing.Drawing2D.HatchStyle.Vertical
        Me.ProgBarPlusCurrentProgressTmp.BarStyleLinear = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.ProgBarPlusCurrentProgressTmp.BarStyleTexture = Nothing
        Me.ProgBarPlusCurrentProgressTmp.BarStyleWrapMode = System.Drawing.Drawing2D.WrapMode.Clamp
        Me.ProgBarPlusCurrentProgressTmp.BarType = iPodTagExpress.ProgressBarPlus.ProgressStyle.Bar
        Me.ProgBarPlusCurrentProgressTmp.Border = True
        Me.ProgBarPlusCurrentProgressTmp.BorderColor = System.Drawing.Color.MediumBlue
        Me.ProgBarPlusCurrentProgressTmp.BorderWidth = 1
        Me.ProgBarPlusCurrentProgressTmp.Corners.All = 0
        Me.ProgBarPlusCurrentProgressTmp.Corners.LowerLeft = 0
        Me.ProgBarPlusCurrentProgressTmp.Corners.LowerRight = 0
        Me.ProgBarPlusCurrentProgressTmp.Corners.UpperLeft = 0
        Me.ProgBarPlusCurrentProgressTmp.Corners.UpperRight = 0
        Me.ProgBarPlusCurrentProgressTmp.EdgeSides = iPodTagExpress.ProgressBarPlus.BorderSides.Both
        Me.ProgBarPlusCurrentProgressTmp.StripeWidth = 1
        Me.ProgBarPlusCurrentProgressTmp.StripeSpacing = 5.0!
        Me.ProgBarPlusCurrentProgressTmp.StripeDirection = iPodTagExpress.ProgressBarPlus.TextDirection.Up_Right
        GradientPoints1.CenterPoint = CType(resources.GetObject("ProgBarPlusCurrentProgressTmp.ahb.Location"), System.Drawing.PointF)
        GradientPoints1.FocusScales = CType(resources.GetObject("ProgBarPlusCurrentProgressTmp.agZ.Location"), System.Drawing.PointF)
        Me.ProgBarPlusCurrentProgressTmp.FocalPoints = GradientPoints1
        Me.ProgBarPlusCurrentProgressTmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgBarPlusCurrentProgressTmp.Location = New System.Drawing.Point(12, 95)
        Me.ProgBarPlusCurrentProgressTmp.Name = "ProgBarPlusCurrentProgressTmp"
        Me.ProgBarPlusCurrentProgressTmp.Orientation = iPodTagExpress.ProgressBarPlus.Orientation2.Horizontal
        Me.ProgBarPlusCurrentProgressTmp.Shape = iPodTagExpress.ProgressBarPlus.ShapeKind.Rectangle
        Me.ProgBarPlusCurrentProgressTmp.ShapeTextFont = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgBarPlusCurrentProgressTmp.ShapeTextEffect = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.ProgBarPlusCurrentProgressTmp.ShapeTextRotate = False
        Me.ProgBarPlusCurrentProgressTmp.Size = New System.Drawing.Size(531, 20)
        Me.ProgBarPlusCurrentProgressTmp.TabIndex = 5
        Me.ProgBarPlusCurrentProgressTmp.TextAlignment = System.Drawing.StringAlignment.Center
        Me.ProgBarPlusCurrentProgressTmp.TextAlignmentVert = System.Drawing.StringAlignment.Center
        Me.ProgBarPlusCurrentProgressTmp.TextFormat = " Searching for Tracks"
        Me.ProgBarPlusCurrentProgressTmp.TextPlacement = iPodTagExpress.ProgressBarPlus.TextPosition.OverBar
        Me.ProgBarPlusCurrentProgressTmp.TextStyle = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.ProgBarPlusCurrentProgressTmp.TextValueFormat = iPodTagExpress.ProgressBarPlus.LabelFormat.None
        Me.ProgBarPlusCurrentProgressTmp.Value = 33
        Me.ProgBarPlusCurrentProgressTmp.Visible = False
        '
        'ProgBarPlusCurrentProgress
        '
        Me.ProgBarPlusCurrentProgress.BarBackColor = System.Drawing.Color.LightGray
        ColorBlendInfo2.SetColors(New System.Drawing.Color() {System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(100, 100, 255), System.Drawing.Color.FromArgb(25, 25, 255), System.Drawing.Color.FromArgb(0, 0, 255)})
        ColorBlendInfo2.SetPositions(New Single() {0.0!, 0.04968944!, 0.9937888!, 0.9968944!, 1.0!})
        Me.ProgBarPlusCurrentProgress.BarColorBlend = ColorBlendInfo2
        Me.ProgBarPlusCurrentProgress.BarColorSolid = System.Drawing.Color.White
        Me.ProgBarPlusCurrentProgress.BarColorSolidB = System.Drawing.Color.RoyalBlue
        Me.ProgBarPlusCurrentProgress.BarFillMode = iPodTagExpress.ProgressBarPlus.FillMode.Full
        Me.ProgBarPlusCurrentProgress.BarLength = 25
        Me.ProgBarPlusCurrentProgress.BarPadding = New System.Windows.Forms.Padding(0)
        Me.ProgBarPlusCurrentProgress.BarStyleFill = iPodTagExpress.ProgressBarPlus.FillStyle.GradientLinear
        Me.ProgBarPlusCurrentProgress.BarStyleHatch = System.Drawing.Drawing2D.HatchStyle.SmallCheckerBoard
        Me.ProgBarPlusCurrentProgress.BarStyleLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ProgBarPlusCurrentProgress.BarStyleTexture = Nothing
        Me.ProgBarPlusCurrentProgress.BarStyleWrapMode = System.Drawing.Drawing2D.WrapMode.Clamp
        Me.ProgBarPlusCurrentProgress.BarType = iPodTagExpress.ProgressBarPlus.ProgressStyle.Bar
        Me.ProgBarPlusCurrentProgress.Border = True
        Me.ProgBarPlusCurrentProgress.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.ProgBarPlusCurrentProgress.BorderWidth = 1
        Me.ProgBarPlusCurrentProgress.Corners.All = 3
        Me.ProgBarPlusCurrentProgress.Corners.LowerLeft = 3
        Me.ProgBarPlusCurrentProgress.Corners.LowerRight = 3
        Me.ProgBarPlusCurrentProgress.Corners.UpperLeft = 3
        Me.ProgBarPlusCurrentProgress.Corners.UpperRight = 3
        Me.ProgBarPlusCurrentProgress.EdgeSides = iPodTagExpress.ProgressBarPlus.BorderSides.Both
        Me.ProgBarPlusCurrentProgress.StripeWidth = 1
        Me.ProgBarPlusCurrentProgress.StripeSpacing = 5.0!
        Me.ProgBarPlusCurrentProgress.StripeDirection = iPodTagExpress.ProgressBarPlus.TextDirection.Up_Right
        GradientPoints2.CenterPoint = CType(resources.GetObject("ProgBarPlusCurrentProgress.ahb.Location"), System.Drawing.PointF)
        GradientPoints2.FocusScales = CType(resources.GetObject("ProgBarPlusCurrentProgress.agZ.Location"), System.Drawing.PointF)
        Me.ProgBarPlusCurrentProgress.FocalPoints = GradientPoints2
        Me.ProgBarPlusCurrentProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgBarPlusCurrentProgress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProgBarPlusCurrentProgress.Location = New System.Drawing.Point(13, 29)
        Me.ProgBarPlusCurrentProgress.Name = "ProgBarPlusCurrentProgress"
        Me.ProgBarPlusCurrentProgress.Orientation = iPodTagExpress.ProgressBarPlus.Orientation2.Horizontal
        Me.ProgBarPlusCurrentProgress.Shape = iPodTagExpress.ProgressBarPlus.ShapeKind.Rectangle
        Me.ProgBarPlusCurrentProgress.ShapeTextFont = New System.Drawing.Font("Tahoma", 30.0!)
        Me.ProgBarPlusCurrentProgress.ShapeTextEffect = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.ProgBarPlusCurrentProgress.ShapeTextRotate = False
        Me.ProgBarPlusCurrentProgress.Size = New System.Drawing.Size(528, 20)
        Me.ProgBarPlusCurrentProgress.TabIndex = 6
        Me.ProgBarPlusCurrentProgress.TextAlignment = System.Drawing.StringAlignment.Center
        Me.ProgBarPlusCurrentProgress.TextAlignmentVert = System.Drawing.StringAlignment.Center
        Me.ProgBarPlusCurrentProgress.TextFormat = " Searching for Tracks"
        Me.ProgBarPlusCurrentProgress.TextPlacement = iPodTagExpress.ProgressBarPlus.TextPosition.OverBar
        Me.ProgBarPlusCurrentProgress.TextStyle = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.ProgBarPlusCurrentProgress.TextValueFormat = iPodTagExpress.ProgressBarPlus.LabelFormat.FormatStrPercent
        Me.ProgBarPlusCurrentProgress.Value = 10
        '
        'pbPlusProgressBarMainForm
        '
        Me.pbPlusProgressBarMainForm.BarBackColor = System.Drawing.Color.LightGray
        ColorBlendInfo3.SetColors(New System.Drawing.Color() {System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(255, 255, 255), System.Drawing.Color.FromArgb(100, 100, 255), System.Drawing.Color.FromArgb(25, 25, 255), System.Drawing.Color.FromArgb(0, 0, 255)})
        ColorBlendInfo3.SetPositions(New Single() {0.0!, 0.04968944!, 0.9937888!, 0.9968944!, 1.0!})
        Me.pbPlusProgressBarMainForm.BarColorBlend = ColorBlendInfo3
        Me.pbPlusProgressBarMainForm.BarColorSolid = System.Drawing.Color.White
        Me.pbPlusProgressBarMainForm.BarColorSolidB = System.Drawing.Color.RoyalBlue
        Me.pbPlusProgressBarMainForm.BarFillMode = iPodTagExpress.ProgressBarPlus.FillMode.Full
        Me.pbPlusProgressBarMainForm.BarLength = 25
        Me.pbPlusProgressBarMainForm.BarPadding = New System.Windows.Forms.Padding(0)
        Me.pbPlusProgressBarMainForm.BarStyleFill = iPodTagExpress.ProgressBarPlus.FillStyle.GradientLinear
        Me.pbPlusProgressBarMainForm.BarStyleHatch = System.Drawing.Drawing2D.HatchStyle.SmallCheckerBoard
        Me.pbPlusProgressBarMainForm.BarStyleLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.pbPlusProgressBarMainForm.BarStyleTexture = Nothing
        Me.pbPlusProgressBarMainForm.BarStyleWrapMode = System.Drawing.Drawing2D.WrapMode.Clamp
        Me.pbPlusProgressBarMainForm.BarType = iPodTagExpress.ProgressBarPlus.ProgressStyle.Bar
        Me.pbPlusProgressBarMainForm.Border = True
        Me.pbPlusProgressBarMainForm.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.pbPlusProgressBarMainForm.BorderWidth = 1
        Me.pbPlusProgressBarMainForm.Corners.All = 3
        Me.pbPlusProgressBarMainForm.Corners.LowerLeft = 3
        Me.pbPlusProgressBarMainForm.Corners.LowerRight = 3
        Me.pbPlusProgressBarMainForm.Corners.UpperLeft = 3
        Me.pbPlusProgressBarMainForm.Corners.UpperRight = 3
        Me.pbPlusProgressBarMainForm.EdgeSides = iPodTagExpress.ProgressBarPlus.BorderSides.Both
        Me.pbPlusProgressBarMainForm.StripeWidth = 1
        Me.pbPlusProgressBarMainForm.StripeSpacing = 5.0!
        Me.pbPlusProgressBarMainForm.StripeDirection = iPodTagExpress.ProgressBarPlus.TextDirection.Up_Right
        GradientPoints3.CenterPoint = CType(resources.GetObject("pbPlusProgressBarMainForm.ahb.Location"), System.Drawing.PointF)
        GradientPoints3.FocusScales = CType(resources.GetObject("pbPlusProgressBarMainForm.agZ.Location"), System.Drawing.PointF)
        Me.pbPlusProgressBarMainForm.FocalPoints = GradientPoints3
        Me.pbPlusProgressBarMainForm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pbPlusProgressBarMainForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pbPlusProgressBarMainForm.Location = New System.Drawing.Point(12, 116)
        Me.pbPlusProgressBarMainForm.Name = "pbPlusProgressBarMainForm"
        Me.pbPlusProgressBarMainForm.Orientation = iPodTagExpress.ProgressBarPlus.Orientation2.Horizontal
        Me.pbPlusProgressBarMainForm.Shape = iPodTagExpress.ProgressBarPlus.ShapeKind.Rectangle
        Me.pbPlusProgressBarMainForm.ShapeTextFont = New System.Drawing.Font("Tahoma", 30.0!)
        Me.pbPlusProgressBarMainForm.ShapeTextEffect = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.pbPlusProgressBarMainForm.ShapeTextRotate = False
        Me.pbPlusProgressBarMainForm.Size = New System.Drawing.Size(180, 16)
        Me.pbPlusProgressBarMainForm.TabIndex = 7
        Me.pbPlusProgressBarMainForm.TextAlignment = System.Drawing.StringAlignment.Center
        Me.pbPlusProgressBarMainForm.TextAlignmentVert = System.Drawing.StringAlignment.Center
        Me.pbPlusProgressBarMainForm.TextFormat = " Searching for Tracks"
        Me.pbPlusProgressBarMainForm.TextPlacement = iPodTagExpress.ProgressBarPlus.TextPosition.OverBar
        Me.pbPlusProgressBarMainForm.TextStyle = iPodTagExpress.ProgressBarPlus.TextEffect.None
        Me.pbPlusProgressBarMainForm.TextValueFormat = iPodTagExpress.ProgressBarPlus.LabelFormat.FormatStrPercent
        Me.pbPlusProgressBarMainForm.Value = 33
        Me.pbPlusProgressBarMainForm.Visible = False
        '
        'ProgressBarMainForm
        '
        Me.ProgressBarMainForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMainForm.Location = New System.Drawing.Point(366, 58)
        Me.ProgressBarMainForm.Name = "ProgressBarMainForm"
        Me.ProgressBarMainForm.Size = New System.Drawing.Size(177, 14)
        Me.ProgressBarMainForm.TabIndex = 49
        Me.ProgressBarMainForm.Visible = False
        '
        'frmIPodCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 84)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBarMainForm)
        Me.Controls.Add(Me.pbPlusProgressBarMainForm)
        Me.Controls.Add(Me.ProgBarPlusCurrentProgress)
        Me.Controls.Add(Me.ProgBarPlusCurrentProgressTmp)
        Me.Controls.Add(Me.lblOverallProgress)
        Me.Controls.Add(Me.lblCurrentProgress)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmIPodCopy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copying Song Files"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCurrentProgress As System.Windows.Forms.Label
    Friend WithEvents lblOverallProgress As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgBarPlusCurrentProgressTmp As iPodTagExpress.ProgressBarPlus
    Friend WithEvents ProgBarPlusCurrentProgress As iPodTagExpress.ProgressBarPlus
    Friend WithEvents pbPlusProgressBarMainForm As iPodTagExpress.ProgressBarPlus
    Friend WithEvents ProgressBarMainForm As System.Windows.Forms.ProgressBar

End Class
