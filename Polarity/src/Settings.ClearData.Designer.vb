Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'ExButton41
        '
        Me.ExButton41.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton41.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton41.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton41.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton41.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton41.IsChecked = False
        Me.ExButton41.IsExtension = False
        Me.ExButton41.Location = New System.Drawing.Point(334, 65)
        Me.ExButton41.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton41.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton41.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton41.Name = "ExButton41"
        Me.ExButton41.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton41.NormalColor1 = System.Drawing.Color.White
        Me.ExButton41.NormalColor2 = System.Drawing.Color.White
        Me.ExButton41.ScaleImageDown = True
        Me.ExButton41.Size = New System.Drawing.Size(200, 28)
        Me.ExButton41.TabIndex = 142
        Me.ExButton41.Text = "Global Reset"
        Me.ExButton41.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton41.UserPainted = False
        Me.ExButton41.UseVisualStyleBackColor = True
        '
        'ExButton40
        '
        Me.ExButton40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton40.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton40.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton40.CornerRadius = 0
        Me.ExButton40.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton40.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton40.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton40.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton40.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton40.IsChecked = False
        Me.ExButton40.IsExtension = False
        Me.ExButton40.Location = New System.Drawing.Point(334, 19)
        Me.ExButton40.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton40.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton40.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton40.Name = "ExButton40"
        Me.ExButton40.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton40.NormalColor1 = System.Drawing.Color.White
        Me.ExButton40.NormalColor2 = System.Drawing.Color.White
        Me.ExButton40.ScaleImageDown = True
        Me.ExButton40.Size = New System.Drawing.Size(200, 28)
        Me.ExButton40.TabIndex = 141
        Me.ExButton40.Text = "Clear recently closed tabs"
        Me.ExButton40.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton40.UserPainted = False
        Me.ExButton40.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(17, 161)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(198, 30)
        Me.Label93.TabIndex = 138
        Me.Label93.Text = "This will show the version, copyright" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "information, and credits."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(17, 73)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(372, 15)
        Me.Label94.TabIndex = 137
        Me.Label94.Text = "This will erase all of your existing preferences, giving you a fresh start."
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(17, 26)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(285, 15)
        Me.Label95.TabIndex = 136
        Me.Label95.Text = "This will clear the record of your recently closed tabs."
        '
        'LabelEx27
        '
        Me.LabelEx27.AutoSize = True
        Me.LabelEx27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx27.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx27.Location = New System.Drawing.Point(17, 1338)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.Size = New System.Drawing.Size(79, 17)
        Me.LabelEx27.TabIndex = 77
        Me.LabelEx27.Text = "CLEAR DATA"
        '
        'PanelEx33
        '
        Me.PanelEx33.BackColor = System.Drawing.Color.White
        Me.PanelEx33.Controls.Add(Me.Panel2)
        Me.PanelEx33.Controls.Add(Me.CheckBox51)
        Me.PanelEx33.Controls.Add(Me.ExButton39)
        Me.PanelEx33.Controls.Add(Me.Label87)
        Me.PanelEx33.Location = New System.Drawing.Point(20, 1358)
        Me.PanelEx33.Name = "PanelEx33"
        Me.PanelEx33.Size = New System.Drawing.Size(550, 300)
        Me.PanelEx33.TabIndex = 76
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Panel2.Controls.Add(Me.CheckBox52)
        Me.Panel2.Controls.Add(Me.CheckBox55)
        Me.Panel2.Controls.Add(Me.CheckBox53)
        Me.Panel2.Controls.Add(Me.CheckBox54)
        Me.Panel2.Location = New System.Drawing.Point(37, 96)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(497, 155)
        Me.Panel2.TabIndex = 138
        '
        'CheckBox52
        '
        Me.CheckBox52.Bold = False
        Me.CheckBox52.Checked = False
        Me.CheckBox52.EnabledCalc = True
        Me.CheckBox52.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox52.Location = New System.Drawing.Point(8, 12)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(147, 27)
        Me.CheckBox52.TabIndex = 134
        Me.CheckBox52.Text = "Clear History"
        '
        'CheckBox55
        '
        Me.CheckBox55.Bold = False
        Me.CheckBox55.Checked = False
        Me.CheckBox55.EnabledCalc = True
        Me.CheckBox55.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox55.Location = New System.Drawing.Point(8, 111)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(147, 27)
        Me.CheckBox55.TabIndex = 137
        Me.CheckBox55.Text = "Clear Local Storage"
        '
        'CheckBox53
        '
        Me.CheckBox53.Bold = False
        Me.CheckBox53.Checked = False
        Me.CheckBox53.EnabledCalc = True
        Me.CheckBox53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox53.Location = New System.Drawing.Point(8, 45)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(147, 27)
        Me.CheckBox53.TabIndex = 135
        Me.CheckBox53.Text = "Clear Cache"
        '
        'CheckBox54
        '
        Me.CheckBox54.Bold = False
        Me.CheckBox54.Checked = False
        Me.CheckBox54.EnabledCalc = True
        Me.CheckBox54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox54.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(147, 27)
        Me.CheckBox54.TabIndex = 136
        Me.CheckBox54.Text = "Clear Cookies"
        '
        'CheckBox51
        '
        Me.CheckBox51.Bold = False
        Me.CheckBox51.Checked = False
        Me.CheckBox51.EnabledCalc = True
        Me.CheckBox51.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox51.Location = New System.Drawing.Point(16, 62)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(91, 27)
        Me.CheckBox51.TabIndex = 133
        Me.CheckBox51.Text = "Clear All"
        '
        'ExButton39
        '
        Me.ExButton39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton39.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton39.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton39.CornerRadius = 0
        Me.ExButton39.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton39.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton39.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton39.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton39.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton39.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton39.IsChecked = False
        Me.ExButton39.IsExtension = False
        Me.ExButton39.Location = New System.Drawing.Point(334, 263)
        Me.ExButton39.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton39.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton39.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton39.Name = "ExButton39"
        Me.ExButton39.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton39.NormalColor1 = System.Drawing.Color.White
        Me.ExButton39.NormalColor2 = System.Drawing.Color.White
        Me.ExButton39.ScaleImageDown = True
        Me.ExButton39.Size = New System.Drawing.Size(200, 28)
        Me.ExButton39.TabIndex = 132
        Me.ExButton39.Text = "Clear Data (Cache: N/A)"
        Me.ExButton39.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton39.UserPainted = False
        Me.ExButton39.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label87.Location = New System.Drawing.Point(13, 18)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(415, 30)
        Me.Label87.TabIndex = 131
        Me.Label87.Text = "Deleting Polarity's cache will remove all of Polarity's saved sessions with login" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "information and w" & _
    "ebsite information. This will speed up the browser."
        '
        'LabelEx26
        '
        Me.LabelEx26.AutoSize = True
        Me.LabelEx26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx26.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx26.Location = New System.Drawing.Point(17, 1078)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.Size = New System.Drawing.Size(59, 17)
        Me.LabelEx26.TabIndex = 75
        Me.LabelEx26.Text = "TRIDENT"
        '
        'PanelEx32
        '
        Me.PanelEx32.BackColor = System.Drawing.Color.White
        Me.PanelEx32.Controls.Add(Me.ExButton38)
        Me.PanelEx32.Controls.Add(Me.ExButton35)
        Me.PanelEx32.Controls.Add(Me.ExButton37)
        Me.PanelEx32.Controls.Add(Me.ExButton36)
        Me.PanelEx32.Controls.Add(Me.Label77)
        Me.PanelEx32.Controls.Add(Me.Label88)
        Me.PanelEx32.Controls.Add(Me.Label89)
        Me.PanelEx32.Controls.Add(Me.Label90)
        Me.PanelEx32.Location = New System.Drawing.Point(20, 1098)
        Me.PanelEx32.Name = "PanelEx32"
        Me.PanelEx32.Size = New System.Drawing.Size(550, 225)
        Me.PanelEx32.TabIndex = 74
        '
        'ExButton38
        '
        Me.ExButton38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton38.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton38.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton38.CornerRadius = 0
        Me.ExButton38.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton38.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton38.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton38.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton38.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton38.IsChecked = False
        Me.ExButton38.IsExtension = False
        Me.ExButton38.Location = New System.Drawing.Point(331, 162)
        Me.ExButton38.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton38.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton38.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton38.Name = "ExButton38"
        Me.ExButton38.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton38.NormalColor1 = System.Drawing.Color.White
        Me.ExButton38.NormalColor2 = System.Drawing.Color.White
        Me.ExButton38.ScaleImageDown = True
        Me.ExButton38.Size = New System.Drawing.Size(200, 28)
        Me.ExButton38.TabIndex = 105
        Me.ExButton38.Text = "Organize Trident Bookmarks"
        Me.ExButton38.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton38.UserPainted = False
        Me.ExButton38.UseVisualStyleBackColor = True
        '
        'ExButton35
        '
        Me.ExButton35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton35.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton35.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton35.CornerRadius = 0
        Me.ExButton35.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton35.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton35.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton35.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton35.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton35.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton35.IsChecked = False
        Me.ExButton35.IsExtension = False
        Me.ExButton35.Location = New System.Drawing.Point(331, 22)
        Me.ExButton35.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton35.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton35.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton35.Name = "ExButton35"
        Me.ExButton35.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton35.NormalColor1 = System.Drawing.Color.White
        Me.ExButton35.NormalColor2 = System.Drawing.Color.White
        Me.ExButton35.ScaleImageDown = True
        Me.ExButton35.Size = New System.Drawing.Size(200, 28)
        Me.ExButton35.TabIndex = 102
        Me.ExButton35.Text = "Open Trident Options"
        Me.ExButton35.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton35.UserPainted = False
        Me.ExButton35.UseVisualStyleBackColor = True
        '
        'ExButton37
        '
        Me.ExButton37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton37.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton37.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton37.CornerRadius = 0
        Me.ExButton37.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton37.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton37.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton37.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton37.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton37.IsChecked = False
        Me.ExButton37.IsExtension = False
        Me.ExButton37.Location = New System.Drawing.Point(331, 115)
        Me.ExButton37.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton37.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton37.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton37.Name = "ExButton37"
        Me.ExButton37.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton37.NormalColor1 = System.Drawing.Color.White
        Me.ExButton37.NormalColor2 = System.Drawing.Color.White
        Me.ExButton37.ScaleImageDown = True
        Me.ExButton37.Size = New System.Drawing.Size(200, 28)
        Me.ExButton37.TabIndex = 104
        Me.ExButton37.Text = "Content Advisor"
        Me.ExButton37.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton37.UserPainted = False
        Me.ExButton37.UseVisualStyleBackColor = True
        '
        'ExButton36
        '
        Me.ExButton36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton36.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton36.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton36.CornerRadius = 0
        Me.ExButton36.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton36.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton36.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton36.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton36.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton36.IsChecked = False
        Me.ExButton36.IsExtension = False
        Me.ExButton36.Location = New System.Drawing.Point(331, 69)
        Me.ExButton36.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton36.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton36.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton36.Name = "ExButton36"
        Me.ExButton36.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton36.NormalColor1 = System.Drawing.Color.White
        Me.ExButton36.NormalColor2 = System.Drawing.Color.White
        Me.ExButton36.ScaleImageDown = True
        Me.ExButton36.Size = New System.Drawing.Size(200, 28)
        Me.ExButton36.TabIndex = 103
        Me.ExButton36.Text = "Privacy Levels"
        Me.ExButton36.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton36.UserPainted = False
        Me.ExButton36.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(17, 169)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(133, 15)
        Me.Label77.TabIndex = 101
        Me.Label77.Text = "Organizes IE Bookmarks"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label88.Location = New System.Drawing.Point(17, 30)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(198, 15)
        Me.Label88.TabIndex = 98
        Me.Label88.Text = "Opens all options for Trident engine."
        '
        'Label89
        '
        Me.Label89.AutoEllipsis = True
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.White
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label89.Location = New System.Drawing.Point(17, 76)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(241, 15)
        Me.Label89.TabIndex = 99
        Me.Label89.Text = "Lets you adjust privacy in the Trident engine."
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(17, 122)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(223, 15)
        Me.Label90.TabIndex = 100
        Me.Label90.Text = "Filters content seen in the Trident engine."
        '
        'LabelEx25
        '
        Me.LabelEx25.AutoSize = True
        Me.LabelEx25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx25.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx25.Location = New System.Drawing.Point(17, 670)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.Size = New System.Drawing.Size(38, 17)
        Me.LabelEx25.TabIndex = 73
        Me.LabelEx25.Text = "VIEW"
        '
        'PanelEx31
        '
        Me.PanelEx31.BackColor = System.Drawing.Color.White
        Me.PanelEx31.Controls.Add(Me.ExButton34)
        Me.PanelEx31.Controls.Add(Me.ExButton31)
        Me.PanelEx31.Controls.Add(Me.ExButton33)
        Me.PanelEx31.Controls.Add(Me.Label74)
        Me.PanelEx31.Controls.Add(Me.ExButton32)
        Me.PanelEx31.Controls.Add(Me.ExButton30)
        Me.PanelEx31.Controls.Add(Me.ExButton29)
        Me.PanelEx31.Controls.Add(Me.Label80)
        Me.PanelEx31.Controls.Add(Me.ExButton28)
        Me.PanelEx31.Controls.Add(Me.Label81)
        Me.PanelEx31.Controls.Add(Me.Label83)
        Me.PanelEx31.Controls.Add(Me.Label84)
        Me.PanelEx31.Controls.Add(Me.Label85)
        Me.PanelEx31.Controls.Add(Me.Label86)
        Me.PanelEx31.Location = New System.Drawing.Point(20, 690)
        Me.PanelEx31.Name = "PanelEx31"
        Me.PanelEx31.Size = New System.Drawing.Size(550, 376)
        Me.PanelEx31.TabIndex = 72
        '
        'ExButton34
        '
        Me.ExButton34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton34.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton34.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton34.CornerRadius = 0
        Me.ExButton34.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton34.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton34.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton34.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton34.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton34.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton34.IsChecked = False
        Me.ExButton34.IsExtension = False
        Me.ExButton34.Location = New System.Drawing.Point(329, 322)
        Me.ExButton34.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton34.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton34.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton34.Name = "ExButton34"
        Me.ExButton34.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton34.NormalColor1 = System.Drawing.Color.White
        Me.ExButton34.NormalColor2 = System.Drawing.Color.White
        Me.ExButton34.ScaleImageDown = True
        Me.ExButton34.Size = New System.Drawing.Size(200, 28)
        Me.ExButton34.TabIndex = 107
        Me.ExButton34.Text = "Start PolarPass"
        Me.ExButton34.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton34.UserPainted = False
        Me.ExButton34.UseVisualStyleBackColor = True
        '
        'ExButton31
        '
        Me.ExButton31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton31.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton31.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton31.CornerRadius = 0
        Me.ExButton31.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton31.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton31.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton31.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton31.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton31.IsChecked = False
        Me.ExButton31.IsExtension = False
        Me.ExButton31.Location = New System.Drawing.Point(329, 172)
        Me.ExButton31.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton31.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton31.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton31.Name = "ExButton31"
        Me.ExButton31.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton31.NormalColor1 = System.Drawing.Color.White
        Me.ExButton31.NormalColor2 = System.Drawing.Color.White
        Me.ExButton31.ScaleImageDown = True
        Me.ExButton31.Size = New System.Drawing.Size(200, 28)
        Me.ExButton31.TabIndex = 104
        Me.ExButton31.Text = "On Screen Keyboard"
        Me.ExButton31.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton31.UserPainted = False
        Me.ExButton31.UseVisualStyleBackColor = True
        '
        'ExButton33
        '
        Me.ExButton33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton33.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton33.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton33.CornerRadius = 0
        Me.ExButton33.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton33.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton33.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton33.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton33.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton33.IsChecked = False
        Me.ExButton33.IsExtension = False
        Me.ExButton33.Location = New System.Drawing.Point(328, 271)
        Me.ExButton33.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton33.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton33.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton33.Name = "ExButton33"
        Me.ExButton33.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton33.NormalColor1 = System.Drawing.Color.White
        Me.ExButton33.NormalColor2 = System.Drawing.Color.White
        Me.ExButton33.ScaleImageDown = True
        Me.ExButton33.Size = New System.Drawing.Size(200, 28)
        Me.ExButton33.TabIndex = 106
        Me.ExButton33.Text = "Start PolarSync"
        Me.ExButton33.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton33.UserPainted = False
        Me.ExButton33.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(17, 329)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(134, 15)
        Me.Label74.TabIndex = 100
        Me.Label74.Text = "Manage your login info."
        '
        'ExButton32
        '
        Me.ExButton32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton32.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton32.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton32.CornerRadius = 0
        Me.ExButton32.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton32.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton32.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton32.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton32.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton32.IsChecked = False
        Me.ExButton32.IsExtension = False
        Me.ExButton32.Location = New System.Drawing.Point(328, 221)
        Me.ExButton32.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton32.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton32.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton32.Name = "ExButton32"
        Me.ExButton32.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton32.NormalColor1 = System.Drawing.Color.White
        Me.ExButton32.NormalColor2 = System.Drawing.Color.White
        Me.ExButton32.ScaleImageDown = True
        Me.ExButton32.Size = New System.Drawing.Size(200, 28)
        Me.ExButton32.TabIndex = 105
        Me.ExButton32.Text = "Translate Webpage"
        Me.ExButton32.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton32.UserPainted = False
        Me.ExButton32.UseVisualStyleBackColor = True
        '
        'ExButton30
        '
        Me.ExButton30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton30.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton30.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton30.CornerRadius = 0
        Me.ExButton30.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton30.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton30.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton30.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton30.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton30.IsChecked = False
        Me.ExButton30.IsExtension = False
        Me.ExButton30.Location = New System.Drawing.Point(329, 123)
        Me.ExButton30.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton30.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton30.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton30.Name = "ExButton30"
        Me.ExButton30.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton30.NormalColor1 = System.Drawing.Color.White
        Me.ExButton30.NormalColor2 = System.Drawing.Color.White
        Me.ExButton30.ScaleImageDown = True
        Me.ExButton30.Size = New System.Drawing.Size(200, 27)
        Me.ExButton30.TabIndex = 103
        Me.ExButton30.Text = "Downloads"
        Me.ExButton30.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton30.UserPainted = False
        Me.ExButton30.UseVisualStyleBackColor = True
        '
        'ExButton29
        '
        Me.ExButton29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton29.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton29.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton29.CornerRadius = 0
        Me.ExButton29.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton29.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton29.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton29.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton29.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton29.IsChecked = False
        Me.ExButton29.IsExtension = False
        Me.ExButton29.Location = New System.Drawing.Point(329, 73)
        Me.ExButton29.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton29.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton29.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton29.Name = "ExButton29"
        Me.ExButton29.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton29.NormalColor1 = System.Drawing.Color.White
        Me.ExButton29.NormalColor2 = System.Drawing.Color.White
        Me.ExButton29.ScaleImageDown = True
        Me.ExButton29.Size = New System.Drawing.Size(200, 28)
        Me.ExButton29.TabIndex = 102
        Me.ExButton29.Text = "History"
        Me.ExButton29.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton29.UserPainted = False
        Me.ExButton29.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(17, 278)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(154, 15)
        Me.Label80.TabIndex = 99
        Me.Label80.Text = "Creates backups or restores."
        '
        'ExButton28
        '
        Me.ExButton28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton28.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton28.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton28.CornerRadius = 0
        Me.ExButton28.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton28.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton28.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton28.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton28.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton28.IsChecked = False
        Me.ExButton28.IsExtension = False
        Me.ExButton28.Location = New System.Drawing.Point(329, 24)
        Me.ExButton28.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton28.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton28.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton28.Name = "ExButton28"
        Me.ExButton28.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton28.NormalColor1 = System.Drawing.Color.White
        Me.ExButton28.NormalColor2 = System.Drawing.Color.White
        Me.ExButton28.ScaleImageDown = True
        Me.ExButton28.Size = New System.Drawing.Size(200, 28)
        Me.ExButton28.TabIndex = 101
        Me.ExButton28.Text = "Polarity fullscreen [F11]"
        Me.ExButton28.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton28.UserPainted = False
        Me.ExButton28.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(17, 228)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(121, 15)
        Me.Label81.TabIndex = 98
        Me.Label81.Text = "Translate this website."
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(17, 179)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(204, 15)
        Me.Label83.TabIndex = 97
        Me.Label83.Text = "This will open an on screen keyboard."
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label84.Location = New System.Drawing.Point(17, 129)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(191, 15)
        Me.Label84.TabIndex = 96
        Me.Label84.Text = "This will view the download applet."
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label85.Location = New System.Drawing.Point(17, 79)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(174, 15)
        Me.Label85.TabIndex = 95
        Me.Label85.Text = "This will view the history applet."
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label86.Location = New System.Drawing.Point(17, 31)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(182, 15)
        Me.Label86.TabIndex = 94
        Me.Label86.Text = "This will turn fullscreen mode on."
        '
        'LabelEx24
        '
        Me.LabelEx24.AutoSize = True
        Me.LabelEx24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx24.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx24.Location = New System.Drawing.Point(17, 480)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.Size = New System.Drawing.Size(34, 17)
        Me.LabelEx24.TabIndex = 71
        Me.LabelEx24.Text = "EDIT"
        '
        'PanelEx30
        '
        Me.PanelEx30.BackColor = System.Drawing.Color.White
        Me.PanelEx30.Controls.Add(Me.ExButton51)
        Me.PanelEx30.Controls.Add(Me.Label117)
        Me.PanelEx30.Controls.Add(Me.ExButton27)
        Me.PanelEx30.Controls.Add(Me.Label67)
        Me.PanelEx30.Controls.Add(Me.ExButton26)
        Me.PanelEx30.Controls.Add(Me.Label76)
        Me.PanelEx30.Location = New System.Drawing.Point(20, 500)
        Me.PanelEx30.Name = "PanelEx30"
        Me.PanelEx30.Size = New System.Drawing.Size(550, 154)
        Me.PanelEx30.TabIndex = 70
        '
        'ExButton51
        '
        Me.ExButton51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton51.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton51.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton51.CornerRadius = 0
        Me.ExButton51.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton51.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton51.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton51.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton51.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton51.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton51.IsChecked = False
        Me.ExButton51.IsExtension = False
        Me.ExButton51.Location = New System.Drawing.Point(327, 112)
        Me.ExButton51.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton51.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton51.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton51.Name = "ExButton51"
        Me.ExButton51.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton51.NormalColor1 = System.Drawing.Color.White
        Me.ExButton51.NormalColor2 = System.Drawing.Color.White
        Me.ExButton51.ScaleImageDown = True
        Me.ExButton51.Size = New System.Drawing.Size(200, 28)
        Me.ExButton51.TabIndex = 92
        Me.ExButton51.Text = "Alias Manager"
        Me.ExButton51.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton51.UserPainted = False
        Me.ExButton51.UseVisualStyleBackColor = True
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(16, 116)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(178, 15)
        Me.Label117.TabIndex = 91
        Me.Label117.Text = "This will open the alias manager."
        '
        'ExButton27
        '
        Me.ExButton27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton27.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton27.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton27.CornerRadius = 0
        Me.ExButton27.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton27.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton27.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton27.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton27.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton27.IsChecked = False
        Me.ExButton27.IsExtension = False
        Me.ExButton27.Location = New System.Drawing.Point(328, 67)
        Me.ExButton27.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton27.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton27.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton27.Name = "ExButton27"
        Me.ExButton27.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton27.NormalColor1 = System.Drawing.Color.White
        Me.ExButton27.NormalColor2 = System.Drawing.Color.White
        Me.ExButton27.ScaleImageDown = True
        Me.ExButton27.Size = New System.Drawing.Size(200, 28)
        Me.ExButton27.TabIndex = 90
        Me.ExButton27.Text = "Zoom Level"
        Me.ExButton27.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton27.UserPainted = False
        Me.ExButton27.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(17, 28)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(215, 15)
        Me.Label67.TabIndex = 88
        Me.Label67.Text = "This will open the cookies editor applet."
        '
        'ExButton26
        '
        Me.ExButton26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton26.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton26.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton26.CornerRadius = 0
        Me.ExButton26.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton26.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton26.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton26.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton26.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton26.IsChecked = False
        Me.ExButton26.IsExtension = False
        Me.ExButton26.Location = New System.Drawing.Point(327, 22)
        Me.ExButton26.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton26.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton26.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton26.Name = "ExButton26"
        Me.ExButton26.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton26.NormalColor1 = System.Drawing.Color.White
        Me.ExButton26.NormalColor2 = System.Drawing.Color.White
        Me.ExButton26.ScaleImageDown = True
        Me.ExButton26.Size = New System.Drawing.Size(200, 27)
        Me.ExButton26.TabIndex = 89
        Me.ExButton26.Text = "Cookies"
        Me.ExButton26.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton26.UserPainted = False
        Me.ExButton26.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(17, 71)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(196, 15)
        Me.Label76.TabIndex = 87
        Me.Label76.Text = "This will open the zoom level editor."
        '
        'LabelEx13
        '
        Me.LabelEx13.AutoSize = True
        Me.LabelEx13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx13.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx13.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.Size = New System.Drawing.Size(51, 17)
        Me.LabelEx13.TabIndex = 69
        Me.LabelEx13.Text = "OPEN..."
        '
        'PanelEx20
        '
        Me.PanelEx20.BackColor = System.Drawing.Color.White
        Me.PanelEx20.Controls.Add(Me.ExButton24)
        Me.PanelEx20.Controls.Add(Me.ExButton19)
        Me.PanelEx20.Controls.Add(Me.ExButton23)
        Me.PanelEx20.Controls.Add(Me.ExButton22)
        Me.PanelEx20.Controls.Add(Me.Label3)
        Me.PanelEx20.Controls.Add(Me.ExButton21)
        Me.PanelEx20.Controls.Add(Me.ExButton20)
        Me.PanelEx20.Controls.Add(Me.Label68)
        Me.PanelEx20.Controls.Add(Me.Label69)
        Me.PanelEx20.Controls.Add(Me.Label70)
        Me.PanelEx20.Controls.Add(Me.Label71)
        Me.PanelEx20.Controls.Add(Me.Label72)
        Me.PanelEx20.Location = New System.Drawing.Point(20, 130)
        Me.PanelEx20.Name = "PanelEx20"
        Me.PanelEx20.Size = New System.Drawing.Size(550, 326)
        Me.PanelEx20.TabIndex = 68
        '
        'ExButton24
        '
        Me.ExButton24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton24.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton24.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton24.CornerRadius = 0
        Me.ExButton24.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton24.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton24.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton24.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton24.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton24.IsChecked = False
        Me.ExButton24.IsExtension = False
        Me.ExButton24.Location = New System.Drawing.Point(327, 269)
        Me.ExButton24.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton24.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton24.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton24.Name = "ExButton24"
        Me.ExButton24.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton24.NormalColor1 = System.Drawing.Color.White
        Me.ExButton24.NormalColor2 = System.Drawing.Color.White
        Me.ExButton24.ScaleImageDown = True
        Me.ExButton24.Size = New System.Drawing.Size(200, 28)
        Me.ExButton24.TabIndex = 96
        Me.ExButton24.Text = "JS Pad"
        Me.ExButton24.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton24.UserPainted = False
        Me.ExButton24.UseVisualStyleBackColor = True
        '
        'ExButton19
        '
        Me.ExButton19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton19.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton19.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton19.CornerRadius = 0
        Me.ExButton19.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton19.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton19.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton19.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton19.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton19.IsChecked = False
        Me.ExButton19.IsExtension = False
        Me.ExButton19.Location = New System.Drawing.Point(327, 30)
        Me.ExButton19.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton19.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton19.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton19.Name = "ExButton19"
        Me.ExButton19.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton19.NormalColor1 = System.Drawing.Color.White
        Me.ExButton19.NormalColor2 = System.Drawing.Color.White
        Me.ExButton19.ScaleImageDown = True
        Me.ExButton19.Size = New System.Drawing.Size(200, 28)
        Me.ExButton19.TabIndex = 91
        Me.ExButton19.Text = "New window"
        Me.ExButton19.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton19.UserPainted = False
        Me.ExButton19.UseVisualStyleBackColor = True
        '
        'ExButton23
        '
        Me.ExButton23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton23.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton23.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton23.CornerRadius = 0
        Me.ExButton23.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton23.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton23.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton23.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton23.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton23.IsChecked = False
        Me.ExButton23.IsExtension = False
        Me.ExButton23.Location = New System.Drawing.Point(327, 220)
        Me.ExButton23.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton23.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton23.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton23.Name = "ExButton23"
        Me.ExButton23.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton23.NormalColor1 = System.Drawing.Color.White
        Me.ExButton23.NormalColor2 = System.Drawing.Color.White
        Me.ExButton23.ScaleImageDown = True
        Me.ExButton23.Size = New System.Drawing.Size(200, 28)
        Me.ExButton23.TabIndex = 95
        Me.ExButton23.Text = "Document Explorer"
        Me.ExButton23.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton23.UserPainted = False
        Me.ExButton23.UseVisualStyleBackColor = True
        '
        'ExButton22
        '
        Me.ExButton22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton22.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton22.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton22.CornerRadius = 0
        Me.ExButton22.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton22.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton22.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton22.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton22.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton22.IsChecked = False
        Me.ExButton22.IsExtension = False
        Me.ExButton22.Location = New System.Drawing.Point(327, 170)
        Me.ExButton22.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton22.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton22.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton22.Name = "ExButton22"
        Me.ExButton22.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton22.NormalColor1 = System.Drawing.Color.White
        Me.ExButton22.NormalColor2 = System.Drawing.Color.White
        Me.ExButton22.ScaleImageDown = True
        Me.ExButton22.Size = New System.Drawing.Size(200, 28)
        Me.ExButton22.TabIndex = 94
        Me.ExButton22.Text = "Console window [ctrl + ~]"
        Me.ExButton22.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton22.UserPainted = False
        Me.ExButton22.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(17, 276)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(245, 15)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "This will open the JavaScript tester in Polarity."
        '
        'ExButton21
        '
        Me.ExButton21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton21.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton21.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton21.CornerRadius = 0
        Me.ExButton21.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton21.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton21.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton21.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton21.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton21.IsChecked = False
        Me.ExButton21.IsExtension = False
        Me.ExButton21.Location = New System.Drawing.Point(327, 122)
        Me.ExButton21.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton21.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton21.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton21.Name = "ExButton21"
        Me.ExButton21.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton21.NormalColor1 = System.Drawing.Color.White
        Me.ExButton21.NormalColor2 = System.Drawing.Color.White
        Me.ExButton21.ScaleImageDown = True
        Me.ExButton21.Size = New System.Drawing.Size(200, 28)
        Me.ExButton21.TabIndex = 93
        Me.ExButton21.Text = "Enter Safe Mode"
        Me.ExButton21.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton21.UserPainted = False
        Me.ExButton21.UseVisualStyleBackColor = True
        '
        'ExButton20
        '
        Me.ExButton20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton20.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton20.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton20.CornerRadius = 0
        Me.ExButton20.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton20.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton20.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton20.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    End Sub

End Class
