Imports System.IO
Imports System.Reflection

' The main window (the program's own default instance, as the page objects and Functions
' reach it) with browser tabs on pages a.html, b.html, c.html in a temporary config folder.
Public MustInherit Class WindowWithTabs
    Inherits WindowFixture
    ''' <summary>
    ''' The window's TabContainer, set in OpenTabs before each test.
    ''' </summary>
    Protected bar As TabBar

    ''' <summary>
    ''' The default instance is used so that the tests and the program's own code reach the same
    ''' window. Reading Handle creates the window's handle before any tab is added, and clearing
    ''' messagePanels starts the notices from none.
    ''' </summary>
    Protected Overrides Function NewWindow() As MainApplication
        MainApplication.messagePanels = Nothing
        Dim m = Global.Polarity.My.MyProject.Forms.MainApplication
        m.Handle.ToInt32()
        Return m
    End Function
    <SetUp>
    Public Sub OpenTabs()
        bar = main.TabContainer
        ' Each page is inserted at index 0 and selected: c, then b, then a. The bar ends as "a b
        ' c" with a selected at index 0.
        For Each n In {"c", "b", "a"}
            bar.AddTab(Url(n), True, 0)
        Next
        Pump()
    End Sub

    ' What each tab shows: the page's address, or polarity://name for an internal page
    Protected Function Tabs() As String
        Return String.Join(" ", bar.TabCollection.Select(Function(t) If(t.TpName = "BrowserApplication", CType(t.AssociatedInstance, BrowserApplication).getGWBHook.Address.Replace(New Uri(dir).AbsoluteUri & "/", "").Replace(".html", ""), "polarity://" & t.TpName.ToLower)))
    End Function
End Class

