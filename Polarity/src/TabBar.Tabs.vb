Partial Public Class TabBar

    Public Property MainApplication As MainApplication
    ''' <summary>
    ''' The order of TabCollection is the on-screen order from left to right. After reIndex, each
    ''' tab's Index equals its place here.
    ''' </summary>
    Public TabCollection As New List(Of Tab)
    Public WithEvents NewTabButton As NewTabButtonControl
    ''' <summary>
    ''' selectedIndex is -1 while no tab is selected. AddTab, RemoveTab and SwitchTabs shift it so
    ''' that it keeps pointing at the same tab.
    ''' </summary>
    Private selectedIndex As Integer = -1
    'Holds the recently closed items so that each MenuItem.Index is its place in recentlyClosedMenuItems
    Private ReadOnly recentHolder As New ContextMenu
    ''' <summary>
    ''' dragTab is the tab pressed with the left button. windowDrag marks a press on the bar itself
    ''' rather than on a tab. dragging turns True once the move is real; MouseUp clears all three.
    ''' </summary>
    Private dragTab As Tab, dragging As Boolean, windowDrag As Boolean
    ''' <summary>
    ''' Both points are in screen coordinates. dragStart is the cursor at the press, and dragOrigin
    ''' is the tab's or window's location at that moment. Each move places the tab or window at
    ''' dragOrigin plus the cursor's offset from dragStart.
    ''' </summary>
    Private dragStart As Point, dragOrigin As Point

    Public Sub New(owner As MainApplication)
        MainApplication = owner
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Transparent
        NewTabButton = New NewTabButtonControl(Me)
        Controls.Add(NewTabButton)
    End Sub

    ' The bar behind the tabs in the theme's window colours; a picture theme or private mode shows the window through it.
    Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        MyBase.OnPaintBackground(e)
        If Not UserSettings.pictheme And Not UserSettings.privateMode Then Global.Polarity.MainApplication.drawGradient(e.Graphics, Me, ColorTranslator.FromHtml(UserSettings.windowHex1), ColorTranslator.FromHtml(UserSettings.windowHex2))
    End Sub

    Public ReadOnly Property TabCount As Integer
        Get
            Return TabCollection.Count
        End Get
    End Property
    Public Function getSelectedIndex() As Integer
        Return selectedIndex
    End Function
    Public Function getSelectedTab() As Tab
        ' Returns Nothing rather than throwing when nothing is selected or the index lies outside
        ' the list.
        If selectedIndex < 0 OrElse selectedIndex >= TabCount Then Return Nothing
        Return TabCollection(selectedIndex)
    End Function

    'polarity://X opens the page control whose class is X (TpName = class name); anything else a BrowserApplication
    Public Shared Function findPageType(url As String) As Type
        If Not url.StartsWith("polarity://", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Dim name As String = url.Substring(11).TrimEnd("/"c)
        ' The name is matched without regard to case. Only concrete controls in this assembly that
        ' are not Forms and have a parameterless constructor qualify, so Activator.CreateInstance
        ' in AddTab can build the match. With no match the result is Nothing and the address opens
        ' as a web page.
        Return Array.Find(GetType(TabBar).Assembly.GetTypes(), Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso GetType(Control).IsAssignableFrom(x) AndAlso Not GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor(Type.EmptyTypes) IsNot Nothing)
    End Function

    'Entries of savedTabs.ini come back here with their "pinned:" and "trident:" marks
    Public Sub AddTab(url As String, selectTab As Boolean, index As Integer)
        syncRecent()
        ' "pinned:" is 7 characters and "trident:" is 8. For example, "pinned:trident:X" gives a
        ' pinned tab of type Trident that navigates to X.
        Dim pin As Boolean = url.StartsWith("pinned:")
        If pin Then url = url.Substring(7)
        Dim tridentUrl As String = Nothing
        If url.StartsWith("trident:") Then
            tridentUrl = url.Substring(8)
            url = "polarity://trident"
        End If
        Dim t As New Tab With {.Pinned = pin}
        Dim page As Control
        Dim pageType As Type = findPageType(url)
        ' The tab limit counts against browser tabs only; internal pages always open. At the
        ' limit, openTabLimit is called and no tab is added.
        If pageType Is Nothing AndAlso UserSettings.maxTabs AndAlso TabCount >= UserSettings.maxTabsNum Then MainApplication.openTabLimit() : Exit Sub
        If pageType IsNot Nothing Then
            page = CType(Activator.CreateInstance(pageType), Control)
            t.TpName = pageType.Name
            t.Text = pageType.Name
            If tridentUrl IsNot Nothing Then DirectCast(page, Trident).ExBrowser1.Navigate(tridentUrl)
        Else
            Dim b As New BrowserApplication(url)
            b.MainApplication = MainApplication
            b.associatedTab = t
            page = b
            t.TpName = "BrowserApplication"
            t.Text = url
        End If
        t.AssociatedInstance = page
        ' The index is clamped to 0..TabCount: one that is too large appends the tab, and a
        ' negative one puts it first.
        index = Math.Max(0, Math.Min(index, TabCount))
        TabCollection.Insert(index, t)
        ' Inserting at or before the selected tab pushes that tab one place right. For example,
        ' with tab 2 selected, an insert at 1 makes selectedIndex 3.
        If selectedIndex >= index Then selectedIndex += 1
        Controls.Add(t)
        AddHandler t.MouseClick, AddressOf MainApplication.TabMouseClick
        AddHandler t.MouseDown, AddressOf TabBar_MouseDown
        AddHandler t.MouseMove, AddressOf TabBar_MouseMove
        AddHandler t.MouseUp, AddressOf TabBar_MouseUp
        page.Dock = DockStyle.Fill
        ' Pages start hidden; SelectTab makes only the selected page visible.
        page.Visible = False
        MainApplication.TabInstanceContainer.Controls.Add(page)
        reIndex()
        ' The first tab added is selected even when selectTab is False, because selectedIndex is
        ' still -1 at that point.
        If selectTab Or selectedIndex < 0 Then Me.SelectTab(index) Else calcSizesAndLocs(False, False)
        MainApplication.updateTabManager()
    End Sub

    Public Sub RemoveTab(index As Integer)
        If index < 0 OrElse index >= TabCount Then Exit Sub
        Dim t As Tab = TabCollection(index)
        Dim address As String = "polarity://" & t.TpName.ToLower
        If t.TpName = "BrowserApplication" Then address = CType(t.AssociatedInstance, BrowserApplication).getGWBHook.Address
        ' The menu item shows the tab's title, or the address when the title is empty. Tag keeps
        ' the address for RestoreClosedTab.
        Dim item As New MenuItem(If(String.IsNullOrEmpty(t.Text), address, t.Text)) With {.Tag = address}
        AddHandler item.Click, AddressOf MainApplication.RestoreClosedTab
        With MainApplication
            ' The array grows by one element on each close, and recentlyClosedTabNum is the index
            ' of the new last slot.
            ReDim Preserve .recentlyClosedMenuItems(.recentlyClosedTabNum)
            .recentlyClosedMenuItems(.recentlyClosedTabNum) = item
            .recentlyClosedTabNum += 1
        End With
        syncRecent()
        TabCollection.RemoveAt(index)
        Controls.Remove(t)
        Dim page As Control = CType(t.AssociatedInstance, Control)
        MainApplication.TabInstanceContainer.Controls.Remove(page)
        page.Dispose()
        ' When the bar has a handle, the tab's disposal is posted through BeginInvoke. It then
        ' runs after the current message, which may still be the tab's own click being handled.
        If IsHandleCreated Then BeginInvoke(New Action(AddressOf t.Dispose)) Else t.Dispose()
        reIndex()
        ' Closing the last tab closes the main window.
        If TabCount = 0 Then
            selectedIndex = -1
            MainApplication.Close()
            Exit Sub
        End If
        ' If the removed tab lay before the selected one, selectedIndex moves down one. If the
        ' selected tab itself was removed, the tab that moved into its place is selected, or the
        ' new last tab when it had been last; for example, removing selected tab 2 of 3 selects
        ' tab 1. If it lay after, only the layout changes.
        If index < selectedIndex Then
            selectedIndex -= 1
            calcSizesAndLocs(False, False)
        ElseIf index = selectedIndex Then
            selectedIndex = -1
            Me.SelectTab(Math.Min(index, TabCount - 1))
        Else
            calcSizesAndLocs(False, False)
        End If
        MainApplication.updateTabManager()
    End Sub

    ''' <summary>
    ''' Rebuilds recentHolder from MainApplication's array, so each MenuItem.Index equals its place
    ''' in that array.
    ''' </summary>
    Private Sub syncRecent()
        recentHolder.MenuItems.Clear()
        If MainApplication.recentlyClosedMenuItems IsNot Nothing Then recentHolder.MenuItems.AddRange(MainApplication.recentlyClosedMenuItems)
    End Sub

    Public Sub SelectTab(index As Integer)
        If index < 0 OrElse index >= TabCount Then Exit Sub
        selectedIndex = index
        For Each t As Tab In TabCollection
            ' Visibility is keyed on Index, so reIndex must have run before this loop.
            CType(t.AssociatedInstance, Control).Visible = (t.Index = index)
        Next
        Dim sel As Tab = TabCollection(index)
        ' When unPauseOnClick is set, selecting a paused tab resumes it: the one-time navigation
        ' cancel is lifted and the page is reloaded, through late-bound calls.
        If sel.IsPaused AndAlso UserSettings.unPauseOnClick Then
            sel.IsPaused = False
            sel.AssociatedInstance.CancelNavOnce = False
            sel.AssociatedInstance.getGWBHook.GetBrowser.Reload(False)
        End If
        CType(sel.AssociatedInstance, Control).BringToFront()
        MainApplication.Text = sel.Text
        calcSizesAndLocs(False, False)
        If sel.TpName = "BrowserApplication" Then CType(sel.AssociatedInstance, BrowserApplication).focusGWB()
        MainApplication.updateTabManager()
    End Sub

    'Exchanges the places of two tabs; the selection stays with the selected tab
    Public Sub SwitchTabs(a As Tab, b As Tab)
        If a Is b Then Exit Sub
        Dim sel As Tab = getSelectedTab()
        ' IndexOf returns -1 for a tab that is not in the list, so both tabs must belong to this
        ' bar.
        Dim ia As Integer = TabCollection.IndexOf(a), ib As Integer = TabCollection.IndexOf(b)
        TabCollection(ia) = b
        TabCollection(ib) = a
        reIndex()
        ' The selected tab's new Index restores the selection. For example, if tab 1 is selected
        ' and swapped with tab 2, selectedIndex becomes 2.
        If sel IsNot Nothing Then selectedIndex = sel.Index
        ' While a tab is being dragged, it is left out of the positioning so it stays under the
        ' cursor.
        calcSizesAndLocs(False, dragging, dragTab)
    End Sub

    Private Sub reIndex()
        For i As Integer = 0 To TabCount - 1
            TabCollection(i).Index = i
        Next
    End Sub

    'Lays the tabs out from the left: pinned tabs icon-wide, the others sharing the rest; a dragged tab keeps its place
    Public Sub calcSizesAndLocs(animate As Boolean, isDragging As Boolean, Optional dragged As Object = Nothing)
        ' Tabs are Height - 4 tall, at least 10, and stand on the bar's bottom edge.
        Dim pinnedW As Integer = 40, h As Integer = Math.Max(10, Height - 4)
        Dim pinnedCount As Integer = TabCollection.FindAll(Function(tb) tb.Pinned).Count
        Dim rest As Integer = TabCount - pinnedCount
        Dim w As Integer = 200
        ' Unpinned tabs share whatever width is left after the new tab button, 8 pixels and the
        ' pinned tabs, and each gets between 48 and 200 pixels. Example: in a bar 1000 wide with a
        ' 30-wide button, 2 pinned tabs and 5 others, (1000 - 30 - 8 - 80) \ 5 = 176.
        If rest > 0 Then w = Math.Max(48, Math.Min(200, (Width - NewTabButton.Width - 8 - pinnedCount * pinnedW) \ rest))
        Dim x As Integer = 0
        For Each t As Tab In TabCollection
            Dim tw As Integer = If(t.Pinned, pinnedW, w)
            ' The dragged tab gets only its size; its position stays where MouseMove put it.
            If Not (isDragging AndAlso t Is dragged) Then t.Bounds = New Rectangle(x, Height - h, tw, h) Else t.Size = New Size(tw, h)
            t.Invalidate()
            x += tw
        Next
        ' The new tab button follows the last tab with a 4-pixel gap and is centred on the tab
        ' height.
        NewTabButton.Location = New Point(x + 4, Height - h + (h - NewTabButton.Height) \ 2)
        Invalidate()
    End Sub

    ''' <summary>
    ''' Clears the hover shading on t and repaints it.
    ''' </summary>
    Public Sub colourThisTabNonSelected(t As Tab, e As EventArgs)
        t.Hovered = False
        t.Invalidate()
    End Sub

    'A press on a tab starts dragging it to a new place; anywhere else on the bar or window it moves the window
    Public Sub TabBar_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Control.MousePosition is in screen coordinates, so the offset stays correct while the
        ' tab or window moves under the cursor.
        dragStart = Control.MousePosition
        If TypeOf sender Is Tab Then
            dragTab = CType(sender, Tab)
            dragOrigin = dragTab.Location
        Else
            windowDrag = True
            dragOrigin = MainApplication.Location
        End If
    End Sub

    Public Sub TabBar_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Dim p As Point = Control.MousePosition
        If dragTab IsNot Nothing Then
            ' A tab drag starts only once the cursor has moved 6 or more pixels sideways, so an
            ' ordinary click does not move the tab.
            If Not dragging AndAlso Math.Abs(p.X - dragStart.X) < 6 Then Exit Sub
            dragging = True
            ' The dragged tab is kept inside the bar.
            dragTab.Left = Math.Max(0, Math.Min(Width - dragTab.Width, dragOrigin.X + p.X - dragStart.X))
            dragTab.BringToFront()
            Dim i As Integer = dragTab.Index
            ' A tab swaps with its left neighbour once its left edge passes that neighbour's
            ' middle, or with its right neighbour once its right edge passes that neighbour's
            ' middle. It only swaps with a neighbour that has the same pinned state, so dragging
            ' never mixes pinned and unpinned tabs.
            If i > 0 AndAlso TabCollection(i - 1).Pinned = dragTab.Pinned AndAlso dragTab.Left < TabCollection(i - 1).Left + TabCollection(i - 1).Width \ 2 Then
                SwitchTabs(dragTab, TabCollection(i - 1))
            ElseIf i < TabCount - 1 AndAlso TabCollection(i + 1).Pinned = dragTab.Pinned AndAlso dragTab.Right > TabCollection(i + 1).Left + TabCollection(i + 1).Width \ 2 Then
                SwitchTabs(dragTab, TabCollection(i + 1))
            End If
        ElseIf windowDrag AndAlso (p.X <> dragStart.X Or p.Y <> dragStart.Y) Then
            ' Dragging a maximised window restores it first. The window is re-anchored so the
            ' cursor sits half-way across it, 10 pixels below its top.
            If MainApplication.WindowState = FormWindowState.Maximized Then
                MainApplication.WindowState = FormWindowState.Normal
                dragOrigin = New Point(p.X - MainApplication.Width \ 2, p.Y - 10)
                dragStart = p
            End If
            MainApplication.Location = New Point(dragOrigin.X + p.X - dragStart.X, dragOrigin.Y + p.Y - dragStart.Y)
            dragging = True
            Dim target As Rectangle = snapBounds(p)
            ' ASF shows the snap target while the window is dragged, and hides when the cursor is
            ' not at a snapping edge.
            If target.IsEmpty Then MainApplication.ASF.Hide() Else MainApplication.ASF.ShowAt(target)
        End If
    End Sub

    'Where a window dropped at p snaps: the top edge gives the working area, the left or right edge that half
    Private Function snapBounds(p As Point) As Rectangle
        ' The edges are those of the screen under the cursor. refreshBounds runs before the
        ' rectangles are read, and the top edge is tested first, so a top corner gives the working
        ' area.
        Dim area As Rectangle = Screen.FromPoint(p).WorkingArea
        MainApplication.refreshBounds()
        If p.Y <= area.Top Then Return MainApplication.topRect
        If p.X <= area.Left Then Return MainApplication.leftRect
        If p.X >= area.Right - 1 Then Return MainApplication.rightRect
        Return Rectangle.Empty
    End Function

    Public Sub TabBar_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If windowDrag AndAlso dragging Then
            Dim target As Rectangle = snapBounds(Control.MousePosition)
            MainApplication.ASF.Hide()
            ' Dropping on the top target maximises the window, and the left or right target sets
            ' its bounds to that half. Anywhere else the window stays where it was dropped.
            If target = MainApplication.topRect Then
                MainApplication.WindowState = FormWindowState.Maximized
            ElseIf Not target.IsEmpty Then
                MainApplication.Bounds = target
            End If
        End If
        Dim wasDragging As Boolean = dragging
        dragTab = Nothing
        dragging = False
        windowDrag = False
        ' After a drag, the layout puts the dragged tab into its slot.
        If wasDragging Then calcSizesAndLocs(False, False)
    End Sub

    Private Sub TabBar_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        RecalculateLayout()
    End Sub

End Class
