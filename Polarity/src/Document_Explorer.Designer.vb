Partial Class Document_Explorer
    Inherits System.Windows.Forms.Form

    Public Sub New(tab As BrowserApplication)
        InitializeComponent()
        tabToken = tab
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Developer tools: the page tree (left), source/properties/links/images/editor/page information
    '(top right) and the console, quick view and tools (bottom right).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tvDoc = New System.Windows.Forms.TreeView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.deWB = New System.Windows.Forms.WebBrowser()
        Me.pg = New System.Windows.Forms.PropertyGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkSupress = New System.Windows.Forms.CheckBox()
        Me.chkEditMode = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.rtbSource = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.linkLB = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.imgLB = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExButton1 = New Polarity.ExButton()
        Me.ExButton2 = New Polarity.ExButton()
        Me.ExButton3 = New Polarity.ExButton()
        Me.ExButton4 = New Polarity.ExButton()
        Me.ExButton5 = New Polarity.ExButton()
        Me.ExButton6 = New Polarity.ExButton()
        Me.ExButton7 = New Polarity.ExButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ExButton9 = New Polarity.ExButton()
        Me.ExButton11 = New Polarity.ExButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        Me.FlowLayoutPanel3.Width = 420 : Me.TextBox1.Width = 500
        With Me.tvDoc : .Name = "tvDoc" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.Panel3 : .Name = "Panel3" : .Dock = System.Windows.Forms.DockStyle.Top : .Height = 32 : End With
        With Me.Label2 : .Name = "Label2" : .Text = "Document" : .AutoSize = True : End With
        With Me.TabControl1 : .Name = "TabControl1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.TabPage1 : .Name = "TabPage1" : .Text = "Source" : End With
        With Me.TabPage2 : .Name = "TabPage2" : .Text = "Properties" : End With
        With Me.deWB : .Name = "deWB" : End With
        With Me.pg : .Name = "pg" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.Label1 : .Name = "Label1" : .Text = "Source" : .AutoSize = True : End With
        With Me.chkSupress : .Name = "chkSupress" : .Text = "Suppress script errors" : .AutoSize = True : End With
        With Me.chkEditMode : .Name = "chkEditMode" : .Text = "Edit mode" : .AutoSize = True : End With
        With Me.Button2 : .Name = "Button2" : .Text = "Button2" : .AutoSize = True : End With
        With Me.Button1 : .Name = "Button1" : .Text = "Button1" : .AutoSize = True : End With
        With Me.Button3 : .Name = "Button3" : .Text = "Button3" : .AutoSize = True : End With
        With Me.rtbSource : .Name = "rtbSource" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.TabPage3 : .Name = "TabPage3" : .Text = "Links" : End With
        With Me.linkLB : .Name = "linkLB" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.TabPage4 : .Name = "TabPage4" : .Text = "Images" : End With
        With Me.imgLB : .Name = "imgLB" : .Dock = System.Windows.Forms.DockStyle.Left : End With
        With Me.PictureBox1 : .Name = "PictureBox1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.Label3 : .Name = "Label3" : .Text = "Image" : .AutoSize = True : .Dock = System.Windows.Forms.DockStyle.Top : End With
        With Me.ToolStrip1 : .Name = "ToolStrip1" : .Dock = System.Windows.Forms.DockStyle.Top : End With
        With Me.ToolStripButton1 : .Name = "ToolStripButton1" : .Text = "ToolStripButton1" : End With
        With Me.ToolStripButton2 : .Name = "ToolStripButton2" : .Text = "ToolStripButton2" : End With
        With Me.ToolStripButton3 : .Name = "ToolStripButton3" : .Text = "ToolStripButton3" : End With
        With Me.ToolStripButton4 : .Name = "ToolStripButton4" : .Text = "ToolStripButton4" : End With
        With Me.TabPage5 : .Name = "TabPage5" : .Text = "Editor" : End With
        With Me.ToolStrip2 : .Name = "ToolStrip2" : .Dock = System.Windows.Forms.DockStyle.Top : End With
        With Me.ToolStripButton5 : .Name = "ToolStripButton5" : .Text = "ToolStripButton5" : End With
        With Me.ToolStripButton6 : .Name = "ToolStripButton6" : .Text = "ToolStripButton6" : End With
        With Me.ToolStripButton7 : .Name = "ToolStripButton7" : .Text = "ToolStripButton7" : End With
        With Me.ToolStripButton8 : .Name = "ToolStripButton8" : .Text = "ToolStripButton8" : End With
        With Me.FastColoredTextBox1 : .Name = "FastColoredTextBox1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.ToolStripButton9 : .Name = "ToolStripButton9" : .Text = "ToolStripButton9" : End With
        With Me.ToolStripButton10 : .Name = "ToolStripButton10" : .Text = "ToolStripButton10" : End With
        With Me.TextBox1 : .Name = "TextBox1" : End With
        With Me.Label4 : .Name = "Label4" : .Text = ">" : .AutoSize = True : End With
        With Me.ListBox3 : .Name = "ListBox3" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.ToolStripSplitButton1 : .Name = "ToolStripSplitButton1" : .Text = "Edit" : End With
        With Me.OpenToolStripMenuItem : .Name = "OpenToolStripMenuItem" : .Text = "Open" : End With
        With Me.SaveAsToolStripMenuItem : .Name = "SaveAsToolStripMenuItem" : .Text = "Save As" : End With
        With Me.CutToolStripMenuItem : .Name = "CutToolStripMenuItem" : .Text = "Cut" : End With
        With Me.CopyToolStripMenuItem : .Name = "CopyToolStripMenuItem" : .Text = "Copy" : End With
        With Me.PasteToolStripMenuItem : .Name = "PasteToolStripMenuItem" : .Text = "Paste" : End With
        With Me.SelectAllToolStripMenuItem : .Name = "SelectAllToolStripMenuItem" : .Text = "Select All" : End With
        With Me.ToolStripSplitButton2 : .Name = "ToolStripSplitButton2" : .Text = "Tools" : End With
        With Me.ToolStripMenuItem1 : .Name = "ToolStripMenuItem1" : .Text = "ToolStripMenuItem1" : End With
        With Me.ToolStripMenuItem2 : .Name = "ToolStripMenuItem2" : .Text = "ToolStripMenuItem2" : End With
        With Me.ToolStripMenuItem3 : .Name = "ToolStripMenuItem3" : .Text = "ToolStripMenuItem3" : End With
        With Me.ToolStripMenuItem4 : .Name = "ToolStripMenuItem4" : .Text = "ToolStripMenuItem4" : End With
        With Me.ToolStripMenuItem5 : .Name = "ToolStripMenuItem5" : .Text = "ToolStripMenuItem5" : End With
        With Me.ToolStripMenuItem6 : .Name = "ToolStripMenuItem6" : .Text = "ToolStripMenuItem6" : End With
        With Me.TabControl2 : .Name = "TabControl2" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.TabPage6 : .Name = "TabPage6" : .Text = "Console" : End With
        With Me.TabPage7 : .Name = "TabPage7" : .Text = "Quick View" : End With
        With Me.TabPage8 : .Name = "TabPage8" : .Text = "Tools" : End With
        With Me.Button14 : .Name = "Button14" : .Text = "Button14" : .AutoSize = True : End With
        With Me.Button15 : .Name = "Button15" : .Text = "Button15" : .AutoSize = True : End With
        With Me.Button13 : .Name = "Button13" : .Text = "Button13" : .AutoSize = True : End With
        With Me.Button12 : .Name = "Button12" : .Text = "Button12" : .AutoSize = True : End With
        With Me.Button11 : .Name = "Button11" : .Text = "Button11" : .AutoSize = True : End With
        With Me.Button10 : .Name = "Button10" : .Text = "Button10" : .AutoSize = True : End With
        With Me.Button9 : .Name = "Button9" : .Text = "Button9" : .AutoSize = True : End With
        With Me.Button8 : .Name = "Button8" : .Text = "Button8" : .AutoSize = True : End With
        With Me.Button7 : .Name = "Button7" : .Text = "Button7" : .AutoSize = True : End With
        With Me.Button6 : .Name = "Button6" : .Text = "Button6" : .AutoSize = True : End With
        With Me.Button5 : .Name = "Button5" : .Text = "Button5" : .AutoSize = True : End With
        With Me.Panel4 : .Name = "Panel4" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label5 : .Name = "Label5" : .Text = "Label5" : .AutoSize = True : End With
        With Me.Button4 : .Name = "Button4" : .Text = "Button4" : .AutoSize = True : End With
        With Me.Button16 : .Name = "Button16" : .Text = "Button16" : .AutoSize = True : End With
        With Me.Panel5 : .Name = "Panel5" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label6 : .Name = "Label6" : .Text = "Label6" : .AutoSize = True : End With
        With Me.Button20 : .Name = "Button20" : .Text = "Button20" : .AutoSize = True : End With
        With Me.Button19 : .Name = "Button19" : .Text = "Button19" : .AutoSize = True : End With
        With Me.Button18 : .Name = "Button18" : .Text = "Button18" : .AutoSize = True : End With
        With Me.Button17 : .Name = "Button17" : .Text = "Button17" : .AutoSize = True : End With
        With Me.Panel6 : .Name = "Panel6" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label7 : .Name = "Label7" : .Text = "Label7" : .AutoSize = True : End With
        With Me.Panel11 : .Name = "Panel11" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label16 : .Name = "Label16" : .Text = "Label16" : .AutoSize = True : End With
        With Me.Label15 : .Name = "Label15" : .Text = "Label15" : .AutoSize = True : End With
        With Me.Label14 : .Name = "Label14" : .Text = "Label14" : .AutoSize = True : End With
        With Me.TextBox4 : .Name = "TextBox4" : End With
        With Me.TextBox3 : .Name = "TextBox3" : End With
        With Me.Button21 : .Name = "Button21" : .Text = "Button21" : .AutoSize = True : End With
        With Me.TextBox2 : .Name = "TextBox2" : End With
        With Me.Label12 : .Name = "Label12" : .Text = "Label12" : .AutoSize = True : End With
        With Me.Panel12 : .Name = "Panel12" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label18 : .Name = "Label18" : .Text = "Label18" : .AutoSize = True : End With
        With Me.TextBox6 : .Name = "TextBox6" : End With
        With Me.Label17 : .Name = "Label17" : .Text = "Label17" : .AutoSize = True : End With
        With Me.Button23 : .Name = "Button23" : .Text = "Button23" : .AutoSize = True : End With
        With Me.TextBox5 : .Name = "TextBox5" : End With
        With Me.Label13 : .Name = "Label13" : .Text = "Label13" : .AutoSize = True : End With
        With Me.Panel10 : .Name = "Panel10" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label21 : .Name = "Label21" : .Text = "Label21" : .AutoSize = True : End With
        With Me.TextBox9 : .Name = "TextBox9" : End With
        With Me.Label20 : .Name = "Label20" : .Text = "Label20" : .AutoSize = True : End With
        With Me.TextBox8 : .Name = "TextBox8" : End With
        With Me.Label19 : .Name = "Label19" : .Text = "Label19" : .AutoSize = True : End With
        With Me.TextBox7 : .Name = "TextBox7" : End With
        With Me.Label11 : .Name = "Label11" : .Text = "Label11" : .AutoSize = True : End With
        With Me.Panel9 : .Name = "Panel9" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label24 : .Name = "Label24" : .Text = "Label24" : .AutoSize = True : End With
        With Me.TextBox12 : .Name = "TextBox12" : End With
        With Me.Label23 : .Name = "Label23" : .Text = "Label23" : .AutoSize = True : End With
        With Me.TextBox11 : .Name = "TextBox11" : End With
        With Me.Label22 : .Name = "Label22" : .Text = "Label22" : .AutoSize = True : End With
        With Me.TextBox10 : .Name = "TextBox10" : End With
        With Me.Label10 : .Name = "Label10" : .Text = "Label10" : .AutoSize = True : End With
        With Me.Panel8 : .Name = "Panel8" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Label26 : .Name = "Label26" : .Text = "Label26" : .AutoSize = True : End With
        With Me.TextBox14 : .Name = "TextBox14" : End With
        With Me.Label25 : .Name = "Label25" : .Text = "Label25" : .AutoSize = True : End With
        With Me.TextBox13 : .Name = "TextBox13" : End With
        With Me.Button25 : .Name = "Button25" : .Text = "Button25" : .AutoSize = True : End With
        With Me.Label9 : .Name = "Label9" : .Text = "Label9" : .AutoSize = True : End With
        With Me.Button26 : .Name = "Button26" : .Text = "Button26" : .AutoSize = True : End With
        With Me.Button22 : .Name = "Button22" : .Text = "Button22" : .AutoSize = True : End With
        With Me.Button27 : .Name = "Button27" : .Text = "Button27" : .AutoSize = True : End With
        With Me.Button28 : .Name = "Button28" : .Text = "Button28" : .AutoSize = True : End With
        With Me.Button29 : .Name = "Button29" : .Text = "Button29" : .AutoSize = True : End With
        With Me.Label8 : .Name = "Label8" : .Text = "Label8" : .AutoSize = True : End With
        With Me.TextBox15 : .Name = "TextBox15" : End With
        With Me.Label27 : .Name = "Label27" : .Text = "Label27" : .AutoSize = True : End With
        With Me.Button24 : .Name = "Button24" : .Text = "Button24" : .AutoSize = True : End With
        With Me.Panel7 : .Name = "Panel7" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.Button30 : .Name = "Button30" : .Text = "Button30" : .AutoSize = True : End With
        With Me.Label28 : .Name = "Label28" : .Text = "Label28" : .AutoSize = True : End With
        With Me.TextBox18 : .Name = "TextBox18" : End With
        With Me.Label31 : .Name = "Label31" : .Text = "Label31" : .AutoSize = True : End With
        With Me.Panel13 : .Name = "Panel13" : .Size = New System.Drawing.Size(300, 150) : .AutoScroll = True : End With
        With Me.CheckBox1 : .Name = "CheckBox1" : .Text = "Auto scroll" : .AutoSize = True : End With
        With Me.Panel2 : .Name = "Panel2" : .Dock = System.Windows.Forms.DockStyle.Bottom : .Height = 32 : End With
        With Me.SplitContainer1 : .Name = "SplitContainer1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.SplitContainer2 : .Name = "SplitContainer2" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.Panel1 : .Name = "Panel1" : .Dock = System.Windows.Forms.DockStyle.Top : .Height = 32 : End With
        With Me.Button31 : .Name = "Button31" : .Text = "Button31" : .AutoSize = True : End With
        With Me.TabPage9 : .Name = "TabPage9" : .Text = "Page Information" : End With
        With Me.ListView1 : .Name = "ListView1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        Me.ColumnHeader1.Text = "Property"
        Me.ColumnHeader2.Text = "Value"
        With Me.FlowLayoutPanel1 : .Name = "FlowLayoutPanel1" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.Button32 : .Name = "Button32" : .Text = "Button32" : .AutoSize = True : End With
        With Me.FlowLayoutPanel2 : .Name = "FlowLayoutPanel2" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.ExButton1 : .Name = "ExButton1" : .Text = "Source" : End With
        With Me.ExButton2 : .Name = "ExButton2" : .Text = "Properties" : End With
        With Me.ExButton3 : .Name = "ExButton3" : .Text = "Links" : End With
        With Me.ExButton4 : .Name = "ExButton4" : .Text = "Images" : End With
        With Me.ExButton5 : .Name = "ExButton5" : .Text = "Editor" : End With
        With Me.ExButton6 : .Name = "ExButton6" : .Text = "Information" : End With
        With Me.ExButton7 : .Name = "ExButton7" : .Text = "Console" : End With
        With Me.Panel14 : .Name = "Panel14" : .Dock = System.Windows.Forms.DockStyle.Fill : End With
        With Me.FlowLayoutPanel3 : .Name = "FlowLayoutPanel3" : .Dock = System.Windows.Forms.DockStyle.Right : End With
        With Me.ExButton9 : .Name = "ExButton9" : .Text = "Refresh" : End With
        With Me.ExButton11 : .Name = "ExButton11" : .Text = "Close" : End With
        With Me.ComboBox1 : .Name = "ComboBox1" : End With
        With Me.Label29 : .Name = "Label29" : .Text = "User agent:" : .AutoSize = True : End With
        With Me.Panel15 : .Name = "Panel15" : .Dock = System.Windows.Forms.DockStyle.Top : .Height = 32 : End With
        Me.deWB.Visible = False
        Me.deWB.ScriptErrorsSuppressed = True
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.SplitterDistance = 220
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ColumnHeader1.Width = 160 : Me.ColumnHeader2.Width = 480
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Edge", "Chrome", "Firefox", "Internet Explorer"})
        Me.imgLB.Width = 240
        Me.Panel4.Width = 620 : Me.Panel8.Width = 620
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripSplitButton1, Me.ToolStripSeparator8, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator2, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSplitButton2})
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem})
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripSeparator6, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator7, Me.ToolStripMenuItem6})
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer1, Me.Panel15})
        Me.Panel15.Controls.AddRange(New System.Windows.Forms.Control() {Me.FlowLayoutPanel2, Me.FlowLayoutPanel3})
        Me.FlowLayoutPanel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.ExButton1, Me.ExButton2, Me.ExButton3, Me.ExButton4, Me.ExButton5, Me.ExButton6, Me.ExButton7})
        Me.FlowLayoutPanel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label29, Me.ComboBox1, Me.ExButton9, Me.ExButton11})
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.tvDoc, Me.Panel3})
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2})
        Me.SplitContainer1.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer2})
        Me.SplitContainer2.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.SplitContainer2.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl2})
        Me.TabControl1.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage9})
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtbSource, Me.Panel1, Me.ToolStrip1})
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.chkSupress, Me.chkEditMode, Me.Button1, Me.Button2, Me.Button3})
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.pg, Me.deWB})
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.linkLB})
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.imgLB, Me.Label3})
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.FastColoredTextBox1, Me.ToolStrip2})
        Me.TabPage9.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListView1})
        Me.TabControl2.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPage6, Me.TabPage7, Me.TabPage8})
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBox3, Me.Panel2})
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.TextBox1, Me.CheckBox1, Me.Button31})
        Me.TabPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.FlowLayoutPanel1})
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel4, Me.Panel5, Me.Panel6, Me.Panel7, Me.Panel8, Me.Panel9, Me.Panel10, Me.Panel11, Me.Panel12, Me.Panel13})
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.Button4, Me.Button5, Me.Button6, Me.Button7, Me.Button8, Me.Button9, Me.Button10, Me.Button11, Me.Button12, Me.Button13, Me.Button14, Me.Button15, Me.Button16})
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.Button17, Me.Button18, Me.Button19, Me.Button20})
        Me.Panel6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label7, Me.Label8, Me.TextBox15, Me.Label27, Me.Button24})
        Me.Panel7.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label28, Me.TextBox18, Me.Label31, Me.Button30})
        Me.Panel8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.Label25, Me.TextBox13, Me.Label26, Me.TextBox14, Me.Button22, Me.Button25, Me.Button26, Me.Button27, Me.Button28, Me.Button29})
        Me.Panel9.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label10, Me.Label22, Me.TextBox10, Me.Label23, Me.TextBox11, Me.Label24, Me.TextBox12})
        Me.Panel10.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.Label19, Me.TextBox7, Me.Label20, Me.TextBox8, Me.Label21, Me.TextBox9})
        Me.Panel11.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label12, Me.Label14, Me.TextBox2, Me.Label15, Me.TextBox3, Me.Label16, Me.TextBox4, Me.Button21})
        Me.Panel12.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label13, Me.Label17, Me.TextBox5, Me.Label18, Me.TextBox6, Me.Button23})
        Me.TabPage8.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel14})
        Me.Panel14.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button32})
        layoutGroups(New System.Windows.Forms.Panel() {Me.Panel1, Me.Panel2, Me.Panel4, Me.Panel5, Me.Panel6, Me.Panel7, Me.Panel8, Me.Panel9, Me.Panel10, Me.Panel11, Me.Panel12, Me.Panel14})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Name = "Document_Explorer"
        Me.Text = "Document Explorer"
        Me.ResumeLayout(False)
    End Sub

    ' Lays the controls of each group panel out left to right, wrapping at the panel's width.
    Private Shared Sub layoutGroups(panels As System.Windows.Forms.Panel())
        For Each p As System.Windows.Forms.Panel In panels
            Dim x As Integer = 4, y As Integer = 4, rowHeight As Integer = 0
            For Each c As System.Windows.Forms.Control In p.Controls
                If x + c.Width > p.Width AndAlso x > 4 Then x = 4 : y += rowHeight + 4 : rowHeight = 0
                c.Location = New System.Drawing.Point(x, y)
                x += c.Width + 4
                rowHeight = Math.Max(rowHeight, c.Height)
            Next
        Next
    End Sub

End Class
