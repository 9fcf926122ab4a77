<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PopUpEx
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.ListBox1 = New ListBox()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.SuspendLayout()
        Me.TextBox1.Location = New Point(12, 12)
        Me.TextBox1.Size = New Size(300, 23)
        Me.Button1.Location = New Point(320, 11)
        Me.Button1.Size = New Size(80, 25)
        Me.Button1.Text = "Allow"
        Me.Button1.Name = "Button1"
        Me.ListBox1.Location = New Point(12, 44)
        Me.ListBox1.Size = New Size(300, 160)
        Me.Button2.Location = New Point(320, 44)
        Me.Button2.Size = New Size(80, 25)
        Me.Button2.Text = "Remove"
        Me.Button2.Name = "Button2"
        Me.Controls.AddRange(New Control() {Me.TextBox1, Me.Button1, Me.ListBox1, Me.Button2})
        Me.ClientSize = New Size(412, 216)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "PopUpEx"
        Me.Text = "Pop-up Exceptions"
        Me.ResumeLayout(False)
    End Sub
End Class
