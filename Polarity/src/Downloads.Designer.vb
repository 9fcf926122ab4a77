' The polarity://downloads page (TabBar opens it by its class name): every download of the
' downloads bar, one line each, scrolled by VScrollBar1 and the mouse wheel.
Partial Public Class Downloads
    Private components As System.ComponentModel.IContainer
    Friend WithEvents VScrollBar1 As VScrollBar
    Friend WithEvents ListPanel As Panel

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.VScrollBar1 = New VScrollBar()
        Me.ListPanel = New Panel()
        Me.SuspendLayout()
        Me.VScrollBar1.Dock = DockStyle.Right
        Me.VScrollBar1.LargeChange = 40
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.ListPanel.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ListPanel.Location = New Point(0, 0)
        Me.ListPanel.Size = New Size(623, 0)
        Me.ListPanel.Name = "ListPanel"
        Me.Controls.AddRange(New Control() {Me.ListPanel, Me.VScrollBar1})
        Me.BackColor = Color.White
        Me.Name = "Downloads"
        Me.Size = New Size(640, 400)
        AddHandler Me.MouseWheel, Sub(s, e) VScrollBar_MouseWheel(e)
        AddHandler Me.ListPanel.MouseWheel, Sub(s, e) VScrollBar_MouseWheel(e)
        Me.ResumeLayout(False)
    End Sub

    Private Sub Downloads_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim m As MainApplication = TryCast(FindForm(), MainApplication)
        If m Is Nothing Then Return
        Dim y As Integer = 10
        For Each d As downloadInstance In m.DownloadsPanel1.dlContainer.Controls
            Dim l As New Label With {.AutoSize = False, .AutoEllipsis = True, .Location = New Point(20, y), .Size = New Size(ListPanel.Width - 40, 40),
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right, .Font = New Font("Segoe UI", 9.0!),
                .Text = d.dlName & "   " & d.StatusLabel.Text & vbCrLf & d.dlURL & "  ->  " & d.filePath}
            ListPanel.Controls.Add(l)
            y += 46
        Next
        ListPanel.Height = y
        VScrollBar1.Maximum = Math.Max(0, y - Height + VScrollBar1.LargeChange)
    End Sub

    Private Sub VScrollBar1_ValueChanged(sender As Object, e As EventArgs) Handles VScrollBar1.ValueChanged
        ListPanel.Top = -VScrollBar1.Value
    End Sub
End Class
