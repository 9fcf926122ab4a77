<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Extensions
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.ListBox1 = New ListBox()
        Me.ListBox2 = New ListBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.Label1.Location = New Point(12, 10)
        Me.Label1.Size = New Size(200, 20)
        Me.Label1.Text = "Apps"
        Me.ListBox1.Location = New Point(12, 32)
        Me.ListBox1.Size = New Size(300, 120)
        Me.Button1.Location = New Point(320, 32)
        Me.Button1.Size = New Size(80, 26)
        Me.Button1.Text = "Remove"
        Me.Button1.Name = "Button1"
        Me.Label2.Location = New Point(12, 160)
        Me.Label2.Size = New Size(200, 20)
        Me.Label2.Text = "Extensions (user scripts)"
        Me.ListBox2.Location = New Point(12, 182)
        Me.ListBox2.Size = New Size(300, 120)
        Me.Button2.Location = New Point(320, 182)
        Me.Button2.Size = New Size(80, 26)
        Me.Button2.Text = "Remove"
        Me.Button2.Name = "Button2"
        Me.Controls.AddRange(New Control() {Me.Label1, Me.ListBox1, Me.Button1, Me.Label2, Me.ListBox2, Me.Button2})
        Me.ClientSize = New Size(412, 314)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Extensions"
        Me.Text = "Apps and Extensions"
        Me.ResumeLayout(False)
    End Sub
End Class
