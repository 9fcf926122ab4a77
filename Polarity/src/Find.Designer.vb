<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Find
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.CheckBox1 = New CheckBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Button3 = New Button()
        Me.SuspendLayout()
        Me.TextBox1.BorderStyle = BorderStyle.FixedSingle
        Me.TextBox1.Location = New Point(8, 7)
        Me.TextBox1.Size = New Size(180, 23)
        Me.CheckBox1.Location = New Point(194, 7)
        Me.CheckBox1.Size = New Size(56, 22)
        Me.CheckBox1.Text = "Aa"
        Me.Button1.FlatStyle = FlatStyle.Flat
        Me.Button1.Location = New Point(252, 6)
        Me.Button1.Size = New Size(26, 24)
        Me.Button1.Text = "<"
        Me.Button1.Name = "Button1"
        Me.Button2.FlatStyle = FlatStyle.Flat
        Me.Button2.Location = New Point(280, 6)
        Me.Button2.Size = New Size(26, 24)
        Me.Button2.Text = ">"
        Me.Button2.Name = "Button2"
        Me.Button3.FlatStyle = FlatStyle.Flat
        Me.Button3.Location = New Point(310, 6)
        Me.Button3.Size = New Size(26, 24)
        Me.Button3.Text = "x"
        Me.Button3.Name = "Button3"
        Me.Controls.AddRange(New Control() {Me.TextBox1, Me.CheckBox1, Me.Button1, Me.Button2, Me.Button3})
        Me.Name = "Find"
        Me.Size = New Size(344, 36)
        Me.ResumeLayout(False)
    End Sub
End Class
