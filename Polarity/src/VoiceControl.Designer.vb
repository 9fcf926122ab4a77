<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VoiceControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.SuspendLayout()
        Me.Label1.Font = New Font("Segoe UI", 11.0!)
        Me.Label1.Location = New Point(12, 10)
        Me.Label1.Size = New Size(300, 24)
        Me.Label1.Text = "Polarity is reading aloud..."
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New Font("Segoe UI", 9.0!)
        Me.Label2.Location = New Point(12, 38)
        Me.Label2.Size = New Size(300, 36)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.Label2})
        Me.ClientSize = New Size(324, 84)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.Manual
        Me.TopMost = True
        Me.Name = "VoiceControl"
        Me.Text = "Voice"
        Me.ResumeLayout(False)
    End Sub
End Class
