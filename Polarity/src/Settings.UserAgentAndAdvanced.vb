Imports System.Text

Imports Newtonsoft.Json.Linq
Imports FastColoredTextBoxNS
Imports CefSharp
Imports Newtonsoft.Json

Partial Public Class Settings
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.ExButton5.Size = New System.Drawing.Size(80, 28)
        Me.ExButton5.TabIndex = 185
        Me.ExButton5.Text = "lE 7"
        Me.ExButton5.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton5.UserPainted = False
        Me.ExButton5.UseVisualStyleBackColor = True
        '
        'ExButton4
        '
        Me.ExButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton4.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton4.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton4.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton4.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.IsChecked = False
        Me.ExButton4.IsExtension = False
        Me.ExButton4.Location = New System.Drawing.Point(283, 69)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton4.NormalColor1 = System.Drawing.Color.White
        Me.ExButton4.NormalColor2 = System.Drawing.Color.White
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(80, 28)
        Me.ExButton4.TabIndex = 184
        Me.ExButton4.Text = "lE 6"
        Me.ExButton4.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = True
        '
        'ExButton7
        '
        Me.ExButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton7.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton7.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton7.CornerRadius = 0
        Me.ExButton7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton7.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton7.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton7.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton7.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton7.IsChecked = False
        Me.ExButton7.IsExtension = False
        Me.ExButton7.Location = New System.Drawing.Point(362, 42)
        Me.ExButton7.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton7.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton7.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton7.Name = "ExButton7"
        Me.ExButton7.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton7.NormalColor1 = System.Drawing.Color.White
        Me.ExButton7.NormalColor2 = System.Drawing.Color.White
        Me.ExButton7.ScaleImageDown = True
        Me.ExButton7.Size = New System.Drawing.Size(80, 28)
        Me.ExButton7.TabIndex = 187
        Me.ExButton7.Text = "lE 9"
        Me.ExButton7.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton7.UserPainted = False
        Me.ExButton7.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(17, 213)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(226, 15)
        Me.Label104.TabIndex = 190
        Me.Label104.Text = "Restart Polarity for changes to take effect."
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton2.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton2.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton2.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton2.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.IsChecked = False
        Me.ExButton2.IsExtension = False
        Me.ExButton2.Location = New System.Drawing.Point(204, 15)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton2.NormalColor1 = System.Drawing.Color.White
        Me.ExButton2.NormalColor2 = System.Drawing.Color.White
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(80, 28)
        Me.ExButton2.TabIndex = 181
        Me.ExButton2.Text = "Polarity"
        Me.ExButton2.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        'ExButton6
        '
        Me.ExButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton6.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton6.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton6.CornerRadius = 0
        Me.ExButton6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton6.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton6.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton6.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton6.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton6.IsChecked = False
        Me.ExButton6.IsExtension = False
        Me.ExButton6.Location = New System.Drawing.Point(362, 15)
        Me.ExButton6.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton6.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton6.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton6.Name = "ExButton6"
        Me.ExButton6.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton6.NormalColor1 = System.Drawing.Color.White
        Me.ExButton6.NormalColor2 = System.Drawing.Color.White
        Me.ExButton6.ScaleImageDown = True
        Me.ExButton6.Size = New System.Drawing.Size(80, 28)
        Me.ExButton6.TabIndex = 186
        Me.ExButton6.Text = "lE 8"
        Me.ExButton6.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton6.UserPainted = False
        Me.ExButton6.UseVisualStyleBackColor = True
        '
        'ExButton3
        '
        Me.ExButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton3.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton3.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton3.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton3.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.IsChecked = False
        Me.ExButton3.IsExtension = False
        Me.ExButton3.Location = New System.Drawing.Point(204, 69)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton3.NormalColor1 = System.Drawing.Color.White
        Me.ExButton3.NormalColor2 = System.Drawing.Color.White
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(80, 28)
        Me.ExButton3.TabIndex = 183
        Me.ExButton3.Text = "Safari"
        Me.ExButton3.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = True
        '
        'ExButton18
        '
        Me.ExButton18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton18.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton18.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton18.CornerRadius = 0
        Me.ExButton18.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton18.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton18.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton18.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton18.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton18.IsChecked = False
        Me.ExButton18.IsExtension = False
        Me.ExButton18.Location = New System.Drawing.Point(204, 42)
        Me.ExButton18.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton18.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton18.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton18.Name = "ExButton18"
        Me.ExButton18.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton18.NormalColor1 = System.Drawing.Color.White
        Me.ExButton18.NormalColor2 = System.Drawing.Color.White
        Me.ExButton18.ScaleImageDown = True
        Me.ExButton18.Size = New System.Drawing.Size(80, 28)
        Me.ExButton18.TabIndex = 182
        Me.ExButton18.Text = "Chrome"
        Me.ExButton18.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton18.UserPainted = False
        Me.ExButton18.UseVisualStyleBackColor = True
        '
        'LabelEx31
        '
        Me.LabelEx31.AutoSize = True
        Me.LabelEx31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx31.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx31.Location = New System.Drawing.Point(17, 1327)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.Size = New System.Drawing.Size(74, 17)
        Me.LabelEx31.TabIndex = 73
        Me.LabelEx31.Text = "ADVANCED"
        '
        'PanelEx37
        '
        Me.PanelEx37.BackColor = System.Drawing.Color.White
        Me.PanelEx37.Controls.Add(Me.PanelEx42)
        Me.PanelEx37.Controls.Add(Me.StyledCheckBox13)
        Me.PanelEx37.Controls.Add(Me.StyledCheckBox11)
        Me.PanelEx37.Controls.Add(Me.CheckBox25)
        Me.PanelEx37.Controls.Add(Me.CheckBox16)
        Me.PanelEx37.Controls.Add(Me.CheckBox15)
        Me.PanelEx37.Controls.Add(Me.CheckBox6)
        Me.PanelEx37.Controls.Add(Me.CheckBox14)
        Me.PanelEx37.Controls.Add(Me.CheckBox7)
        Me.PanelEx37.Controls.Add(Me.CheckBox13)
        Me.PanelEx37.Location = New System.Drawing.Point(20, 1347)
        Me.PanelEx37.Name = "PanelEx37"
        Me.PanelEx37.Size = New System.Drawing.Size(550, 394)
        Me.PanelEx37.TabIndex = 72
        '
        'PanelEx42
        '
        Me.PanelEx42.Controls.Add(Me.Label140)
        Me.PanelEx42.Controls.Add(Me.StyledNumericUpDown2)
        Me.PanelEx42.Controls.Add(Me.Label119)
        Me.PanelEx42.Location = New System.Drawing.Point(40, 57)
        Me.PanelEx42.Name = "PanelEx42"
        Me.PanelEx42.Size = New System.Drawing.Size(494, 75)
        Me.PanelEx42.TabIndex = 200
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.DimGray
        Me.Label140.Location = New System.Drawing.Point(23, 47)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(255, 15)
        Me.Label140.TabIndex = 184
        Me.Label140.Text = "Set this to 0 to have the default scrolling speed."
        '
        'StyledNumericUpDown2
        '
        Me.StyledNumericUpDown2.BackColor = System.Drawing.Color.White
        Me.StyledNumericUpDown2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StyledNumericUpDown2.Enabled = False
        Me.StyledNumericUpDown2.EnabledCalc = True
        Me.StyledNumericUpDown2.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!)
        Me.StyledNumericUpDown2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledNumericUpDown2.Location = New System.Drawing.Point(147, 8)
        Me.StyledNumericUpDown2.Maximum = 100
        Me.StyledNumericUpDown2.Minimum = 0
        Me.StyledNumericUpDown2.Name = "StyledNumericUpDown2"
        Me.StyledNumericUpDown2.Size = New System.Drawing.Size(203, 30)
        Me.StyledNumericUpDown2.TabIndex = 183
        Me.StyledNumericUpDown2.Value = 30
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(23, 16)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(98, 15)
        Me.Label119.TabIndex = 182
        Me.Label119.Text = "Scroll Speed (px):"
        '
        'StyledCheckBox13
        '
        Me.StyledCheckBox13.Bold = False
        Me.StyledCheckBox13.Checked = False
        Me.StyledCheckBox13.EnabledCalc = True
        Me.StyledCheckBox13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox13.Location = New System.Drawing.Point(16, 350)
        Me.StyledCheckBox13.Name = "StyledCheckBox13"
        Me.StyledCheckBox13.Size = New System.Drawing.Size(189, 27)
        Me.StyledCheckBox13.TabIndex = 181
        Me.StyledCheckBox13.Text = "Tab Color Indicator"
        '
        'StyledCheckBox11
        '
        Me.StyledCheckBox11.Bold = False
        Me.StyledCheckBox11.Checked = False
        Me.StyledCheckBox11.EnabledCalc = True
        Me.StyledCheckBox11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledCheckBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.StyledCheckBox11.Location = New System.Drawing.Point(16, 319)
        Me.StyledCheckBox11.Name = "StyledCheckBox11"
        Me.StyledCheckBox11.Size = New System.Drawing.Size(281, 27)
        Me.StyledCheckBox11.TabIndex = 179
        Me.StyledCheckBox11.Text = "Disable Certificate Errors (Not recommended)"
        '
        'CheckBox25
        '
        Me.CheckBox25.Bold = False
        Me.CheckBox25.Checked = False
        Me.CheckBox25.EnabledCalc = True
        Me.CheckBox25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox25.Location = New System.Drawing.Point(16, 288)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox25.TabIndex = 177
        Me.CheckBox25.Text = "Enable Memory Flush"
        '
        'CheckBox16
        '
        Me.CheckBox16.Bold = False
        Me.CheckBox16.Checked = False
        Me.CheckBox16.EnabledCalc = True
        Me.CheckBox16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox16.Location = New System.Drawing.Point(17, 23)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox16.TabIndex = 171
        Me.CheckBox16.Text = "Enable Smooth Scrolling "
        '
        'CheckBox15
        '
        Me.CheckBox15.Bold = False
        Me.CheckBox15.Checked = False
        Me.CheckBox15.EnabledCalc = True
        Me.CheckBox15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox15.Location = New System.Drawing.Point(16, 138)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox15.TabIndex = 172
        Me.CheckBox15.Text = "Enable WebGL"
        '
        'CheckBox6
        '
        Me.CheckBox6.Bold = False
        Me.CheckBox6.Checked = False
        Me.CheckBox6.EnabledCalc = True
        Me.CheckBox6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox6.Location = New System.Drawing.Point(16, 258)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(193, 27)
        Me.CheckBox6.TabIndex = 176
        Me.CheckBox6.Text = "Enable GPU Acceleration"
        '
        'CheckBox14
        '
        Me.CheckBox14.Bold = False
        Me.CheckBox14.Checked = False
        Me.CheckBox14.EnabledCalc = True
        Me.CheckBox14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox14.Location = New System.Drawing.Point(16, 168)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox14.TabIndex = 173
        Me.CheckBox14.Text = "Disable Web Security"
        '
        'CheckBox7
        '
        Me.CheckBox7.Bold = False
        Me.CheckBox7.Checked = False
        Me.CheckBox7.EnabledCalc = True
        Me.CheckBox7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox7.Location = New System.Drawing.Point(16, 228)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox7.TabIndex = 175
        Me.CheckBox7.Text = "Enable Local Storage"
        '
        'CheckBox13
        '
        Me.CheckBox13.Bold = False
        Me.CheckBox13.Checked = False
        Me.CheckBox13.EnabledCalc = True
        Me.CheckBox13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox13.Location = New System.Drawing.Point(16, 198)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(170, 27)
        Me.CheckBox13.TabIndex = 174
        Me.CheckBox13.Text = "Enable Web Audio"
        '
        'LabelEx30
        '
        Me.LabelEx30.AutoSize = True
        Me.LabelEx30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx30.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx30.Location = New System.Drawing.Point(17, 885)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.Size = New System.Drawing.Size(86, 17)
        Me.LabelEx30.TabIndex = 71
        Me.LabelEx30.Text = "API SECURITY"
        '
        'PanelEx36
        '
        Me.PanelEx36.BackColor = System.Drawing.Color.White
        Me.PanelEx36.Controls.Add(Me.RadioButton40)
        Me.PanelEx36.Controls.Add(Me.RadioButton39)
        Me.PanelEx36.Controls.Add(Me.RadioButton38)
        Me.PanelEx36.Controls.Add(Me.Label99)
        Me.PanelEx36.Location = New System.Drawing.Point(20, 905)
        Me.PanelEx36.Name = "PanelEx36"
        Me.PanelEx36.Size = New System.Drawing.Size(550, 162)
        Me.PanelEx36.TabIndex = 70
        '
        'RadioButton40
        '
        Me.RadioButton40.Bold = False
        Me.RadioButton40.Checked = False
        Me.RadioButton40.EnabledCalc = True
        Me.RadioButton40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton40.Location = New System.Drawing.Point(238, 106)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(85, 27)
        Me.RadioButton40.TabIndex = 157
        Me.RadioButton40.Text = "Always"
        '
        'RadioButton39
        '
        Me.RadioButton39.Bold = False
        Me.RadioButton39.Checked = False
        Me.RadioButton39.EnabledCalc = True
        Me.RadioButton39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton39.Location = New System.Drawing.Point(126, 106)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(106, 27)
        Me.RadioButton39.TabIndex = 156
        Me.RadioButton39.Text = "Ask Me"
        '
        'RadioButton38
        '
        Me.RadioButton38.Bold = False
        Me.RadioButton38.Checked = False
        Me.RadioButton38.EnabledCalc = True
        Me.RadioButton38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton38.Location = New System.Drawing.Point(26, 106)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(86, 27)
        Me.RadioButton38.TabIndex = 155
        Me.RadioButton38.Text = "Never"
        '
        'Label99
        '
        Me.Label99.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label99.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(17, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(511, 60)
        Me.Label99.TabIndex = 154
        Me.Label99.Text = resources.GetString("Label99.Text")
        '
        'LabelEx17
        '
        Me.LabelEx17.AutoSize = True
        Me.LabelEx17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx17.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx17.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.Size = New System.Drawing.Size(41, 17)
        Me.LabelEx17.TabIndex = 69
        Me.LabelEx17.Text = "BASIC"
        '
        'PanelEx25
        '
        Me.PanelEx25.BackColor = System.Drawing.Color.White
        Me.PanelEx25.Controls.Add(Me.Label122)
        Me.PanelEx25.Controls.Add(Me.ToggleSwitch37)
        Me.PanelEx25.Controls.Add(Me.Label123)
        Me.PanelEx25.Controls.Add(Me.PanelEx40)
        Me.PanelEx25.Controls.Add(Me.ExButton50)
        Me.PanelEx25.Controls.Add(Me.Label108)
        Me.PanelEx25.Controls.Add(Me.Label106)
        Me.PanelEx25.Controls.Add(Me.Label105)
        Me.PanelEx25.Controls.Add(Me.ToggleSwitch31)
        Me.PanelEx25.Controls.Add(Me.ToggleSwitch29)
        Me.PanelEx25.Controls.Add(Me.ToggleSwitch28)
        Me.PanelEx25.Controls.Add(Me.Label100)
        Me.PanelEx25.Controls.Add(Me.Label102)
        Me.PanelEx25.Controls.Add(Me.Label103)
        Me.PanelEx25.Location = New System.Drawing.Point(20, 130)
        Me.PanelEx25.Name = "PanelEx25"
        Me.PanelEx25.Size = New System.Drawing.Size(550, 409)
        Me.PanelEx25.TabIndex = 68
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(17, 338)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(106, 17)
        Me.Label122.TabIndex = 202
        Me.Label122.Text = "Use Mobile View"
        '
        'ToggleSwitch37
        '
        Me.ToggleSwitch37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch37.Location = New System.Drawing.Point(468, 335)
        Me.ToggleSwitch37.Name = "ToggleSwitch37"
        Me.ToggleSwitch37.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch37.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch37.OffText = "O"
        Me.ToggleSwitch37.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch37.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch37.OnText = "l"
        Me.ToggleSwitch37.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch37.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style2
        Me.ToggleSwitch37.TabIndex = 201
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.DimGray
        Me.Label123.Location = New System.Drawing.Point(39, 360)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(453, 30)
        Me.Label123.TabIndex = 200
        Me.Label123.Text = "Webpages are compressed to reduce data consumption through Weblight servers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note that this " &
    "can reduce usability of the website. (Data Saver is an alternative below)"
        '
        'PanelEx40
        '
        Me.PanelEx40.Controls.Add(Me.StyledCheckBox10)
        Me.PanelEx40.Location = New System.Drawing.Point(40, 152)
        Me.PanelEx40.Name = "PanelEx40"
        Me.PanelEx40.Size = New System.Drawing.Size(494, 55)
        Me.PanelEx40.TabIndex = 199
        '
        'StyledCheckBox10
        '
        Me.StyledCheckBox10.Bold = False
        Me.StyledCheckBox10.Checked = False
        Me.StyledCheckBox10.EnabledCalc = True
        Me.StyledCheckBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StyledCheckBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledCheckBox10.Location = New System.Drawing.Point(23, 14)
        Me.StyledCheckBox10.Name = "StyledCheckBox10"
        Me.StyledCheckBox10.Size = New System.Drawing.Size(213, 27)
        Me.StyledCheckBox10.TabIndex = 0
        Me.StyledCheckBox10.Text = "Enable Click-to-Play for plugins"
        '
        'ExButton50
        '
        Me.ExButton50.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton50.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton50.CornerRadius = 0
        Me.ExButton50.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton50.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ExButton50.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton50.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton50.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton50.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton50.IsChecked = False
        Me.ExButton50.IsExtension = False
        Me.ExButton50.Location = New System.Drawing.Point(17, 291)
        Me.ExButton50.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton50.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton50.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton50.Name = "ExButton50"
        Me.ExButton50.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton50.NormalColor1 = System.Drawing.Color.White
        Me.ExButton50.NormalColor2 = System.Drawing.Color.White
        Me.ExButton50.ScaleImageDown = True
        Me.ExButton50.Size = New System.Drawing.Size(132, 28)
        Me.ExButton50.TabIndex = 198
        Me.ExButton50.Text = "Whitelist"
        Me.ExButton50.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton50.UserPainted = False
        Me.ExButton50.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(17, 233)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(92, 17)
        Me.Label108.TabIndex = 183
        Me.Label108.Text = "Use Web Filter"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(17, 103)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(93, 17)
        Me.Label106.TabIndex = 181
        Me.Label106.Text = "Enable plugins"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(17, 17)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(106, 17)
        Me.Label105.TabIndex = 180
        Me.Label105.Text = "Enable javascript"
        '
        'ToggleSwitch31
        '
        Me.ToggleSwitch31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch31.Location = New System.Drawing.Point(468, 233)
        Me.ToggleSwitch31.Name = "ToggleSwitch31"
        Me.ToggleSwitch31.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch31.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch31.OffText = "O"
        Me.ToggleSwitch31.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch31.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch31.OnText = "l"
        Me.ToggleSwitch31.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch31.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style2
        Me.ToggleSwitch31.TabIndex = 178
        '
        'ToggleSwitch29
        '
        Me.ToggleSwitch29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch29.Location = New System.Drawing.Point(468, 105)
        Me.ToggleSwitch29.Name = "ToggleSwitch29"
        Me.ToggleSwitch29.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch29.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch29.OffText = "O"
        Me.ToggleSwitch29.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch29.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch29.OnText = "l"
        Me.ToggleSwitch29.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch29.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style2
        Me.ToggleSwitch29.TabIndex = 176
        '
        'ToggleSwitch28
        '
        Me.ToggleSwitch28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch28.Location = New System.Drawing.Point(468, 17)
        Me.ToggleSwitch28.Name = "ToggleSwitch28"
        Me.ToggleSwitch28.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch28.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch28.OffText = "O"
        Me.ToggleSwitch28.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch28.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch28.OnText = "l"
        Me.ToggleSwitch28.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch28.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.Style2
        Me.ToggleSwitch28.TabIndex = 175
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.DimGray
        Me.Label100.Location = New System.Drawing.Point(38, 254)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(392, 30)
        Me.Label100.TabIndex = 172
        Me.Label100.Text = "It is highly recommended that you keep this option on. This feature helps" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to detect and to redire" &
    "ct you away from a malicious website." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.DimGray
        Me.Label102.Location = New System.Drawing.Point(38, 38)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(379, 45)
        Me.Label102.TabIndex = 169
        Me.Label102.Text = "Javascript is a scripting language that's usually harmless, but can be a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dangerous backdoor for " &
    "hackers. Generally though, it is recommended" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to keep it on since most websites depend on it" &
    "."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.DimGray
        Me.Label103.Location = New System.Drawing.Point(38, 124)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(348, 15)
        Me.Label103.TabIndex = 170
        Me.Label103.Text = "Flash and java are plugins that provide more dynamic webpages."
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox11.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(5, 2421)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 67
        Me.PictureBox11.TabStop = False
        '
        'PanelEx26
        '
        Me.PanelEx26.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx26.Name = "PanelEx26"
        Me.PanelEx26.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx26.TabIndex = 1
        '
        'LabelEx18
        '
        Me.LabelEx18.AutoSize = True
        Me.LabelEx18.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx18.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx18.Location = New System.Drawing.Point(69, 23)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.Size = New System.Drawing.Size(173, 40)
        Me.LabelEx18.TabIndex = 0
        Me.LabelEx18.Text = "Performance"
        '
        'pnlUpdate
        '
        Me.pnlUpdate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUpdate.AutoScroll = True
        Me.pnlUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlUpdate.Controls.Add(Me.PictureBox18)
        Me.pnlUpdate.Controls.Add(Me.LabelEx29)
        Me.pnlUpdate.Controls.Add(Me.PanelEx35)
        Me.pnlUpdate.Controls.Add(Me.LabelEx15)
        Me.pnlUpdate.Controls.Add(Me.PanelEx22)
        Me.pnlUpdate.Controls.Add(Me.PictureBox10)
        Me.pnlUpdate.Controls.Add(Me.LabelEx16)
        Me.pnlUpdate.Controls.Add(Me.PanelEx23)
        Me.pnlUpdate.Location = New System.Drawing.Point(189, 32)
        Me.pnlUpdate.Name = "pnlUpdate"
        Me.pnlUpdate.Size = New System.Drawing.Size(605, 540)
        Me.pnlUpdate.TabIndex = 86
        Me.pnlUpdate.Visible = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox18.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox18.TabIndex = 79
        Me.PictureBox18.TabStop = False
        '
        'LabelEx29
        '
        Me.LabelEx29.AutoSize = True
        Me.LabelEx29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx29.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx29.Location = New System.Drawing.Point(17, 313)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.Size = New System.Drawing.Size(62, 17)
        Me.LabelEx29.TabIndex = 71
        Me.LabelEx29.Text = "UPDATER"
        '
        'PanelEx35
        '
        Me.PanelEx35.BackColor = System.Drawing.Color.White
        Me.PanelEx35.Controls.Add(Me.ExButton16)
        Me.PanelEx35.Controls.Add(Me.PictureBox13)
        Me.PanelEx35.Controls.Add(Me.RichTextBox2)
        Me.PanelEx35.Controls.Add(Me.ProgressBar1)
        Me.PanelEx35.Controls.Add(Me.Label96)
        Me.PanelEx35.Controls.Add(Me.Label97)
        Me.PanelEx35.Controls.Add(Me.Label98)
        Me.PanelEx35.Location = New System.Drawing.Point(20, 338)
        Me.PanelEx35.Name = "PanelEx35"
        Me.PanelEx35.Size = New System.Drawing.Size(550, 404)
        Me.PanelEx35.TabIndex = 70
        '
        'ExButton16
        '
        Me.ExButton16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton16.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton16.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton16.CornerRadius = 0
        Me.ExButton16.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton16.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton16.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton16.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton16.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton16.IsChecked = False
        Me.ExButton16.IsExtension = False
        Me.ExButton16.Location = New System.Drawing.Point(16, 58)
        Me.ExButton16.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton16.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton16.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton16.Name = "ExButton16"
        Me.ExButton16.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton16.NormalColor1 = System.Drawing.Color.White
        Me.ExButton16.NormalColor2 = System.Drawing.Color.White
        Me.ExButton16.ScaleImageDown = True
        Me.ExButton16.Size = New System.Drawing.Size(516, 28)
        Me.ExButton16.TabIndex = 24
        Me.ExButton16.Text = "Check for updates"
        Me.ExButton16.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton16.UserPainted = False
        Me.ExButton16.UseVisualStyleBackColor = True
        '
        'PictureBox13
        '
        Me.PictureBox13.Location = New System.Drawing.Point(15, 107)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 26
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox2.BackColor = System.Drawing.Color.White
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox2.DetectUrls = False
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.RichTextBox2.Location = New System.Drawing.Point(15, 129)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox2.Size = New System.Drawing.Size(516, 169)
        Me.RichTextBox2.TabIndex = 29
        Me.RichTextBox2.Text = ""
        Me.RichTextBox2.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 340)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(517, 25)
        Me.ProgressBar1.TabIndex = 28
        Me.ProgressBar1.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(11, 313)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(117, 15)
        Me.Label96.TabIndex = 27
        Me.Label96.Text = "Not started updating"
        Me.Label96.Visible = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(37, 107)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(29, 15)
        Me.Label97.TabIndex = 25
        Me.Label97.Text = "N\A"
        Me.Label97.Visible = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(15, 22)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(157, 17)
        Me.Label98.TabIndex = 23
        Me.Label98.Text = "Last checked for updates:"
        '
        'LabelEx15
        '
        Me.LabelEx15.AutoSize = True
        Me.LabelEx15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx15.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx15.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.Size = New System.Drawing.Size(117, 17)
        Me.LabelEx15.TabIndex = 69
        Me.LabelEx15.Text = "UPDATE BEHAVIOR"
        '
        'PanelEx22
        '
        Me.PanelEx22.BackColor = System.Drawing.Color.White
        Me.PanelEx22.Controls.Add(Me.CheckBox2)
        Me.PanelEx22.Controls.Add(Me.RadioButton4)
        Me.PanelEx22.Controls.Add(Me.RadioButton3)
        Me.PanelEx22.Controls.Add(Me.RadioButton2)
        Me.PanelEx22.Controls.Add(Me.RadioButton1)
        Me.PanelEx22.Controls.Add(Me.Label4)
        Me.PanelEx22.Location = New System.Drawing.Point(20, 133)
        Me.PanelEx22.Name = "PanelEx22"
        Me.PanelEx22.Size = New System.Drawing.Size(550, 151)
        Me.PanelEx22.TabIndex = 68
        '
        'CheckBox2
        '
        Me.CheckBox2.Bold = False
        Me.CheckBox2.Checked = False
        Me.CheckBox2.EnabledCalc = True
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(20, 102)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(442, 27)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "When an update is found, start downloading and installing automatically"
        '
        'RadioButton4
        '
        Me.RadioButton4.Bold = False
        Me.RadioButton4.Checked = False
        Me.RadioButton4.EnabledCalc = True
        Me.RadioButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton4.Location = New System.Drawing.Point(399, 60)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(133, 27)
        Me.RadioButton4.TabIndex = 10
        Me.RadioButton4.Text = "Once a month"
        '
        'RadioButton3
        '
        Me.RadioButton3.Bold = False
        Me.RadioButton3.Checked = False
        Me.RadioButton3.EnabledCalc = True
        Me.RadioButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton3.Location = New System.Drawing.Point(251, 60)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(133, 27)
        Me.RadioButton3.TabIndex = 9
        Me.RadioButton3.Text = "Once a week"
        '
        'RadioButton2
        '
        Me.RadioButton2.Bold = False
        Me.RadioButton2.Checked = False
        Me.RadioButton2.EnabledCalc = True
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(125, 60)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(108, 27)
        Me.RadioButton2.TabIndex = 8
        Me.RadioButton2.Text = "On startup"
        '
        'RadioButton1
        '
        Me.RadioButton1.Bold = False
        Me.RadioButton1.Checked = False
        Me.RadioButton1.EnabledCalc = True
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton1.Location = New System.Drawing.Point(20, 60)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(89, 27)
        Me.RadioButton1.TabIndex = 7
        Me.RadioButton1.Text = "Never"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Automatically check for updates:"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox10.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(5, 742)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 67
        Me.PictureBox10.TabStop = False
        '
        'LabelEx16
        '
        Me.LabelEx16.AutoSize = True
        Me.LabelEx16.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx16.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx16.Location = New System.Drawing.Point(69, 23)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.Size = New System.Drawing.Size(106, 40)
        Me.LabelEx16.TabIndex = 0
        Me.LabelEx16.Text = "Update"
        '
        'PanelEx23
        '
        Me.PanelEx23.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx23.Name = "PanelEx23"
        Me.PanelEx23.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx23.TabIndex = 1
        '
        'pnlActions
        '
        Me.pnlActions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlActions.AutoScroll = True
        Me.pnlActions.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.pnlActions.Controls.Add(Me.PictureBox19)
        Me.pnlActions.Controls.Add(Me.LabelEx28)
        Me.pnlActions.Controls.Add(Me.PanelEx34)
        Me.pnlActions.Controls.Add(Me.LabelEx27)
        Me.pnlActions.Controls.Add(Me.PanelEx33)
        Me.pnlActions.Controls.Add(Me.LabelEx26)
        Me.pnlActions.Controls.Add(Me.PanelEx32)
        Me.pnlActions.Controls.Add(Me.LabelEx25)
        Me.pnlActions.Controls.Add(Me.PanelEx31)
        Me.pnlActions.Controls.Add(Me.LabelEx24)
        Me.pnlActions.Controls.Add(Me.PanelEx30)
        Me.pnlActions.Controls.Add(Me.LabelEx13)
        Me.pnlActions.Controls.Add(Me.PanelEx20)
        Me.pnlActions.Controls.Add(Me.PictureBox9)
        Me.pnlActions.Controls.Add(Me.LabelEx14)
        Me.pnlActions.Controls.Add(Me.PanelEx21)
        Me.pnlActions.Location = New System.Drawing.Point(189, 32)
        Me.pnlActions.Name = "pnlActions"
        Me.pnlActions.Size = New System.Drawing.Size(605, 540)
        Me.pnlActions.TabIndex = 85
        Me.pnlActions.Visible = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox19.Location = New System.Drawing.Point(22, 27)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox19.TabIndex = 80
        Me.PictureBox19.TabStop = False
        '
        'LabelEx28
        '
        Me.LabelEx28.AutoSize = True
        Me.LabelEx28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx28.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx28.Location = New System.Drawing.Point(17, 1669)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.Size = New System.Drawing.Size(74, 17)
        Me.LabelEx28.TabIndex = 79
        Me.LabelEx28.Text = "ADVANCED"
        '
        'PanelEx34
        '
        Me.PanelEx34.BackColor = System.Drawing.Color.White
        Me.PanelEx34.Controls.Add(Me.ExButton44)
        Me.PanelEx34.Controls.Add(Me.Label91)
        Me.PanelEx34.Controls.Add(Me.ExButton43)
        Me.PanelEx34.Controls.Add(Me.ExButton41)
        Me.PanelEx34.Controls.Add(Me.ExButton40)
        Me.PanelEx34.Controls.Add(Me.Label93)
        Me.PanelEx34.Controls.Add(Me.Label94)
        Me.PanelEx34.Controls.Add(Me.Label95)
        Me.PanelEx34.Location = New System.Drawing.Point(20, 1689)
        Me.PanelEx34.Name = "PanelEx34"
        Me.PanelEx34.Size = New System.Drawing.Size(550, 210)
        Me.PanelEx34.TabIndex = 78
        '
        'ExButton44
        '
        Me.ExButton44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton44.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton44.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton44.CornerRadius = 0
        Me.ExButton44.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton44.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton44.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton44.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton44.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton44.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton44.IsChecked = False
        Me.ExButton44.IsExtension = False
        Me.ExButton44.Location = New System.Drawing.Point(334, 161)
        Me.ExButton44.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton44.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton44.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton44.Name = "ExButton44"
        Me.ExButton44.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton44.NormalColor1 = System.Drawing.Color.White
        Me.ExButton44.NormalColor2 = System.Drawing.Color.White
        Me.ExButton44.ScaleImageDown = True
        Me.ExButton44.Size = New System.Drawing.Size(200, 28)
        Me.ExButton44.TabIndex = 145
        Me.ExButton44.Text = "About Polarity"
        Me.ExButton44.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton44.UserPainted = False
        Me.ExButton44.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(17, 112)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(197, 30)
        Me.Label91.TabIndex = 140
        Me.Label91.Text = "This will open a new tab that will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "display your current plugin statu" &
    "ses."
        '
        'ExButton43
        '
        Me.ExButton43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton43.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton43.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton43.CornerRadius = 0
        Me.ExButton43.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton43.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton43.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton43.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton43.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton43.IsChecked = False
        Me.ExButton43.IsExtension = False
        Me.ExButton43.Location = New System.Drawing.Point(334, 112)
        Me.ExButton43.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton43.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton43.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton43.Name = "ExButton43"
        Me.ExButton43.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton43.NormalColor1 = System.Drawing.Color.White
        Me.ExButton43.NormalColor2 = System.Drawing.Color.White
        Me.ExButton43.ScaleImageDown = True
        Me.ExButton43.Size = New System.Drawing.Size(200, 28)
        Me.ExButton43.TabIndex = 144
        Me.ExButton43.Text = "Check for Out of Date Plugins"
        Me.ExButton43.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.ExButton43.UserPainted = False
        Me.ExButton43.UseVisualStyleBackColor = True
        '
        'ExButton41
        '
        Me.ExButton41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExButton41.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton41.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton41.CornerRadius = 0
        Me.ExButton41.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
