<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DownloadsPanel
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    Public WithEvents dlContainer As FlowLayoutPanel
    Friend WithEvents CloseButton As Button

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dlContainer = New FlowLayoutPanel()
        Me.CloseButton = New Button()
        Me.SuspendLayout()
        Me.dlContainer.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.dlContainer.BackColor = Color.Transparent
        Me.dlContainer.FlowDirection = FlowDirection.LeftToRight
        Me.dlContainer.WrapContents = False
        Me.dlContainer.Location = New Point(0, 0)
        Me.dlContainer.Size = New Size(770, 60)
        Me.dlContainer.Name = "dlContainer"
        Me.CloseButton.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.CloseButton.FlatStyle = FlatStyle.Flat
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.BackColor = Color.Transparent
        Me.CloseButton.Location = New Point(774, 4)
        Me.CloseButton.Size = New Size(22, 22)
        Me.CloseButton.Text = "x"
        Me.CloseButton.Name = "CloseButton"
        Me.Controls.AddRange(New Control() {Me.dlContainer, Me.CloseButton})
        Me.Name = "DownloadsPanel"
        Me.Size = New Size(798, 60)
        Me.ResumeLayout(False)
    End Sub
End Class
