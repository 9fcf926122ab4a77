' Renders tool strips in the system style but draws no border, since the border override does
' nothing.
Imports System.Windows.Forms

Public Class MySR
    Inherits ToolStripSystemRenderer
    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)

    End Sub
End Class
