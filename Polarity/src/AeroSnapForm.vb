''' <summary>
''' The translucent preview shown where the window will snap while it is dragged to a screen
''' edge. While it shows (IsShowing), MainApplication keeps its focused colours.
''' </summary>
Public Class AeroSnapForm
    Inherits Form

    Public IsShowing As Boolean

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        TopMost = True
        Opacity = 0.35
        BackColor = SystemColors.Highlight
    End Sub

    Public Sub ShowAt(area As Rectangle)
        Bounds = area
        If Not Visible Then Show()
    End Sub

    Private Sub AeroSnapForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        IsShowing = Visible
    End Sub
End Class
