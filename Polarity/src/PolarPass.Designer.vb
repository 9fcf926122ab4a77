<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PolarPass
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As ListView
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListView1 = New ListView()
        Me.TextBox1 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.TextBox3 = New TextBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Button3 = New Button()
        Me.Button4 = New Button()
        Me.SuspendLayout()
        Me.ListView1.View = View.Details
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Columns.Add("Site", 220)
        Me.ListView1.Columns.Add("User name", 180)
        Me.ListView1.Location = New Point(12, 12)
        Me.ListView1.Size = New Size(420, 220)
        Me.TextBox1.Location = New Point(12, 242)
        Me.TextBox1.Size = New Size(140, 23)
        Me.TextBox2.Location = New Point(158, 242)
        Me.TextBox2.Size = New Size(130, 23)
        Me.TextBox3.Location = New Point(294, 242)
        Me.TextBox3.Size = New Size(138, 23)
        Me.TextBox3.UseSystemPasswordChar = True
        Me.Button1.Location = New Point(12, 274)
        Me.Button1.Size = New Size(100, 26)
        Me.Button1.Text = "Add"
        Me.Button1.Name = "Button1"
        Me.Button2.Location = New Point(118, 274)
        Me.Button2.Size = New Size(100, 26)
        Me.Button2.Text = "Remove"
        Me.Button2.Name = "Button2"
        Me.Button3.Location = New Point(224, 274)
        Me.Button3.Size = New Size(100, 26)
        Me.Button3.Text = "Copy password"
        Me.Button3.Name = "Button3"
        Me.Button4.Location = New Point(330, 274)
        Me.Button4.Size = New Size(102, 26)
        Me.Button4.Text = "Master password"
        Me.Button4.Name = "Button4"
        Me.Controls.AddRange(New Control() {Me.ListView1, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.Button1, Me.Button2, Me.Button3, Me.Button4})
        Me.ClientSize = New Size(444, 312)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "PolarPass"
        Me.Text = "PolarPass"
        Me.ResumeLayout(False)
    End Sub
End Class
