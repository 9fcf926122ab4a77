''' <summary>
''' One tab of the TabBar. Its page (a BrowserApplication or an internal page control) is
''' AssociatedInstance; TpName is the page's class name. BrowserApplication calls it its
''' associatedTab.
''' </summary>
Public Class Tab
    Inherits Control

    ''' <summary>
    ''' Index is the tab's place in TabBar.TabCollection. TabBar.reIndex rewrites it after every
    ''' insert, removal and swap. SelectTab, RemoveTab and the drag code all find tabs by it, so
    ''' only reIndex should set it.
    ''' </summary>
    Public Property Index As Integer
    Public Property TpName As String
    Public Property AssociatedInstance As Object
    Public Property Pinned As Boolean
    ''' <summary>
    ''' IsPinned reads and writes the same flag as Pinned. A pinned tab is laid out 40 pixels wide
    ''' and is painted without its title or close cross. A left click on the cross's place does not
    ''' close it.
    ''' </summary>
    Public Property IsPinned As Boolean
        Get
            Return Pinned
        End Get
        Set(value As Boolean)
            Pinned = value
        End Set
    End Property
    Private _icon As Image
    ''' <summary>
    ''' Setting TabIcon repaints the tab so the new picture shows at once.
    ''' </summary>
    Public Property TabIcon As Image
        Get
            Return _icon
        End Get
        Set(value As Image)
            _icon = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' IsPaused is set by PauseTab and cleared by TabBar.SelectTab when unPauseOnClick is on. While
    ''' it is set, the title is painted grey.
    ''' </summary>
    Public IsPaused As Boolean
    Public Hovered As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Transparent
        Font = New Font("Segoe UI", 9)
    End Sub

    ''' <summary>
    ''' Bar is Nothing until the tab has been added to a TabBar. Selected and RedrawShadow check for
    ''' that; SelectTab, RemoveTab and SwitchTabs do not, so they need a tab that is already on a
    ''' bar.
    ''' </summary>
    Private ReadOnly Property Bar As TabBar
        Get
            Return TryCast(Parent, TabBar)
        End Get
    End Property
    Public ReadOnly Property Selected As Boolean
        Get
            Return Bar IsNot Nothing AndAlso Bar.getSelectedTab Is Me
        End Get
    End Property
    ''' <summary>
    ''' The 12-pixel close cross ends 8 pixels from the right edge and is centred vertically. For a
    ''' 200 by 28 tab it is (180, 8, 12, 12). OnMouseClick tests the same rectangle that OnPaint
    ''' draws in.
    ''' </summary>
    Private ReadOnly Property CloseRect As Rectangle
        Get
            Return New Rectangle(Width - 20, (Height - 12) \ 2, 12, 12)
        End Get
    End Property

    Public Sub SelectTab()
        Bar.SelectTab(Index)
    End Sub
    Public Sub RemoveTab()
        Bar.RemoveTab(Index)
    End Sub
    Public Sub SwitchTabs(a As Tab, b As Tab)
        Bar.SwitchTabs(a, b)
    End Sub
    'Stops a background browser tab and cancels its next navigation, like the page's pause key
    Public Sub PauseTab()
        If TpName = "BrowserApplication" Then
            ' AssociatedInstance is typed Object, so these calls are late-bound and resolved on
            ' the BrowserApplication at run time. Pages of other types are left as they are.
            AssociatedInstance.getGWBHook.GetBrowser.StopLoad()
            AssociatedInstance.CancelNavOnce = True
            IsPaused = True
            Invalidate()
        End If
    End Sub
    Public Sub RedrawShadow()
        Invalidate()
        If Bar IsNot Nothing Then Bar.Invalidate()
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub
    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        Hovered = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        Hovered = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub
    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        ' A middle click closes any tab, pinned or not. A left click closes only an unpinned tab,
        ' and only inside the cross. Every other click goes on to the MouseClick handlers, such as
        ' MainApplication.TabMouseClick.
        If e.Button = MouseButtons.Middle OrElse (e.Button = MouseButtons.Left AndAlso Not Pinned AndAlso CloseRect.Contains(e.Location)) Then
            RemoveTab()
        Else
            MyBase.OnMouseClick(e)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim fore As Color = ColorTranslator.FromHtml(If(UserSettings.privateMode, "#FFFFFF", UserSettings.textForeColor))
        ' The theme's tab colours; in private mode (white text) the selected tab is dark and the others show the window.
        Dim colours As String() = If(UserSettings.privateMode, {"#737373", "#737373"}, If(Selected, {UserSettings.tabHex1, UserSettings.tabHex2}, {UserSettings.bgTabHex1, UserSettings.bgTabHex2}))
        ' In private mode an unselected tab paints no gradient, so its transparent back colour
        ' lets the bar behind it show.
        If Selected Or Not UserSettings.privateMode Then MainApplication.drawGradient(g, Me, ColorTranslator.FromHtml(colours(0)), ColorTranslator.FromHtml(colours(1)))
        If Selected Then
            MainApplication.drawElementBorder(g, Me, True, True, True, False)
        ElseIf Hovered Then
            ' The hover tint is the text colour at alpha 40 out of 255, laid over the background.
            Using b As New SolidBrush(Color.FromArgb(40, fore))
                g.FillRectangle(b, 0, 0, Width, Height)
            End Using
        End If
        ' The text starts after an 8-pixel margin, plus 20 more when there is an icon. It stops 24
        ' pixels short of the right edge to clear the cross, and Math.Max keeps its width from
        ' going negative. Example: a 200-wide tab with an icon gets x = 28 and a text width of
        ' 148.
        Dim x As Integer = 8
        If _icon IsNot Nothing Then
            g.DrawImage(_icon, x, (Height - 16) \ 2, 16, 16)
            x += 20
        End If
        If Not Pinned Then
            Dim textColor As Color = If(IsPaused, Color.Gray, fore)
            TextRenderer.DrawText(g, Text, Font, New Rectangle(x, 0, Math.Max(0, Width - x - 24), Height), textColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            Using p As New Pen(fore, 1)
                Dim r As Rectangle = CloseRect
                g.DrawLine(p, r.Left + 2, r.Top + 2, r.Right - 2, r.Bottom - 2)
                g.DrawLine(p, r.Right - 2, r.Top + 2, r.Left + 2, r.Bottom - 2)
            End Using
        End If
    End Sub
End Class
