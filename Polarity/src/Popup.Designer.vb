<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Popup
    Inherits System.Windows.Forms.Form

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SideMenu = New System.Windows.Forms.Panel()
        Me.SideStrip = New System.Windows.Forms.MenuStrip()
        Me.Menu_Float = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Hide = New System.Windows.Forms.ToolStripMenuItem()
        Me.SideMenu.SuspendLayout()
        Me.SideStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'SideMenu
        '
        Me.SideMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.SideMenu.Controls.Add(Me.SideStrip)
        Me.SideMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.SideMenu.Name = "SideMenu"
        Me.SideMenu.Size = New System.Drawing.Size(160, 600)
        '
        'SideStrip
        '
        Me.SideStrip.BackColor = System.Drawing.Color.Transparent
        Me.SideStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideStrip.ForeColor = System.Drawing.Color.White
        Me.SideStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Float, Me.Menu_Hide})
        Me.SideStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.SideStrip.Name = "SideStrip"
        '
        'Menu_Float
        '
        Me.Menu_Float.CheckOnClick = True
        Me.Menu_Float.Name = "Menu_Float"
        Me.Menu_Float.Text = "Float on Top"
        '
        'Menu_Hide
        '
        Me.Menu_Hide.Name = "Menu_Hide"
        Me.Menu_Hide.Text = "Hide Menu"
        '
        'Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 600)
        Me.Controls.Add(Me.SideMenu)
        Me.MainMenuStrip = Me.SideStrip
        Me.Name = "Popup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.SideStrip.ResumeLayout(False)
        Me.SideStrip.PerformLayout()
        Me.SideMenu.ResumeLayout(False)
        Me.SideMenu.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SideMenu As System.Windows.Forms.Panel
    Friend WithEvents SideStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_Float As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Hide As System.Windows.Forms.ToolStripMenuItem
End Class
