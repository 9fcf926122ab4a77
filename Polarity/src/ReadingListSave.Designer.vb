<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReadingListSave
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New Label()
        Me.TextBox1 = New TextBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New Point(12, 10)
        Me.Label1.Size = New Size(340, 20)
        Me.TextBox1.Location = New Point(12, 34)
        Me.TextBox1.Size = New Size(340, 23)
        Me.Button1.Location = New Point(186, 66)
        Me.Button1.Size = New Size(80, 26)
        Me.Button1.Text = "Save"
        Me.Button1.Name = "Button1"
        Me.Button2.Location = New Point(272, 66)
        Me.Button2.Size = New Size(80, 26)
        Me.Button2.Text = "Cancel"
        Me.Button2.Name = "Button2"
        Me.AcceptButton = Me.Button1
        Me.CancelButton = Me.Button2
        Me.Controls.AddRange(New Control() {Me.Label1, Me.TextBox1, Me.Button1, Me.Button2})
        Me.ClientSize = New Size(364, 104)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Name = "ReadingListSave"
        Me.Text = "Add to reading list"
        Me.ResumeLayout(False)
    End Sub
End Class
