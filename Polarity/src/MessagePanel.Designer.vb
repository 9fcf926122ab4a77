<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MessagePanel
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Timer1 As Timer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New PictureBox()
        Me.Label1 = New Label()
        Me.Button1 = New Button()
        Me.Button2 = New Button()
        Me.Timer1 = New Timer(Me.components)
        Me.SuspendLayout()
        Me.PictureBox1.Location = New Point(10, 22)
        Me.PictureBox1.Size = New Size(32, 32)
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.Label1.Location = New Point(50, 8)
        Me.Label1.Size = New Size(240, 62)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New Font("Segoe UI", 9.0!)
        Me.Button1.FlatStyle = FlatStyle.Flat
        Me.Button1.Location = New Point(296, 26)
        Me.Button1.Size = New Size(100, 24)
        Me.Button1.Name = "Button1"
        Me.Button2.FlatStyle = FlatStyle.Flat
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.Location = New Point(404, 4)
        Me.Button2.Size = New Size(22, 22)
        Me.Button2.Text = "x"
        Me.Button2.Name = "Button2"
        Me.Timer1.Interval = 15000
        Me.Controls.AddRange(New Control() {Me.PictureBox1, Me.Label1, Me.Button1, Me.Button2})
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.Name = "MessagePanel"
        Me.Size = New Size(430, 76)
        Me.ResumeLayout(False)
    End Sub
End Class
