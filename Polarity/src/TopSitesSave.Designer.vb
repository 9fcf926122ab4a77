<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TopSitesSave
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Timer1 As Timer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New Label()
        Me.Panel1 = New Panel()
        Me.Timer1 = New Timer(Me.components)
        Me.SuspendLayout()
        Me.Label1.AutoEllipsis = True
        Me.Label1.Dock = DockStyle.Top
        Me.Label1.Size = New Size(800, 24)
        Me.Panel1.Dock = DockStyle.Fill
        Me.Timer1.Interval = 500
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.ClientSize = New Size(800, 524)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "TopSitesSave"
        Me.Text = "Top Sites"
        Me.ResumeLayout(False)
    End Sub
End Class