<TestFixture>
Public Class TabMenuTests
    Inherits WindowWithTabs

    Private Function Menu(i As Integer) As ContextMenu
        ' The private buildTabContextMenu is called for tab i, as a right-click would call it.
        ' Calling it again after each change means the items' Enabled states and texts are read
        ' from the current tabs.
        Return CType(GetType(MainApplication).GetMethod("buildTabContextMenu", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {bar.TabCollection(i)}), ContextMenu)
    End Function
    Private Function Item(i As Integer, text As String) As MenuItem
        ' First throws when no item has that text, so a renamed item fails the test there.
        Return Menu(i).MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = text)
    End Function
    Private Sub Click(i As Integer, text As String)
        ' Pump lets the tabs and pages settle after the click, before the next check.
        Item(i, text).PerformClick()
        Pump()
    End Sub


    <Test>
    Public Sub NewTabItemsAppendTabsWithoutSelectingThem()
        ' Tab 1's menu appends the three tabs at indices 3 to 5, and the selection stays on tab 0.
        Click(1, "New tab")
        Click(1, "New homepage tab")
        Click(1, "New source code tab")
        Assert.AreEqual(6, bar.TabCount)
        StringAssert.EndsWith("new_tab.html", Page(3).getGWBHook.Address)
        Assert.AreEqual(UserSettings.homePage, Page(4).getGWBHook.Address)
        Assert.AreEqual("view-source:about:blank", Page(5).getGWBHook.Address)
        Assert.AreEqual(0, bar.getSelectedIndex)
    End Sub

    ' m_Resource serves the other language the settings offer (es-ES, as the start sets the UI
    ' culture); a language without its resources falls back to English at once.
    <Test>
    Public Sub SpanishMenuFromItsResourcesAndAnotherLanguageFallsBackToEnglish()
        ' The test thread's UI culture is saved here and restored in Finally for the later tests.
        Dim ui = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            UserSettings.language = "es-ES"
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("es-ES")
            Assert.AreEqual("Nueva pestaña", Menu(0).MenuItems(0).Text)
            ' The setting falls back to "en-US" as well as the menu (see the assertion below).
            UserSettings.language = "de-DE"
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("de-DE")
            Assert.AreEqual("New tab", Menu(0).MenuItems(0).Text)
            Assert.AreEqual("en-US", UserSettings.language)
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = ui
            UserSettings.language = "en-US"
        End Try
    End Sub

    <Test>
    Public Sub DuplicateAndTridentOpenRightAfterTheClickedTab()
        ' The copy of tab 0 goes to index 1, and tab 0 stays selected.
        Click(0, "Duplicate this tab")
        Assert.AreEqual("a a b c", Tabs())
        Assert.AreEqual(0, bar.getSelectedIndex)
        ' The Trident tab goes to index 3, right after the clicked tab 2, and is selected.
        Click(2, "Open New Trident Tab")
        Assert.AreEqual("a a b polarity://trident c", Tabs())
        Assert.AreEqual(3, bar.getSelectedIndex)
    End Sub

    ' Pinning swaps the tab with the first unpinned one; unpinning swaps it with the last pinned one.
    <Test>
    Public Sub PinMovesTheTabLeftOfTheUnpinnedTabsAndUnpinMovesItBack()
        ' "a b c": tab 2 (c) swaps with the first unpinned tab, index 0, giving "c b a".
        Click(2, "Pin this tab")
        Assert.AreEqual("c b a", Tabs())
        ' Tab 1 is already the first unpinned tab, so it is pinned in place.
        Click(1, "Pin this tab")
        Assert.AreEqual("c b a", Tabs())
        Assert.IsTrue(bar.TabCollection(0).Pinned AndAlso bar.TabCollection(1).Pinned)
        ' Tab 0 (c) swaps with the last pinned tab, index 1 (b), giving "b c a".
        Click(0, "Unpin this tab")
        Assert.AreEqual("b c a", Tabs())
        Assert.IsFalse(bar.TabCollection(1).Pinned)
        ' Item 11 is the pin item, and its text follows the tab's state.
        Assert.AreEqual("Pin this tab", Menu(1).MenuItems(11).Text)
    End Sub

    <Test>
    Public Sub RefreshBookmarkAndNewWindowServeBrowserTabsOnly()
        ' The file is changed on disk, so only a reload can show "changed".
        File.WriteAllText(Path.Combine(dir, "b.html"), "<html><title>Page B</title>changed</html>")
        Click(1, "Refresh this tab")
        Assert.AreEqual("changed", Page(1).getGWBHook.PageText)
        Click(1, "Bookmark this tab")
        ' Any '|' at either end of the file is trimmed, then one is added back, so the assertion
        ' holds only when the file's text between the separators is the title "Page B".
        Assert.AreEqual("Page B|", File.ReadAllText(Path.Combine(dir, "favorites.ini")).Trim("|"c) & "|")
        StringAssert.Contains(Url("b"), File.ReadAllText(Path.Combine(dir, "favURLs.ini")))
        Click(1, "Open tab in new window")
        ' Last gives the newest popup.
        Dim popup = Application.OpenForms.OfType(Of Popup).Last()
        Assert.AreEqual(Url("b"), popup.WebControl.Address)
        popup.Dispose()
        ' With the page marked as loading, Stop becomes available.
        Page(2).IsButtonInRefreshMode = False
        Assert.IsTrue(Item(2, "Stop this tab").Enabled)
        ' A settings tab at index 3 has no browser, so the browser-only items are disabled.
        bar.AddTab("polarity://settings", False, 3)
        For Each label In {"Open tab in new window", "Refresh this tab", "Bookmark this tab"}
            Assert.IsFalse(Item(3, label).Enabled, label)
        Next
    End Sub

    <Test>
    Public Sub PauseBackgroundTabsStopsTheOtherBrowserTabs()
        ' The tabs are a b c settings, with tab 1 selected. Pausing from tab 3's menu pauses
        ' browser tabs 0 and 2, but not the selected tab or the settings tab.
        bar.AddTab("polarity://settings", False, 3)
        bar.SelectTab(1)
        Click(3, "Pause Background Tabs")
        Assert.AreEqual({True, False, True, False}, bar.TabCollection.Select(Function(t) t.IsPaused).ToArray())
        Assert.IsTrue(Page(0).CancelNavOnce)
    End Sub

    ' Close and Close all but this need a second tab; Left is off on the first tab, Right on the last.
    <Test>
    Public Sub CloseItemsAndTheirEdges()
        ' The order is Close, Close all but this, Left, Right. Tab 0 has nothing to its left, and
        ' tab 2 nothing to its right.
        Assert.AreEqual({True, True, False, True}, States(0))
        Assert.AreEqual({True, True, True, False}, States(2))
        ' Closing tab 1 (b) leaves "a c". Closing all but tab 1 (c) leaves "c", on which every
        ' item is off.
        Click(1, "Close this tab")
        Assert.AreEqual("a c", Tabs())
        Click(1, "Close all tabs but this")
        Assert.AreEqual("c", Tabs())
        Assert.AreEqual({False, False, False, False}, States(0))
    End Sub
    Private Function States(i As Integer) As Boolean()
        Return {"Close this tab", "Close all tabs but this", "Close all tabs to the left", "Close all tabs to the right"}.Select(Function(t) Item(i, t).Enabled).ToArray()
    End Function

    <Test>
    Public Sub CloseToTheLeftAndToTheRightKeepTheClickedTab()
        ' The tabs are "a b c a b" with c, at index 2, selected.
        bar.AddTab(Url("a"), False, 3)
        bar.AddTab(Url("b"), False, 4)
        bar.SelectTab(2)
        Dim kept = bar.TabCollection(2)
        ' The two tabs left of c go, so c moves to index 0. Closing right of index 1 (a) then
        ' leaves "c a" with c still selected.
        Click(2, "Close all tabs to the left")
        Assert.AreEqual("c a b", Tabs())
        Click(1, "Close all tabs to the right")
        Assert.AreEqual("c a", Tabs())
        Assert.AreSame(kept, bar.getSelectedTab)
        ' On the last tab and on the first tab these items do nothing.
        Click(1, "Close all tabs to the right")
        Click(0, "Close all tabs to the left")
        Assert.AreEqual("c a", Tabs())
    End Sub

    ' The clicked tab stays, whichever tab is selected; internal pages are not compared.
    <Test>
    Public Sub CloseIdenticalTabsKeepsTheClickedOne()
        ' The tabs are "a b c a settings a", with the last a selected. The clicked tab is the a at
        ' index 3.
        bar.AddTab(Url("a"), False, 3)
        bar.AddTab("polarity://settings", False, 4)
        bar.AddTab(Url("a"), True, 5)
        Dim clicked = bar.TabCollection(3)
        ' The a tabs at 0 and 5 close, including the selected one. The clicked a then moves from
        ' index 3 to index 2.
        Click(3, "Close all identical tabs")
        Assert.AreEqual("b c a polarity://settings", Tabs())
        Assert.AreSame(clicked, bar.TabCollection(2))
        ' Tab 3 is now the settings tab; internal pages are not compared, so nothing closes.
        Click(3, "Close all identical tabs")
        Assert.AreEqual(4, bar.TabCount)
    End Sub

    <Test>
    Public Sub RecentlyClosedItemsWaitForAClosedTabThenRestoreTheLatestAndClear()
        ' No tab has been closed yet, so all three items are off.
        For Each label In {"Clear recently closed tabs", "Restore the most recently closed tab", "Recently closed tabs"}
            Assert.IsFalse(Item(0, label).Enabled, label)
        Next
        ' Closing b and then a lists them in that order, oldest first. Restore brings back a, the
        ' latest, at the end of the bar, and one entry (b) is left.
        Click(1, "Close this tab")
        Click(0, "Close this tab")
        Assert.AreEqual({Url("b"), Url("a")}, Item(0, "Recently closed tabs").MenuItems.Cast(Of MenuItem).Select(Function(m) m.Tag).ToArray())
        Click(0, "Restore the most recently closed tab")
        Assert.AreEqual("c a", Tabs())
        Assert.AreEqual(1, main.recentlyClosedTabNum)
        ' Clearing empties the list and turns Restore off.
        Click(0, "Clear recently closed tabs")
        Assert.AreEqual(0, main.recentlyClosedTabNum)
        Assert.IsFalse(Item(0, "Restore the most recently closed tab").Enabled)
    End Sub

    ' Restoring entry 1 of 4 moves the later entries down one place and shortens the list.
    <Test>
    Public Sub RestoringAnEntryCompactsTheRecentlyClosedList()
        ' The tabs are "a b c a b". Closing tab 0 four times closes a, b, c and a, listed in that
        ' order, and leaves "b".
        bar.AddTab(Url("a"), False, 3)
        bar.AddTab(Url("b"), False, 4)
        For i = 1 To 4
            Click(0, "Close this tab")
        Next
        Assert.AreEqual("b", Tabs())
        ' Entry 1 is b. Restoring it gives "b b" and leaves the list a, c, a.
        Item(0, "Recently closed tabs").MenuItems(1).PerformClick()
        Assert.AreEqual("b b", Tabs())
        Assert.AreEqual({Url("a"), Url("c"), Url("a")}, main.recentlyClosedMenuItems.Select(Function(m) m.Tag).ToArray())
        Assert.AreEqual(3, main.recentlyClosedTabNum)
        ' Entry 2, the last a, is restored and leaves a, c.
        Item(0, "Recently closed tabs").MenuItems(2).PerformClick()
        Assert.AreEqual({Url("a"), Url("c")}, main.recentlyClosedMenuItems.Select(Function(m) m.Tag).ToArray())
    End Sub
End Class
