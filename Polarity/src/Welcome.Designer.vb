<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Welcome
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
        Me.Label1.Location = New Point(20, 20)
        Me.Label1.Size = New Size(420, 40)
        Me.Label1.Text = "Welcome to Polarity"
        Me.Label2.Font = New Font("Segoe UI", 9.0!)
        Me.Label2.Location = New Point(22, 70)
        Me.Label2.Size = New Size(420, 60)
        Me.Label2.Text = "Your preferences are kept in the Polarity_Config folder. You can change them at any time from the menu, under Settings."
        Me.Button1.Location = New Point(330, 140)
        Me.Button1.Size = New Size(110, 28)
        Me.Button1.Text = "Get started"
        Me.Button1.Name = "Button1"
        Me.AcceptButton = Me.Button1
        Me.Controls.AddRange(New Control() {Me.Label1, Me.Label2, Me.Button1})
        Me.ClientSize = New Size(460, 185)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "Welcome"
        Me.Text = "Welcome"
        Me.ResumeLayout(False)
    End Sub
End Class
