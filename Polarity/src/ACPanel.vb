''' <summary>
''' The autocomplete list shown under BrowserApplication's omnibar; the suggestions go in PanelEx1.
''' </summary>
Public Class ACPanel
    Inherits UserControl

    Friend WithEvents PanelEx1 As PanelEx

    Public Sub New()
        PanelEx1 = New PanelEx With {.Dock = DockStyle.Fill}
        Padding = New Padding(1)
        Controls.Add(PanelEx1)
    End Sub

    Private Sub ACPanel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        MainApplication.drawElementBorder(e.Graphics, Me, True, True, True, True)
    End Sub
End Class
