<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SecurityInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.SuspendLayout()
        Me.Label1.Font = New Font("Segoe UI", 11.0!, FontStyle.Bold)
        Me.Label1.Location = New Point(12, 10)
        Me.Label1.Size = New Size(296, 24)
        Me.Label2.Font = New Font("Segoe UI", 9.0!)
        Me.Label2.Location = New Point(12, 38)
        Me.Label2.Size = New Size(296, 48)
        Me.Controls.AddRange(New Control() {Me.Label1, Me.Label2})
        Me.BackColor = Color.White
        Me.ClientSize = New Size(320, 96)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.Manual
        Me.Name = "SecurityInfo"
        Me.Text = "Site information"
        Me.ResumeLayout(False)
    End Sub
End Class
