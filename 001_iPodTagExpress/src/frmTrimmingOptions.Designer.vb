<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrimmingOptions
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
        Me.ReplaceButton = New System.Windows.Forms.Button
        Me.ButtonPanel = New System.Windows.Forms.Panel
        Me.CancelButton = New System.Windows.Forms.Button
        Me.SquareBracketsCheckBox = New System.Windows.Forms.CheckBox
        Me.SquareBracketsLabel = New System.Windows.Forms.Label
        Me.RoundBracketsLabel = New System.Windows.Forms.Label
        Me.RoundBracketsCheckBox = New System.Windows.Forms.CheckBox
        Me.DashesCheckBox = New System.Windows.Forms.CheckBox
        Me.UnderscoreQtyTextBox = New System.Windows.Forms.TextBox
        Me.UnderscoresCheckBox = New System.Windows.Forms.CheckBox
        Me.SpaceQtyTextBox = New System.Windows.Forms.TextBox
        Me.SpacesCheckBox = New System.Windows.Forms.CheckBox
        Me.SharpCharCheckBox = New System.Windows.Forms.CheckBox
        Me.CurlyBracesCheckBox = New System.Windows.Forms.CheckBox
        Me.PercentTwentyCheckBox = New System.Windows.Forms.CheckBox
        Me.DashQtyTextBox = New System.Windows.Forms.TextBox
        Me.DashWithTextBox = New System.Windows.Forms.TextBox
        Me.UnderscoreWithTextBox = New System.Windows.Forms.TextBox
        Me.SpaceWithTextBox = New System.Windows.Forms.TextBox
        Me.SquareBracketsWithTextBox = New System.Windows.Forms.TextBox
        Me.RoundBracketsWithTextBox = New System.Windows.Forms.TextBox
        Me.CurlyBracesWithTextBox = New System.Windows.Forms.TextBox
        Me.SharpCharWithTextBox = New System.Windows.Forms.TextBox
        Me.PercentTwentyWithTextBox = New System.Windows.Forms.TextBox
        Me.QuantityLabel = New System.Windows.Forms.Label
        Me.ReplaceWithLabel = New System.Windows.Forms.Label
        Me.ResultLabel = New System.Windows.Forms.Label
        Me.InArtistCheckBox = New System.Windows.Forms.CheckBox
        Me.InAlbumCheckBox = New System.Windows.Forms.CheckBox
        Me.InTitleCheckBox = New System.Windows.Forms.CheckBox
        Me.InFileNameCheckBox = New System.Windows.Forms.CheckBox
        Me.InHeaderLabel = New System.Windows.Forms.Label
        Me.TypesGroupBox = New System.Windows.Forms.GroupBox
        Me.InGroupBox = New System.Windows.Forms.GroupBox
        Me.ButtonPanel.SuspendLayout()
        Me.TypesGroupBox.SuspendLayout()
        Me.InGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReplaceButton
        '
        Me.ReplaceButton.BackColor = System.Drawing.SystemColors.Control
        Me.ReplaceButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReplaceButton.Location = New System.Drawing.Point(3, 3)
        Me.ReplaceButton.Name = "btnReplace"
        Me.ReplaceButton.Size = New System.Drawing.Size(88, 26)
        Me.ReplaceButton.TabIndex = 0
        Me.ReplaceButton.Tag = ""
        Me.ReplaceButton.Text = "Replace"
        Me.ReplaceButton.UseVisualStyleBackColor = True
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.ReplaceButton)
        Me.ButtonPanel.Controls.Add(Me.CancelButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(24, 388)
        Me.ButtonPanel.Name = "pnlButtons"
        Me.ButtonPanel.Size = New System.Drawing.Size(200, 31)
        Me.ButtonPanel.TabIndex = 2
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
        'SquareBracketsCheckBox
        '
        Me.SquareBracketsCheckBox.AutoSize = True
        Me.SquareBracketsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SquareBracketsCheckBox.Location = New System.Drawing.Point(10, 38)
        Me.SquareBracketsCheckBox.Name = "chkReplaceSquareBrackets"
        Me.SquareBracketsCheckBox.Size = New System.Drawing.Size(41, 20)
        Me.SquareBracketsCheckBox.TabIndex = 0
        Me.SquareBracketsCheckBox.Text = "[ ]"
        Me.SquareBracketsCheckBox.UseVisualStyleBackColor = True
        '
        'SquareBracketsLabel
        '
        Me.SquareBracketsLabel.AutoSize = True
        Me.SquareBracketsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SquareBracketsLabel.Location = New System.Drawing.Point(88, 17)
        Me.SquareBracketsLabel.Name = "Label1"
        Me.SquareBracketsLabel.Size = New System.Drawing.Size(42, 16)
        Me.SquareBracketsLabel.TabIndex = 37
        Me.SquareBracketsLabel.Text = "With"
        '
        'RoundBracketsLabel
        '
        Me.RoundBracketsLabel.AutoSize = True
        Me.RoundBracketsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoundBracketsLabel.Location = New System.Drawing.Point(5, 16)
        Me.RoundBracketsLabel.Name = "Label2"
        Me.RoundBracketsLabel.Size = New System.Drawing.Size(71, 16)
        Me.RoundBracketsLabel.TabIndex = 38
        Me.RoundBracketsLabel.Text = "Replace"
        '
        'RoundBracketsCheckBox
        '
        Me.RoundBracketsCheckBox.AutoSize = True
        Me.RoundBracketsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoundBracketsCheckBox.Location = New System.Drawing.Point(10, 66)
        Me.RoundBracketsCheckBox.Name = "chkReplaceRoundBrackets"
        Me.RoundBracketsCheckBox.Size = New System.Drawing.Size(41, 20)
        Me.RoundBracketsCheckBox.TabIndex = 2
        Me.RoundBracketsCheckBox.Text = "( )"
        Me.RoundBracketsCheckBox.UseVisualStyleBackColor = True
        '
        'DashesCheckBox
        '
        Me.DashesCheckBox.AutoSize = True
        Me.DashesCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DashesCheckBox.Location = New System.Drawing.Point(10, 204)
        Me.DashesCheckBox.Name = "chkReplaceDashes"
        Me.DashesCheckBox.Size = New System.Drawing.Size(92, 20)
        Me.DashesCheckBox.TabIndex = 10
        Me.DashesCheckBox.Text = "- (Dash)"
        Me.DashesCheckBox.UseVisualStyleBackColor = True
        '
        'UnderscoreQtyTextBox
        '
        Me.UnderscoreQtyTextBox.Enabled = False
        Me.UnderscoreQtyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderscoreQtyTextBox.Location = New System.Drawing.Point(139, 228)
        Me.UnderscoreQtyTextBox.Name = "txtReplaceUnderscoreQty"
        Me.UnderscoreQtyTextBox.Size = New System.Drawing.Size(35, 22)
        Me.UnderscoreQtyTextBox.TabIndex = 14
        Me.UnderscoreQtyTextBox.Text = "_"
        '
        'UnderscoresCheckBox
        '
        Me.UnderscoresCheckBox.AutoSize = True
        Me.UnderscoresCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderscoresCheckBox.Location = New System.Drawing.Point(10, 228)
        Me.UnderscoresCheckBox.Name = "chkReplaceUnderscores"
        Me.UnderscoresCheckBox.Size = New System.Drawing.Size(123, 20)
        Me.UnderscoresCheckBox.TabIndex = 13
        Me.UnderscoresCheckBox.Text = "_ (Underscore)"
        Me.UnderscoresCheckBox.UseVisualStyleBackColor = True
        '
        'SpaceQtyTextBox
        '
        Me.SpaceQtyTextBox.Enabled = False
        Me.SpaceQtyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaceQtyTextBox.Location = New System.Drawing.Point(139, 254)
        Me.SpaceQtyTextBox.Name = "txtReplaceSpaceQty"
        Me.SpaceQtyTextBox.Size = New System.Drawing.Size(35, 22)
        Me.SpaceQtyTextBox.TabIndex = 17
        Me.SpaceQtyTextBox.Text = " "
        '
        'SpacesCheckBox
        '
        Me.SpacesCheckBox.AutoSize = True
        Me.SpacesCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpacesCheckBox.Location = New System.Drawing.Point(10, 254)
        Me.SpacesCheckBox.Name = "chkReplaceSpaces"
        Me.SpacesCheckBox.Size = New System.Drawing.Size(92, 20)
        Me.SpacesCheckBox.TabIndex = 16
        Me.SpacesCheckBox.Text = "_ (Space)"
        Me.SpacesCheckBox.UseVisualStyleBackColor = True
        '
        'SharpCharCheckBox
        '
        Me.SharpCharCheckBox.AutoSize = True
        Me.SharpCharCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SharpCharCheckBox.Location = New System.Drawing.Point(10, 122)
        Me.SharpCharCheckBox.Name = "chkReplaceSharpChar"
        Me.SharpCharCheckBox.Size = New System.Drawing.Size(34, 20)
        Me.SharpCharCheckBox.TabIndex = 6
        Me.SharpCharCheckBox.Text = "#"
        Me.SharpCharCheckBox.UseVisualStyleBackColor = True
        '
        'CurlyBracesCheckBox
        '
        Me.CurlyBracesCheckBox.AutoSize = True
        Me.CurlyBracesCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurlyBracesCheckBox.Location = New System.Drawing.Point(10, 94)
        Me.CurlyBracesCheckBox.Name = "chkReplaceCurlyBraces"
        Me.CurlyBracesCheckBox.Size = New System.Drawing.Size(43, 20)
        Me.CurlyBracesCheckBox.TabIndex = 4
        Me.CurlyBracesCheckBox.Text = "{ }"
        Me.CurlyBracesCheckBox.UseVisualStyleBackColor = True
        '
        'PercentTwentyCheckBox
        '
        Me.PercentTwentyCheckBox.AutoSize = True
        Me.PercentTwentyCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentTwentyCheckBox.Location = New System.Drawing.Point(10, 150)
        Me.PercentTwentyCheckBox.Name = "chkReplacePercentTwenty"
        Me.PercentTwentyCheckBox.Size = New System.Drawing.Size(53, 20)
        Me.PercentTwentyCheckBox.TabIndex = 8
        Me.PercentTwentyCheckBox.Text = "%20"
        Me.PercentTwentyCheckBox.UseVisualStyleBackColor = True
        '
        'DashQtyTextBox
        '
        Me.DashQtyTextBox.Enabled = False
        Me.DashQtyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DashQtyTextBox.Location = New System.Drawing.Point(139, 202)
        Me.DashQtyTextBox.Name = "txtReplaceDashQty"
        Me.DashQtyTextBox.Size = New System.Drawing.Size(35, 22)
        Me.DashQtyTextBox.TabIndex = 11
        Me.DashQtyTextBox.Text = "-"
        '
        'DashWithTextBox
        '
        Me.DashWithTextBox.Enabled = False
        Me.DashWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DashWithTextBox.Location = New System.Drawing.Point(186, 202)
        Me.DashWithTextBox.Name = "txtReplaceDashWith"
        Me.DashWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.DashWithTextBox.TabIndex = 12
        Me.DashWithTextBox.Text = "nothing"
        '
        'UnderscoreWithTextBox
        '
        Me.UnderscoreWithTextBox.Enabled = False
        Me.UnderscoreWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnderscoreWithTextBox.Location = New System.Drawing.Point(186, 228)
        Me.UnderscoreWithTextBox.Name = "txtReplaceUnderscoreWith"
        Me.UnderscoreWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.UnderscoreWithTextBox.TabIndex = 15
        Me.UnderscoreWithTextBox.Text = "nothing"
        '
        'SpaceWithTextBox
        '
        Me.SpaceWithTextBox.Enabled = False
        Me.SpaceWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaceWithTextBox.Location = New System.Drawing.Point(186, 254)
        Me.SpaceWithTextBox.Name = "txtReplaceSpaceWith"
        Me.SpaceWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.SpaceWithTextBox.TabIndex = 18
        Me.SpaceWithTextBox.Text = "nothing"
        '
        'SquareBracketsWithTextBox
        '
        Me.SquareBracketsWithTextBox.Enabled = False
        Me.SquareBracketsWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SquareBracketsWithTextBox.Location = New System.Drawing.Point(83, 36)
        Me.SquareBracketsWithTextBox.Name = "txtReplaceSquareBracketsWith"
        Me.SquareBracketsWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.SquareBracketsWithTextBox.TabIndex = 1
        Me.SquareBracketsWithTextBox.Text = "nothing"
        '
        'RoundBracketsWithTextBox
        '
        Me.RoundBracketsWithTextBox.Enabled = False
        Me.RoundBracketsWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoundBracketsWithTextBox.Location = New System.Drawing.Point(83, 64)
        Me.RoundBracketsWithTextBox.Name = "txtReplaceRoundBracketsWith"
        Me.RoundBracketsWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.RoundBracketsWithTextBox.TabIndex = 3
        Me.RoundBracketsWithTextBox.Text = "nothing"
        '
        'CurlyBracesWithTextBox
        '
        Me.CurlyBracesWithTextBox.Enabled = False
        Me.CurlyBracesWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurlyBracesWithTextBox.Location = New System.Drawing.Point(83, 92)
        Me.CurlyBracesWithTextBox.Name = "txtReplaceCurlyBracesWith"
        Me.CurlyBracesWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.CurlyBracesWithTextBox.TabIndex = 5
        Me.CurlyBracesWithTextBox.Text = "nothing"
        '
        'SharpCharWithTextBox
        '
        Me.SharpCharWithTextBox.Enabled = False
        Me.SharpCharWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SharpCharWithTextBox.Location = New System.Drawing.Point(83, 120)
        Me.SharpCharWithTextBox.Name = "txtReplaceSharpCharWith"
        Me.SharpCharWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.SharpCharWithTextBox.TabIndex = 7
        Me.SharpCharWithTextBox.Text = "nothing"
        '
        'PercentTwentyWithTextBox
        '
        Me.PercentTwentyWithTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentTwentyWithTextBox.Location = New System.Drawing.Point(83, 148)
        Me.PercentTwentyWithTextBox.Name = "txtReplacePercentTwentyWith"
        Me.PercentTwentyWithTextBox.ReadOnly = True
        Me.PercentTwentyWithTextBox.Size = New System.Drawing.Size(52, 22)
        Me.PercentTwentyWithTextBox.TabIndex = 9
        Me.PercentTwentyWithTextBox.TabStop = False
        Me.PercentTwentyWithTextBox.Text = "underscore"
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSize = True
        Me.QuantityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuantityLabel.Location = New System.Drawing.Point(7, 185)
        Me.QuantityLabel.Name = "Label3"
        Me.QuantityLabel.Size = New System.Drawing.Size(71, 16)
        Me.QuantityLabel.TabIndex = 64
        Me.QuantityLabel.Text = "Replace"
        '
        'ReplaceWithLabel
        '
        Me.ReplaceWithLabel.AutoSize = True
        Me.ReplaceWithLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReplaceWithLabel.Location = New System.Drawing.Point(143, 183)
        Me.ReplaceWithLabel.Name = "Label4"
        Me.ReplaceWithLabel.Size = New System.Drawing.Size(35, 16)
        Me.ReplaceWithLabel.TabIndex = 65
        Me.ReplaceWithLabel.Text = "with"
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSize = True
        Me.ResultLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResultLabel.Location = New System.Drawing.Point(192, 183)
        Me.ResultLabel.Name = "Label5"
        Me.ResultLabel.Size = New System.Drawing.Size(42, 16)
        Me.ResultLabel.TabIndex = 66
        Me.ResultLabel.Text = "With"
        '
        'InArtistCheckBox
        '
        Me.InArtistCheckBox.AutoSize = True
        Me.InArtistCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InArtistCheckBox.Location = New System.Drawing.Point(9, 37)
        Me.InArtistCheckBox.Name = "chkReplaceInArtist"
        Me.InArtistCheckBox.Size = New System.Drawing.Size(84, 20)
        Me.InArtistCheckBox.TabIndex = 0
        Me.InArtistCheckBox.Text = "Artist Tag"
        Me.InArtistCheckBox.UseVisualStyleBackColor = True
        '
        'InAlbumCheckBox
        '
        Me.InAlbumCheckBox.AutoSize = True
        Me.InAlbumCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InAlbumCheckBox.Location = New System.Drawing.Point(139, 37)
        Me.InAlbumCheckBox.Name = "chkReplaceInAlbum"
        Me.InAlbumCheckBox.Size = New System.Drawing.Size(93, 20)
        Me.InAlbumCheckBox.TabIndex = 1
        Me.InAlbumCheckBox.Text = "Album Tag"
        Me.InAlbumCheckBox.UseVisualStyleBackColor = True
        '
        'InTitleCheckBox
        '
        Me.InTitleCheckBox.AutoSize = True
        Me.InTitleCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InTitleCheckBox.Location = New System.Drawing.Point(9, 63)
        Me.InTitleCheckBox.Name = "chkReplaceInTitle"
        Me.InTitleCheckBox.Size = New System.Drawing.Size(81, 20)
        Me.InTitleCheckBox.TabIndex = 2
        Me.InTitleCheckBox.Text = "Title Tag"
        Me.InTitleCheckBox.UseVisualStyleBackColor = True
        '
        'InFileNameCheckBox
        '
        Me.InFileNameCheckBox.AutoSize = True
        Me.InFileNameCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InFileNameCheckBox.Location = New System.Drawing.Point(139, 63)
        Me.InFileNameCheckBox.Name = "chkReplaceInFileName"
        Me.InFileNameCheckBox.Size = New System.Drawing.Size(89, 20)
        Me.InFileNameCheckBox.TabIndex = 3
        Me.InFileNameCheckBox.Text = "File Name"
        Me.InFileNameCheckBox.UseVisualStyleBackColor = True
        Me.InFileNameCheckBox.Visible = False
        '
        'InHeaderLabel
        '
        Me.InHeaderLabel.AutoSize = True
        Me.InHeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InHeaderLabel.Location = New System.Drawing.Point(6, 16)
        Me.InHeaderLabel.Name = "Label6"
        Me.InHeaderLabel.Size = New System.Drawing.Size(87, 16)
        Me.InHeaderLabel.TabIndex = 71
        Me.InHeaderLabel.Text = "Replace In..."
        '
        'TypesGroupBox
        '
        Me.TypesGroupBox.Controls.Add(Me.SquareBracketsLabel)
        Me.TypesGroupBox.Controls.Add(Me.SquareBracketsCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.RoundBracketsLabel)
        Me.TypesGroupBox.Controls.Add(Me.RoundBracketsCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.DashesCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.UnderscoresCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.ResultLabel)
        Me.TypesGroupBox.Controls.Add(Me.UnderscoreQtyTextBox)
        Me.TypesGroupBox.Controls.Add(Me.ReplaceWithLabel)
        Me.TypesGroupBox.Controls.Add(Me.SpacesCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.QuantityLabel)
        Me.TypesGroupBox.Controls.Add(Me.SpaceQtyTextBox)
        Me.TypesGroupBox.Controls.Add(Me.PercentTwentyWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.SharpCharCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.SharpCharWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.CurlyBracesCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.CurlyBracesWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.PercentTwentyCheckBox)
        Me.TypesGroupBox.Controls.Add(Me.RoundBracketsWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.DashQtyTextBox)
        Me.TypesGroupBox.Controls.Add(Me.SquareBracketsWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.DashWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.SpaceWithTextBox)
        Me.TypesGroupBox.Controls.Add(Me.UnderscoreWithTextBox)
        Me.TypesGroupBox.Location = New System.Drawing.Point(4, 96)
        Me.TypesGroupBox.Name = "GroupBox1"
        Me.TypesGroupBox.Size = New System.Drawing.Size(248, 285)
        Me.TypesGroupBox.TabIndex = 1
        Me.TypesGroupBox.TabStop = False
        '
        'InGroupBox
        '
        Me.InGroupBox.Controls.Add(Me.InHeaderLabel)
        Me.InGroupBox.Controls.Add(Me.InArtistCheckBox)
        Me.InGroupBox.Controls.Add(Me.InAlbumCheckBox)
        Me.InGroupBox.Controls.Add(Me.InFileNameCheckBox)
        Me.InGroupBox.Controls.Add(Me.InTitleCheckBox)
        Me.InGroupBox.Location = New System.Drawing.Point(4, -2)
        Me.InGroupBox.Name = "GroupBox2"
        Me.InGroupBox.Size = New System.Drawing.Size(248, 97)
        Me.InGroupBox.TabIndex = 0
        Me.InGroupBox.TabStop = False
        '
        'frmTrimmingOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(256, 424)
        Me.Controls.Add(Me.InGroupBox)
        Me.Controls.Add(Me.TypesGroupBox)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmTrimmingOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Replace With Options"
        Me.TopMost = True
        Me.ButtonPanel.ResumeLayout(False)
        Me.TypesGroupBox.ResumeLayout(False)
        Me.TypesGroupBox.PerformLayout()
        Me.InGroupBox.ResumeLayout(False)
        Me.InGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReplaceButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents SquareBracketsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SquareBracketsLabel As System.Windows.Forms.Label
    Friend WithEvents RoundBracketsLabel As System.Windows.Forms.Label
    Friend WithEvents RoundBracketsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DashesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UnderscoreQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnderscoresCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SpaceQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SpacesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SharpCharCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CurlyBracesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PercentTwentyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DashQtyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DashWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnderscoreWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SpaceWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SquareBracketsWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RoundBracketsWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CurlyBracesWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SharpCharWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PercentTwentyWithTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents ReplaceWithLabel As System.Windows.Forms.Label
    Friend WithEvents ResultLabel As System.Windows.Forms.Label
    Friend WithEvents InArtistCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InAlbumCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InTitleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InFileNameCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents TypesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents InGroupBox As System.Windows.Forms.GroupBox
End Class
