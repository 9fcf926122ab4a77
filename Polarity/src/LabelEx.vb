''' <summary>The settings page's label: a double-buffered Label that draws its text anti-aliased.</summary>
Public Class LabelEx
    Inherits Label

    Public Sub New()
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        MyBase.OnPaint(e)
    End Sub
End Class
