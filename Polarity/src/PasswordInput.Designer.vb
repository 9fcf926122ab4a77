<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PasswordInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBox1 = New PictureBox()
        Me.Label1 = New Label()
        Me.TextBox1 = New TextBox()
        Me.CheckBox1 = New CheckBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.PictureBox1.Location = New Point(12, 12)
        Me.PictureBox1.Size = New Size(48, 48)
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.Label1.Font = New Font("Segoe UI", 11.0!)
        Me.Label1.Location = New Point(70, 12)
        Me.Label1.Size = New Size(280, 24)
        Me.TextBox1.Location = New Point(70, 42)
        Me.TextBox1.Size = New Size(280, 23)
        Me.TextBox1.UseSystemPasswordChar = True
        Me.CheckBox1.Location = New Point(70, 72)
        Me.CheckBox1.Size = New Size(280, 22)
        Me.CheckBox1.Text = "Use my system password"
        Me.Button1.DialogResult = DialogResult.OK
        Me.Button1.Location = New Point(184, 104)
        Me.Button1.Size = New Size(80, 26)
        Me.Button1.Text = "OK"
        Me.Button2.DialogResult = DialogResult.Cancel
        Me.Button2.Location = New Point(270, 104)
        Me.Button2.Size = New Size(80, 26)
        Me.Button2.Text = "Cancel"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.Controls.AddRange(New Control() {Me.PictureBox1, Me.Label1, Me.TextBox1, Me.CheckBox1, Me.Button1, Me.Button2})
        Me.ClientSize = New Size(364, 142)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "PasswordInput"
        Me.ResumeLayout(False)
    End Sub
End Class
