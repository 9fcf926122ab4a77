<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TopSites
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As ListView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListView1 = New ListView()
        Me.TextBox1 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.ListView1.View = View.Details
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.MultiSelect = False
        Me.ListView1.Columns.Add("", 30)
        Me.ListView1.Columns.Add("Name", 150)
        Me.ListView1.Columns.Add("Address", 260)
        Me.ListView1.Location = New Point(12, 12)
        Me.ListView1.Size = New Size(450, 190)
        Me.TextBox1.Location = New Point(12, 210)
        Me.TextBox1.Size = New Size(150, 23)
        Me.TextBox2.Location = New Point(168, 210)
        Me.TextBox2.Size = New Size(294, 23)
        Me.Button1.Location = New Point(276, 242)
        Me.Button1.Size = New Size(90, 26)
        Me.Button1.Text = "Set site"
        Me.Button1.Name = "Button1"
        Me.Button2.Location = New Point(372, 242)
        Me.Button2.Size = New Size(90, 26)
        Me.Button2.Text = "Remove"
        Me.Button2.Name = "Button2"
        Me.AcceptButton = Me.Button1
        Me.Controls.AddRange(New Control() {Me.ListView1, Me.TextBox1, Me.TextBox2, Me.Button1, Me.Button2})
        Me.ClientSize = New Size(474, 280)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "TopSites"
        Me.Text = "Top Sites"
        Me.ResumeLayout(False)
    End Sub
End Class
