Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ToggleSwitch6.OffText = "O"
        Me.ToggleSwitch6.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch6.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch6.OnText = "l"
        Me.ToggleSwitch6.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch6.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch6.TabIndex = 129
        Me.ToggleSwitch5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch5.Location = New System.Drawing.Point(473, 533)
        Me.ToggleSwitch5.Name = "ToggleSwitch5"
        Me.ToggleSwitch5.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch5.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch5.OffText = "O"
        Me.ToggleSwitch5.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch5.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch5.OnText = "l"
        Me.ToggleSwitch5.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch5.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch5.TabIndex = 128
        Me.ToggleSwitch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch3.Location = New System.Drawing.Point(472, 449)
        Me.ToggleSwitch3.Name = "ToggleSwitch3"
        Me.ToggleSwitch3.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch3.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch3.OffText = "O"
        Me.ToggleSwitch3.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch3.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch3.OnText = "l"
        Me.ToggleSwitch3.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch3.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch3.TabIndex = 126
        Me.ToggleSwitch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch2.Location = New System.Drawing.Point(471, 134)
        Me.ToggleSwitch2.Name = "ToggleSwitch2"
        Me.ToggleSwitch2.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch2.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch2.OffText = "O"
        Me.ToggleSwitch2.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch2.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch2.OnText = "l"
        Me.ToggleSwitch2.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch2.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch2.TabIndex = 125
        Me.ToggleSwitch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch1.Location = New System.Drawing.Point(471, 19)
        Me.ToggleSwitch1.Name = "ToggleSwitch1"
        Me.ToggleSwitch1.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch1.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch1.OffText = "O"
        Me.ToggleSwitch1.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch1.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch1.OnText = "l"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch1.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch1.TabIndex = 124
        Me.ExButton47.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton47.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton47.CornerRadius = 0
        Me.ExButton47.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton47.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton47.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton47.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton47.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton47.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton47.IsChecked = False
        Me.ExButton47.IsExtension = False
        Me.ExButton47.Location = New System.Drawing.Point(40, 81)
        Me.ExButton47.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton47.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton47.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton47.Name = "ExButton47"
        Me.ExButton47.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton47.NormalColor1 = System.Drawing.Color.White
        Me.ExButton47.NormalColor2 = System.Drawing.Color.White
        Me.ExButton47.ScaleImageDown = True
        Me.ExButton47.Size = New System.Drawing.Size(85, 28)
        Me.ExButton47.TabIndex = 122
        Me.ExButton47.Text = "Manage..."
        Me.ExButton47.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton47.UserPainted = False
        Me.ExButton47.UseVisualStyleBackColor = True
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.DimGray
        Me.Label73.Location = New System.Drawing.Point(39, 471)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(468, 45)
        Me.Label73.TabIndex = 118
        Me.Label73.Text = "Components such as tabs and buttons would move, resize, and transition upon" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "user interaction for a much sm" &
    "oother experience. This can be disabled if the animations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "begin to slow down the machine."
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.Location = New System.Drawing.Point(38, 43)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(424, 30)
        Me.Label50.TabIndex = 115
        Me.Label50.Text = "In most cases this will effectively block the popup windows you don't want and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allow the o" &
    "nes you do want. You may also turn this off to allow all popups."
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.Location = New System.Drawing.Point(38, 158)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(428, 30)
        Me.Label51.TabIndex = 113
        Me.Label51.Text = "If this option is enabled, Polarity will attempt to automatically finish what you" & Global.Microsoft.VisualBasic.ChrW(39) & "re" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "typing upon pressin" &
    "g enter by looking at your web and search history."
        Me.pnlEngine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEngine.AutoScroll = True
        Me.pnlEngine.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlEngine.Controls.Add(Me.LabelEx37)
        Me.pnlEngine.Controls.Add(Me.PanelEx56)
        Me.pnlEngine.Controls.Add(Me.PictureBox17)
        Me.pnlEngine.Controls.Add(Me.LabelEx34)
        Me.pnlEngine.Controls.Add(Me.PanelEx41)
        Me.pnlEngine.Controls.Add(Me.LabelEx33)
        Me.pnlEngine.Controls.Add(Me.PanelEx39)
        Me.pnlEngine.Controls.Add(Me.LabelEx32)
        Me.pnlEngine.Controls.Add(Me.PanelEx38)
        Me.pnlEngine.Controls.Add(Me.LabelEx31)
        Me.pnlEngine.Controls.Add(Me.PanelEx37)
        Me.pnlEngine.Controls.Add(Me.LabelEx30)
        Me.pnlEngine.Controls.Add(Me.PanelEx36)
        Me.pnlEngine.Controls.Add(Me.LabelEx17)
        Me.pnlEngine.Controls.Add(Me.PanelEx25)
        Me.pnlEngine.Controls.Add(Me.PictureBox11)
        Me.pnlEngine.Controls.Add(Me.PanelEx26)
        Me.pnlEngine.Controls.Add(Me.LabelEx18)
        Me.pnlEngine.Location = New System.Drawing.Point(189, 32)
        Me.pnlEngine.Name = "pnlEngine"
        Me.pnlEngine.Size = New System.Drawing.Size(605, 540)
        Me.pnlEngine.TabIndex = 87
        Me.pnlEngine.Visible = False
        Me.LabelEx37.AutoSize = True
        Me.LabelEx37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx37.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx37.Location = New System.Drawing.Point(17, 558)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.Size = New System.Drawing.Size(97, 17)
        Me.LabelEx37.TabIndex = 82
        Me.LabelEx37.Text = "COMPRESSION"
        Me.PanelEx56.BackColor = System.Drawing.Color.White
        Me.PanelEx56.Controls.Add(Me.Label148)
        Me.PanelEx56.Controls.Add(Me.Label149)
        Me.PanelEx56.Controls.Add(Me.ToggleSwitch50)
        Me.PanelEx56.Controls.Add(Me.Label145)
        Me.PanelEx56.Controls.Add(Me.Label146)
        Me.PanelEx56.Controls.Add(Me.ToggleSwitch48)
        Me.PanelEx56.Controls.Add(Me.Label143)
        Me.PanelEx56.Controls.Add(Me.Label144)
        Me.PanelEx56.Controls.Add(Me.ToggleSwitch47)
        Me.PanelEx56.Controls.Add(Me.Label107)
        Me.PanelEx56.Controls.Add(Me.Label101)
        Me.PanelEx56.Controls.Add(Me.ToggleSwitch30)
        Me.PanelEx56.Location = New System.Drawing.Point(20, 578)
        Me.PanelEx56.Name = "PanelEx56"
        Me.PanelEx56.Size = New System.Drawing.Size(550, 290)
        Me.PanelEx56.TabIndex = 81
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label148.Location = New System.Drawing.Point(17, 235)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(71, 17)
        Me.Label148.TabIndex = 191
        Me.Label148.Text = "Data Saver"
        Me.Label149.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label149.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.DimGray
        Me.Label149.Location = New System.Drawing.Point(38, 256)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(399, 30)
        Me.Label149.TabIndex = 189
        Me.Label149.Text = "Sends the 'save-data' header to limit data usage on supported websites."
        Me.ToggleSwitch50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch50.Location = New System.Drawing.Point(468, 245)
        Me.ToggleSwitch50.Name = "ToggleSwitch50"
        Me.ToggleSwitch50.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch50.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch50.OffText = "O"
        Me.ToggleSwitch50.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch50.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch50.OnText = "l"
        Me.ToggleSwitch50.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch50.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch50.TabIndex = 190
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(17, 164)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(131, 17)
        Me.Label145.TabIndex = 188
        Me.Label145.Text = "Block External Scripts"
        Me.Label146.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label146.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.DimGray
        Me.Label146.Location = New System.Drawing.Point(38, 185)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(399, 30)
        Me.Label146.TabIndex = 186
        Me.Label146.Text = "Enabling this option can save a lot of data for larger websites, but may end" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "up breaking a lot of the " &
    "functionality."
        Me.ToggleSwitch48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch48.Location = New System.Drawing.Point(468, 174)
        Me.ToggleSwitch48.Name = "ToggleSwitch48"
        Me.ToggleSwitch48.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch48.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch48.OffText = "O"
        Me.ToggleSwitch48.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch48.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch48.OnText = "l"
        Me.ToggleSwitch48.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch48.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch48.TabIndex = 187
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(17, 93)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(64, 17)
        Me.Label143.TabIndex = 185
        Me.Label143.Text = "Block CSS"
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.DimGray
        Me.Label144.Location = New System.Drawing.Point(38, 114)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(328, 30)
        Me.Label144.TabIndex = 183
        Me.Label144.Text = "Stylesheets are designed to add formatting and structure to a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "webpage. Enabling them may save" &
    " some data."
        Me.ToggleSwitch47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch47.Location = New System.Drawing.Point(468, 103)
        Me.ToggleSwitch47.Name = "ToggleSwitch47"
        Me.ToggleSwitch47.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch47.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch47.OffText = "O"
        Me.ToggleSwitch47.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch47.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch47.OnText = "l"
        Me.ToggleSwitch47.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch47.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch47.TabIndex = 184
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(17, 25)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(96, 17)
        Me.Label107.TabIndex = 182
        Me.Label107.Text = "Display images"
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.DimGray
        Me.Label101.Location = New System.Drawing.Point(38, 46)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(378, 30)
        Me.Label101.TabIndex = 168
        Me.Label101.Text = "It is highly recommended that you keep this option on. Most websites " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "look incomplete wit" &
    "hout images."
        Me.ToggleSwitch30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch30.Location = New System.Drawing.Point(468, 35)
        Me.ToggleSwitch30.Name = "ToggleSwitch30"
        Me.ToggleSwitch30.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch30.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch30.OffText = "O"
        Me.ToggleSwitch30.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch30.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch30.OnText = "l"
        Me.ToggleSwitch30.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch30.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch30.TabIndex = 177
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox17.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox17.TabIndex = 80
        Me.PictureBox17.TabStop = False
        Me.LabelEx34.AutoSize = True
        Me.LabelEx34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx34.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx34.Location = New System.Drawing.Point(17, 1091)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.Size = New System.Drawing.Size(82, 17)
        Me.LabelEx34.TabIndex = 79
        Me.LabelEx34.Text = "TAB SLEEPER"
        Me.PanelEx41.BackColor = System.Drawing.Color.White
        Me.PanelEx41.Controls.Add(Me.ToggleSwitch38)
        Me.PanelEx41.Controls.Add(Me.Label125)
        Me.PanelEx41.Controls.Add(Me.ToggleSwitch35)
        Me.PanelEx41.Controls.Add(Me.Label116)
        Me.PanelEx41.Controls.Add(Me.Label115)
        Me.PanelEx41.Controls.Add(Me.StyledNumericUpDown1)
        Me.PanelEx41.Controls.Add(Me.Label114)
        Me.PanelEx41.Location = New System.Drawing.Point(20, 1111)
        Me.PanelEx41.Name = "PanelEx41"
        Me.PanelEx41.Size = New System.Drawing.Size(550, 196)
        Me.PanelEx41.TabIndex = 78
        Me.ToggleSwitch38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch38.Location = New System.Drawing.Point(465, 107)
        Me.ToggleSwitch38.Name = "ToggleSwitch38"
        Me.ToggleSwitch38.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch38.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch38.OffText = "O"
        Me.ToggleSwitch38.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch38.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch38.OnText = "l"
        Me.ToggleSwitch38.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch38.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch38.TabIndex = 189
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(17, 108)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(171, 17)
        Me.Label125.TabIndex = 188
        Me.Label125.Text = "Unpause tab when selected."
        Me.ToggleSwitch35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch35.Location = New System.Drawing.Point(465, 20)
        Me.ToggleSwitch35.Name = "ToggleSwitch35"
        Me.ToggleSwitch35.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch35.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch35.OffText = "O"
        Me.ToggleSwitch35.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch35.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch35.OnText = "l"
        Me.ToggleSwitch35.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch35.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style1
        Me.ToggleSwitch35.TabIndex = 187
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!)
        Me.Label116.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label116.Location = New System.Drawing.Point(35, 57)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(52, 15)
        Me.Label116.TabIndex = 186
        Me.Label116.Text = "Minutes:"
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(17, 21)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(126, 17)
        Me.Label115.TabIndex = 185
        Me.Label115.Text = "Turn on tab sleeper."
        Me.StyledNumericUpDown1.BackColor = System.Drawing.Color.White
        Me.StyledNumericUpDown1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StyledNumericUpDown1.EnabledCalc = True
        Me.StyledNumericUpDown1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StyledNumericUpDown1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledNumericUpDown1.Location = New System.Drawing.Point(94, 49)
        Me.StyledNumericUpDown1.Maximum = 60
        Me.StyledNumericUpDown1.Minimum = 1
        Me.StyledNumericUpDown1.Name = "StyledNumericUpDown1"
        Me.StyledNumericUpDown1.Size = New System.Drawing.Size(203, 30)
        Me.StyledNumericUpDown1.TabIndex = 155
        Me.StyledNumericUpDown1.Text = "StyledNumericUpDown1"
        Me.StyledNumericUpDown1.Value = 5
        Me.Label114.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label114.Location = New System.Drawing.Point(17, 146)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(511, 33)
        Me.Label114.TabIndex = 154
        Me.Label114.Text = "Polarity would automatically pause tabs that go inactive longer than the duration" &
    " you specify in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "order to save memory."
        Me.LabelEx33.AutoSize = True
        Me.LabelEx33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx33.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx33.Location = New System.Drawing.Point(16, 2045)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.Size = New System.Drawing.Size(44, 17)
        Me.LabelEx33.TabIndex = 77
        Me.LabelEx33.Text = "FLAGS"
        Me.PanelEx39.BackColor = System.Drawing.Color.White
        Me.PanelEx39.Controls.Add(Me.Label113)
        Me.PanelEx39.Controls.Add(Me.Label112)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox9)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox8)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox7)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox6)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox5)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox4)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox3)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox2)
        Me.PanelEx39.Controls.Add(Me.StyledCheckBox1)
        Me.PanelEx39.Location = New System.Drawing.Point(19, 2065)
        Me.PanelEx39.Name = "PanelEx39"
        Me.PanelEx39.Size = New System.Drawing.Size(550, 356)
        Me.PanelEx39.TabIndex = 76
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(15, 315)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(462, 30)
        Me.Label113.TabIndex = 189
        Me.Label113.Text = "*Disabling WebRTC will also disable voice recognition and speech input in the bro" &
    "wser." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Disabling Viewport will disable touch gestures."
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(16, 28)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(503, 30)
        Me.Label112.TabIndex = 188
        Me.Label112.Text = "*Use these settings at your own risk. Please note that these are all experimental" &
    " and may crash " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Polarity."
        Me.StyledCheckBox9.Bold = False
        Me.StyledCheckBox9.Checked = False
        Me.StyledCheckBox9.EnabledCalc = True
        Me.StyledCheckBox9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox9.Location = New System.Drawing.Point(204, 111)
        Me.StyledCheckBox9.Name = "StyledCheckBox9"
        Me.StyledCheckBox9.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox9.TabIndex = 187
        Me.StyledCheckBox9.Text = "Use In-Process GPU"
        Me.StyledCheckBox8.Bold = False
        Me.StyledCheckBox8.Checked = False
        Me.StyledCheckBox8.EnabledCalc = True
        Me.StyledCheckBox8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox8.Location = New System.Drawing.Point(204, 80)
        Me.StyledCheckBox8.Name = "StyledCheckBox8"
        Me.StyledCheckBox8.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox8.TabIndex = 186
        Me.StyledCheckBox8.Text = "Enable TCP Fast Open"
        Me.StyledCheckBox7.Bold = False
        Me.StyledCheckBox7.Checked = False
        Me.StyledCheckBox7.EnabledCalc = True
        Me.StyledCheckBox7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox7.Location = New System.Drawing.Point(18, 266)
        Me.StyledCheckBox7.Name = "StyledCheckBox7"
        Me.StyledCheckBox7.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox7.TabIndex = 185
        Me.StyledCheckBox7.Text = "Disable Ipv6"
        Me.StyledCheckBox6.Bold = False
        Me.StyledCheckBox6.Checked = False
        Me.StyledCheckBox6.EnabledCalc = True
        Me.StyledCheckBox6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox6.Location = New System.Drawing.Point(17, 235)
        Me.StyledCheckBox6.Name = "StyledCheckBox6"
        Me.StyledCheckBox6.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox6.TabIndex = 184
        Me.StyledCheckBox6.Text = "Use Single Process"
        Me.StyledCheckBox5.Bold = False
        Me.StyledCheckBox5.Checked = False
        Me.StyledCheckBox5.EnabledCalc = True
        Me.StyledCheckBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox5.Location = New System.Drawing.Point(17, 204)
        Me.StyledCheckBox5.Name = "StyledCheckBox5"
        Me.StyledCheckBox5.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox5.TabIndex = 183
        Me.StyledCheckBox5.Text = "Use SPDY"
        Me.StyledCheckBox4.Bold = False
        Me.StyledCheckBox4.Checked = False
        Me.StyledCheckBox4.EnabledCalc = True
        Me.StyledCheckBox4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox4.Location = New System.Drawing.Point(17, 173)
        Me.StyledCheckBox4.Name = "StyledCheckBox4"
        Me.StyledCheckBox4.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox4.TabIndex = 182
        Me.StyledCheckBox4.Text = "Disable GPU V-Sync"
        Me.StyledCheckBox3.Bold = False
        Me.StyledCheckBox3.Checked = False
        Me.StyledCheckBox3.EnabledCalc = True
        Me.StyledCheckBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox3.Location = New System.Drawing.Point(17, 142)
        Me.StyledCheckBox3.Name = "StyledCheckBox3"
        Me.StyledCheckBox3.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox3.TabIndex = 181
        Me.StyledCheckBox3.Text = "Disable 3D APIs"
        Me.StyledCheckBox2.Bold = False
        Me.StyledCheckBox2.Checked = False
        Me.StyledCheckBox2.EnabledCalc = True
        Me.StyledCheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox2.Location = New System.Drawing.Point(17, 111)
        Me.StyledCheckBox2.Name = "StyledCheckBox2"
        Me.StyledCheckBox2.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox2.TabIndex = 180
        Me.StyledCheckBox2.Text = "Enable WebRTC"
        Me.StyledCheckBox1.Bold = False
        Me.StyledCheckBox1.Checked = False
        Me.StyledCheckBox1.EnabledCalc = True
        Me.StyledCheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox1.Location = New System.Drawing.Point(17, 80)
        Me.StyledCheckBox1.Name = "StyledCheckBox1"
        Me.StyledCheckBox1.Size = New System.Drawing.Size(170, 27)
        Me.StyledCheckBox1.TabIndex = 179
        Me.StyledCheckBox1.Text = "Enable Viewport"
        Me.LabelEx32.AutoSize = True
        Me.LabelEx32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx32.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx32.Location = New System.Drawing.Point(16, 1756)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.Size = New System.Drawing.Size(84, 17)
        Me.LabelEx32.TabIndex = 75
        Me.LabelEx32.Text = "USER AGENT"
        Me.PanelEx38.BackColor = System.Drawing.Color.White
        Me.PanelEx38.Controls.Add(Me.Panel3)
        Me.PanelEx38.Controls.Add(Me.ExButton49)
        Me.PanelEx38.Controls.Add(Me.ExButton48)
        Me.PanelEx38.Controls.Add(Me.ExButton17)
        Me.PanelEx38.Controls.Add(Me.ExButton13)
        Me.PanelEx38.Controls.Add(Me.ExButton14)
        Me.PanelEx38.Controls.Add(Me.ExButton15)
        Me.PanelEx38.Controls.Add(Me.ExButton12)
        Me.PanelEx38.Controls.Add(Me.ExButton9)
        Me.PanelEx38.Controls.Add(Me.ExButton11)
        Me.PanelEx38.Controls.Add(Me.ExButton10)
        Me.PanelEx38.Controls.Add(Me.ExButton8)
        Me.PanelEx38.Controls.Add(Me.ExButton5)
        Me.PanelEx38.Controls.Add(Me.ExButton4)
        Me.PanelEx38.Controls.Add(Me.ExButton7)
        Me.PanelEx38.Controls.Add(Me.Label104)
        Me.PanelEx38.Controls.Add(Me.ExButton2)
        Me.PanelEx38.Controls.Add(Me.ExButton6)
        Me.PanelEx38.Controls.Add(Me.ExButton3)
        Me.PanelEx38.Controls.Add(Me.ExButton18)
        Me.PanelEx38.Location = New System.Drawing.Point(19, 1776)
        Me.PanelEx38.Name = "PanelEx38"
        Me.PanelEx38.Size = New System.Drawing.Size(550, 247)
        Me.PanelEx38.TabIndex = 74
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.TextBox16)
        Me.Panel3.Location = New System.Drawing.Point(12, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(171, 164)
        Me.Panel3.TabIndex = 201
        Me.TextBox16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox16.BackColor = System.Drawing.Color.White
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox16.Location = New System.Drawing.Point(1, 1)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(167, 162)
        Me.TextBox16.TabIndex = 189
        Me.TextBox16.Text = "Mozilla/5.0 (Windows NT 10.0; WOW64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome" &
    "/79.0.3945.88 Safari/537.36 Polarity/10.0.3"
        Me.ExButton49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton49.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton49.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton49.CornerRadius = 0
        Me.ExButton49.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton49.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton49.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton49.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton49.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton49.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton49.IsChecked = False
        Me.ExButton49.IsExtension = False
        Me.ExButton49.Location = New System.Drawing.Point(283, 15)
        Me.ExButton49.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton49.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton49.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton49.Name = "ExButton49"
        Me.ExButton49.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton49.NormalColor1 = System.Drawing.Color.White
        Me.ExButton49.NormalColor2 = System.Drawing.Color.White
        Me.ExButton49.ScaleImageDown = True
        Me.ExButton49.Size = New System.Drawing.Size(80, 28)
        Me.ExButton49.TabIndex = 200
        Me.ExButton49.Text = "Edge"
        Me.ExButton49.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton49.UserPainted = False
        Me.ExButton49.UseVisualStyleBackColor = True
        Me.ExButton48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton48.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton48.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton48.CornerRadius = 0
        Me.ExButton48.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton48.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton48.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton48.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton48.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton48.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton48.IsChecked = False
        Me.ExButton48.IsExtension = False
        Me.ExButton48.Location = New System.Drawing.Point(454, 15)
        Me.ExButton48.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton48.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton48.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton48.Name = "ExButton48"
        Me.ExButton48.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton48.NormalColor1 = System.Drawing.Color.White
        Me.ExButton48.NormalColor2 = System.Drawing.Color.White
        Me.ExButton48.ScaleImageDown = True
        Me.ExButton48.Size = New System.Drawing.Size(80, 28)
        Me.ExButton48.TabIndex = 199
        Me.ExButton48.Text = "iPad"
        Me.ExButton48.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton48.UserPainted = False
        Me.ExButton48.UseVisualStyleBackColor = True
        Me.ExButton17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton17.ButtonScheme = ExButton.ButtonType.Delete
        Me.ExButton17.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton17.CornerRadius = 0
        Me.ExButton17.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton17.ForeColor = System.Drawing.Color.White
        Me.ExButton17.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ExButton17.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ExButton17.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ExButton17.IsChecked = False
        Me.ExButton17.IsExtension = False
        Me.ExButton17.Location = New System.Drawing.Point(454, 151)
        Me.ExButton17.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ExButton17.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ExButton17.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ExButton17.Name = "ExButton17"
        Me.ExButton17.NormalBorder = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ExButton17.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.ExButton17.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(65, Byte), Integer))
        Me.ExButton17.ScaleImageDown = True
        Me.ExButton17.Size = New System.Drawing.Size(80, 28)
        Me.ExButton17.TabIndex = 198
        Me.ExButton17.Text = "Restart"
        Me.ExButton17.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton17.UserPainted = False
        Me.ExButton17.UseVisualStyleBackColor = True
        Me.ExButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton13.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton13.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton13.CornerRadius = 0
        Me.ExButton13.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton13.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton13.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton13.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton13.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton13.IsChecked = False
        Me.ExButton13.IsExtension = False
        Me.ExButton13.Location = New System.Drawing.Point(362, 69)
        Me.ExButton13.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton13.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton13.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton13.Name = "ExButton13"
        Me.ExButton13.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton13.NormalColor1 = System.Drawing.Color.White
        Me.ExButton13.NormalColor2 = System.Drawing.Color.White
        Me.ExButton13.ScaleImageDown = True
        Me.ExButton13.Size = New System.Drawing.Size(80, 28)
        Me.ExButton13.TabIndex = 195
        Me.ExButton13.Text = "lE 10"
        Me.ExButton13.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton13.UserPainted = False
        Me.ExButton13.UseVisualStyleBackColor = True
        Me.ExButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton14.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton14.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton14.CornerRadius = 0
        Me.ExButton14.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton14.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton14.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton14.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton14.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton14.IsChecked = False
        Me.ExButton14.IsExtension = False
        Me.ExButton14.Location = New System.Drawing.Point(362, 96)
        Me.ExButton14.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton14.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton14.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton14.Name = "ExButton14"
        Me.ExButton14.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton14.NormalColor1 = System.Drawing.Color.White
        Me.ExButton14.NormalColor2 = System.Drawing.Color.White
        Me.ExButton14.ScaleImageDown = True
        Me.ExButton14.Size = New System.Drawing.Size(80, 28)
        Me.ExButton14.TabIndex = 197
        Me.ExButton14.Text = "lE 11"
        Me.ExButton14.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton14.UserPainted = False
        Me.ExButton14.UseVisualStyleBackColor = True
        Me.ExButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton15.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton15.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton15.CornerRadius = 0
        Me.ExButton15.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton15.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton15.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton15.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton15.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton15.IsChecked = False
        Me.ExButton15.IsExtension = False
        Me.ExButton15.Location = New System.Drawing.Point(204, 151)
        Me.ExButton15.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton15.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton15.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton15.Name = "ExButton15"
        Me.ExButton15.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton15.NormalColor1 = System.Drawing.Color.White
        Me.ExButton15.NormalColor2 = System.Drawing.Color.White
        Me.ExButton15.ScaleImageDown = True
        Me.ExButton15.Size = New System.Drawing.Size(238, 28)
        Me.ExButton15.TabIndex = 196
        Me.ExButton15.Text = "Use Custom"
        Me.ExButton15.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton15.UserPainted = False
        Me.ExButton15.UseVisualStyleBackColor = True
        Me.ExButton12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton12.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton12.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton12.CornerRadius = 0
        Me.ExButton12.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton12.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton12.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton12.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton12.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton12.IsChecked = False
        Me.ExButton12.IsExtension = False
        Me.ExButton12.Location = New System.Drawing.Point(454, 96)
        Me.ExButton12.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton12.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton12.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton12.Name = "ExButton12"
        Me.ExButton12.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton12.NormalColor1 = System.Drawing.Color.White
        Me.ExButton12.NormalColor2 = System.Drawing.Color.White
        Me.ExButton12.ScaleImageDown = True
        Me.ExButton12.Size = New System.Drawing.Size(80, 28)
        Me.ExButton12.TabIndex = 194
        Me.ExButton12.Text = "Blackberry"
        Me.ExButton12.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton12.UserPainted = False
        Me.ExButton12.UseVisualStyleBackColor = True
        Me.ExButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton9.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton9.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton9.CornerRadius = 0
        Me.ExButton9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton9.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton9.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton9.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton9.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton9.IsChecked = False
        Me.ExButton9.IsExtension = False
        Me.ExButton9.Location = New System.Drawing.Point(283, 42)
        Me.ExButton9.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton9.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton9.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton9.Name = "ExButton9"
        Me.ExButton9.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton9.NormalColor1 = System.Drawing.Color.White
        Me.ExButton9.NormalColor2 = System.Drawing.Color.White
        Me.ExButton9.ScaleImageDown = True
        Me.ExButton9.Size = New System.Drawing.Size(80, 28)
        Me.ExButton9.TabIndex = 191
        Me.ExButton9.Text = "Opera"
        Me.ExButton9.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton9.UserPainted = False
        Me.ExButton9.UseVisualStyleBackColor = True
        Me.ExButton11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton11.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton11.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton11.CornerRadius = 0
        Me.ExButton11.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton11.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton11.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton11.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton11.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton11.IsChecked = False
        Me.ExButton11.IsExtension = False
        Me.ExButton11.Location = New System.Drawing.Point(454, 69)
        Me.ExButton11.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton11.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton11.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton11.Name = "ExButton11"
        Me.ExButton11.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton11.NormalColor1 = System.Drawing.Color.White
        Me.ExButton11.NormalColor2 = System.Drawing.Color.White
        Me.ExButton11.ScaleImageDown = True
        Me.ExButton11.Size = New System.Drawing.Size(80, 28)
        Me.ExButton11.TabIndex = 193
        Me.ExButton11.Text = "Android"
        Me.ExButton11.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton11.UserPainted = False
        Me.ExButton11.UseVisualStyleBackColor = True
        Me.ExButton10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton10.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton10.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton10.CornerRadius = 0
        Me.ExButton10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton10.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton10.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton10.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton10.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton10.IsChecked = False
        Me.ExButton10.IsExtension = False
        Me.ExButton10.Location = New System.Drawing.Point(454, 42)
        Me.ExButton10.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton10.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton10.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton10.Name = "ExButton10"
        Me.ExButton10.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton10.NormalColor1 = System.Drawing.Color.White
        Me.ExButton10.NormalColor2 = System.Drawing.Color.White
        Me.ExButton10.ScaleImageDown = True
        Me.ExButton10.Size = New System.Drawing.Size(80, 28)
        Me.ExButton10.TabIndex = 192
        Me.ExButton10.Text = "iPhone"
        Me.ExButton10.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton10.UserPainted = False
        Me.ExButton10.UseVisualStyleBackColor = True
        Me.ExButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton8.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton8.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton8.CornerRadius = 0
        Me.ExButton8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton8.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton8.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton8.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton8.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton8.IsChecked = False
        Me.ExButton8.IsExtension = False
        Me.ExButton8.Location = New System.Drawing.Point(204, 96)
        Me.ExButton8.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton8.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton8.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton8.Name = "ExButton8"
        Me.ExButton8.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton8.NormalColor1 = System.Drawing.Color.White
        Me.ExButton8.NormalColor2 = System.Drawing.Color.White
        Me.ExButton8.ScaleImageDown = True
        Me.ExButton8.Size = New System.Drawing.Size(80, 28)
        Me.ExButton8.TabIndex = 188
        Me.ExButton8.Text = "Firefox"
        Me.ExButton8.TextCentered = ExButton.TextAlignType.Bottom
        Me.ExButton8.UserPainted = False
        Me.ExButton8.UseVisualStyleBackColor = True
        Me.ExButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton5.ButtonScheme = ExButton.ButtonType.Dialog
        Me.ExButton5.CenterImage = ExButton.ImageCenterType.None
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton5.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton5.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.IsChecked = False
        Me.ExButton5.IsExtension = False
        Me.ExButton5.Location = New System.Drawing.Point(283, 96)
        Me.ExButton5.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton5.NormalColor1 = System.Drawing.Color.White
        Me.ExButton5.NormalColor2 = System.Drawing.Color.White
        Me.ExButton5.ScaleImageDown = True
    End Sub

End Class
