''' <summary>
''' One suggestion under the omnibar (history, bookmark, alias or the search itself); a click opens
''' its address through the omnibar's rule.
''' </summary>
Public Class AutoCompleteItem
    Inherits Control

    Private ReadOnly url As String
    Private ReadOnly icon As Image
    ''' <summary>
    ''' The page whose omnibar this suggestion serves; OnClick writes into its text box and calls
    ''' its omnibarGo.
    ''' </summary>
    Private ReadOnly owner As BrowserApplication
    Private hovered As Boolean

    Public Sub New(title As String, url As String, icon As Image, owner As BrowserApplication)
        Me.url = url
        Me.icon = icon
        Me.owner = owner
        Text = title
        ' Items stack from the top at a fixed 28 pixels, which is the row height the omnibar's
        ' TextChanged uses to size the list.
        Dock = DockStyle.Top
        Height = 28
        Font = New Font("Segoe UI", 9)
        Cursor = Cursors.Hand
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        hovered = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        hovered = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub
    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' The omnibar shows the chosen address before omnibarGo hides the list and opens the
        ' address or runs the search.
        owner.WaterMarkTextBox1.Text = url
        owner.omnibarGo(url)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim fore As Color = ColorTranslator.FromHtml(UserSettings.textForeColor)
        ' A hovered row takes the border colour as its background; every other row takes
        ' consoleHex1.
        e.Graphics.Clear(If(hovered, ColorTranslator.FromHtml(UserSettings.borderInHex), ColorTranslator.FromHtml(UserSettings.consoleHex1)))
        ' The 16×16 icon is centred vertically: (28 - 16) \ 2 = 6 pixels from the top.
        If icon IsNot Nothing Then e.Graphics.DrawImage(icon, 6, (Height - 16) \ 2, 16, 16)
        ' The title fills the left half after the icon; at Width 420 it is drawn from x = 28 to
        ' 210. NoPrefix keeps "&" from being read as a mnemonic.
        TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(28, 0, Width \ 2 - 28, Height), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        ' The address goes in the right half only when it differs from the title, so a row whose
        ' title is its own address shows a single column.
        If url <> Text Then TextRenderer.DrawText(e.Graphics, url, Font, New Rectangle(Width \ 2, 0, Width \ 2 - 6, Height), Color.Gray, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
    End Sub
End Class
