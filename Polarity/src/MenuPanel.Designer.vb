Partial Class MenuPanel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuPanel))
        Me.contextPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSave = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextDeveloper = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskBar = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlActions = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.pnlpBlock = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ToggleSwitch9 = New PolarSwitch.ToggleSwitch()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ToggleSwitch8 = New PolarSwitch.ToggleSwitch()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.ToggleSwitch28 = New PolarSwitch.ToggleSwitch()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lblDisabled = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlReader = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button21 = New Polarity.ExButton()
        Me.Button20 = New Polarity.ExButton()
        Me.Button19 = New Polarity.ExButton()
        Me.Button16 = New Polarity.ExButton()
        Me.Button17 = New Polarity.ExButton()
        Me.Button18 = New Polarity.ExButton()
        Me.Button5 = New Polarity.ExButton()
        Me.Button22 = New Polarity.ExButton()
        Me.Button6 = New Polarity.ExButton()
        Me.Button3 = New Polarity.ExButton()
        Me.Button15 = New Polarity.ExButton()
        Me.Button2 = New Polarity.ExButton()
        Me.Button12 = New Polarity.ExButton()
        Me.Button11 = New Polarity.ExButton()
        Me.Button1 = New Polarity.ExButton()
        Me.Button13 = New Polarity.ExButton()
        Me.Button7 = New Polarity.ExButton()
        Me.Button4 = New Polarity.ExButton()
        Me.Button10 = New Polarity.ExButton()
        Me.Button14 = New Polarity.ExButton()
        Me.Button8 = New Polarity.ExButton()
        Me.Button9 = New Polarity.ExButton()
        Me.Button26 = New Polarity.ExButton()
        Me.btnReading = New Polarity.ExButton()
        Me.btnTranslate = New Polarity.ExButton()
        Me.btnForget = New Polarity.ExButton()
        Me.btnYoutube = New Polarity.ExButton()
        Me.Button24 = New Polarity.ExButton()
        Me.btnReader = New Polarity.ExButton()
        Me.btnPolarshot = New Polarity.ExButton()
        Me.btnPolarSync = New Polarity.ExButton()
        Me.btnPolarPass = New Polarity.ExButton()
        Me.ExButton4 = New Polarity.ExButton()
        Me.ExButton3 = New Polarity.ExButton()
        Me.ExButton1 = New Polarity.ExButton()
        Me.Button27 = New Polarity.ExButton()
        Me.ExButton5 = New Polarity.ExButton()
        Me.PanelEx42 = New Polarity.PanelEx()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ToggleSwitch4 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch5 = New PolarSwitch.ToggleSwitch()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToggleSwitch6 = New PolarSwitch.ToggleSwitch()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ToggleSwitch3 = New PolarSwitch.ToggleSwitch()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToggleSwitch1 = New PolarSwitch.ToggleSwitch()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToggleSwitch7 = New PolarSwitch.ToggleSwitch()
        Me.ToggleSwitch2 = New PolarSwitch.ToggleSwitch()
        Me.ExButton2 = New Polarity.ExButton()
        Me.contextPrint.SuspendLayout()
        Me.contextSave.SuspendLayout()
        Me.contextDeveloper.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlActions.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlpBlock.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReader.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx42.SuspendLayout()
        Me.SuspendLayout()
        '
        'contextPrint
        '
        Me.contextPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contextPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.contextPrint.Name = "ContextMenuStrip1"
        Me.contextPrint.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contextPrint.Size = New System.Drawing.Size(156, 56)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(155, 23)
        Me.ToolStripMenuItem3.Text = "Print..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(155, 23)
        Me.ToolStripMenuItem4.Text = "Export to PDF..."
        '
        'contextSave
        '
        Me.contextSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contextSave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.contextSave.Name = "ContextMenuStrip1"
        Me.contextSave.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contextSave.Size = New System.Drawing.Size(137, 56)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(136, 23)
        Me.ToolStripMenuItem1.Text = "Single File..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(136, 23)
        Me.ToolStripMenuItem2.Text = "All Files..."
        '
        'contextDeveloper
        '
        Me.contextDeveloper.BackColor = System.Drawing.Color.WhiteSmoke
        Me.contextDeveloper.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.contextDeveloper.Name = "ContextMenuStrip1"
        Me.contextDeveloper.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.contextDeveloper.Size = New System.Drawing.Size(177, 56)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(176, 23)
        Me.ToolStripMenuItem5.Text = "Document Explorer"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(176, 23)
        Me.ToolStripMenuItem6.Text = "Inspector"
        '
        'TaskBar
        '
        Me.TaskBar.AutoScroll = True
        Me.TaskBar.AutoSize = True
        Me.TaskBar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TaskBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.TaskBar.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.TaskBar.Location = New System.Drawing.Point(318, 0)
        Me.TaskBar.Name = "TaskBar"
        Me.TaskBar.Padding = New System.Windows.Forms.Padding(0, 0, 17, 0)
        Me.TaskBar.Size = New System.Drawing.Size(17, 591)
        Me.TaskBar.TabIndex = 62
        Me.TaskBar.WrapContents = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(0, 247)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.Label1.Size = New System.Drawing.Size(301, 21)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Edit"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(0, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.Label2.Size = New System.Drawing.Size(301, 21)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Zoom"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(0, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.Label3.Size = New System.Drawing.Size(301, 21)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "Open"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(0, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.Label4.Size = New System.Drawing.Size(301, 21)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Save"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(47, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 20)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Menu"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 64
        Me.PictureBox1.TabStop = False
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoScroll = True
        Me.pnlMenu.AutoSize = True
        Me.pnlMenu.BackColor = System.Drawing.Color.Transparent
        Me.pnlMenu.Controls.Add(Me.Panel6)
        Me.pnlMenu.Controls.Add(Me.Label2)
        Me.pnlMenu.Controls.Add(Me.Panel5)
        Me.pnlMenu.Controls.Add(Me.Label1)
        Me.pnlMenu.Controls.Add(Me.Button5)
        Me.pnlMenu.Controls.Add(Me.Button22)
        Me.pnlMenu.Controls.Add(Me.Button6)
        Me.pnlMenu.Controls.Add(Me.Button3)
        Me.pnlMenu.Controls.Add(Me.Button15)
        Me.pnlMenu.Controls.Add(Me.Button2)
        Me.pnlMenu.Controls.Add(Me.Button12)
        Me.pnlMenu.Controls.Add(Me.Button11)
        Me.pnlMenu.Controls.Add(Me.Button1)
        Me.pnlMenu.Controls.Add(Me.Button13)
        Me.pnlMenu.Controls.Add(Me.Button7)
        Me.pnlMenu.Controls.Add(Me.Button4)
        Me.pnlMenu.Controls.Add(Me.Panel3)
        Me.pnlMenu.Controls.Add(Me.Label4)
        Me.pnlMenu.Controls.Add(Me.Panel2)
        Me.pnlMenu.Controls.Add(Me.Label3)
        Me.pnlMenu.Controls.Add(Me.Panel1)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMenu.ForeColor = System.Drawing.Color.DimGray
        Me.pnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenu.Margin = New System.Windows.Forms.Padding(1, 3, 0, 0)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(318, 522)
        Me.pnlMenu.TabIndex = 41
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button21)
        Me.Panel6.Controls.Add(Me.Button20)
        Me.Panel6.Controls.Add(Me.Button19)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 355)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(301, 66)
        Me.Panel6.TabIndex = 81
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Button16)
        Me.Panel5.Controls.Add(Me.Button17)
        Me.Panel5.Controls.Add(Me.Button18)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 268)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(301, 66)
        Me.Panel5.TabIndex = 80
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Button10)
        Me.Panel3.Controls.Add(Me.Button14)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 181)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(301, 66)
        Me.Panel3.TabIndex = 79
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button8)
        Me.Panel2.Controls.Add(Me.Button9)
        Me.Panel2.Controls.Add(Me.Button26)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 94)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 66)
        Me.Panel2.TabIndex = 78
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(301, 73)
        Me.Panel1.TabIndex = 77
        '
        'pnlActions
        '
        Me.pnlActions.Controls.Add(Me.btnTranslate)
        Me.pnlActions.Controls.Add(Me.btnForget)
        Me.pnlActions.Controls.Add(Me.btnYoutube)
        Me.pnlActions.Controls.Add(Me.Button24)
        Me.pnlActions.Controls.Add(Me.btnReader)
        Me.pnlActions.Controls.Add(Me.btnPolarshot)
        Me.pnlActions.Controls.Add(Me.btnPolarSync)
        Me.pnlActions.Controls.Add(Me.btnPolarPass)
        Me.pnlActions.Controls.Add(Me.PictureBox2)
        Me.pnlActions.Controls.Add(Me.Label6)
        Me.pnlActions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlActions.Location = New System.Drawing.Point(0, 0)
        Me.pnlActions.Name = "pnlActions"
        Me.pnlActions.Size = New System.Drawing.Size(318, 522)
        Me.pnlActions.TabIndex = 65
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(47, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 20)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Tools"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.ExButton4)
        Me.Panel4.Controls.Add(Me.ExButton3)
        Me.Panel4.Controls.Add(Me.ExButton1)
        Me.Panel4.Controls.Add(Me.PictureBox9)
        Me.Panel4.Controls.Add(Me.Button27)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 522)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(318, 69)
        Me.Panel4.TabIndex = 82
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox9.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(318, 4)
        Me.PictureBox9.TabIndex = 82
        Me.PictureBox9.TabStop = False
        '
        'pnlpBlock
        '
        Me.pnlpBlock.BackColor = System.Drawing.Color.Transparent
        Me.pnlpBlock.Controls.Add(Me.Panel7)
        Me.pnlpBlock.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlpBlock.Controls.Add(Me.Panel8)
        Me.pnlpBlock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlpBlock.Location = New System.Drawing.Point(0, 0)
        Me.pnlpBlock.Name = "pnlpBlock"
        Me.pnlpBlock.Size = New System.Drawing.Size(318, 591)
        Me.pnlpBlock.TabIndex = 75
        '
        'Panel7
        '
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.ExButton5)
        Me.Panel7.Controls.Add(Me.ToggleSwitch9)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.PanelEx42)
        Me.Panel7.Controls.Add(Me.ToggleSwitch8)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.Label105)
        Me.Panel7.Controls.Add(Me.ToggleSwitch28)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 220)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(318, 371)
        Me.Panel7.TabIndex = 197
        '
        'ToggleSwitch9
        '
        Me.ToggleSwitch9.Location = New System.Drawing.Point(215, 359)
        Me.ToggleSwitch9.Name = "ToggleSwitch9"
        Me.ToggleSwitch9.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch9.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch9.OffText = "O"
        Me.ToggleSwitch9.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch9.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch9.OnText = "l"
        Me.ToggleSwitch9.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch9.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch9.TabIndex = 203
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(18, 361)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 15)
        Me.Label19.TabIndex = 204
        Me.Label19.Text = "Enable Phishing Filter"
        '
        'ToggleSwitch8
        '
        Me.ToggleSwitch8.Location = New System.Drawing.Point(215, 324)
        Me.ToggleSwitch8.Name = "ToggleSwitch8"
        Me.ToggleSwitch8.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch8.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch8.OffText = "O"
        Me.ToggleSwitch8.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch8.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch8.OnText = "l"
        Me.ToggleSwitch8.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch8.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch8.TabIndex = 200
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.Label15.Size = New System.Drawing.Size(301, 21)
        Me.Label15.TabIndex = 199
        Me.Label15.Text = "Settings"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(18, 325)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 15)
        Me.Label18.TabIndex = 201
        Me.Label18.Text = "Restrict Header Data"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(18, 35)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(100, 15)
        Me.Label105.TabIndex = 182
        Me.Label105.Text = "Enable Protection"
        '
        'ToggleSwitch28
        '
        Me.ToggleSwitch28.Location = New System.Drawing.Point(215, 34)
        Me.ToggleSwitch28.Name = "ToggleSwitch28"
        Me.ToggleSwitch28.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch28.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch28.OffText = "O"
        Me.ToggleSwitch28.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch28.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch28.OnText = "l"
        Me.ToggleSwitch28.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch28.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch28.TabIndex = 181
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 220)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(318, 371)
        Me.FlowLayoutPanel1.TabIndex = 199
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.PictureBox5)
        Me.Panel8.Controls.Add(Me.ExButton2)
        Me.Panel8.Controls.Add(Me.lblDisabled)
        Me.Panel8.Controls.Add(Me.PictureBox3)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.Label102)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(318, 220)
        Me.Panel8.TabIndex = 198
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox5.Location = New System.Drawing.Point(0, 215)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(318, 5)
        Me.PictureBox5.TabIndex = 173
        Me.PictureBox5.TabStop = False
        '
        'lblDisabled
        '
        Me.lblDisabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDisabled.AutoSize = True
        Me.lblDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.lblDisabled.Location = New System.Drawing.Point(13, 170)
        Me.lblDisabled.Name = "lblDisabled"
        Me.lblDisabled.Size = New System.Drawing.Size(146, 15)
        Me.lblDisabled.TabIndex = 172
        Me.lblDisabled.Text = "pBlock has been disabled. "
        Me.lblDisabled.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(47, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 20)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "pBlock"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(13, 65)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(295, 75)
        Me.Label102.TabIndex = 170
        Me.Label102.Text = "Welcome to pBlock, a suite of security tools to target" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and block malicious requests and conten" &
    "t on the web." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: Referers and U" &
    "ser Agents are faked when pBlock " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is enabled to enhance privacy."
        '
        'pnlReader
        '
        Me.pnlReader.BackColor = System.Drawing.Color.Transparent
        Me.pnlReader.Controls.Add(Me.FlowLayoutPanel2)
        Me.pnlReader.Controls.Add(Me.Panel9)
        Me.pnlReader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReader.Location = New System.Drawing.Point(0, 0)
        Me.pnlReader.Name = "pnlReader"
        Me.pnlReader.Size = New System.Drawing.Size(318, 522)
        Me.pnlReader.TabIndex = 83
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 193)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(318, 329)
        Me.FlowLayoutPanel2.TabIndex = 200
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnReading)
        Me.Panel9.Controls.Add(Me.PictureBox6)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.PictureBox4)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(318, 193)
        Me.Panel9.TabIndex = 69
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox6.Location = New System.Drawing.Point(0, 188)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(318, 5)
        Me.PictureBox6.TabIndex = 70
        Me.PictureBox6.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(18, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(246, 30)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "Easily store articles to be read later online and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "offline. Click on an article to read offline."
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.TabIndex = 68
        Me.PictureBox4.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(47, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 20)
        Me.Label16.TabIndex = 67
        Me.Label16.Text = "Reading List"
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Transparent
        Me.Button21.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button21.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button21.CornerRadius = 0
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button21.HoverBorder = System.Drawing.Color.Transparent
        Me.Button21.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button21.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button21.IsChecked = False
        Me.Button21.IsExtension = False
        Me.Button21.Location = New System.Drawing.Point(44, 12)
        Me.Button21.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button21.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button21.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button21.Name = "Button21"
        Me.Button21.NormalBorder = System.Drawing.Color.Transparent
        Me.Button21.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button21.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button21.ScaleImageDown = True
        Me.Button21.Size = New System.Drawing.Size(70, 42)
        Me.Button21.TabIndex = 37
        Me.Button21.Text = "-"
        Me.Button21.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button21.UserPainted = False
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button20.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button20.CornerRadius = 0
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button20.HoverBorder = System.Drawing.Color.Transparent
        Me.Button20.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button20.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button20.IsChecked = False
        Me.Button20.IsExtension = False
        Me.Button20.Location = New System.Drawing.Point(119, 12)
        Me.Button20.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button20.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button20.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button20.Name = "Button20"
        Me.Button20.NormalBorder = System.Drawing.Color.Transparent
        Me.Button20.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button20.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button20.ScaleImageDown = True
        Me.Button20.Size = New System.Drawing.Size(70, 42)
        Me.Button20.TabIndex = 38
        Me.Button20.Text = "0%"
        Me.Button20.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button20.UserPainted = False
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button19.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button19.CornerRadius = 0
        Me.Button19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button19.HoverBorder = System.Drawing.Color.Transparent
        Me.Button19.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button19.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button19.IsChecked = False
        Me.Button19.IsExtension = False
        Me.Button19.Location = New System.Drawing.Point(194, 12)
        Me.Button19.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button19.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button19.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button19.Name = "Button19"
        Me.Button19.NormalBorder = System.Drawing.Color.Transparent
        Me.Button19.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button19.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button19.ScaleImageDown = True
        Me.Button19.Size = New System.Drawing.Size(70, 42)
        Me.Button19.TabIndex = 39
        Me.Button19.Text = "+"
        Me.Button19.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button19.UserPainted = False
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button16.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button16.CornerRadius = 0
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button16.HoverBorder = System.Drawing.Color.Transparent
        Me.Button16.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button16.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button16.IsChecked = False
        Me.Button16.IsExtension = False
        Me.Button16.Location = New System.Drawing.Point(44, 12)
        Me.Button16.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button16.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button16.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button16.Name = "Button16"
        Me.Button16.NormalBorder = System.Drawing.Color.Transparent
        Me.Button16.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button16.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button16.ScaleImageDown = True
        Me.Button16.Size = New System.Drawing.Size(70, 42)
        Me.Button16.TabIndex = 32
        Me.Button16.Text = "Cut"
        Me.Button16.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button16.UserPainted = False
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button17.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button17.CornerRadius = 0
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button17.HoverBorder = System.Drawing.Color.Transparent
        Me.Button17.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button17.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button17.IsChecked = False
        Me.Button17.IsExtension = False
        Me.Button17.Location = New System.Drawing.Point(119, 12)
        Me.Button17.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button17.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button17.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button17.Name = "Button17"
        Me.Button17.NormalBorder = System.Drawing.Color.Transparent
        Me.Button17.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button17.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button17.ScaleImageDown = True
        Me.Button17.Size = New System.Drawing.Size(70, 42)
        Me.Button17.TabIndex = 33
        Me.Button17.Text = "Copy"
        Me.Button17.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button17.UserPainted = False
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button18.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button18.CornerRadius = 0
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button18.HoverBorder = System.Drawing.Color.Transparent
        Me.Button18.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button18.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button18.IsChecked = False
        Me.Button18.IsExtension = False
        Me.Button18.Location = New System.Drawing.Point(194, 12)
        Me.Button18.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button18.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button18.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button18.Name = "Button18"
        Me.Button18.NormalBorder = System.Drawing.Color.Transparent
        Me.Button18.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button18.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button18.ScaleImageDown = True
        Me.Button18.Size = New System.Drawing.Size(70, 42)
        Me.Button18.TabIndex = 34
        Me.Button18.Text = "Paste"
        Me.Button18.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button18.UserPainted = False
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button5.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button5.CornerRadius = 0
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button5.HoverBorder = System.Drawing.Color.Transparent
        Me.Button5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button5.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button5.IsChecked = False
        Me.Button5.IsExtension = False
        Me.Button5.Location = New System.Drawing.Point(201, 704)
        Me.Button5.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button5.Name = "Button5"
        Me.Button5.NormalBorder = System.Drawing.Color.Transparent
        Me.Button5.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button5.ScaleImageDown = True
        Me.Button5.Size = New System.Drawing.Size(80, 65)
        Me.Button5.TabIndex = 76
        Me.Button5.Text = "About"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button5.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UserPainted = False
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button22.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button22.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button22.CornerRadius = 0
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button22.HoverBorder = System.Drawing.Color.Transparent
        Me.Button22.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button22.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button22.IsChecked = False
        Me.Button22.IsExtension = False
        Me.Button22.Location = New System.Drawing.Point(113, 704)
        Me.Button22.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button22.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button22.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button22.Name = "Button22"
        Me.Button22.NormalBorder = System.Drawing.Color.Transparent
        Me.Button22.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button22.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button22.ScaleImageDown = True
        Me.Button22.Size = New System.Drawing.Size(80, 65)
        Me.Button22.TabIndex = 75
        Me.Button22.Text = "Full Screen"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button22.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button22.UserPainted = False
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button6.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button6.CornerRadius = 0
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button6.HoverBorder = System.Drawing.Color.Transparent
        Me.Button6.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button6.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button6.IsChecked = False
        Me.Button6.IsExtension = False
        Me.Button6.Location = New System.Drawing.Point(25, 704)
        Me.Button6.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button6.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button6.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button6.Name = "Button6"
        Me.Button6.NormalBorder = System.Drawing.Color.Transparent
        Me.Button6.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button6.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button6.ScaleImageDown = True
        Me.Button6.Size = New System.Drawing.Size(80, 65)
        Me.Button6.TabIndex = 74
        Me.Button6.Text = "Trident Tab"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button6.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UserPainted = False
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button3.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button3.CornerRadius = 0
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button3.HoverBorder = System.Drawing.Color.Transparent
        Me.Button3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.IsChecked = False
        Me.Button3.IsExtension = False
        Me.Button3.Location = New System.Drawing.Point(201, 618)
        Me.Button3.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button3.Name = "Button3"
        Me.Button3.NormalBorder = System.Drawing.Color.Transparent
        Me.Button3.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.ScaleImageDown = True
        Me.Button3.Size = New System.Drawing.Size(80, 65)
        Me.Button3.TabIndex = 73
        Me.Button3.Text = "Developer"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UserPainted = False
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button15.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button15.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button15.CornerRadius = 0
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button15.HoverBorder = System.Drawing.Color.Transparent
        Me.Button15.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button15.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button15.Image = CType(resources.GetObject("Button15.Image"), System.Drawing.Image)
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.IsChecked = False
        Me.Button15.IsExtension = False
        Me.Button15.Location = New System.Drawing.Point(113, 618)
        Me.Button15.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button15.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button15.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button15.Name = "Button15"
        Me.Button15.NormalBorder = System.Drawing.Color.Transparent
        Me.Button15.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button15.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button15.ScaleImageDown = True
        Me.Button15.Size = New System.Drawing.Size(80, 65)
        Me.Button15.TabIndex = 72
        Me.Button15.Text = "Extensions"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button15.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button15.UserPainted = False
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button2.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button2.CornerRadius = 0
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button2.HoverBorder = System.Drawing.Color.Transparent
        Me.Button2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button2.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.IsChecked = False
        Me.Button2.IsExtension = False
        Me.Button2.Location = New System.Drawing.Point(25, 618)
        Me.Button2.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button2.Name = "Button2"
        Me.Button2.NormalBorder = System.Drawing.Color.Transparent
        Me.Button2.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.ScaleImageDown = True
        Me.Button2.Size = New System.Drawing.Size(80, 65)
        Me.Button2.TabIndex = 71
        Me.Button2.Text = "Downloads"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UserPainted = False
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button12.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button12.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button12.CornerRadius = 0
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button12.HoverBorder = System.Drawing.Color.Transparent
        Me.Button12.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button12.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button12.IsChecked = False
        Me.Button12.IsExtension = False
        Me.Button12.Location = New System.Drawing.Point(201, 529)
        Me.Button12.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button12.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button12.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button12.Name = "Button12"
        Me.Button12.NormalBorder = System.Drawing.Color.Transparent
        Me.Button12.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button12.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button12.ScaleImageDown = True
        Me.Button12.Size = New System.Drawing.Size(80, 65)
        Me.Button12.TabIndex = 70
        Me.Button12.Text = "Find"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button12.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button12.UserPainted = False
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button11.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button11.CornerRadius = 0
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button11.HoverBorder = System.Drawing.Color.Transparent
        Me.Button11.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button11.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button11.IsChecked = False
        Me.Button11.IsExtension = False
        Me.Button11.Location = New System.Drawing.Point(113, 529)
        Me.Button11.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button11.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button11.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button11.Name = "Button11"
        Me.Button11.NormalBorder = System.Drawing.Color.Transparent
        Me.Button11.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button11.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button11.ScaleImageDown = True
        Me.Button11.Size = New System.Drawing.Size(80, 65)
        Me.Button11.TabIndex = 69
        Me.Button11.Text = "Print"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button11.UserPainted = False
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button1.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button1.CornerRadius = 0
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button1.HoverBorder = System.Drawing.Color.Transparent
        Me.Button1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.IsChecked = False
        Me.Button1.IsExtension = False
        Me.Button1.Location = New System.Drawing.Point(25, 529)
        Me.Button1.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button1.Name = "Button1"
        Me.Button1.NormalBorder = System.Drawing.Color.Transparent
        Me.Button1.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.ScaleImageDown = True
        Me.Button1.Size = New System.Drawing.Size(80, 65)
        Me.Button1.TabIndex = 68
        Me.Button1.Text = "Settings"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UserPainted = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button13.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button13.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button13.CornerRadius = 0
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button13.HoverBorder = System.Drawing.Color.Transparent
        Me.Button13.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button13.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button13.IsChecked = False
        Me.Button13.IsExtension = False
        Me.Button13.Location = New System.Drawing.Point(25, 445)
        Me.Button13.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button13.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button13.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button13.Name = "Button13"
        Me.Button13.NormalBorder = System.Drawing.Color.Transparent
        Me.Button13.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.ScaleImageDown = True
        Me.Button13.Size = New System.Drawing.Size(80, 65)
        Me.Button13.TabIndex = 67
        Me.Button13.Text = "Bookmarks"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button13.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button13.UserPainted = False
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button7.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button7.CornerRadius = 0
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button7.HoverBorder = System.Drawing.Color.Transparent
        Me.Button7.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button7.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.IsChecked = False
        Me.Button7.IsExtension = False
        Me.Button7.Location = New System.Drawing.Point(113, 445)
        Me.Button7.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button7.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button7.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button7.Name = "Button7"
        Me.Button7.NormalBorder = System.Drawing.Color.Transparent
        Me.Button7.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.ScaleImageDown = True
        Me.Button7.Size = New System.Drawing.Size(80, 65)
        Me.Button7.TabIndex = 66
        Me.Button7.Text = "History"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button7.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UserPainted = False
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button4.CenterImage = Polarity.ExButton.ImageCenterType.CenterTop
        Me.Button4.CornerRadius = 0
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button4.HoverBorder = System.Drawing.Color.Transparent
        Me.Button4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.IsChecked = False
        Me.Button4.IsExtension = False
        Me.Button4.Location = New System.Drawing.Point(201, 445)
        Me.Button4.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button4.Name = "Button4"
        Me.Button4.NormalBorder = System.Drawing.Color.Transparent
        Me.Button4.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.ScaleImageDown = True
        Me.Button4.Size = New System.Drawing.Size(80, 65)
        Me.Button4.TabIndex = 65
        Me.Button4.Text = "Home"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button4.TextCentered = Polarity.ExButton.TextAlignType.Bottom
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UserPainted = False
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button10.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button10.CornerRadius = 0
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button10.HoverBorder = System.Drawing.Color.Transparent
        Me.Button10.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button10.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.IsChecked = False
        Me.Button10.IsExtension = False
        Me.Button10.Location = New System.Drawing.Point(44, 14)
        Me.Button10.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button10.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button10.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button10.Name = "Button10"
        Me.Button10.NormalBorder = System.Drawing.Color.Transparent
        Me.Button10.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button10.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button10.ScaleImageDown = True
        Me.Button10.Size = New System.Drawing.Size(70, 40)
        Me.Button10.TabIndex = 47
        Me.Button10.Text = "Image"
        Me.Button10.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button10.UserPainted = False
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button14.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button14.CornerRadius = 0
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button14.HoverBorder = System.Drawing.Color.Transparent
        Me.Button14.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button14.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button14.IsChecked = False
        Me.Button14.IsExtension = False
        Me.Button14.Location = New System.Drawing.Point(119, 14)
        Me.Button14.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button14.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button14.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button14.Name = "Button14"
        Me.Button14.NormalBorder = System.Drawing.Color.Transparent
        Me.Button14.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.ScaleImageDown = True
        Me.Button14.Size = New System.Drawing.Size(70, 40)
        Me.Button14.TabIndex = 48
        Me.Button14.Text = "File"
        Me.Button14.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button14.UserPainted = False
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button8.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button8.CornerRadius = 0
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button8.HoverBorder = System.Drawing.Color.Transparent
        Me.Button8.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button8.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button8.IsChecked = False
        Me.Button8.IsExtension = False
        Me.Button8.Location = New System.Drawing.Point(44, 14)
        Me.Button8.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button8.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button8.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button8.Name = "Button8"
        Me.Button8.NormalBorder = System.Drawing.Color.Transparent
        Me.Button8.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button8.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button8.ScaleImageDown = True
        Me.Button8.Size = New System.Drawing.Size(70, 40)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Tab"
        Me.Button8.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button8.UserPainted = False
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button9.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button9.CornerRadius = 0
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button9.HoverBorder = System.Drawing.Color.Transparent
        Me.Button9.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button9.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button9.IsChecked = False
        Me.Button9.IsExtension = False
        Me.Button9.Location = New System.Drawing.Point(119, 14)
        Me.Button9.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button9.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button9.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button9.Name = "Button9"
        Me.Button9.NormalBorder = System.Drawing.Color.Transparent
        Me.Button9.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.ScaleImageDown = True
        Me.Button9.Size = New System.Drawing.Size(70, 40)
        Me.Button9.TabIndex = 29
        Me.Button9.Text = "Window"
        Me.Button9.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button9.UserPainted = False
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Transparent
        Me.Button26.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.Button26.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.Button26.CornerRadius = 0
        Me.Button26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button26.FlatAppearance.BorderSize = 0
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button26.HoverBorder = System.Drawing.Color.Transparent
        Me.Button26.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button26.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button26.IsChecked = False
        Me.Button26.IsExtension = False
        Me.Button26.Location = New System.Drawing.Point(194, 14)
        Me.Button26.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button26.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button26.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button26.Name = "Button26"
        Me.Button26.NormalBorder = System.Drawing.Color.Transparent
        Me.Button26.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button26.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button26.ScaleImageDown = True
        Me.Button26.Size = New System.Drawing.Size(64, 40)
        Me.Button26.TabIndex = 61
        Me.Button26.Text = "File"
        Me.Button26.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button26.UserPainted = False
        Me.Button26.UseVisualStyleBackColor = False
        '
        'btnReading
        '
        Me.btnReading.BackColor = System.Drawing.Color.Transparent
        Me.btnReading.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnReading.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnReading.CornerRadius = 0
        Me.btnReading.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnReading.FlatAppearance.BorderSize = 0
        Me.btnReading.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReading.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnReading.HoverBorder = System.Drawing.Color.Transparent
        Me.btnReading.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnReading.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnReading.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReading.IsChecked = False
        Me.btnReading.IsExtension = False
        Me.btnReading.Location = New System.Drawing.Point(21, 129)
        Me.btnReading.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnReading.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnReading.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnReading.Name = "btnReading"
        Me.btnReading.NormalBorder = System.Drawing.Color.Transparent
        Me.btnReading.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReading.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReading.ScaleImageDown = True
        Me.btnReading.Size = New System.Drawing.Size(273, 40)
        Me.btnReading.TabIndex = 73
        Me.btnReading.Text = "Add Page to Reading List"
        Me.btnReading.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnReading.UserPainted = False
        Me.btnReading.UseVisualStyleBackColor = False
        '
        'btnTranslate
        '
        Me.btnTranslate.BackColor = System.Drawing.Color.Transparent
        Me.btnTranslate.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnTranslate.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnTranslate.CornerRadius = 0
        Me.btnTranslate.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnTranslate.FlatAppearance.BorderSize = 0
        Me.btnTranslate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTranslate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTranslate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnTranslate.HoverBorder = System.Drawing.Color.Transparent
        Me.btnTranslate.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnTranslate.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnTranslate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnTranslate.IsChecked = False
        Me.btnTranslate.IsExtension = False
        Me.btnTranslate.Location = New System.Drawing.Point(44, 212)
        Me.btnTranslate.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnTranslate.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnTranslate.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnTranslate.Name = "btnTranslate"
        Me.btnTranslate.NormalBorder = System.Drawing.Color.Transparent
        Me.btnTranslate.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTranslate.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTranslate.ScaleImageDown = True
        Me.btnTranslate.Size = New System.Drawing.Size(227, 40)
        Me.btnTranslate.TabIndex = 74
        Me.btnTranslate.Text = "Translate"
        Me.btnTranslate.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnTranslate.UserPainted = False
        Me.btnTranslate.UseVisualStyleBackColor = False
        '
        'btnForget
        '
        Me.btnForget.BackColor = System.Drawing.Color.Transparent
        Me.btnForget.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnForget.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnForget.CornerRadius = 0
        Me.btnForget.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnForget.FlatAppearance.BorderSize = 0
        Me.btnForget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnForget.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnForget.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnForget.HoverBorder = System.Drawing.Color.Transparent
        Me.btnForget.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnForget.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnForget.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnForget.IsChecked = False
        Me.btnForget.IsExtension = False
        Me.btnForget.Location = New System.Drawing.Point(44, 350)
        Me.btnForget.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnForget.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnForget.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnForget.Name = "btnForget"
        Me.btnForget.NormalBorder = System.Drawing.Color.Transparent
        Me.btnForget.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnForget.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnForget.ScaleImageDown = True
        Me.btnForget.Size = New System.Drawing.Size(227, 40)
        Me.btnForget.TabIndex = 72
        Me.btnForget.Text = "Forget All Browsing Data"
        Me.btnForget.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnForget.UserPainted = False
        Me.btnForget.UseVisualStyleBackColor = False
        '
        'btnYoutube
        '
        Me.btnYoutube.BackColor = System.Drawing.Color.Transparent
        Me.btnYoutube.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnYoutube.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnYoutube.CornerRadius = 0
        Me.btnYoutube.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnYoutube.Enabled = False
        Me.btnYoutube.FlatAppearance.BorderSize = 0
        Me.btnYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYoutube.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYoutube.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnYoutube.HoverBorder = System.Drawing.Color.Transparent
        Me.btnYoutube.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnYoutube.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnYoutube.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnYoutube.IsChecked = False
        Me.btnYoutube.IsExtension = False
        Me.btnYoutube.Location = New System.Drawing.Point(44, 304)
        Me.btnYoutube.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnYoutube.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnYoutube.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnYoutube.Name = "btnYoutube"
        Me.btnYoutube.NormalBorder = System.Drawing.Color.Transparent
        Me.btnYoutube.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnYoutube.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnYoutube.ScaleImageDown = True
        Me.btnYoutube.Size = New System.Drawing.Size(227, 40)
        Me.btnYoutube.TabIndex = 71
        Me.btnYoutube.Text = "Pop Out Youtube Video"
        Me.btnYoutube.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnYoutube.UserPainted = False
        Me.btnYoutube.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button24.ButtonScheme = Polarity.ExButton.ButtonType.Primary
        Me.Button24.CenterImage = Polarity.ExButton.ImageCenterType.Center
        Me.Button24.CornerRadius = 0
        Me.Button24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Button24.HoverBorder = System.Drawing.Color.Transparent
        Me.Button24.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button24.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button24.IsChecked = False
        Me.Button24.IsExtension = False
        Me.Button24.Location = New System.Drawing.Point(44, 396)
        Me.Button24.MouseDownBorder = System.Drawing.Color.Transparent
        Me.Button24.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button24.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button24.Name = "Button24"
        Me.Button24.NormalBorder = System.Drawing.Color.Transparent
        Me.Button24.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button24.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button24.ScaleImageDown = True
        Me.Button24.Size = New System.Drawing.Size(227, 40)
        Me.Button24.TabIndex = 59
        Me.Button24.Text = "Refresh Apps"
        Me.Button24.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button24.UserPainted = False
        Me.Button24.UseVisualStyleBackColor = False
        '
        'btnReader
        '
        Me.btnReader.BackColor = System.Drawing.Color.Transparent
        Me.btnReader.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnReader.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnReader.CornerRadius = 0
        Me.btnReader.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnReader.FlatAppearance.BorderSize = 0
        Me.btnReader.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReader.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnReader.HoverBorder = System.Drawing.Color.Transparent
        Me.btnReader.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnReader.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnReader.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnReader.IsChecked = False
        Me.btnReader.IsExtension = False
        Me.btnReader.Location = New System.Drawing.Point(44, 258)
        Me.btnReader.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnReader.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnReader.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnReader.Name = "btnReader"
        Me.btnReader.NormalBorder = System.Drawing.Color.Transparent
        Me.btnReader.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReader.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReader.ScaleImageDown = True
        Me.btnReader.Size = New System.Drawing.Size(227, 40)
        Me.btnReader.TabIndex = 70
        Me.btnReader.Text = "Reader Mode"
        Me.btnReader.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnReader.UserPainted = False
        Me.btnReader.UseVisualStyleBackColor = False
        '
        'btnPolarshot
        '
        Me.btnPolarshot.BackColor = System.Drawing.Color.Transparent
        Me.btnPolarshot.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnPolarshot.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnPolarshot.CornerRadius = 0
        Me.btnPolarshot.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPolarshot.FlatAppearance.BorderSize = 0
        Me.btnPolarshot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPolarshot.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPolarshot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnPolarshot.HoverBorder = System.Drawing.Color.Transparent
        Me.btnPolarshot.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarshot.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarshot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPolarshot.IsChecked = False
        Me.btnPolarshot.IsExtension = False
        Me.btnPolarshot.Location = New System.Drawing.Point(44, 166)
        Me.btnPolarshot.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnPolarshot.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarshot.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarshot.Name = "btnPolarshot"
        Me.btnPolarshot.NormalBorder = System.Drawing.Color.Transparent
        Me.btnPolarshot.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarshot.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarshot.ScaleImageDown = True
        Me.btnPolarshot.Size = New System.Drawing.Size(227, 40)
        Me.btnPolarshot.TabIndex = 69
        Me.btnPolarshot.Text = "Open Polarshot"
        Me.btnPolarshot.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnPolarshot.UserPainted = False
        Me.btnPolarshot.UseVisualStyleBackColor = False
        '
        'btnPolarSync
        '
        Me.btnPolarSync.BackColor = System.Drawing.Color.Transparent
        Me.btnPolarSync.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnPolarSync.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnPolarSync.CornerRadius = 0
        Me.btnPolarSync.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPolarSync.FlatAppearance.BorderSize = 0
        Me.btnPolarSync.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPolarSync.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPolarSync.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnPolarSync.HoverBorder = System.Drawing.Color.Transparent
        Me.btnPolarSync.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarSync.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarSync.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPolarSync.IsChecked = False
        Me.btnPolarSync.IsExtension = False
        Me.btnPolarSync.Location = New System.Drawing.Point(44, 121)
        Me.btnPolarSync.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnPolarSync.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarSync.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarSync.Name = "btnPolarSync"
        Me.btnPolarSync.NormalBorder = System.Drawing.Color.Transparent
        Me.btnPolarSync.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarSync.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarSync.ScaleImageDown = True
        Me.btnPolarSync.Size = New System.Drawing.Size(227, 40)
        Me.btnPolarSync.TabIndex = 68
        Me.btnPolarSync.Text = "Open PolarSync"
        Me.btnPolarSync.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnPolarSync.UserPainted = False
        Me.btnPolarSync.UseVisualStyleBackColor = False
        '
        'btnPolarPass
        '
        Me.btnPolarPass.BackColor = System.Drawing.Color.Transparent
        Me.btnPolarPass.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.btnPolarPass.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.btnPolarPass.CornerRadius = 0
        Me.btnPolarPass.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPolarPass.FlatAppearance.BorderSize = 0
        Me.btnPolarPass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPolarPass.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPolarPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.btnPolarPass.HoverBorder = System.Drawing.Color.Transparent
        Me.btnPolarPass.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarPass.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnPolarPass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPolarPass.IsChecked = False
        Me.btnPolarPass.IsExtension = False
        Me.btnPolarPass.Location = New System.Drawing.Point(44, 75)
        Me.btnPolarPass.MouseDownBorder = System.Drawing.Color.Transparent
        Me.btnPolarPass.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarPass.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.btnPolarPass.Name = "btnPolarPass"
        Me.btnPolarPass.NormalBorder = System.Drawing.Color.Transparent
        Me.btnPolarPass.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarPass.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnPolarPass.ScaleImageDown = True
        Me.btnPolarPass.Size = New System.Drawing.Size(227, 40)
        Me.btnPolarPass.TabIndex = 67
        Me.btnPolarPass.Text = "Open Polarpass"
        Me.btnPolarPass.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.btnPolarPass.UserPainted = False
        Me.btnPolarPass.UseVisualStyleBackColor = False
        '
        'ExButton4
        '
        Me.ExButton4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ExButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExButton4.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton4.CenterImage = Polarity.ExButton.ImageCenterType.Center
        Me.ExButton4.CornerRadius = 0
        Me.ExButton4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton4.FlatAppearance.BorderSize = 0
        Me.ExButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton4.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton4.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton4.Image = CType(resources.GetObject("ExButton4.Image"), System.Drawing.Image)
        Me.ExButton4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExButton4.IsChecked = False
        Me.ExButton4.IsExtension = False
        Me.ExButton4.Location = New System.Drawing.Point(231, 15)
        Me.ExButton4.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton4.Name = "ExButton4"
        Me.ExButton4.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton4.NormalColor1 = System.Drawing.Color.White
        Me.ExButton4.NormalColor2 = System.Drawing.Color.White
        Me.ExButton4.ScaleImageDown = True
        Me.ExButton4.Size = New System.Drawing.Size(71, 44)
        Me.ExButton4.TabIndex = 85
        Me.ExButton4.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExButton4.UserPainted = False
        Me.ExButton4.UseVisualStyleBackColor = False
        '
        'ExButton3
        '
        Me.ExButton3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ExButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExButton3.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton3.CenterImage = Polarity.ExButton.ImageCenterType.Center
        Me.ExButton3.CornerRadius = 0
        Me.ExButton3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton3.FlatAppearance.BorderSize = 0
        Me.ExButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton3.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton3.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton3.Image = CType(resources.GetObject("ExButton3.Image"), System.Drawing.Image)
        Me.ExButton3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExButton3.IsChecked = False
        Me.ExButton3.IsExtension = False
        Me.ExButton3.Location = New System.Drawing.Point(91, 15)
        Me.ExButton3.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton3.Name = "ExButton3"
        Me.ExButton3.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton3.NormalColor1 = System.Drawing.Color.White
        Me.ExButton3.NormalColor2 = System.Drawing.Color.White
        Me.ExButton3.ScaleImageDown = True
        Me.ExButton3.Size = New System.Drawing.Size(71, 44)
        Me.ExButton3.TabIndex = 84
        Me.ExButton3.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExButton3.UserPainted = False
        Me.ExButton3.UseVisualStyleBackColor = False
        '
        'ExButton1
        '
        Me.ExButton1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ExButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExButton1.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.ExButton1.CenterImage = Polarity.ExButton.ImageCenterType.Center
        Me.ExButton1.CornerRadius = 0
        Me.ExButton1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton1.FlatAppearance.BorderSize = 0
        Me.ExButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton1.ForeColor = System.Drawing.Color.DimGray
        Me.ExButton1.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton1.Image = CType(resources.GetObject("ExButton1.Image"), System.Drawing.Image)
        Me.ExButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ExButton1.IsChecked = False
        Me.ExButton1.IsExtension = False
        Me.ExButton1.Location = New System.Drawing.Point(161, 15)
        Me.ExButton1.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton1.Name = "ExButton1"
        Me.ExButton1.NormalBorder = System.Drawing.Color.LightGray
        Me.ExButton1.NormalColor1 = System.Drawing.Color.White
        Me.ExButton1.NormalColor2 = System.Drawing.Color.White
        Me.ExButton1.ScaleImageDown = True
        Me.ExButton1.Size = New System.Drawing.Size(71, 44)
        Me.ExButton1.TabIndex = 83
        Me.ExButton1.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExButton1.UserPainted = False
        Me.ExButton1.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.ButtonScheme = Polarity.ExButton.ButtonType.Dialog
        Me.Button27.CenterImage = Polarity.ExButton.ImageCenterType.Center
        Me.Button27.CornerRadius = 0
        Me.Button27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.DimGray
        Me.Button27.HoverBorder = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button27.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button27.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button27.IsChecked = False
        Me.Button27.IsExtension = False
        Me.Button27.Location = New System.Drawing.Point(21, 15)
        Me.Button27.MouseDownBorder = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button27.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button27.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Button27.Name = "Button27"
        Me.Button27.NormalBorder = System.Drawing.Color.LightGray
        Me.Button27.NormalColor1 = System.Drawing.Color.White
        Me.Button27.NormalColor2 = System.Drawing.Color.White
        Me.Button27.ScaleImageDown = True
        Me.Button27.Size = New System.Drawing.Size(71, 44)
        Me.Button27.TabIndex = 61
        Me.Button27.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.Button27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button27.UserPainted = False
        Me.Button27.UseVisualStyleBackColor = False
        '
        'ExButton5
        '
        Me.ExButton5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ExButton5.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.ExButton5.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton5.CornerRadius = 0
        Me.ExButton5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ExButton5.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton5.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton5.IsChecked = False
        Me.ExButton5.IsExtension = False
        Me.ExButton5.Location = New System.Drawing.Point(25, 409)
        Me.ExButton5.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton5.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton5.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton5.Name = "ExButton5"
        Me.ExButton5.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton5.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton5.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton5.ScaleImageDown = True
        Me.ExButton5.Size = New System.Drawing.Size(252, 36)
        Me.ExButton5.TabIndex = 205
        Me.ExButton5.Text = "Reload Database"
        Me.ExButton5.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton5.UserPainted = False
        Me.ExButton5.UseVisualStyleBackColor = True
        '
        'PanelEx42
        '
        Me.PanelEx42.Controls.Add(Me.Label8)
        Me.PanelEx42.Controls.Add(Me.Label11)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch4)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch5)
        Me.PanelEx42.Controls.Add(Me.Label10)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch6)
        Me.PanelEx42.Controls.Add(Me.Label12)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch3)
        Me.PanelEx42.Controls.Add(Me.Label13)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch1)
        Me.PanelEx42.Controls.Add(Me.Label9)
        Me.PanelEx42.Controls.Add(Me.Label14)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch7)
        Me.PanelEx42.Controls.Add(Me.ToggleSwitch2)
        Me.PanelEx42.Location = New System.Drawing.Point(41, 67)
        Me.PanelEx42.Name = "PanelEx42"
        Me.PanelEx42.Size = New System.Drawing.Size(253, 248)
        Me.PanelEx42.TabIndex = 202
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(23, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 15)
        Me.Label8.TabIndex = 184
        Me.Label8.Text = "Block Mixed SSL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(23, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 15)
        Me.Label11.TabIndex = 190
        Me.Label11.Text = "Block Scripts"
        '
        'ToggleSwitch4
        '
        Me.ToggleSwitch4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch4.Location = New System.Drawing.Point(173, 113)
        Me.ToggleSwitch4.Name = "ToggleSwitch4"
        Me.ToggleSwitch4.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch4.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch4.OffText = "O"
        Me.ToggleSwitch4.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch4.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch4.OnText = "l"
        Me.ToggleSwitch4.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch4.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch4.TabIndex = 189
        '
        'ToggleSwitch5
        '
        Me.ToggleSwitch5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch5.Location = New System.Drawing.Point(173, 217)
        Me.ToggleSwitch5.Name = "ToggleSwitch5"
        Me.ToggleSwitch5.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch5.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch5.OffText = "O"
        Me.ToggleSwitch5.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch5.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch5.OnText = "l"
        Me.ToggleSwitch5.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch5.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch5.TabIndex = 197
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(23, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 15)
        Me.Label10.TabIndex = 188
        Me.Label10.Text = "Block iframes"
        '
        'ToggleSwitch6
        '
        Me.ToggleSwitch6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch6.Location = New System.Drawing.Point(173, 149)
        Me.ToggleSwitch6.Name = "ToggleSwitch6"
        Me.ToggleSwitch6.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch6.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch6.OffText = "O"
        Me.ToggleSwitch6.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch6.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch6.OnText = "l"
        Me.ToggleSwitch6.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch6.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch6.TabIndex = 193
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(23, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 15)
        Me.Label12.TabIndex = 198
        Me.Label12.Text = "Block Gifs"
        '
        'ToggleSwitch3
        '
        Me.ToggleSwitch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch3.Location = New System.Drawing.Point(173, 78)
        Me.ToggleSwitch3.Name = "ToggleSwitch3"
        Me.ToggleSwitch3.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch3.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch3.OffText = "O"
        Me.ToggleSwitch3.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch3.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch3.OnText = "l"
        Me.ToggleSwitch3.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch3.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch3.TabIndex = 187
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(23, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 15)
        Me.Label13.TabIndex = 194
        Me.Label13.Text = "Block Direct IPs"
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch1.Location = New System.Drawing.Point(173, 6)
        Me.ToggleSwitch1.Name = "ToggleSwitch1"
        Me.ToggleSwitch1.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch1.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch1.OffText = "O"
        Me.ToggleSwitch1.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch1.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch1.OnText = "l"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch1.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch1.TabIndex = 183
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(23, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 15)
        Me.Label9.TabIndex = 186
        Me.Label9.Text = "Block Requests"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(23, 187)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 15)
        Me.Label14.TabIndex = 196
        Me.Label14.Text = "Block Addresses with Ports"
        '
        'ToggleSwitch7
        '
        Me.ToggleSwitch7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch7.Location = New System.Drawing.Point(173, 184)
        Me.ToggleSwitch7.Name = "ToggleSwitch7"
        Me.ToggleSwitch7.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch7.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch7.OffText = "O"
        Me.ToggleSwitch7.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch7.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch7.OnText = "l"
        Me.ToggleSwitch7.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch7.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch7.TabIndex = 195
        '
        'ToggleSwitch2
        '
        Me.ToggleSwitch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToggleSwitch2.Location = New System.Drawing.Point(173, 43)
        Me.ToggleSwitch2.Name = "ToggleSwitch2"
        Me.ToggleSwitch2.OffFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch2.OffForeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.ToggleSwitch2.OffText = "O"
        Me.ToggleSwitch2.OnFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToggleSwitch2.OnForeColor = System.Drawing.Color.White
        Me.ToggleSwitch2.OnText = "l"
        Me.ToggleSwitch2.Size = New System.Drawing.Size(63, 21)
        Me.ToggleSwitch2.Style = PolarSwitch.ToggleSwitch.ToggleSwitchStyle.OnOffTextBased
        Me.ToggleSwitch2.TabIndex = 185
        '
        'ExButton2
        '
        Me.ExButton2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ExButton2.ButtonScheme = Polarity.ExButton.ButtonType.AppletPrimary
        Me.ExButton2.CenterImage = Polarity.ExButton.ImageCenterType.None
        Me.ExButton2.CornerRadius = 0
        Me.ExButton2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ExButton2.HoverBorder = System.Drawing.Color.Transparent
        Me.ExButton2.HoverColor1 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.HoverColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ExButton2.IsChecked = False
        Me.ExButton2.IsExtension = False
        Me.ExButton2.Location = New System.Drawing.Point(231, 166)
        Me.ExButton2.MouseDownBorder = System.Drawing.Color.Transparent
        Me.ExButton2.MouseDownColor1 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton2.MouseDownColor2 = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ExButton2.Name = "ExButton2"
        Me.ExButton2.NormalBorder = System.Drawing.Color.Transparent
        Me.ExButton2.NormalColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton2.NormalColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExButton2.ScaleImageDown = True
        Me.ExButton2.Size = New System.Drawing.Size(75, 27)
        Me.ExButton2.TabIndex = 171
        Me.ExButton2.Text = "Settings"
        Me.ExButton2.TextCentered = Polarity.ExButton.TextAlignType.Center
        Me.ExButton2.UserPainted = False
        Me.ExButton2.UseVisualStyleBackColor = True
        '
        '_0_MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlReader)
        Me.Controls.Add(Me.pnlActions)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnlpBlock)
        Me.Controls.Add(Me.TaskBar)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Name = "_0_MainMenu"
        Me.Size = New System.Drawing.Size(335, 591)
        Me.contextPrint.ResumeLayout(False)
        Me.contextSave.ResumeLayout(False)
        Me.contextDeveloper.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlActions.ResumeLayout(False)
        Me.pnlActions.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlpBlock.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReader.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx42.ResumeLayout(False)
        Me.PanelEx42.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
