<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CLI
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.TextBox2 = New TextBox()
        Me.SuspendLayout()
        Me.TextBox1.BackColor = Color.Black
        Me.TextBox1.ForeColor = Color.Silver
        Me.TextBox1.Font = New Font("Consolas", 9.0!)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = ScrollBars.Vertical
        Me.TextBox1.Dock = DockStyle.Fill
        Me.TextBox2.BackColor = Color.Black
        Me.TextBox2.ForeColor = Color.White
        Me.TextBox2.Font = New Font("Consolas", 9.0!)
        Me.TextBox2.Dock = DockStyle.Bottom
        Me.TextBox2.Name = "TextBox2"
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.ClientSize = New Size(600, 320)
        Me.Name = "CLI"
        Me.Text = "Polarity Console"
        Me.ResumeLayout(False)
    End Sub
End Class
