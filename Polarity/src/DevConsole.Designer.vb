<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DevConsole
    Inherits System.Windows.Forms.Form

    Friend WithEvents RichTextBox1 As RichTextBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New RichTextBox()
        Me.SuspendLayout()
        Me.RichTextBox1.BackColor = Color.Black
        Me.RichTextBox1.ForeColor = Color.White
        Me.RichTextBox1.Dock = DockStyle.Fill
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Font = New Font("Consolas", 9.0!)
        Me.Controls.Add(Me.RichTextBox1)
        Me.ClientSize = New Size(640, 360)
        Me.Name = "DevConsole"
        Me.Text = "Polarity Developer Console"
        Me.ResumeLayout(False)
    End Sub
End Class
