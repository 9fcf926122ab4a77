Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.RadioButton42.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton42.Location = New System.Drawing.Point(13, 46)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(80, 27)
        Me.RadioButton42.TabIndex = 81
        Me.RadioButton42.Text = "Google"
        '
        'RadioButton43
        '
        Me.RadioButton43.Bold = False
        Me.RadioButton43.Checked = False
        Me.RadioButton43.EnabledCalc = True
        Me.RadioButton43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton43.Location = New System.Drawing.Point(108, 46)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(80, 27)
        Me.RadioButton43.TabIndex = 82
        Me.RadioButton43.Text = "Bing"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(12, 19)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(161, 15)
        Me.Label78.TabIndex = 80
        Me.Label78.Text = "When Polarity translates, use:"
        '
        'LabelEx5
        '
        Me.LabelEx5.AutoSize = True
        Me.LabelEx5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx5.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx5.Location = New System.Drawing.Point(17, 656)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.Size = New System.Drawing.Size(74, 17)
        Me.LabelEx5.TabIndex = 69
        Me.LabelEx5.Text = "LANGUAGE"
        '
        'PanelEx11
        '
        Me.PanelEx11.BackColor = System.Drawing.Color.White
        Me.PanelEx11.Controls.Add(Me.languageSpellNote)
        Me.PanelEx11.Controls.Add(Me.comboLanguages)
        Me.PanelEx11.Controls.Add(Me.languageSpellLabel)
        Me.PanelEx11.Controls.Add(Me.RadioButton41)
        Me.PanelEx11.Controls.Add(Me.RadioButton44)
        Me.PanelEx11.Controls.Add(Me.Label82)
        Me.PanelEx11.Location = New System.Drawing.Point(20, 677)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(546, 193)
        Me.PanelEx11.TabIndex = 68
        '
        'languageSpellNote
        '
        Me.languageSpellNote.AutoSize = True
        Me.languageSpellNote.BackColor = System.Drawing.Color.Transparent
        Me.languageSpellNote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.languageSpellNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.languageSpellNote.Location = New System.Drawing.Point(11, 145)
        Me.languageSpellNote.Name = "languageSpellNote"
        Me.languageSpellNote.Size = New System.Drawing.Size(483, 15)
        Me.languageSpellNote.TabIndex = 82
        Me.languageSpellNote.Text = "*Be sure to deselect ""load pages with system language"" before use and restart th" & _
    "e browser."
        '
        'comboLanguages
        '
        Me.comboLanguages.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboLanguages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.comboLanguages.FormattingEnabled = True
        Me.comboLanguages.Location = New System.Drawing.Point(15, 107)
        Me.comboLanguages.Name = "comboLanguages"
        Me.comboLanguages.Size = New System.Drawing.Size(165, 25)
        Me.comboLanguages.TabIndex = 81
        '
        'languageSpellLabel
        '
        Me.languageSpellLabel.AutoSize = True
        Me.languageSpellLabel.BackColor = System.Drawing.Color.Transparent
        Me.languageSpellLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.languageSpellLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.languageSpellLabel.Location = New System.Drawing.Point(11, 83)
        Me.languageSpellLabel.Name = "languageSpellLabel"
        Me.languageSpellLabel.Size = New System.Drawing.Size(208, 15)
        Me.languageSpellLabel.TabIndex = 80
        Me.languageSpellLabel.Text = "Select page load/spellcheck language:"
        '
        'RadioButton41
        '
        Me.RadioButton41.BackColor = System.Drawing.Color.White
        Me.RadioButton41.Bold = False
        Me.RadioButton41.Checked = False
        Me.RadioButton41.EnabledCalc = True
        Me.RadioButton41.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton41.Location = New System.Drawing.Point(12, 39)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(86, 27)
        Me.RadioButton41.TabIndex = 78
        Me.RadioButton41.Text = "English"
        '
        'RadioButton44
        '
        Me.RadioButton44.Bold = False
        Me.RadioButton44.Checked = False
        Me.RadioButton44.EnabledCalc = True
        Me.RadioButton44.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton44.Location = New System.Drawing.Point(104, 39)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(100, 27)
        Me.RadioButton44.TabIndex = 79
        Me.RadioButton44.Text = "Español"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(12, 13)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(138, 15)
        Me.Label82.TabIndex = 77
        Me.Label82.Text = "Select browser language:"
        '
        'LeftBorder
        '
        Me.LeftBorder.BackColor = System.Drawing.Color.Transparent
        Me.LeftBorder.BackgroundImage = CType(resources.GetObject("LeftBorder.BackgroundImage"), System.Drawing.Image)
        Me.LeftBorder.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftBorder.Location = New System.Drawing.Point(0, 0)
        Me.LeftBorder.Name = "LeftBorder"
        Me.LeftBorder.Size = New System.Drawing.Size(5, 2210)
        Me.LeftBorder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LeftBorder.TabIndex = 67
        Me.LeftBorder.TabStop = False
        '
        'LabelEx3
        '
        Me.LabelEx3.AutoSize = True
        Me.LabelEx3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx3.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx3.Location = New System.Drawing.Point(17, 262)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.Size = New System.Drawing.Size(159, 17)
        Me.LabelEx3.TabIndex = 5
        Me.LabelEx3.Text = "DEFAULT SEARCH ENGINE"
        '
        'PanelEx6
        '
        Me.PanelEx6.BackColor = System.Drawing.Color.White
        Me.PanelEx6.Controls.Add(Me.StyledRadioButton1)
        Me.PanelEx6.Controls.Add(Me.TextBox17)
        Me.PanelEx6.Controls.Add(Me.RadioButton34)
        Me.PanelEx6.Controls.Add(Me.Label53)
        Me.PanelEx6.Controls.Add(Me.RadioButton16)
        Me.PanelEx6.Controls.Add(Me.RadioButton25)
        Me.PanelEx6.Controls.Add(Me.RadioButton24)
        Me.PanelEx6.Controls.Add(Me.RadioButton23)
        Me.PanelEx6.Controls.Add(Me.RadioButton22)
        Me.PanelEx6.Controls.Add(Me.RadioButton21)
        Me.PanelEx6.Controls.Add(Me.RadioButton20)
        Me.PanelEx6.Controls.Add(Me.RadioButton19)
        Me.PanelEx6.Controls.Add(Me.RadioButton18)
        Me.PanelEx6.Controls.Add(Me.RadioButton17)
        Me.PanelEx6.Controls.Add(Me.RadioButton26)
        Me.PanelEx6.Controls.Add(Me.RadioButton27)
        Me.PanelEx6.Controls.Add(Me.RadioButton28)
        Me.PanelEx6.Controls.Add(Me.RadioButton29)
        Me.PanelEx6.Controls.Add(Me.RadioButton30)
        Me.PanelEx6.Controls.Add(Me.RadioButton31)
        Me.PanelEx6.Controls.Add(Me.RadioButton32)
        Me.PanelEx6.Controls.Add(Me.RadioButton33)
        Me.PanelEx6.Controls.Add(Me.RadioButton8)
        Me.PanelEx6.Controls.Add(Me.Label48)
        Me.PanelEx6.Controls.Add(Me.RadioButton9)
        Me.PanelEx6.Controls.Add(Me.RadioButton10)
        Me.PanelEx6.Controls.Add(Me.RadioButton11)
        Me.PanelEx6.Controls.Add(Me.RadioButton12)
        Me.PanelEx6.Location = New System.Drawing.Point(20, 282)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(546, 351)
        Me.PanelEx6.TabIndex = 4
        '
        'StyledRadioButton1
        '
        Me.StyledRadioButton1.Bold = False
        Me.StyledRadioButton1.Checked = False
        Me.StyledRadioButton1.EnabledCalc = True
        Me.StyledRadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton1.Location = New System.Drawing.Point(251, 212)
        Me.StyledRadioButton1.Name = "StyledRadioButton1"
        Me.StyledRadioButton1.Size = New System.Drawing.Size(91, 25)
        Me.StyledRadioButton1.TabIndex = 131
        Me.StyledRadioButton1.Text = "StartPage"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.EnabledCalc = True
        Me.TextBox17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.TextBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TextBox17.Location = New System.Drawing.Point(111, 252)
        Me.TextBox17.MaxLength = 32767
        Me.TextBox17.MultiLine = False
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = False
        Me.TextBox17.Size = New System.Drawing.Size(420, 27)
        Me.TextBox17.TabIndex = 130
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBox17.UseSystemPasswordChar = False
        '
        'RadioButton34
        '
        Me.RadioButton34.Bold = False
        Me.RadioButton34.Checked = False
        Me.RadioButton34.EnabledCalc = True
        Me.RadioButton34.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton34.Location = New System.Drawing.Point(15, 250)
        Me.RadioButton34.Name = "RadioButton34"
        Me.RadioButton34.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton34.TabIndex = 129
        Me.RadioButton34.Text = "Custom"
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DimGray
        Me.Label53.Location = New System.Drawing.Point(9, 308)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(496, 30)
        Me.Label53.TabIndex = 128
        Me.Label53.Text = "Your default search engine controls which search engine Polarity uses when doing " & _
    "things like" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "searching from the web addres" & _
    "s bar and searching for highlights."
        '
        'RadioButton16
        '
        Me.RadioButton16.Bold = False
        Me.RadioButton16.Checked = False
        Me.RadioButton16.EnabledCalc = True
        Me.RadioButton16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton16.Location = New System.Drawing.Point(350, 213)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(114, 25)
        Me.RadioButton16.TabIndex = 127
        Me.RadioButton16.Text = "Url Prediction"
        '
        'RadioButton25
        '
        Me.RadioButton25.Bold = False
        Me.RadioButton25.Checked = False
        Me.RadioButton25.EnabledCalc = True
        Me.RadioButton25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton25.Location = New System.Drawing.Point(121, 212)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(116, 25)
        Me.RadioButton25.TabIndex = 126
        Me.RadioButton25.Text = "Wolfram|Alpha"
        '
        'RadioButton24
        '
        Me.RadioButton24.Bold = False
        Me.RadioButton24.Checked = False
        Me.RadioButton24.EnabledCalc = True
        Me.RadioButton24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton24.Location = New System.Drawing.Point(15, 212)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(99, 25)
        Me.RadioButton24.TabIndex = 125
        Me.RadioButton24.Text = "Disconnect"
        '
        'RadioButton23
        '
        Me.RadioButton23.Bold = False
        Me.RadioButton23.Checked = False
        Me.RadioButton23.EnabledCalc = True
        Me.RadioButton23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton23.Location = New System.Drawing.Point(15, 174)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton23.TabIndex = 124
        Me.RadioButton23.Text = "Apple"
        '
        'RadioButton22
        '
        Me.RadioButton22.Bold = False
        Me.RadioButton22.Checked = False
        Me.RadioButton22.EnabledCalc = True
        Me.RadioButton22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton22.Location = New System.Drawing.Point(398, 176)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(86, 25)
        Me.RadioButton22.TabIndex = 123
        Me.RadioButton22.Text = "Microsoft"
        '
        'RadioButton21
        '
        Me.RadioButton21.Bold = False
        Me.RadioButton21.Checked = False
        Me.RadioButton21.EnabledCalc = True
        Me.RadioButton21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton21.Location = New System.Drawing.Point(309, 176)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(86, 25)
        Me.RadioButton21.TabIndex = 122
        Me.RadioButton21.Text = "Facebook"
        '
        'RadioButton20
        '
        Me.RadioButton20.Bold = False
        Me.RadioButton20.Checked = False
        Me.RadioButton20.EnabledCalc = True
        Me.RadioButton20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton20.Location = New System.Drawing.Point(217, 176)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(90, 25)
        Me.RadioButton20.TabIndex = 121
        Me.RadioButton20.Text = "Dictionary"
        '
        'RadioButton19
        '
        Me.RadioButton19.Bold = False
        Me.RadioButton19.Checked = False
        Me.RadioButton19.EnabledCalc = True
        Me.RadioButton19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton19.Location = New System.Drawing.Point(398, 137)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton19.TabIndex = 120
        Me.RadioButton19.Text = "Twitter"
        '
        'RadioButton18
        '
        Me.RadioButton18.Bold = False
        Me.RadioButton18.Checked = False
        Me.RadioButton18.EnabledCalc = True
        Me.RadioButton18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton18.Location = New System.Drawing.Point(114, 176)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(95, 25)
        Me.RadioButton18.TabIndex = 119
        Me.RadioButton18.Text = "Wikipedia"
        '
        'RadioButton17
        '
        Me.RadioButton17.Bold = False
        Me.RadioButton17.Checked = False
        Me.RadioButton17.EnabledCalc = True
        Me.RadioButton17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton17.Location = New System.Drawing.Point(217, 137)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton17.TabIndex = 118
        Me.RadioButton17.Text = "Youtube"
        '
        'RadioButton26
        '
        Me.RadioButton26.Bold = False
        Me.RadioButton26.Checked = False
        Me.RadioButton26.EnabledCalc = True
        Me.RadioButton26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton26.Location = New System.Drawing.Point(309, 137)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton26.TabIndex = 117
        Me.RadioButton26.Text = "AOL"
        '
        'RadioButton27
        '
        Me.RadioButton27.Bold = False
        Me.RadioButton27.Checked = False
        Me.RadioButton27.EnabledCalc = True
        Me.RadioButton27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton27.Location = New System.Drawing.Point(114, 137)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton27.TabIndex = 116
        Me.RadioButton27.Text = "Polarity"
        '
        'RadioButton28
        '
        Me.RadioButton28.Bold = False
        Me.RadioButton28.Checked = False
        Me.RadioButton28.EnabledCalc = True
        Me.RadioButton28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton28.Location = New System.Drawing.Point(15, 137)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton28.TabIndex = 115
        Me.RadioButton28.Text = "Blekko"
        '
        'RadioButton29
        '
        Me.RadioButton29.Bold = False
        Me.RadioButton29.Checked = False
        Me.RadioButton29.EnabledCalc = True
        Me.RadioButton29.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton29.Location = New System.Drawing.Point(398, 99)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(107, 25)
        Me.RadioButton29.TabIndex = 114
        Me.RadioButton29.Text = "Ecosia"
        '
        'RadioButton30
        '
        Me.RadioButton30.Bold = False
        Me.RadioButton30.Checked = False
        Me.RadioButton30.EnabledCalc = True
        Me.RadioButton30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton30.Location = New System.Drawing.Point(309, 99)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton30.TabIndex = 113
        Me.RadioButton30.Text = "Baidu"
        '
        'RadioButton31
        '
        Me.RadioButton31.Bold = False
        Me.RadioButton31.Checked = False
        Me.RadioButton31.EnabledCalc = True
        Me.RadioButton31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton31.Location = New System.Drawing.Point(217, 99)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton31.TabIndex = 112
        Me.RadioButton31.Text = "Ebay"
        '
        'RadioButton32
        '
        Me.RadioButton32.Bold = False
        Me.RadioButton32.Checked = False
        Me.RadioButton32.EnabledCalc = True
        Me.RadioButton32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton32.Location = New System.Drawing.Point(114, 99)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton32.TabIndex = 111
        Me.RadioButton32.Text = "Amazon"
        '
        'RadioButton33
        '
        Me.RadioButton33.Bold = False
        Me.RadioButton33.Checked = False
        Me.RadioButton33.EnabledCalc = True
        Me.RadioButton33.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton33.Location = New System.Drawing.Point(15, 99)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton33.TabIndex = 110
        Me.RadioButton33.Text = "Yandex"
        '
        'RadioButton8
        '
        Me.RadioButton8.Bold = False
        Me.RadioButton8.Checked = False
        Me.RadioButton8.EnabledCalc = True
        Me.RadioButton8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton8.Location = New System.Drawing.Point(398, 60)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(111, 25)
        Me.RadioButton8.TabIndex = 109
        Me.RadioButton8.Text = "DuckDuckGo"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(12, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(230, 17)
        Me.Label48.TabIndex = 104
        Me.Label48.Text = "Choose your preferred search engine:"
        '
        'RadioButton9
        '
        Me.RadioButton9.Bold = False
        Me.RadioButton9.Checked = False
        Me.RadioButton9.EnabledCalc = True
        Me.RadioButton9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton9.Location = New System.Drawing.Point(15, 60)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton9.TabIndex = 105
        Me.RadioButton9.Text = "Google"
        '
        'RadioButton10
        '
        Me.RadioButton10.Bold = False
        Me.RadioButton10.Checked = False
        Me.RadioButton10.EnabledCalc = True
        Me.RadioButton10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton10.Location = New System.Drawing.Point(114, 60)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton10.TabIndex = 106
        Me.RadioButton10.Text = "Yahoo!"
        '
        'RadioButton11
        '
        Me.RadioButton11.Bold = False
        Me.RadioButton11.Checked = False
        Me.RadioButton11.EnabledCalc = True
        Me.RadioButton11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton11.Location = New System.Drawing.Point(217, 60)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton11.TabIndex = 107
        Me.RadioButton11.Text = "Ask"
        '
        'RadioButton12
        '
        Me.RadioButton12.Bold = False
        Me.RadioButton12.Checked = False
        Me.RadioButton12.EnabledCalc = True
        Me.RadioButton12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.RadioButton12.Location = New System.Drawing.Point(309, 60)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(80, 25)
        Me.RadioButton12.TabIndex = 108
        Me.RadioButton12.Text = "Bing"
        '
        'LabelEx2
        '
        Me.LabelEx2.AutoSize = True
        Me.LabelEx2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx2.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx2.Location = New System.Drawing.Point(17, 110)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.Size = New System.Drawing.Size(209, 17)
        Me.LabelEx2.TabIndex = 3
        Me.LabelEx2.Text = "HOME PAGE/DOWNLOAD FOLDER"
        '
        'PanelEx5
        '
        Me.PanelEx5.BackColor = System.Drawing.Color.White
        Me.PanelEx5.Controls.Add(Me.Label22)
        Me.PanelEx5.Controls.Add(Me.Label43)
        Me.PanelEx5.Controls.Add(Me.Label46)
        Me.PanelEx5.Controls.Add(Me.Label47)
        Me.PanelEx5.Location = New System.Drawing.Point(20, 130)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(546, 114)
        Me.PanelEx5.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label22.Location = New System.Drawing.Point(18, 87)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(0, 15)
        Me.Label22.TabIndex = 78
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(12, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(292, 15)
        Me.Label43.TabIndex = 77
        Me.Label43.Text = "Download Folder (left-click to visit, right-click to edit):"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label46.Location = New System.Drawing.Point(19, 41)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(0, 15)
        Me.Label46.TabIndex = 76
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(12, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(264, 15)
        Me.Label47.TabIndex = 75
        Me.Label47.Text = "Home Page (left-click to visit, right-click to edit):"
        '
        'LabelEx1
        '
        Me.LabelEx1.AutoSize = True
        Me.LabelEx1.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx1.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx1.Location = New System.Drawing.Point(69, 23)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.Size = New System.Drawing.Size(112, 40)
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "General"
        '
        'PanelEx2
        '
        Me.PanelEx2.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx2.TabIndex = 1
        '
        'PanelEx14
        '
        Me.PanelEx14.BackColor = System.Drawing.Color.White
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch49)
        Me.PanelEx14.Controls.Add(Me.Label147)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch46)
        Me.PanelEx14.Controls.Add(Me.Label142)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch44)
        Me.PanelEx14.Controls.Add(Me.Label139)
        Me.PanelEx14.Controls.Add(Me.PanelEx54)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch39)
        Me.PanelEx14.Controls.Add(Me.Label126)
        Me.PanelEx14.Controls.Add(Me.PanelEx46)
        Me.PanelEx14.Controls.Add(Me.PanelEx43)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch36)
        Me.PanelEx14.Controls.Add(Me.Label118)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch33)
        Me.PanelEx14.Controls.Add(Me.Label110)
        Me.PanelEx14.Controls.Add(Me.Label13)
        Me.PanelEx14.Controls.Add(Me.Label12)
        Me.PanelEx14.Controls.Add(Me.Label11)
        Me.PanelEx14.Controls.Add(Me.Label10)
        Me.PanelEx14.Controls.Add(Me.Label8)
        Me.PanelEx14.Controls.Add(Me.Label7)
        Me.PanelEx14.Controls.Add(Me.Label6)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch7)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch8)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch6)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch5)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch3)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch2)
        Me.PanelEx14.Controls.Add(Me.ToggleSwitch1)
        Me.PanelEx14.Controls.Add(Me.ExButton47)
        Me.PanelEx14.Controls.Add(Me.Label73)
        Me.PanelEx14.Controls.Add(Me.Label50)
        Me.PanelEx14.Controls.Add(Me.Label51)
        Me.PanelEx14.Location = New System.Drawing.Point(22, 1155)
        Me.PanelEx14.Name = "PanelEx14"
        Me.PanelEx14.Size = New System.Drawing.Size(548, 1055)
        Me.PanelEx14.TabIndex = 74
        '
        'ToggleSwitch49
        '
        Me.ToggleSwitch49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch49.Location = New System.Drawing.Point(472, 1012)
        Me.ToggleSwitch49.Name = "ToggleSwitch49"
        Me.ToggleSwitch49.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch49.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch49.OffText = "O"
        Me.ToggleSwitch49.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch49.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch49.OnText = "l"
        Me.ToggleSwitch49.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch49.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch49.TabIndex = 210
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(12, 1012)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(343, 17)
        Me.Label147.TabIndex = 209
        Me.Label147.Text = "Autohide omnibar when scrolling down with mouse wheel"
        '
        'ToggleSwitch46
        '
        Me.ToggleSwitch46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch46.Location = New System.Drawing.Point(472, 979)
        Me.ToggleSwitch46.Name = "ToggleSwitch46"
        Me.ToggleSwitch46.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch46.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch46.OffText = "O"
        Me.ToggleSwitch46.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch46.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch46.OnText = "l"
        Me.ToggleSwitch46.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch46.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch46.TabIndex = 208
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(12, 979)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(247, 17)
        Me.Label142.TabIndex = 207
        Me.Label142.Text = "Use mouse wheel to switch between tabs"
        '
        'ToggleSwitch44
        '
        Me.ToggleSwitch44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch44.Location = New System.Drawing.Point(473, 945)
        Me.ToggleSwitch44.Name = "ToggleSwitch44"
        Me.ToggleSwitch44.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch44.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch44.OffText = "O"
        Me.ToggleSwitch44.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch44.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch44.OnText = "l"
        Me.ToggleSwitch44.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch44.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch44.TabIndex = 206
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label139.Location = New System.Drawing.Point(13, 945)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(184, 17)
        Me.Label139.TabIndex = 205
        Me.Label139.Text = "Open new tabs in background"
        '
        'PanelEx54
        '
        Me.PanelEx54.Controls.Add(Me.StyledRadioButton8)
        Me.PanelEx54.Controls.Add(Me.StyledRadioButton9)
        Me.PanelEx54.Controls.Add(Me.StyledRadioButton10)
        Me.PanelEx54.Controls.Add(Me.Label137)
        Me.PanelEx54.Location = New System.Drawing.Point(41, 612)
        Me.PanelEx54.Name = "PanelEx54"
        Me.PanelEx54.Size = New System.Drawing.Size(494, 78)
        Me.PanelEx54.TabIndex = 204
        '
        'StyledRadioButton8
        '
        Me.StyledRadioButton8.Bold = False
        Me.StyledRadioButton8.Checked = False
        Me.StyledRadioButton8.EnabledCalc = True
        Me.StyledRadioButton8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton8.Location = New System.Drawing.Point(329, 40)
        Me.StyledRadioButton8.Name = "StyledRadioButton8"
        Me.StyledRadioButton8.Size = New System.Drawing.Size(95, 27)
        Me.StyledRadioButton8.TabIndex = 204
        Me.StyledRadioButton8.Text = "Text Only"
        '
        'StyledRadioButton9
        '
        Me.StyledRadioButton9.Bold = False
        Me.StyledRadioButton9.Checked = False
        Me.StyledRadioButton9.EnabledCalc = True
        Me.StyledRadioButton9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton9.Location = New System.Drawing.Point(23, 40)
        Me.StyledRadioButton9.Name = "StyledRadioButton9"
        Me.StyledRadioButton9.Size = New System.Drawing.Size(115, 27)
        Me.StyledRadioButton9.TabIndex = 202
        Me.StyledRadioButton9.Text = "Icon and Text"
        '
        'StyledRadioButton10
        '
        Me.StyledRadioButton10.Bold = False
        Me.StyledRadioButton10.Checked = False
        Me.StyledRadioButton10.EnabledCalc = True
        Me.StyledRadioButton10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StyledRadioButton10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledRadioButton10.Location = New System.Drawing.Point(181, 40)
        Me.StyledRadioButton10.Name = "StyledRadioButton10"
        Me.StyledRadioButton10.Size = New System.Drawing.Size(102, 27)
        Me.StyledRadioButton10.TabIndex = 203
        Me.StyledRadioButton10.Text = "Icons Only"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label137.Location = New System.Drawing.Point(19, 14)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(163, 15)
        Me.Label137.TabIndex = 201
        Me.Label137.Text = "Bookmarks Bar display mode:"
        '
        'ToggleSwitch39
        '
        Me.ToggleSwitch39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch39.Location = New System.Drawing.Point(473, 910)
        Me.ToggleSwitch39.Name = "ToggleSwitch39"
        Me.ToggleSwitch39.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch39.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch39.OffText = "O"
        Me.ToggleSwitch39.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch39.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch39.OnText = "l"
        Me.ToggleSwitch39.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch39.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch39.TabIndex = 203
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label126.Location = New System.Drawing.Point(13, 910)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(210, 17)
        Me.Label126.TabIndex = 202
        Me.Label126.Text = "Load pages with System Language"
        '
        'PanelEx46
        '
        Me.PanelEx46.Controls.Add(Me.radioFetchEco)
        Me.PanelEx46.Controls.Add(Me.radioFetchBaidu)
        Me.PanelEx46.Controls.Add(Me.radioFetchNone)
        Me.PanelEx46.Controls.Add(Me.radioFetchDuck)
        Me.PanelEx46.Controls.Add(Me.radioFetchGoogle)
        Me.PanelEx46.Location = New System.Drawing.Point(41, 204)
        Me.PanelEx46.Name = "PanelEx46"
        Me.PanelEx46.Size = New System.Drawing.Size(494, 225)
        Me.PanelEx46.TabIndex = 201
        '
        'radioFetchEco
        '
        Me.radioFetchEco.Bold = False
        Me.radioFetchEco.Checked = False
        Me.radioFetchEco.EnabledCalc = True
        Me.radioFetchEco.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.radioFetchEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.radioFetchEco.Location = New System.Drawing.Point(20, 96)
        Me.radioFetchEco.Name = "radioFetchEco"
        Me.radioFetchEco.Size = New System.Drawing.Size(376, 27)
        Me.radioFetchEco.TabIndex = 210
        Me.radioFetchEco.Text = "Fetch results from Ecosia."
        '
        'radioFetchBaidu
        '
        Me.radioFetchBaidu.Bold = False
        Me.radioFetchBaidu.Checked = False
        Me.radioFetchBaidu.EnabledCalc = True
        Me.radioFetchBaidu.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.radioFetchBaidu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.radioFetchBaidu.Location = New System.Drawing.Point(20, 137)
        Me.radioFetchBaidu.Name = "radioFetchBaidu"
        Me.radioFetchBaidu.Size = New System.Drawing.Size(376, 27)
        Me.radioFetchBaidu.TabIndex = 209
        Me.radioFetchBaidu.Text = "Fetch results from Baidu."
        '
        'radioFetchNone
        '
        Me.radioFetchNone.Bold = False
        Me.radioFetchNone.Checked = False
        Me.radioFetchNone.EnabledCalc = True
        Me.radioFetchNone.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.radioFetchNone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.radioFetchNone.Location = New System.Drawing.Point(20, 179)
        Me.radioFetchNone.Name = "radioFetchNone"
        Me.radioFetchNone.Size = New System.Drawing.Size(376, 27)
        Me.radioFetchNone.TabIndex = 208
        Me.radioFetchNone.Text = "Do not fetch suggestions from the web."
        '
        'radioFetchDuck
        '
        Me.radioFetchDuck.Bold = False
        Me.radioFetchDuck.Checked = False
        Me.radioFetchDuck.EnabledCalc = True
        Me.radioFetchDuck.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.radioFetchDuck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.radioFetchDuck.Location = New System.Drawing.Point(20, 57)
        Me.radioFetchDuck.Name = "radioFetchDuck"
        Me.radioFetchDuck.Size = New System.Drawing.Size(376, 27)
        Me.radioFetchDuck.TabIndex = 207
        Me.radioFetchDuck.Text = "Fetch results from DuckDuckGo. (Most private)"
        '
        'radioFetchGoogle
        '
        Me.radioFetchGoogle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radioFetchGoogle.Bold = False
        Me.radioFetchGoogle.Checked = True
        Me.radioFetchGoogle.EnabledCalc = True
        Me.radioFetchGoogle.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.radioFetchGoogle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.radioFetchGoogle.Location = New System.Drawing.Point(20, 16)
        Me.radioFetchGoogle.Name = "radioFetchGoogle"
        Me.radioFetchGoogle.Size = New System.Drawing.Size(312, 27)
        Me.radioFetchGoogle.TabIndex = 206
        Me.radioFetchGoogle.Text = "Fetch results from Google. "
        '
        'PanelEx43
        '
        Me.PanelEx43.Controls.Add(Me.StyledCheckBox14)
        Me.PanelEx43.Controls.Add(Me.Label121)
        Me.PanelEx43.Controls.Add(Me.DateTimePicker2)
        Me.PanelEx43.Controls.Add(Me.Label120)
        Me.PanelEx43.Controls.Add(Me.DateTimePicker1)
        Me.PanelEx43.Location = New System.Drawing.Point(42, 807)
        Me.PanelEx43.Name = "PanelEx43"
        Me.PanelEx43.Size = New System.Drawing.Size(494, 55)
        Me.PanelEx43.TabIndex = 200
        '
        'StyledCheckBox14
        '
        Me.StyledCheckBox14.Bold = False
        Me.StyledCheckBox14.Checked = False
        Me.StyledCheckBox14.EnabledCalc = True
        Me.StyledCheckBox14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StyledCheckBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.StyledCheckBox14.Location = New System.Drawing.Point(10, 15)
        Me.StyledCheckBox14.Name = "StyledCheckBox14"
        Me.StyledCheckBox14.Size = New System.Drawing.Size(131, 27)
        Me.StyledCheckBox14.TabIndex = 204
        Me.StyledCheckBox14.Text = "Use Time Interval"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(331, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(56, 15)
        Me.Label121.TabIndex = 203
        Me.Label121.Text = "End Time"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.DateTimePicker2.CustomFormat = "HHmm"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(392, 16)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(87, 23)
        Me.DateTimePicker2.TabIndex = 202
        Me.DateTimePicker2.Value = New Date(2016, 2, 21, 6, 0, 0, 0)
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(150, 20)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(60, 15)
        Me.Label120.TabIndex = 201
        Me.Label120.Text = "Start Time"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.DateTimePicker1.CustomFormat = "HHmm"
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(215, 16)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(87, 23)
        Me.DateTimePicker1.TabIndex = 0
        Me.DateTimePicker1.Value = New Date(2016, 2, 20, 18, 0, 0, 0)
        '
        'ToggleSwitch36
        '
        Me.ToggleSwitch36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch36.Location = New System.Drawing.Point(473, 875)
        Me.ToggleSwitch36.Name = "ToggleSwitch36"
        Me.ToggleSwitch36.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch36.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch36.OffText = "O"
        Me.ToggleSwitch36.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch36.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch36.OnText = "l"
        Me.ToggleSwitch36.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch36.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch36.TabIndex = 148
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(13, 875)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(178, 17)
        Me.Label118.TabIndex = 147
        Me.Label118.Text = "Open Trident Tabs by Default"
        '
        'ToggleSwitch33
        '
        Me.ToggleSwitch33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch33.Location = New System.Drawing.Point(473, 776)
        Me.ToggleSwitch33.Name = "ToggleSwitch33"
        Me.ToggleSwitch33.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch33.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch33.OffText = "O"
        Me.ToggleSwitch33.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch33.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch33.OnText = "l"
        Me.ToggleSwitch33.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch33.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch33.TabIndex = 146
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(13, 776)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(79, 17)
        Me.Label110.TabIndex = 145
        Me.Label110.Text = "Night Mode"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(13, 742)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 17)
        Me.Label13.TabIndex = 139
        Me.Label13.Text = "Mouse Gestures"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(14, 707)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 17)
        Me.Label12.TabIndex = 138
        Me.Label12.Text = "Always show apps bar."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(14, 573)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(177, 17)
        Me.Label11.TabIndex = 137
        Me.Label11.Text = "Always show bookmarks bar."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(14, 535)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(278, 17)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Navigate to homepage on opening a new tab."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(14, 451)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 17)
        Me.Label8.TabIndex = 134
        Me.Label8.Text = "Animate components"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(13, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(344, 17)
        Me.Label7.TabIndex = 133
        Me.Label7.Text = "Always try to auto-complete searches and web addresses"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(13, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(219, 17)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Block popup windows from opening"
        '
        'ToggleSwitch7
        '
        Me.ToggleSwitch7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch7.Location = New System.Drawing.Point(473, 741)
        Me.ToggleSwitch7.Name = "ToggleSwitch7"
        Me.ToggleSwitch7.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch7.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch7.OffText = "O"
        Me.ToggleSwitch7.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch7.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch7.OnText = "l"
        Me.ToggleSwitch7.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch7.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch7.TabIndex = 131
        '
        'ToggleSwitch8
        '
        Me.ToggleSwitch8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch8.Location = New System.Drawing.Point(473, 705)
        Me.ToggleSwitch8.Name = "ToggleSwitch8"
        Me.ToggleSwitch8.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch8.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch8.OffText = "O"
        Me.ToggleSwitch8.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch8.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch8.OnText = "l"
        Me.ToggleSwitch8.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch8.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.IOS
        Me.ToggleSwitch8.TabIndex = 130
        '
        'ToggleSwitch6
        '
        Me.ToggleSwitch6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch6.Location = New System.Drawing.Point(473, 571)
        Me.ToggleSwitch6.Name = "ToggleSwitch6"
        Me.ToggleSwitch6.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch6.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
    End Sub

End Class
