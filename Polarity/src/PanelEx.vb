''' <summary>The settings page's panel: a Panel that is double-buffered and redrawn whole on resize, so the
''' pages scroll and resize without flicker.</summary>
Public Class PanelEx
    Inherits Panel

    Public Sub New()
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub
End Class
