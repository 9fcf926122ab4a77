<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CloseWind
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Button3 = New Button()
        Me.SuspendLayout()
        Me.Label1.Font = New Font("Segoe UI", 10.0!)
        Me.Label1.Location = New Point(16, 16)
        Me.Label1.Size = New Size(390, 44)
        Me.Label1.Text = "Do you want to save your open tabs for the next time you start Polarity?"
        Me.Button1.Location = New Point(16, 74)
        Me.Button1.Size = New Size(120, 28)
        Me.Button1.Text = "Save and close"
        Me.Button1.Name = "Button1"
        Me.Button2.Location = New Point(146, 74)
        Me.Button2.Size = New Size(120, 28)
        Me.Button2.Text = "Close"
        Me.Button2.Name = "Button2"
        Me.Button3.DialogResult = DialogResult.Cancel
        Me.Button3.Location = New Point(286, 74)
        Me.Button3.Size = New Size(120, 28)
        Me.Button3.Text = "Cancel"
        Me.Button3.Name = "Button3"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button3
        Me.Controls.AddRange(New Control() {Me.Label1, Me.Button1, Me.Button2, Me.Button3})
        Me.ClientSize = New Size(424, 118)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "CloseWind"
        Me.Text = "Close Polarity"
        Me.ResumeLayout(False)
    End Sub
End Class
