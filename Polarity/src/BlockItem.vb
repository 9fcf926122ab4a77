''' <summary>One row of the pBlock list: the host and address of a request and the rule that met it.</summary>
Public Class BlockItem
    Inherits Control

    ''' <summary>
    ''' Display fills this with the message followed by the address in parentheses; OnPaint does not
    ''' draw it.
    ''' </summary>
    Public BlockMessage As String
    Private item As PageDetail

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        Size = New Size(296, 40)
        Font = New Font("Segoe UI", 9.0!)
    End Sub

    ''' <summary>
    ''' Keeps the entry for painting, sets the host as the control's text and forces a redraw.
    ''' </summary>
    Public Sub Display(item As PageDetail)
        Me.item = item
        BlockMessage = item.Message & " (" & item.Url & ")"
        Text = item.Host
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(ColorTranslator.FromHtml(UserSettings.consoleHex1))
        ' Until Display has given an entry, only the background is painted.
        If item Is Nothing Then Exit Sub
        ' A 3-pixel strip at the left edge is red for a blocked request and green otherwise.
        e.Graphics.FillRectangle(If(item.Blocked, Brushes.Firebrick, Brushes.ForestGreen), 0, 0, 3, Height)
        ' A count appears only above 1, so host "a.com" with Count 3 reads "a.com (3)".
        Dim title As String = item.Host & If(item.Count > 1, " (" & item.Count & ")", "")
        TextRenderer.DrawText(e.Graphics, title, New Font(Font, FontStyle.Bold), New Rectangle(8, 2, Width - 12, 18), ColorTranslator.FromHtml(UserSettings.textForeColor), TextFormatFlags.EndEllipsis)
        TextRenderer.DrawText(e.Graphics, item.Message, Font, New Rectangle(8, 20, Width - 12, 18), Color.Gray, TextFormatFlags.EndEllipsis)
    End Sub
End Class
