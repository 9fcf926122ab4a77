''' <summary>
''' One reading list entry of the menu panel: the title over the address; hovering highlights it
''' (TransitionColor), a click opens it in a new tab.
''' </summary>
Public Class Article
    Inherits Control

    ''' <summary>
    ''' Both are fixed at construction: Title is drawn bold on the first line, and Url is drawn
    ''' below it in grey and is the address a click opens.
    ''' </summary>
    Public ReadOnly Title As String, Url As String
    ''' <summary>
    ''' Only TransitionColor sets this flag, and OnPaint reads it to choose the darker background.
    ''' </summary>
    Private hovered As Boolean

    Public Sub New(title As String, url As String)
        Me.Title = title
        Me.Url = url
        ' OnPaint does all the drawing; double buffering keeps each hover repaint from flickering.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        Size = New Size(296, 46)
        Font = New Font("Segoe UI", 9.0!)
        Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Being public, this lets other code set the hover look too; the Invalidate makes OnPaint
    ''' redraw with the new flag.
    ''' </summary>
    Public Sub TransitionColor(b As Boolean)
        hovered = b
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        TransitionColor(True)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        TransitionColor(False)
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' The menu panel is closed first, then the address opens as a tab at index TabCount, after
        ' all the open tabs.
        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab(Url, True, MainApplication.TabContainer.TabCount)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim back As Color = ColorTranslator.FromHtml(UserSettings.consoleHex1)
        ' Hovering scales each channel to 93%, so a background of R=200 is drawn with R=186.
        e.Graphics.Clear(If(hovered, Color.FromArgb(back.R * 0.93, back.G * 0.93, back.B * 0.93), back))
        Dim fore As Color = ColorTranslator.FromHtml(UserSettings.textForeColor)
        ' The title sits in an 8-pixel margin on both sides; EndEllipsis cuts long text with an
        ' ellipsis rather than wrapping it.
        TextRenderer.DrawText(e.Graphics, Title, New Font(Font, FontStyle.Bold), New Rectangle(8, 4, Width - 16, 20), fore, TextFormatFlags.EndEllipsis)
        TextRenderer.DrawText(e.Graphics, Url, Font, New Rectangle(8, 24, Width - 16, 18), Color.Gray, TextFormatFlags.EndEllipsis)
    End Sub
End Class
