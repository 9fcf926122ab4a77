<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RenameBookmark
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.TextBox1.Location = New Point(12, 12)
        Me.TextBox1.Size = New Size(300, 23)
        Me.Button1.Location = New Point(146, 44)
        Me.Button1.Size = New Size(80, 26)
        Me.Button1.Text = "Rename"
        Me.Button1.Name = "Button1"
        Me.Button2.Location = New Point(232, 44)
        Me.Button2.Size = New Size(80, 26)
        Me.Button2.Text = "Cancel"
        Me.Button2.Name = "Button2"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.Controls.AddRange(New Control() {Me.TextBox1, Me.Button1, Me.Button2})
        Me.ClientSize = New Size(324, 82)
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "RenameBookmark"
        Me.Text = "Rename bookmark"
        Me.ResumeLayout(False)
    End Sub
End Class
