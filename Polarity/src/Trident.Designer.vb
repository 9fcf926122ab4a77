<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Trident
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ExBrowser1 As ExWebBrowser

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TextBox1 = New TextBox()
        Me.ExBrowser1 = New ExWebBrowser()
        Me.SuspendLayout()
        Me.TextBox1.Dock = DockStyle.Top
        Me.TextBox1.Font = New Font("Segoe UI", 10.0!)
        Me.ExBrowser1.Dock = DockStyle.Fill
        Me.ExBrowser1.ScriptErrorsSuppressed = True
        Me.Controls.Add(Me.ExBrowser1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "Trident"
        Me.Size = New Size(800, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
