Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ToggleSwitch34.Location = New System.Drawing.Point(466, 106)
        Me.ToggleSwitch34.Name = "ToggleSwitch34"
        Me.ToggleSwitch34.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch34.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch34.OffText = "O"
        Me.ToggleSwitch34.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch34.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch34.OnText = "l"
        Me.ToggleSwitch34.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch34.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch34.TabIndex = 158
        '
        'ExButton1
        '
        Me.ExButton1.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton1.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton1.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton1.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.IsChecked = False
        Me.ExButton1.IsExtension = False
        Me.ExButton1.Location = New System.Drawing.Point(15, 51)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton1.NormalColor1 = System.Drawing.Color.White
        Me.ExButton1.NormalColor2 = System.Drawing.Color.White
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(130, 28)
        Me.ExButton1.TabIndex = 157
        Me.ExButton1.Text = "Set Custom Font"
        Me.ExButton1.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(12, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(225, 15)
        Me.Label30.TabIndex = 156
        Me.Label30.Text = "Use custom font for rendering webpages."
        '
        'ToggleSwitch23
        '
        Me.ToggleSwitch23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch23.Location = New System.Drawing.Point(465, 24)
        Me.ToggleSwitch23.Name = "ToggleSwitch23"
        Me.ToggleSwitch23.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch23.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch23.OffText = "O"
        Me.ToggleSwitch23.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch23.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch23.OnText = "l"
        Me.ToggleSwitch23.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch23.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch23.TabIndex = 133
        '
        'LabelEx21
        '
        Me.LabelEx21.AutoSize = True
        Me.LabelEx21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx21.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx21.Location = New System.Drawing.Point(17, 1464)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.Size = New System.Drawing.Size(48, 17)
        Me.LabelEx21.TabIndex = 75
        Me.LabelEx21.Text = "OTHER"
        '
        'LabelEx20
        '
        Me.LabelEx20.AutoSize = True
        Me.LabelEx20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx20.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx20.Location = New System.Drawing.Point(17, 1238)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.Size = New System.Drawing.Size(86, 17)
        Me.LabelEx20.TabIndex = 73
        Me.LabelEx20.Text = "ADBLOCKING"
        '
        'PanelEx17
        '
        Me.PanelEx17.BackColor = System.Drawing.Color.White
        Me.PanelEx17.Controls.Add(Me.ExButton42)
        Me.PanelEx17.Controls.Add(Me.Label24)
        Me.PanelEx17.Controls.Add(Me.Label23)
        Me.PanelEx17.Controls.Add(Me.ToggleSwitch16)
        Me.PanelEx17.Controls.Add(Me.ToggleSwitch15)
        Me.PanelEx17.Controls.Add(Me.Label79)
        Me.PanelEx17.Controls.Add(Me.Label54)
        Me.PanelEx17.Location = New System.Drawing.Point(20, 1258)
        Me.PanelEx17.Name = "PanelEx17"
        Me.PanelEx17.Size = New System.Drawing.Size(546, 191)
        Me.PanelEx17.TabIndex = 72
        '
        'ExButton42
        '
        Me.ExButton42.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton42.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton42.CornerRadius = 0
        Me.ExButton42.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton42.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton42.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton42.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton42.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton42.IsChecked = False
        Me.ExButton42.IsExtension = False
        Me.ExButton42.Location = New System.Drawing.Point(16, 152)
        Me.ExButton42.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton42.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton42.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton42.Name = "ExButton42"
        Me.ExButton42.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton42.NormalColor1 = System.Drawing.Color.White
        Me.ExButton42.NormalColor2 = System.Drawing.Color.White
        Me.ExButton42.ScaleImageDown = True
        Me.ExButton42.Size = New System.Drawing.Size(85, 28)
        Me.ExButton42.TabIndex = 150
        Me.ExButton42.Text = "Manage..."
        Me.ExButton42.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton42.UserPainted = False
        Me.ExButton42.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(12, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 15)
        Me.Label24.TabIndex = 149
        Me.Label24.Text = "Enable AdBlock Total"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(12, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(111, 15)
        Me.Label23.TabIndex = 148
        Me.Label23.Text = "Enable AdBlock Lite"
        '
        'ToggleSwitch16
        '
        Me.ToggleSwitch16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch16.Location = New System.Drawing.Point(464, 95)
        Me.ToggleSwitch16.Name = "ToggleSwitch16"
        Me.ToggleSwitch16.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch16.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch16.OffText = "O"
        Me.ToggleSwitch16.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch16.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch16.OnText = "l"
        Me.ToggleSwitch16.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch16.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch16.TabIndex = 134
        '
        'ToggleSwitch15
        '
        Me.ToggleSwitch15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch15.Location = New System.Drawing.Point(464, 20)
        Me.ToggleSwitch15.Name = "ToggleSwitch15"
        Me.ToggleSwitch15.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch15.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch15.OffText = "O"
        Me.ToggleSwitch15.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch15.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch15.OnText = "l"
        Me.ToggleSwitch15.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch15.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch15.TabIndex = 133
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.DimGray
        Me.Label79.Location = New System.Drawing.Point(37, 47)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(482, 30)
        Me.Label79.TabIndex = 120
        Me.Label79.Text = "Uses less memory than AdBlock Total and blocks common ads including iframes, embe" &
    "ds," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and marquees. (Does not require restart)."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DimGray
        Me.Label54.Location = New System.Drawing.Point(37, 122)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(445, 15)
        Me.Label54.TabIndex = 118
        Me.Label54.Text = "While AdBlock mode is on, it filters out annoying ads and speeds up web browsing."
        '
        'LabelEx19
        '
        Me.LabelEx19.AutoSize = True
        Me.LabelEx19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx19.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx19.Location = New System.Drawing.Point(17, 258)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.Size = New System.Drawing.Size(53, 17)
        Me.LabelEx19.TabIndex = 71
        Me.LabelEx19.Text = "MODES"
        '
        'PanelEx16
        '
        Me.PanelEx16.BackColor = System.Drawing.Color.White
        Me.PanelEx16.Controls.Add(Me.PanelEx55)
        Me.PanelEx16.Controls.Add(Me.Label132)
        Me.PanelEx16.Controls.Add(Me.ToggleSwitch41)
        Me.PanelEx16.Controls.Add(Me.Label133)
        Me.PanelEx16.Controls.Add(Me.Label19)
        Me.PanelEx16.Controls.Add(Me.Label18)
        Me.PanelEx16.Controls.Add(Me.Label16)
        Me.PanelEx16.Controls.Add(Me.Label15)
        Me.PanelEx16.Controls.Add(Me.ToggleSwitch14)
        Me.PanelEx16.Controls.Add(Me.ToggleSwitch13)
        Me.PanelEx16.Controls.Add(Me.ToggleSwitch11)
        Me.PanelEx16.Controls.Add(Me.ToggleSwitch10)
        Me.PanelEx16.Controls.Add(Me.Label75)
        Me.PanelEx16.Controls.Add(Me.Label42)
        Me.PanelEx16.Controls.Add(Me.Label41)
        Me.PanelEx16.Location = New System.Drawing.Point(20, 278)
        Me.PanelEx16.Name = "PanelEx16"
        Me.PanelEx16.Size = New System.Drawing.Size(546, 490)
        Me.PanelEx16.TabIndex = 70
        '
        'PanelEx55
        '
        Me.PanelEx55.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx55.Controls.Add(Me.Label138)
        Me.PanelEx55.Controls.Add(Me.ToggleSwitch43)
        Me.PanelEx55.Controls.Add(Me.StyledNumericUpDown4)
        Me.PanelEx55.Controls.Add(Me.Label136)
        Me.PanelEx55.Location = New System.Drawing.Point(51, 369)
        Me.PanelEx55.Name = "PanelEx55"
        Me.PanelEx55.Size = New System.Drawing.Size(476, 103)
        Me.PanelEx55.TabIndex = 202
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label138.Location = New System.Drawing.Point(19, 24)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(173, 15)
        Me.Label138.TabIndex = 153
        Me.Label138.Text = "Enable Low Battery Notification"
        '
        'ToggleSwitch43
        '
        Me.ToggleSwitch43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch43.Location = New System.Drawing.Point(403, 21)
        Me.ToggleSwitch43.Name = "ToggleSwitch43"
        Me.ToggleSwitch43.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch43.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch43.OffText = "O"
        Me.ToggleSwitch43.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch43.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch43.OnText = "l"
        Me.ToggleSwitch43.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch43.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch43.TabIndex = 152
        '
        'StyledNumericUpDown4
        '
        Me.StyledNumericUpDown4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StyledNumericUpDown4.BackColor = System.Drawing.Color.White
        Me.StyledNumericUpDown4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StyledNumericUpDown4.Enabled = False
        Me.StyledNumericUpDown4.EnabledCalc = True
        Me.StyledNumericUpDown4.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!)
        Me.StyledNumericUpDown4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledNumericUpDown4.Location = New System.Drawing.Point(263, 59)
        Me.StyledNumericUpDown4.Maximum = 80
        Me.StyledNumericUpDown4.Minimum = 1
        Me.StyledNumericUpDown4.Name = "StyledNumericUpDown4"
        Me.StyledNumericUpDown4.Size = New System.Drawing.Size(203, 30)
        Me.StyledNumericUpDown4.TabIndex = 116
        Me.StyledNumericUpDown4.Value = 25
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!)
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(19, 67)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(267, 15)
        Me.Label136.TabIndex = 115
        Me.Label136.Text = "Notify to turn on battery saver at (battery level%):"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(13, 270)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(109, 15)
        Me.Label132.TabIndex = 151
        Me.Label132.Text = "Enable Power Saver"
        '
        'ToggleSwitch41
        '
        Me.ToggleSwitch41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch41.Location = New System.Drawing.Point(465, 268)
        Me.ToggleSwitch41.Name = "ToggleSwitch41"
        Me.ToggleSwitch41.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch41.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch41.OffText = "O"
        Me.ToggleSwitch41.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch41.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch41.OnText = "l"
        Me.ToggleSwitch41.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch41.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch41.TabIndex = 150
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.DimGray
        Me.Label133.Location = New System.Drawing.Point(37, 303)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(480, 45)
        Me.Label133.TabIndex = 149
        Me.Label133.Text = resources.GetString("Label133.Text")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(12, 227)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 15)
        Me.Label19.TabIndex = 147
        Me.Label19.Text = "Enable Do Not Track"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(12, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 15)
        Me.Label18.TabIndex = 146
        Me.Label18.Text = "Enable Parallel Sessions"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(12, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 15)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "Enable Debug Mode"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(12, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 15)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Enable Incognito Mode"
        '
        'ToggleSwitch14
        '
        Me.ToggleSwitch14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch14.Location = New System.Drawing.Point(465, 225)
        Me.ToggleSwitch14.Name = "ToggleSwitch14"
        Me.ToggleSwitch14.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch14.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch14.OffText = "O"
        Me.ToggleSwitch14.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch14.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch14.OnText = "l"
        Me.ToggleSwitch14.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch14.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch14.TabIndex = 142
        '
        'ToggleSwitch13
        '
        Me.ToggleSwitch13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch13.Location = New System.Drawing.Point(464, 153)
        Me.ToggleSwitch13.Name = "ToggleSwitch13"
        Me.ToggleSwitch13.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch13.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch13.OffText = "O"
        Me.ToggleSwitch13.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch13.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch13.OnText = "l"
        Me.ToggleSwitch13.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch13.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch13.TabIndex = 141
        '
        'ToggleSwitch11
        '
        Me.ToggleSwitch11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch11.Location = New System.Drawing.Point(464, 84)
        Me.ToggleSwitch11.Name = "ToggleSwitch11"
        Me.ToggleSwitch11.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch11.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch11.OffText = "O"
        Me.ToggleSwitch11.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch11.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch11.OnText = "l"
        Me.ToggleSwitch11.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch11.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch11.TabIndex = 139
        '
        'ToggleSwitch10
        '
        Me.ToggleSwitch10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch10.Location = New System.Drawing.Point(465, 20)
        Me.ToggleSwitch10.Name = "ToggleSwitch10"
        Me.ToggleSwitch10.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch10.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch10.OffText = "O"
        Me.ToggleSwitch10.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch10.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch10.OnText = "l"
        Me.ToggleSwitch10.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch10.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch10.TabIndex = 138
        '
        'Label75
        '
        Me.Label75.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.DimGray
        Me.Label75.Location = New System.Drawing.Point(37, 181)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(494, 30)
        Me.Label75.TabIndex = 136
        Me.Label75.Text = "While Parallel Sessions is on, each tab will be using its own cache and will be co" &
    "mpletely isolated " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from the others."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.Location = New System.Drawing.Point(36, 48)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(435, 30)
        Me.Label42.TabIndex = 129
        Me.Label42.Text = "While private mode is on, Polarity will not record any websites you have visited " &
    "to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "history. All data is cleared on exit and all website trackers are blocked."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DimGray
        Me.Label41.Location = New System.Drawing.Point(37, 113)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(449, 30)
        Me.Label41.TabIndex = 130
        Me.Label41.Text = "While debug mode is on, Polarity will open a window that dumps information that's" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "useful when d" &
    "ebugging a webpage."
        '
        'LabelEx10
        '
        Me.LabelEx10.AutoSize = True
        Me.LabelEx10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx10.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx10.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.Size = New System.Drawing.Size(64, 17)
        Me.LabelEx10.TabIndex = 69
        Me.LabelEx10.Text = "TAB LIMIT"
        '
        'PanelEx1
        '
        Me.PanelEx1.BackColor = System.Drawing.Color.White
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.ToggleSwitch9)
        Me.PanelEx1.Controls.Add(Me.NumericUpDown1)
        Me.PanelEx1.Controls.Add(Me.Label44)
        Me.PanelEx1.Location = New System.Drawing.Point(20, 130)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(546, 114)
        Me.PanelEx1.TabIndex = 68
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(12, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(179, 15)
        Me.Label14.TabIndex = 133
        Me.Label14.Text = "Limit maximum number of tabs."
        '
        'ToggleSwitch9
        '
        Me.ToggleSwitch9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch9.Location = New System.Drawing.Point(465, 22)
        Me.ToggleSwitch9.Name = "ToggleSwitch9"
        Me.ToggleSwitch9.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch9.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch9.OffText = "O"
        Me.ToggleSwitch9.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch9.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch9.OnText = "l"
        Me.ToggleSwitch9.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch9.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch9.TabIndex = 132
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.White
        Me.NumericUpDown1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NumericUpDown1.Enabled = False
        Me.NumericUpDown1.EnabledCalc = True
        Me.NumericUpDown1.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!)
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.NumericUpDown1.Location = New System.Drawing.Point(73, 65)
        Me.NumericUpDown1.Maximum = 50
        Me.NumericUpDown1.Minimum = 2
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(203, 30)
        Me.NumericUpDown1.TabIndex = 114
        Me.NumericUpDown1.Value = 10
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!)
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(13, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(53, 15)
        Me.Label44.TabIndex = 113
        Me.Label44.Text = "Amount:"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox7.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(5, 2188)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 67
        Me.PictureBox7.TabStop = False
        '
        'PanelEx24
        '
        Me.PanelEx24.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx24.Name = "PanelEx24"
        Me.PanelEx24.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx24.TabIndex = 1
        '
        'pnlUncommon
        '
        Me.pnlUncommon.AutoSize = True
        Me.pnlUncommon.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlUncommon.ForeColor = System.Drawing.Color.DimGray
        Me.pnlUncommon.Location = New System.Drawing.Point(69, 23)
        Me.pnlUncommon.Name = "pnlUncommon"
        Me.pnlUncommon.Size = New System.Drawing.Size(138, 40)
        Me.pnlUncommon.TabIndex = 0
        Me.pnlUncommon.Text = "Advanced"
        '
        'PanelEx27
        '
        Me.PanelEx27.BackColor = System.Drawing.Color.White
        Me.PanelEx27.Controls.Add(Me.Label141)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch45)
        Me.PanelEx27.Controls.Add(Me.Label135)
        Me.PanelEx27.Controls.Add(Me.Label134)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch42)
        Me.PanelEx27.Controls.Add(Me.Label127)
        Me.PanelEx27.Controls.Add(Me.PanelEx50)
        Me.PanelEx27.Controls.Add(Me.Label29)
        Me.PanelEx27.Controls.Add(Me.Label28)
        Me.PanelEx27.Controls.Add(Me.Label27)
        Me.PanelEx27.Controls.Add(Me.Label20)
        Me.PanelEx27.Controls.Add(Me.Label26)
        Me.PanelEx27.Controls.Add(Me.Label25)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch22)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch21)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch20)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch19)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch18)
        Me.PanelEx27.Controls.Add(Me.ToggleSwitch17)
        Me.PanelEx27.Controls.Add(Me.Label40)
        Me.PanelEx27.Controls.Add(Me.Label21)
        Me.PanelEx27.Location = New System.Drawing.Point(20, 1484)
        Me.PanelEx27.Name = "PanelEx27"
        Me.PanelEx27.Size = New System.Drawing.Size(546, 509)
        Me.PanelEx27.TabIndex = 74
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(11, 475)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(120, 15)
        Me.Label141.TabIndex = 206
        Me.Label141.Text = "Use New File Explorer"
        '
        'ToggleSwitch45
        '
        Me.ToggleSwitch45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch45.Location = New System.Drawing.Point(464, 472)
        Me.ToggleSwitch45.Name = "ToggleSwitch45"
        Me.ToggleSwitch45.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch45.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch45.OffText = "O"
        Me.ToggleSwitch45.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch45.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch45.OnText = "l"
        Me.ToggleSwitch45.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch45.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch45.TabIndex = 205
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.DimGray
        Me.Label135.Location = New System.Drawing.Point(38, 445)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(248, 15)
        Me.Label135.TabIndex = 204
        Me.Label135.Text = "Maintain tab zoom level when switching tabs."
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(12, 423)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(82, 15)
        Me.Label134.TabIndex = 203
        Me.Label134.Text = "Use Tab Zoom"
        '
        'ToggleSwitch42
        '
        Me.ToggleSwitch42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch42.Location = New System.Drawing.Point(465, 420)
        Me.ToggleSwitch42.Name = "ToggleSwitch42"
        Me.ToggleSwitch42.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch42.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch42.OffText = "O"
        Me.ToggleSwitch42.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch42.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch42.OnText = "l"
        Me.ToggleSwitch42.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch42.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch42.TabIndex = 202
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(12, 320)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(142, 15)
        Me.Label127.TabIndex = 156
        Me.Label127.Text = "When location requested:"
        '
        'PanelEx50
        '
        Me.PanelEx50.Controls.Add(Me.StyledRadioButton5)
        Me.PanelEx50.Controls.Add(Me.StyledRadioButton7)
        Me.PanelEx50.Controls.Add(Me.StyledRadioButton6)
        Me.PanelEx50.Location = New System.Drawing.Point(51, 347)
        Me.PanelEx50.Name = "PanelEx50"
        Me.PanelEx50.Size = New System.Drawing.Size(477, 56)
        Me.PanelEx50.TabIndex = 201
        '
        'StyledRadioButton5
        '
        Me.StyledRadioButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StyledRadioButton5.Bold = False
        Me.StyledRadioButton5.Checked = False
        Me.StyledRadioButton5.EnabledCalc = True
        Me.StyledRadioButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton5.Location = New System.Drawing.Point(320, 16)
        Me.StyledRadioButton5.Name = "StyledRadioButton5"
        Me.StyledRadioButton5.Size = New System.Drawing.Size(140, 27)
        Me.StyledRadioButton5.TabIndex = 159
        Me.StyledRadioButton5.Text = "Always"
        '
        'StyledRadioButton7
        '
        Me.StyledRadioButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StyledRadioButton7.Bold = False
        Me.StyledRadioButton7.Checked = False
        Me.StyledRadioButton7.EnabledCalc = True
        Me.StyledRadioButton7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton7.Location = New System.Drawing.Point(160, 16)
        Me.StyledRadioButton7.Name = "StyledRadioButton7"
        Me.StyledRadioButton7.Size = New System.Drawing.Size(140, 27)
        Me.StyledRadioButton7.TabIndex = 158
        Me.StyledRadioButton7.Text = "Ask Me"
        '
        'StyledRadioButton6
        '
        Me.StyledRadioButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StyledRadioButton6.Bold = False
        Me.StyledRadioButton6.Checked = False
        Me.StyledRadioButton6.EnabledCalc = True
        Me.StyledRadioButton6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton6.Location = New System.Drawing.Point(14, 16)
        Me.StyledRadioButton6.Name = "StyledRadioButton6"
        Me.StyledRadioButton6.Size = New System.Drawing.Size(140, 27)
        Me.StyledRadioButton6.TabIndex = 157
        Me.StyledRadioButton6.Text = "Never"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(12, 282)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(227, 15)
        Me.Label29.TabIndex = 155
        Me.Label29.Text = "Enable Polarity Manager (Recommended)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(12, 243)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(199, 15)
        Me.Label28.TabIndex = 154
        Me.Label28.Text = "Clear Cache/Cookies/History on Exit"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(12, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 15)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Enable PolarPass"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(12, 165)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(255, 15)
        Me.Label20.TabIndex = 152
        Me.Label20.Text = "Ask for download path when a download starts"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(12, 91)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(92, 15)
        Me.Label26.TabIndex = 151
        Me.Label26.Text = "Display favicons"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(12, 21)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(218, 15)
        Me.Label25.TabIndex = 150
        Me.Label25.Text = "Downloads require confirmation to start"
        '
        'ToggleSwitch22
        '
        Me.ToggleSwitch22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch22.Location = New System.Drawing.Point(465, 279)
        Me.ToggleSwitch22.Name = "ToggleSwitch22"
        Me.ToggleSwitch22.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch22.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch22.OffText = "O"
        Me.ToggleSwitch22.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch22.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch22.OnText = "l"
        Me.ToggleSwitch22.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch22.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch22.TabIndex = 141
        '
        'ToggleSwitch21
        '
        Me.ToggleSwitch21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch21.Location = New System.Drawing.Point(465, 239)
        Me.ToggleSwitch21.Name = "ToggleSwitch21"
        Me.ToggleSwitch21.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch21.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch21.OffText = "O"
        Me.ToggleSwitch21.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch21.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch21.OnText = "l"
        Me.ToggleSwitch21.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch21.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch21.TabIndex = 140
        '
        'ToggleSwitch20
        '
        Me.ToggleSwitch20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch20.Location = New System.Drawing.Point(465, 200)
        Me.ToggleSwitch20.Name = "ToggleSwitch20"
        Me.ToggleSwitch20.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch20.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch20.OffText = "O"
        Me.ToggleSwitch20.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch20.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch20.OnText = "l"
        Me.ToggleSwitch20.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch20.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch20.TabIndex = 139
        '
        'ToggleSwitch19
        '
        Me.ToggleSwitch19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch19.Location = New System.Drawing.Point(465, 161)
        Me.ToggleSwitch19.Name = "ToggleSwitch19"
        Me.ToggleSwitch19.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch19.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch19.OffText = "O"
        Me.ToggleSwitch19.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch19.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch19.OnText = "l"
        Me.ToggleSwitch19.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch19.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch19.TabIndex = 138
        '
        'ToggleSwitch18
        '
        Me.ToggleSwitch18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch18.Location = New System.Drawing.Point(465, 88)
        Me.ToggleSwitch18.Name = "ToggleSwitch18"
        Me.ToggleSwitch18.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch18.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch18.OffText = "O"
        Me.ToggleSwitch18.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch18.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch18.OnText = "l"
        Me.ToggleSwitch18.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch18.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch18.TabIndex = 137
        '
        'ToggleSwitch17
        '
        Me.ToggleSwitch17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch17.Location = New System.Drawing.Point(465, 19)
        Me.ToggleSwitch17.Name = "ToggleSwitch17"
        Me.ToggleSwitch17.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch17.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch17.OffText = "O"
        Me.ToggleSwitch17.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch17.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch17.OnText = "l"
        Me.ToggleSwitch17.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch17.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Winform
        Me.ToggleSwitch17.TabIndex = 136
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.Location = New System.Drawing.Point(37, 45)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(436, 30)
        Me.Label40.TabIndex = 129
        Me.Label40.Text = "When this is enabled, Polarity will always ask you if you want to allow a downloa" &
    "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before starting it."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(37, 115)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(442, 30)
        Me.Label21.TabIndex = 131
        Me.Label21.Text = "Favicons are the icons most websites provide. If this option is disabled, Polarity" &
    " will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "display the generic website icon for every tab."
        '
        'pnlGeneral
        '
        Me.pnlGeneral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGeneral.AutoScroll = True
        Me.pnlGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlGeneral.Controls.Add(Me.PictureBox16)
        Me.pnlGeneral.Controls.Add(Me.LabelEx8)
        Me.pnlGeneral.Controls.Add(Me.LabelEx7)
        Me.pnlGeneral.Controls.Add(Me.PanelEx13)
        Me.pnlGeneral.Controls.Add(Me.LabelEx6)
        Me.pnlGeneral.Controls.Add(Me.PanelEx12)
        Me.pnlGeneral.Controls.Add(Me.LabelEx5)
        Me.pnlGeneral.Controls.Add(Me.PanelEx11)
        Me.pnlGeneral.Controls.Add(Me.LeftBorder)
        Me.pnlGeneral.Controls.Add(Me.LabelEx3)
        Me.pnlGeneral.Controls.Add(Me.PanelEx6)
        Me.pnlGeneral.Controls.Add(Me.LabelEx2)
        Me.pnlGeneral.Controls.Add(Me.PanelEx5)
        Me.pnlGeneral.Controls.Add(Me.LabelEx1)
        Me.pnlGeneral.Controls.Add(Me.PanelEx2)
        Me.pnlGeneral.Controls.Add(Me.PanelEx14)
        Me.pnlGeneral.Location = New System.Drawing.Point(189, 32)
        Me.pnlGeneral.Name = "pnlGeneral"
        Me.pnlGeneral.Size = New System.Drawing.Size(605, 540)
        Me.pnlGeneral.TabIndex = 0
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox16.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox16.TabIndex = 78
        Me.PictureBox16.TabStop = False
        '
        'LabelEx8
        '
        Me.LabelEx8.AutoSize = True
        Me.LabelEx8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx8.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx8.Location = New System.Drawing.Point(18, 1134)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.Size = New System.Drawing.Size(48, 17)
        Me.LabelEx8.TabIndex = 75
        Me.LabelEx8.Text = "OTHER"
        '
        'LabelEx7
        '
        Me.LabelEx7.AutoSize = True
        Me.LabelEx7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx7.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx7.Location = New System.Drawing.Point(17, 1016)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.Size = New System.Drawing.Size(109, 17)
        Me.LabelEx7.TabIndex = 73
        Me.LabelEx7.Text = "CLOSE BEHAVIOR"
        '
        'PanelEx13
        '
        Me.PanelEx13.BackColor = System.Drawing.Color.White
        Me.PanelEx13.Controls.Add(Me.RadioButton13)
        Me.PanelEx13.Controls.Add(Me.RadioButton14)
        Me.PanelEx13.Controls.Add(Me.RadioButton15)
        Me.PanelEx13.Controls.Add(Me.Label49)
        Me.PanelEx13.Location = New System.Drawing.Point(20, 1037)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(546, 82)
        Me.PanelEx13.TabIndex = 72
        '
        'RadioButton13
        '
        Me.RadioButton13.Bold = False
        Me.RadioButton13.Checked = False
        Me.RadioButton13.EnabledCalc = True
        Me.RadioButton13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton13.Location = New System.Drawing.Point(316, 41)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(140, 27)
        Me.RadioButton13.TabIndex = 81
        Me.RadioButton13.Text = "Ask me what to do"
        '
        'RadioButton14
        '
        Me.RadioButton14.Bold = False
        Me.RadioButton14.Checked = False
        Me.RadioButton14.EnabledCalc = True
        Me.RadioButton14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton14.Location = New System.Drawing.Point(10, 41)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(140, 27)
        Me.RadioButton14.TabIndex = 79
        Me.RadioButton14.Text = "Always discard tabs"
        '
        'RadioButton15
        '
        Me.RadioButton15.Bold = False
        Me.RadioButton15.Checked = False
        Me.RadioButton15.EnabledCalc = True
        Me.RadioButton15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton15.Location = New System.Drawing.Point(168, 41)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(140, 27)
        Me.RadioButton15.TabIndex = 80
        Me.RadioButton15.Text = "Always save tabs"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(9, 13)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(119, 15)
        Me.Label49.TabIndex = 78
        Me.Label49.Text = "When Polarity closes:"
        '
        'LabelEx6
        '
        Me.LabelEx6.AutoSize = True
        Me.LabelEx6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx6.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx6.Location = New System.Drawing.Point(17, 884)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.Size = New System.Drawing.Size(85, 17)
        Me.LabelEx6.TabIndex = 71
        Me.LabelEx6.Text = "TRANSLATOR"
        '
        'PanelEx12
        '
        Me.PanelEx12.BackColor = System.Drawing.Color.White
        Me.PanelEx12.Controls.Add(Me.RadioButton42)
        Me.PanelEx12.Controls.Add(Me.RadioButton43)
        Me.PanelEx12.Controls.Add(Me.Label78)
        Me.PanelEx12.Location = New System.Drawing.Point(20, 905)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(546, 88)
        Me.PanelEx12.TabIndex = 70
        '
        'RadioButton42
        '
        Me.RadioButton42.BackColor = System.Drawing.Color.White
        Me.RadioButton42.Bold = False
        Me.RadioButton42.Checked = False
        Me.RadioButton42.EnabledCalc = True
        End Sub
End Class
