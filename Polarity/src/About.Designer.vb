<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.Label2 = New Label()
        Me.Button1 = New Button()
        Me.SuspendLayout()
        Me.Label1.Font = New Font("Segoe UI", 18.0!)
        Me.Label1.Location = New Point(16, 16)
        Me.Label1.Size = New Size(360, 40)
        Me.Label1.Text = "Polarity"
        Me.Label2.Font = New Font("Segoe UI", 9.0!)
        Me.Label2.Location = New Point(18, 62)
        Me.Label2.Size = New Size(360, 60)
        Me.Button1.Location = New Point(296, 128)
        Me.Button1.Size = New Size(80, 26)
        Me.Button1.Text = "OK"
        Me.Button1.Name = "Button1"
        Me.AcceptButton = Me.Button1
        Me.Controls.AddRange(New Control() {Me.Label1, Me.Label2, Me.Button1})
        Me.ClientSize = New Size(392, 166)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "About"
        Me.Text = "About Polarity"
        Me.ResumeLayout(False)
    End Sub
End Class
