<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ControlCenter
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As ListView
    Friend WithEvents Button1 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListView1 = New ListView()
        Me.Button1 = New Button()
        Me.SuspendLayout()
        Me.ListView1.View = View.Details
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Columns.Add("Tab", 200)
        Me.ListView1.Columns.Add("Address", 280)
        Me.ListView1.Location = New Point(12, 12)
        Me.ListView1.Size = New Size(500, 300)
        Me.ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Button1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.Button1.Location = New Point(412, 320)
        Me.Button1.Size = New Size(100, 26)
        Me.Button1.Text = "Close tab"
        Me.Button1.Name = "Button1"
        Me.Controls.AddRange(New Control() {Me.ListView1, Me.Button1})
        Me.ClientSize = New Size(524, 356)
        Me.Name = "ControlCenter"
        Me.Text = "Control Center"
        Me.ResumeLayout(False)
    End Sub
End Class
