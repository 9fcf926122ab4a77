Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ExButton20.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton20.IsChecked = False
        Me.ExButton20.IsExtension = False
        Me.ExButton20.Location = New System.Drawing.Point(327, 77)
        Me.ExButton20.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton20.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton20.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton20.Name = "ExButton20"
        Me.ExButton20.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton20.NormalColor1 = System.Drawing.Color.White
        Me.ExButton20.NormalColor2 = System.Drawing.Color.White
        Me.ExButton20.ScaleImageDown = True
        Me.ExButton20.Size = New System.Drawing.Size(200, 28)
        Me.ExButton20.TabIndex = 92
        Me.ExButton20.Text = "HTML file"
        Me.ExButton20.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton20.UserPainted = False
        Me.ExButton20.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(17, 227)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(224, 15)
        Me.Label68.TabIndex = 89
        Me.Label68.Text = "This will open the HTML editor in Polarity"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(17, 36)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(214, 15)
        Me.Label69.TabIndex = 85
        Me.Label69.Text = "This will open another Polarity window."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(17, 127)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(284, 30)
        Me.Label70.TabIndex = 86
        Me.Label70.Text = "This will enter safe mode (default settings). Anything" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "modified in safe mode will not be saved."
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(17, 83)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(134, 15)
        Me.Label71.TabIndex = 87
        Me.Label71.Text = "This will open local files."
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(17, 164)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(260, 45)
        Me.Label72.TabIndex = 88
        Me.Label72.Text = "This will open a console window, where you can" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "use a comm" &
    "and line interface to execute certain" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tasks manually."
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox9.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(5, 1899)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 67
        Me.PictureBox9.TabStop = False
        '
        'LabelEx14
        '
        Me.LabelEx14.AutoSize = True
        Me.LabelEx14.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx14.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx14.Location = New System.Drawing.Point(69, 23)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.Size = New System.Drawing.Size(106, 40)
        Me.LabelEx14.TabIndex = 0
        Me.LabelEx14.Text = "Actions"
        '
        'PanelEx21
        '
        Me.PanelEx21.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx21.Name = "PanelEx21"
        Me.PanelEx21.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx21.TabIndex = 1
        '
        'pnlTheme
        '
        Me.pnlTheme.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTheme.AutoScroll = True
        Me.pnlTheme.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlTheme.Controls.Add(Me.PictureBox20)
        Me.pnlTheme.Controls.Add(Me.LabelEx36)
        Me.pnlTheme.Controls.Add(Me.PanelEx51)
        Me.pnlTheme.Controls.Add(Me.LabelEx35)
        Me.pnlTheme.Controls.Add(Me.PanelEx45)
        Me.pnlTheme.Controls.Add(Me.LabelEx23)
        Me.pnlTheme.Controls.Add(Me.PanelEx29)
        Me.pnlTheme.Controls.Add(Me.LabelEx11)
        Me.pnlTheme.Controls.Add(Me.PanelEx18)
        Me.pnlTheme.Controls.Add(Me.PictureBox8)
        Me.pnlTheme.Controls.Add(Me.PanelEx19)
        Me.pnlTheme.Controls.Add(Me.LabelEx12)
        Me.pnlTheme.Location = New System.Drawing.Point(189, 32)
        Me.pnlTheme.Name = "pnlTheme"
        Me.pnlTheme.Size = New System.Drawing.Size(605, 540)
        Me.pnlTheme.TabIndex = 84
        Me.pnlTheme.Visible = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox20.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox20.TabIndex = 175
        Me.PictureBox20.TabStop = False
        '
        'LabelEx36
        '
        Me.LabelEx36.AutoSize = True
        Me.LabelEx36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx36.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx36.Location = New System.Drawing.Point(19, 1253)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.Size = New System.Drawing.Size(96, 17)
        Me.LabelEx36.TabIndex = 174
        Me.LabelEx36.Text = "ADJUSTMENTS"
        '
        'PanelEx51
        '
        Me.PanelEx51.BackColor = System.Drawing.Color.White
        Me.PanelEx51.Controls.Add(Me.ToggleSwitch40)
        Me.PanelEx51.Controls.Add(Me.Label128)
        Me.PanelEx51.Controls.Add(Me.TrackBar1)
        Me.PanelEx51.Controls.Add(Me.Label64)
        Me.PanelEx51.Location = New System.Drawing.Point(20, 1277)
        Me.PanelEx51.Name = "PanelEx51"
        Me.PanelEx51.Size = New System.Drawing.Size(550, 109)
        Me.PanelEx51.TabIndex = 173
        '
        'ToggleSwitch40
        '
        Me.ToggleSwitch40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch40.Location = New System.Drawing.Point(454, 15)
        Me.ToggleSwitch40.Name = "ToggleSwitch40"
        Me.ToggleSwitch40.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch40.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch40.OffText = "O"
        Me.ToggleSwitch40.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch40.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch40.OnText = "l"
        Me.ToggleSwitch40.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch40.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch40.TabIndex = 136
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(17, 19)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(96, 15)
        Me.Label128.TabIndex = 135
        Me.Label128.Text = "Transparent tabs."
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.BackColor = System.Drawing.Color.White
        Me.TrackBar1.Location = New System.Drawing.Point(86, 58)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.MaximumSize = New System.Drawing.Size(402, 45)
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(402, 45)
        Me.TrackBar1.TabIndex = 121
        Me.TrackBar1.Value = 100
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(17, 64)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(51, 15)
        Me.Label64.TabIndex = 122
        Me.Label64.Text = "Opacity:"
        '
        'LabelEx35
        '
        Me.LabelEx35.AutoSize = True
        Me.LabelEx35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx35.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx35.Location = New System.Drawing.Point(17, 1407)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.Size = New System.Drawing.Size(145, 17)
        Me.LabelEx35.TabIndex = 130
        Me.LabelEx35.Text = "WINDOW BORDER SIZE"
        '
        'PanelEx45
        '
        Me.PanelEx45.BackColor = System.Drawing.Color.White
        Me.PanelEx45.Controls.Add(Me.Label124)
        Me.PanelEx45.Controls.Add(Me.Label92)
        Me.PanelEx45.Controls.Add(Me.StyledNumericUpDown3)
        Me.PanelEx45.Location = New System.Drawing.Point(20, 1427)
        Me.PanelEx45.Name = "PanelEx45"
        Me.PanelEx45.Size = New System.Drawing.Size(550, 103)
        Me.PanelEx45.TabIndex = 129
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(19, 19)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(394, 17)
        Me.Label124.TabIndex = 189
        Me.Label124.Text = "Adjust the thickness of the window borders for better accessibility."
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(19, 61)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(65, 17)
        Me.Label92.TabIndex = 188
        Me.Label92.Text = "Width(px):"
        '
        'StyledNumericUpDown3
        '
        Me.StyledNumericUpDown3.BackColor = System.Drawing.Color.White
        Me.StyledNumericUpDown3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StyledNumericUpDown3.EnabledCalc = True
        Me.StyledNumericUpDown3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.StyledNumericUpDown3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledNumericUpDown3.Location = New System.Drawing.Point(94, 52)
        Me.StyledNumericUpDown3.Maximum = 10
        Me.StyledNumericUpDown3.Minimum = 0
        Me.StyledNumericUpDown3.Name = "StyledNumericUpDown3"
        Me.StyledNumericUpDown3.Size = New System.Drawing.Size(203, 30)
        Me.StyledNumericUpDown3.TabIndex = 187
        Me.StyledNumericUpDown3.Text = "StyledNumericUpDown3"
        Me.StyledNumericUpDown3.Value = 0
        '
        'LabelEx23
        '
        Me.LabelEx23.AutoSize = True
        Me.LabelEx23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx23.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx23.Location = New System.Drawing.Point(17, 776)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.Size = New System.Drawing.Size(136, 17)
        Me.LabelEx23.TabIndex = 128
        Me.LabelEx23.Text = "BACKGROUND IMAGE"
        '
        'PanelEx29
        '
        Me.PanelEx29.BackColor = System.Drawing.Color.White
        Me.PanelEx29.Controls.Add(Me.PanelEx44)
        Me.PanelEx29.Controls.Add(Me.ToggleSwitch26)
        Me.PanelEx29.Controls.Add(Me.PictureBox12)
        Me.PanelEx29.Controls.Add(Me.Label63)
        Me.PanelEx29.Controls.Add(Me.ExButton25)
        Me.PanelEx29.Location = New System.Drawing.Point(20, 796)
        Me.PanelEx29.Name = "PanelEx29"
        Me.PanelEx29.Size = New System.Drawing.Size(550, 432)
        Me.PanelEx29.TabIndex = 127
        '
        'PanelEx44
        '
        Me.PanelEx44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx44.Controls.Add(Me.StyledRadioButton4)
        Me.PanelEx44.Controls.Add(Me.StyledRadioButton3)
        Me.PanelEx44.Controls.Add(Me.StyledRadioButton2)
        Me.PanelEx44.Controls.Add(Me.ToggleSwitch27)
        Me.PanelEx44.Controls.Add(Me.Label66)
        Me.PanelEx44.Controls.Add(Me.ComboBox1)
        Me.PanelEx44.Controls.Add(Me.Label62)
        Me.PanelEx44.Location = New System.Drawing.Point(20, 240)
        Me.PanelEx44.Name = "PanelEx44"
        Me.PanelEx44.Size = New System.Drawing.Size(505, 174)
        Me.PanelEx44.TabIndex = 201
        '
        'StyledRadioButton4
        '
        Me.StyledRadioButton4.Bold = False
        Me.StyledRadioButton4.Checked = False
        Me.StyledRadioButton4.EnabledCalc = True
        Me.StyledRadioButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StyledRadioButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton4.Location = New System.Drawing.Point(28, 93)
        Me.StyledRadioButton4.Name = "StyledRadioButton4"
        Me.StyledRadioButton4.Size = New System.Drawing.Size(182, 27)
        Me.StyledRadioButton4.TabIndex = 137
        Me.StyledRadioButton4.Text = "Stretch (Best Performance)"
        '
        'StyledRadioButton3
        '
        Me.StyledRadioButton3.Bold = False
        Me.StyledRadioButton3.Checked = False
        Me.StyledRadioButton3.EnabledCalc = True
        Me.StyledRadioButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StyledRadioButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton3.Location = New System.Drawing.Point(27, 56)
        Me.StyledRadioButton3.Name = "StyledRadioButton3"
        Me.StyledRadioButton3.Size = New System.Drawing.Size(114, 27)
        Me.StyledRadioButton3.TabIndex = 136
        Me.StyledRadioButton3.Text = "Zoom"
        '
        'StyledRadioButton2
        '
        Me.StyledRadioButton2.Bold = False
        Me.StyledRadioButton2.Checked = False
        Me.StyledRadioButton2.EnabledCalc = True
        Me.StyledRadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StyledRadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton2.Location = New System.Drawing.Point(27, 18)
        Me.StyledRadioButton2.Name = "StyledRadioButton2"
        Me.StyledRadioButton2.Size = New System.Drawing.Size(114, 27)
        Me.StyledRadioButton2.TabIndex = 135
        Me.StyledRadioButton2.Text = "Tile"
        '
        'ToggleSwitch27
        '
        Me.ToggleSwitch27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch27.Enabled = False
        Me.ToggleSwitch27.Location = New System.Drawing.Point(434, 137)
        Me.ToggleSwitch27.Name = "ToggleSwitch27"
        Me.ToggleSwitch27.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch27.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch27.OffText = "O"
        Me.ToggleSwitch27.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch27.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch27.OnText = "l"
        Me.ToggleSwitch27.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch27.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch27.TabIndex = 134
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(26, 141)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(222, 15)
        Me.Label66.TabIndex = 124
        Me.Label66.Text = "Use Wallpaper Shuffle (Powered by Bing)"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"100%", "90%", "80%", "70%", "60%", "50%", "40%", "30%", "20%", "10%", "0%"})
        Me.ComboBox1.Location = New System.Drawing.Point(376, 13)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 115
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(275, 18)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(91, 15)
        Me.Label62.TabIndex = 116
        Me.Label62.Text = "Image Intensity:"
        '
        'ToggleSwitch26
        '
        Me.ToggleSwitch26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch26.Location = New System.Drawing.Point(462, 14)
        Me.ToggleSwitch26.Name = "ToggleSwitch26"
        Me.ToggleSwitch26.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch26.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch26.OffText = "O"
        Me.ToggleSwitch26.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch26.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch26.OnText = "l"
        Me.ToggleSwitch26.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch26.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch26.TabIndex = 133
        '
        'PictureBox12
        '
        Me.PictureBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.BackColor = System.Drawing.Color.Black
        Me.PictureBox12.Location = New System.Drawing.Point(21, 47)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(504, 140)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 124
        Me.PictureBox12.TabStop = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(17, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(120, 17)
        Me.Label63.TabIndex = 123
        Me.Label63.Text = "Background Image:"
        '
        'ExButton25
        '
        Me.ExButton25.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton25.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton25.CornerRadius = 0
        Me.ExButton25.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton25.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton25.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton25.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton25.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton25.IsChecked = False
        Me.ExButton25.IsExtension = False
        Me.ExButton25.Location = New System.Drawing.Point(22, 201)
        Me.ExButton25.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton25.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton25.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton25.Name = "ExButton25"
        Me.ExButton25.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton25.NormalColor1 = System.Drawing.Color.White
        Me.ExButton25.NormalColor2 = System.Drawing.Color.White
        Me.ExButton25.ScaleImageDown = True
        Me.ExButton25.Size = New System.Drawing.Size(79, 28)
        Me.ExButton25.TabIndex = 120
        Me.ExButton25.Text = "Browse..."
        Me.ExButton25.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton25.UserPainted = False
        Me.ExButton25.UseVisualStyleBackColor = True
        '
        'LabelEx11
        '
        Me.LabelEx11.AutoSize = True
        Me.LabelEx11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx11.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx11.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.Size = New System.Drawing.Size(57, 17)
        Me.LabelEx11.TabIndex = 69
        Me.LabelEx11.Text = "COLORS"
        '
        'PanelEx18
        '
        Me.PanelEx18.BackColor = System.Drawing.Color.White
        Me.PanelEx18.Controls.Add(Me.Panel18)
        Me.PanelEx18.Controls.Add(Me.Label65)
        Me.PanelEx18.Controls.Add(Me.Panel20)
        Me.PanelEx18.Controls.Add(Me.TextBox18)
        Me.PanelEx18.Controls.Add(Me.Label2)
        Me.PanelEx18.Controls.Add(Me.Label33)
        Me.PanelEx18.Controls.Add(Me.Label34)
        Me.PanelEx18.Controls.Add(Me.Label35)
        Me.PanelEx18.Controls.Add(Me.Panel14)
        Me.PanelEx18.Controls.Add(Me.Panel13)
        Me.PanelEx18.Controls.Add(Me.TextBox14)
        Me.PanelEx18.Controls.Add(Me.TextBox13)
        Me.PanelEx18.Controls.Add(Me.Panel12)
        Me.PanelEx18.Controls.Add(Me.Panel11)
        Me.PanelEx18.Controls.Add(Me.TextBox12)
        Me.PanelEx18.Controls.Add(Me.TextBox11)
        Me.PanelEx18.Controls.Add(Me.Label36)
        Me.PanelEx18.Controls.Add(Me.Panel10)
        Me.PanelEx18.Controls.Add(Me.Panel9)
        Me.PanelEx18.Controls.Add(Me.TextBox10)
        Me.PanelEx18.Controls.Add(Me.TextBox9)
        Me.PanelEx18.Controls.Add(Me.Panel8)
        Me.PanelEx18.Controls.Add(Me.TextBox8)
        Me.PanelEx18.Controls.Add(Me.Panel7)
        Me.PanelEx18.Controls.Add(Me.TextBox7)
        Me.PanelEx18.Controls.Add(Me.Panel6)
        Me.PanelEx18.Controls.Add(Me.TextBox6)
        Me.PanelEx18.Controls.Add(Me.Panel15)
        Me.PanelEx18.Controls.Add(Me.TextBox5)
        Me.PanelEx18.Controls.Add(Me.Panel16)
        Me.PanelEx18.Controls.Add(Me.Panel17)
        Me.PanelEx18.Controls.Add(Me.TextBox4)
        Me.PanelEx18.Controls.Add(Me.TextBox3)
        Me.PanelEx18.Controls.Add(Me.TextBox2)
        Me.PanelEx18.Controls.Add(Me.Panel19)
        Me.PanelEx18.Controls.Add(Me.TextBox1)
        Me.PanelEx18.Controls.Add(Me.Label37)
        Me.PanelEx18.Controls.Add(Me.Label38)
        Me.PanelEx18.Controls.Add(Me.Label39)
        Me.PanelEx18.Controls.Add(Me.Label45)
        Me.PanelEx18.Controls.Add(Me.Label52)
        Me.PanelEx18.Controls.Add(Me.Label56)
        Me.PanelEx18.Controls.Add(Me.Label58)
        Me.PanelEx18.Controls.Add(Me.Label59)
        Me.PanelEx18.Controls.Add(Me.Label60)
        Me.PanelEx18.Controls.Add(Me.Label61)
        Me.PanelEx18.Controls.Add(Me.Panel22)
        Me.PanelEx18.ForeColor = System.Drawing.Color.DimGray
        Me.PanelEx18.Location = New System.Drawing.Point(20, 130)
        Me.PanelEx18.Name = "PanelEx18"
        Me.PanelEx18.Size = New System.Drawing.Size(550, 627)
        Me.PanelEx18.TabIndex = 68
        '
        'Panel18
        '
        Me.Panel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel18.Location = New System.Drawing.Point(428, 96)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(100, 27)
        Me.Panel18.TabIndex = 137
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(17, 549)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 17)
        Me.Label65.TabIndex = 171
        Me.Label65.Text = "Text Color:"
        '
        'Panel20
        '
        Me.Panel20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel20.Location = New System.Drawing.Point(425, 545)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(100, 27)
        Me.Panel20.TabIndex = 170
        '
        'TextBox18
        '
        Me.TextBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox18.BackColor = System.Drawing.Color.White
        Me.TextBox18.EnabledCalc = True
        Me.TextBox18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox18.Location = New System.Drawing.Point(182, 546)
        Me.TextBox18.MaxLength = 32767
        Me.TextBox18.MultiLine = False
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = False
        Me.TextBox18.Size = New System.Drawing.Size(236, 27)
        Me.TextBox18.TabIndex = 169
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox18.UseSystemPasswordChar = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(18, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 17)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Blurred window color #2:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(19, 137)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(154, 17)
        Me.Label33.TabIndex = 167
        Me.Label33.Text = "Blurred window color #1:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(16, 514)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(137, 17)
        Me.Label34.TabIndex = 166
        Me.Label34.Text = "Window border color:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(16, 479)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(111, 17)
        Me.Label35.TabIndex = 165
        Me.Label35.Text = "Tab border color:"
        '
        'Panel14
        '
        Me.Panel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel14.Location = New System.Drawing.Point(425, 510)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(100, 27)
        Me.Panel14.TabIndex = 164
        '
        'Panel13
        '
        Me.Panel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel13.Location = New System.Drawing.Point(425, 475)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(100, 27)
        Me.Panel13.TabIndex = 163
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox14.EnabledCalc = True
        Me.TextBox14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox14.Location = New System.Drawing.Point(182, 510)
        Me.TextBox14.MaxLength = 32767
        Me.TextBox14.MultiLine = False
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = False
        Me.TextBox14.Size = New System.Drawing.Size(236, 27)
        Me.TextBox14.TabIndex = 162
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox14.UseSystemPasswordChar = False
        '
        'TextBox13
        '
        Me.TextBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox13.EnabledCalc = True
        Me.TextBox13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox13.Location = New System.Drawing.Point(182, 475)
        Me.TextBox13.MaxLength = 32767
        Me.TextBox13.MultiLine = False
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = False
        Me.TextBox13.Size = New System.Drawing.Size(236, 27)
        Me.TextBox13.TabIndex = 161
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox13.UseSystemPasswordChar = False
        '
        'Panel12
        '
        Me.Panel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel12.Location = New System.Drawing.Point(427, 168)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(100, 27)
        Me.Panel12.TabIndex = 160
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel11.Location = New System.Drawing.Point(428, 133)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(100, 27)
        Me.Panel11.TabIndex = 159
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox12.EnabledCalc = True
        Me.TextBox12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox12.Location = New System.Drawing.Point(184, 168)
        Me.TextBox12.MaxLength = 32767
        Me.TextBox12.MultiLine = False
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = False
        Me.TextBox12.Size = New System.Drawing.Size(236, 27)
        Me.TextBox12.TabIndex = 158
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox12.UseSystemPasswordChar = False
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox11.EnabledCalc = True
        Me.TextBox11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox11.Location = New System.Drawing.Point(185, 133)
        Me.TextBox11.MaxLength = 32767
        Me.TextBox11.MultiLine = False
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = False
        Me.TextBox11.Size = New System.Drawing.Size(236, 27)
        Me.TextBox11.TabIndex = 157
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox11.UseSystemPasswordChar = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(19, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(492, 30)
        Me.Label36.TabIndex = 156
        Me.Label36.Text = "You can use color names (red) or hex values (#FF0000) to specify colors. You can " &
    "also click the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "boxes for " &
    "even more colors."
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel10.Location = New System.Drawing.Point(425, 441)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(100, 27)
        Me.Panel10.TabIndex = 153
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel9.Location = New System.Drawing.Point(425, 407)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(100, 27)
        Me.Panel9.TabIndex = 152
        '
        'TextBox10
        '
        Me.TextBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox10.EnabledCalc = True
        Me.TextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox10.Location = New System.Drawing.Point(182, 441)
        Me.TextBox10.MaxLength = 32767
        Me.TextBox10.MultiLine = False
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = False
        Me.TextBox10.Size = New System.Drawing.Size(236, 27)
        Me.TextBox10.TabIndex = 151
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox10.UseSystemPasswordChar = False
        '
        'TextBox9
        '
        Me.TextBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox9.EnabledCalc = True
        Me.TextBox9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox9.Location = New System.Drawing.Point(182, 407)
        Me.TextBox9.MaxLength = 32767
        Me.TextBox9.MultiLine = False
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = False
        Me.TextBox9.Size = New System.Drawing.Size(236, 27)
        Me.TextBox9.TabIndex = 150
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox9.UseSystemPasswordChar = False
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel8.Location = New System.Drawing.Point(425, 373)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(100, 27)
        Me.Panel8.TabIndex = 149
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox8.EnabledCalc = True
        Me.TextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox8.Location = New System.Drawing.Point(182, 373)
        Me.TextBox8.MaxLength = 32767
        Me.TextBox8.MultiLine = False
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = False
        Me.TextBox8.Size = New System.Drawing.Size(236, 27)
        Me.TextBox8.TabIndex = 148
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox8.UseSystemPasswordChar = False
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7.Location = New System.Drawing.Point(425, 340)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(100, 27)
        Me.Panel7.TabIndex = 147
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.EnabledCalc = True
        Me.TextBox7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(182, 340)
        Me.TextBox7.MaxLength = 32767
        Me.TextBox7.MultiLine = False
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = False
        Me.TextBox7.Size = New System.Drawing.Size(236, 27)
        Me.TextBox7.TabIndex = 146
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox7.UseSystemPasswordChar = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel6.Location = New System.Drawing.Point(425, 306)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(100, 27)
        Me.Panel6.TabIndex = 145
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.EnabledCalc = True
        Me.TextBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(182, 306)
        Me.TextBox6.MaxLength = 32767
        Me.TextBox6.MultiLine = False
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = False
        Me.TextBox6.Size = New System.Drawing.Size(236, 27)
        Me.TextBox6.TabIndex = 144
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox6.UseSystemPasswordChar = False
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel15.Location = New System.Drawing.Point(425, 272)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(100, 27)
        Me.Panel15.TabIndex = 143
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.EnabledCalc = True
        Me.TextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(182, 272)
        Me.TextBox5.MaxLength = 32767
        Me.TextBox5.MultiLine = False
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = False
        Me.TextBox5.Size = New System.Drawing.Size(236, 27)
        Me.TextBox5.TabIndex = 142
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox5.UseSystemPasswordChar = False
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel16.Location = New System.Drawing.Point(426, 238)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(100, 27)
        Me.Panel16.TabIndex = 141
        '
        'Panel17
        '
        Me.Panel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel17.Location = New System.Drawing.Point(426, 203)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(100, 27)
        Me.Panel17.TabIndex = 140
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.EnabledCalc = True
        Me.TextBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(183, 238)
        Me.TextBox4.MaxLength = 32767
        Me.TextBox4.MultiLine = False
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = False
        Me.TextBox4.Size = New System.Drawing.Size(236, 27)
        Me.TextBox4.TabIndex = 139
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox4.UseSystemPasswordChar = False
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.EnabledCalc = True
        Me.TextBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(183, 203)
        Me.TextBox3.MaxLength = 32767
        Me.TextBox3.MultiLine = False
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = False
        Me.TextBox3.Size = New System.Drawing.Size(236, 27)
        Me.TextBox3.TabIndex = 138
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox3.UseSystemPasswordChar = False
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.EnabledCalc = True
        Me.TextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(185, 97)
        Me.TextBox2.MaxLength = 32767
        Me.TextBox2.MultiLine = False
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = False
        Me.TextBox2.Size = New System.Drawing.Size(236, 27)
        Me.TextBox2.TabIndex = 136
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox2.UseSystemPasswordChar = False
        '
        'Panel19
        '
        Me.Panel19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel19.Location = New System.Drawing.Point(428, 61)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(100, 27)
        Me.Panel19.TabIndex = 135
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.EnabledCalc = True
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(185, 61)
        Me.TextBox1.MaxLength = 32767
        Me.TextBox1.MultiLine = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = False
        Me.TextBox1.Size = New System.Drawing.Size(236, 27)
        Me.TextBox1.TabIndex = 134
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox1.UseSystemPasswordChar = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(16, 445)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(133, 17)
        Me.Label37.TabIndex = 133
        Me.Label37.Text = "Background color #2:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(16, 411)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(133, 17)
        Me.Label38.TabIndex = 132
        Me.Label38.Text = "Background color #1:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(16, 377)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(131, 17)
        Me.Label39.TabIndex = 131
        Me.Label39.Text = "Button area color #2:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(16, 344)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(131, 17)
        Me.Label45.TabIndex = 130
        Me.Label45.Text = "Button area color #1:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(16, 310)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(156, 17)
        Me.Label52.TabIndex = 129
        Me.Label52.Text = "Background tab color #2:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
    End Sub

End Class
