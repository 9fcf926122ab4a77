Partial Public Class MainApplication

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

    'TabContainer is created by New before this runs.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me._0_MainMenu1 = New Polarity.MenuPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Find1 = New Polarity.Find()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TabInstanceContainer = New System.Windows.Forms.Panel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.favsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.forwardLoading = New System.Windows.Forms.ImageList(Me.components)
        Me.backwardLoading = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog()
        Me.DownloadsPanel1 = New Polarity.DownloadsPanel()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel3 (background of the title area; holds the picture theme)
        '
        Me.Panel3.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.Panel3.BackColor = Color.Transparent
        Me.Panel3.BackgroundImageLayout = ImageLayout.Stretch
        Me.Panel3.Location = New Point(0, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New Size(800, 36)
        '
        'TabContainer
        '
        Me.TabContainer.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.TabContainer.Location = New Point(8, 2)
        Me.TabContainer.Name = "TabContainer"
        Me.TabContainer.Size = New Size(676, 34)
        '
        'Panel2: minimise (Panel6), maximise (Panel5), close (Panel4)
        '
        Me.Panel6.Dock = DockStyle.Right
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New Size(38, 27)
        Me.Panel5.Dock = DockStyle.Right
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New Size(38, 27)
        Me.Panel4.Dock = DockStyle.Right
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New Size(38, 27)
        Me.Panel2.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Right, AnchorStyles)
        Me.Panel2.BackColor = Color.Transparent
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New Point(691, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New Size(107, 28)
        '
        'Panel8 holds the pages (TabInstanceContainer)
        '
        Me.TabInstanceContainer.Dock = DockStyle.Fill
        Me.TabInstanceContainer.Name = "TabInstanceContainer"
        Me.Panel8.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.Panel8.Controls.Add(Me.TabInstanceContainer)
        Me.Panel8.Location = New Point(1, 37)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New Size(798, 562)
        '
        'Panel1 holds the menu
        '
        Me._0_MainMenu1.Dock = DockStyle.Fill
        Me._0_MainMenu1.Name = "_0_MainMenu1"
        Me.Panel1.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right, AnchorStyles)
        Me.Panel1.Controls.Add(Me._0_MainMenu1)
        Me.Panel1.Location = New Point(464, 73)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(335, 526)
        Me.Panel1.Visible = False
        '
        'Panel7 holds the find bar
        '
        Me.Find1.Dock = DockStyle.Fill
        Me.Find1.Name = "Find1"
        Me.Panel7.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Right, AnchorStyles)
        Me.Panel7.Controls.Add(Me.Find1)
        Me.Panel7.Location = New Point(455, 73)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New Size(344, 36)
        Me.Panel7.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = Color.Transparent
        Me.PictureBox9.BackgroundImage = New Bitmap(1, 1)
        Me.PictureBox9.Location = New Point(0, 0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New Size(1, 1)
        Me.PictureBox9.Visible = False
        '
        'favsMenu, image lists, dialogs
        '
        Me.favsMenu.Name = "favsMenu"
        Me.forwardLoading.ColorDepth = ColorDepth.Depth32Bit
        Me.forwardLoading.ImageSize = New Size(16, 16)
        Me.backwardLoading.ColorDepth = ColorDepth.Depth32Bit
        Me.backwardLoading.ImageSize = New Size(16, 16)
        '
        'DownloadsPanel1 and HScrollBar1: the downloads bar opens upwards from the bottom edge
        '
        Me.DownloadsPanel1.Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.DownloadsPanel1.Location = New Point(1, 599)
        Me.DownloadsPanel1.Name = "DownloadsPanel1"
        Me.DownloadsPanel1.Size = New Size(798, 0)
        Me.HScrollBar1.Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        Me.HScrollBar1.Enabled = False
        Me.HScrollBar1.Location = New Point(1, 599)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New Size(798, 0)
        Me.Timer2.Interval = 10
        Me.Timer3.Interval = 10
        AddHandler Me.Timer2.Tick, AddressOf Me.Timer2_Tick
        AddHandler Me.Timer3.Tick, AddressOf Me.Timer3_Tick
        AddHandler Me.HScrollBar1.Scroll, AddressOf Me.HScrollBar1_Scroll
        AddHandler Me.TabInstanceContainer.Enter, AddressOf Me.TabInstanceContainer_Enter
        '
        'MainApplication
        '
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabContainer)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.DownloadsPanel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.MinimumSize = New Size(300, 200)
        Me.Name = "MainApplication"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Polarity"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        If ASF Is Nothing Then ASF = New AeroSnapForm()
    End Sub

End Class
