<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class downloadInstance
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    Friend WithEvents NameLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents CloseButton As Label

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.NameLabel = New Label()
        Me.StatusLabel = New Label()
        Me.ProgressBar1 = New ProgressBar()
        Me.CloseButton = New Label()
        Me.SuspendLayout()
        Me.NameLabel.AutoEllipsis = True
        Me.NameLabel.BackColor = Color.Transparent
        Me.NameLabel.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        Me.NameLabel.Location = New Point(4, 1)
        Me.NameLabel.Size = New Size(172, 15)
        Me.NameLabel.Name = "NameLabel"
        Me.StatusLabel.AutoEllipsis = True
        Me.StatusLabel.BackColor = Color.Transparent
        Me.StatusLabel.Font = New Font("Segoe UI", 7.5!)
        Me.StatusLabel.ForeColor = Color.DimGray
        Me.StatusLabel.Location = New Point(4, 15)
        Me.StatusLabel.Size = New Size(174, 13)
        Me.StatusLabel.Name = "StatusLabel"
        Me.ProgressBar1.Location = New Point(6, 28)
        Me.ProgressBar1.Size = New Size(188, 7)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.CloseButton.TextAlign = ContentAlignment.MiddleCenter
        Me.CloseButton.Location = New Point(179, 0)
        Me.CloseButton.Size = New Size(20, 20)
        Me.CloseButton.Text = "x"
        Me.CloseButton.Name = "CloseButton"
        Me.Controls.AddRange(New Control() {Me.CloseButton, Me.NameLabel, Me.StatusLabel, Me.ProgressBar1})
        Me.BackColor = Color.WhiteSmoke
        Me.Cursor = Cursors.Hand
        Me.Margin = New Padding(5, 2, 0, 0)
        Me.Name = "downloadInstance"
        Me.Size = New Size(200, 36)
        Me.ResumeLayout(False)
    End Sub
End Class
