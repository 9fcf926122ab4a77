Partial Class Settings
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(16, 276)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(156, 17)
        Me.Label56.TabIndex = 128
        Me.Label56.Text = "Background tab color #1:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(17, 242)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(85, 17)
        Me.Label58.TabIndex = 127
        Me.Label58.Text = "Tab color #2:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(17, 207)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(85, 17)
        Me.Label59.TabIndex = 126
        Me.Label59.Text = "Tab color #1:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(19, 101)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(111, 17)
        Me.Label60.TabIndex = 125
        Me.Label60.Text = "Window color #2:"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(19, 65)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(111, 17)
        Me.Label61.TabIndex = 124
        Me.Label61.Text = "Window color #1:"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Panel22.BackgroundImage = My.Resources.Resources.white
        Me.Panel22.Controls.Add(Me.Button15)
        Me.Panel22.Controls.Add(Me.Button16)
        Me.Panel22.Controls.Add(Me.Button43)
        Me.Panel22.Controls.Add(Me.Button14)
        Me.Panel22.Controls.Add(Me.Button13)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel22.Location = New System.Drawing.Point(0, 594)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(550, 33)
        Me.Panel22.TabIndex = 172
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Button15.BackgroundImage = CType(resources.GetObject("Button15.BackgroundImage"), System.Drawing.Image)
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(450, 0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 33)
        Me.Button15.TabIndex = 52
        Me.Button15.Text = "Apply"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Button16.BackgroundImage = CType(resources.GetObject("Button16.BackgroundImage"), System.Drawing.Image)
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(350, 0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 33)
        Me.Button16.TabIndex = 51
        Me.Button16.Text = "Default Colors"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button43.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Button43.BackgroundImage = CType(resources.GetObject("Button43.BackgroundImage"), System.Drawing.Image)
        Me.Button43.FlatAppearance.BorderSize = 0
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button43.ForeColor = System.Drawing.Color.White
        Me.Button43.Location = New System.Drawing.Point(250, 0)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(100, 33)
        Me.Button43.TabIndex = 117
        Me.Button43.Text = "Submit Theme"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Button14.BackgroundImage = CType(resources.GetObject("Button14.BackgroundImage"), System.Drawing.Image)
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(-1, 0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 33)
        Me.Button14.TabIndex = 154
        Me.Button14.Text = "Import..."
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Button13.BackgroundImage = CType(resources.GetObject("Button13.BackgroundImage"), System.Drawing.Image)
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(99, 0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 33)
        Me.Button13.TabIndex = 155
        Me.Button13.Text = "Export..."
        Me.Button13.UseVisualStyleBackColor = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox8.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(5, 1530)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 67
        Me.PictureBox8.TabStop = False
        '
        'PanelEx19
        '
        Me.PanelEx19.Location = New System.Drawing.Point(20, 80)
        Me.PanelEx19.Name = "PanelEx19"
        Me.PanelEx19.Size = New System.Drawing.Size(545, 1)
        Me.PanelEx19.TabIndex = 1
        '
        'LabelEx12
        '
        Me.LabelEx12.AutoSize = True
        Me.LabelEx12.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEx12.ForeColor = System.Drawing.Color.DimGray
        Me.LabelEx12.Location = New System.Drawing.Point(69, 23)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.Size = New System.Drawing.Size(102, 40)
        Me.LabelEx12.TabIndex = 0
        Me.LabelEx12.Text = "Theme"
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.PanelEx53)
        Me.Controls.Add(Me.LabelEx4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx49)
        Me.Controls.Add(Me.pnlGeneral)
        Me.Controls.Add(Me.pnlEngine)
        Me.Controls.Add(Me.pnlUpdate)
        Me.Controls.Add(Me.pnlActions)
        Me.Controls.Add(Me.pnlTheme)
        Me.Controls.Add(Me.pnlAdvanced)
        Me.Name = tpName
        Me.Size = New System.Drawing.Size(794, 572)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelEx49.ResumeLayout(False)
        Me.PanelEx48.ResumeLayout(False)
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx47.ResumeLayout(False)
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdvanced.ResumeLayout(False)
        Me.pnlAdvanced.PerformLayout()
        Me.PanelEx57.ResumeLayout(False)
        Me.PanelEx57.PerformLayout()
        Me.PanelEx52.ResumeLayout(False)
        Me.PanelEx52.PerformLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx28.ResumeLayout(False)
        Me.PanelEx28.PerformLayout()
        Me.PanelEx17.ResumeLayout(False)
        Me.PanelEx17.PerformLayout()
        Me.PanelEx16.ResumeLayout(False)
        Me.PanelEx16.PerformLayout()
        Me.PanelEx55.ResumeLayout(False)
        Me.PanelEx55.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx27.ResumeLayout(False)
        Me.PanelEx27.PerformLayout()
        Me.PanelEx50.ResumeLayout(False)
        Me.pnlGeneral.ResumeLayout(False)
        Me.pnlGeneral.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx13.ResumeLayout(False)
        Me.PanelEx13.PerformLayout()
        Me.PanelEx12.ResumeLayout(False)
        Me.PanelEx12.PerformLayout()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        CType(Me.LeftBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.PanelEx14.ResumeLayout(False)
        Me.PanelEx14.PerformLayout()
        Me.PanelEx54.ResumeLayout(False)
        Me.PanelEx54.PerformLayout()
        Me.PanelEx46.ResumeLayout(False)
        Me.PanelEx43.ResumeLayout(False)
        Me.PanelEx43.PerformLayout()
        Me.pnlEngine.ResumeLayout(False)
        Me.pnlEngine.PerformLayout()
        Me.PanelEx56.ResumeLayout(False)
        Me.PanelEx56.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx41.ResumeLayout(False)
        Me.PanelEx41.PerformLayout()
        Me.PanelEx39.ResumeLayout(False)
        Me.PanelEx39.PerformLayout()
        Me.PanelEx38.ResumeLayout(False)
        Me.PanelEx38.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanelEx37.ResumeLayout(False)
        Me.PanelEx42.ResumeLayout(False)
        Me.PanelEx42.PerformLayout()
        Me.PanelEx36.ResumeLayout(False)
        Me.PanelEx25.ResumeLayout(False)
        Me.PanelEx25.PerformLayout()
        Me.PanelEx40.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUpdate.ResumeLayout(False)
        Me.pnlUpdate.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx35.ResumeLayout(False)
        Me.PanelEx35.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx22.ResumeLayout(False)
        Me.PanelEx22.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActions.ResumeLayout(False)
        Me.pnlActions.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx34.ResumeLayout(False)
        Me.PanelEx34.PerformLayout()
        Me.PanelEx33.ResumeLayout(False)
        Me.PanelEx33.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.PanelEx32.ResumeLayout(False)
        Me.PanelEx32.PerformLayout()
        Me.PanelEx31.ResumeLayout(False)
        Me.PanelEx31.PerformLayout()
        Me.PanelEx30.ResumeLayout(False)
        Me.PanelEx30.PerformLayout()
        Me.PanelEx20.ResumeLayout(False)
        Me.PanelEx20.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTheme.ResumeLayout(False)
        Me.pnlTheme.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx51.ResumeLayout(False)
        Me.PanelEx51.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx45.ResumeLayout(False)
        Me.PanelEx45.PerformLayout()
        Me.PanelEx29.ResumeLayout(False)
        Me.PanelEx29.PerformLayout()
        Me.PanelEx44.ResumeLayout(False)
        Me.PanelEx44.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx18.ResumeLayout(False)
        Me.PanelEx18.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
