<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class History
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Label
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ToolTip1 As ToolTip

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New Label()
        Me.ExButton1 = New ExButton()
        Me.FlowLayoutPanel1 = New FlowLayoutPanel()
        Me.ListView1 = New ListView()
        Me.ToolTip1 = New ToolTip(Me.components)
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Font = New Font("Segoe UI Light", 18.0!)
        Me.Label1.Location = New Point(16, 12)
        Me.Label1.Text = "History"
        Me.Label1.Name = "Label1"
        Me.ExButton1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.ExButton1.Location = New Point(480, 16)
        Me.ExButton1.Size = New Size(144, 30)
        Me.ExButton1.Text = "Clear history"
        Me.ExButton1.Name = "ExButton1"
        Me.FlowLayoutPanel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.FlowLayoutPanel1.Location = New Point(20, 60)
        Me.FlowLayoutPanel1.Size = New Size(604, 44)
        Me.FlowLayoutPanel1.WrapContents = False
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ListView1.BorderStyle = BorderStyle.None
        Me.ListView1.Font = New Font("Segoe UI", 9.75!)
        Me.ListView1.FullRowSelect = True
        Me.ListView1.MultiSelect = False
        Me.ListView1.View = View.Details
        Me.ListView1.Columns.Add("Title", 240)
        Me.ListView1.Columns.Add("Address", 220)
        Me.ListView1.Columns.Add("Visited", 130)
        Me.ListView1.Location = New Point(20, 112)
        Me.ListView1.Size = New Size(604, 272)
        Me.ListView1.Name = "ListView1"
        Me.Controls.AddRange(New Control() {Me.Label1, Me.ExButton1, Me.FlowLayoutPanel1, Me.ListView1})
        Me.BackColor = Color.White
        Me.Name = "History"
        Me.Size = New Size(640, 400)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
