Imports System.IO

' The page's polarity.* objects called as a page calls them, through the renderer's
' InvokeBoundObject on the tab's browser.
<TestFixture>
Public Class KeyboardApiTests
    Inherits WindowWithTabs

    ''' <summary>
    ''' Calls polarity.&lt;api&gt;.&lt;method&gt; through tab 0's browser, the route page script
    ''' takes, and calls Pump() before returning the result.
    ''' </summary>
    Private Function PageCall(api As String, method As String, ParamArray args() As Object) As Object
        Dim result = Page(0).getGWBHook.InvokeBoundObject("polarity." & api, method, args)
        Pump()
        Return result
    End Function

    <Test>
    Public Sub TabKeysOpenSelectCloseAndRestoreTabs()
        ' The new tab opens the home page after a, b and c, and it is selected at index 3.
        PageCall("keyboardAPI", "addNewTab")
        Assert.AreEqual("a b c " & UserSettings.homePage, Tabs())
        Assert.AreEqual(3, bar.getSelectedIndex)
        ' Selection wraps: next from the last tab gives 0, and previous from 0 gives 3.
        PageCall("keyboardAPI", "selTabNext")
        Assert.AreEqual(0, bar.getSelectedIndex)
        PageCall("keyboardAPI", "selTabPrev")
        Assert.AreEqual(3, bar.getSelectedIndex)
        PageCall("keyboardAPI", "selTabPrev")
        Assert.AreEqual(2, bar.getSelectedIndex)
        PageCall("keyboardAPI", "selTabNext")
        Assert.AreEqual(3, bar.getSelectedIndex)
        ' selectTab counts from 1, so 2 selects index 1; 9 is past the four tabs and selects the
        ' last one.
        PageCall("keyboardAPI", "selectTab", 2)
        Assert.AreEqual(1, bar.getSelectedIndex)
        PageCall("keyboardAPI", "selectTab", 9)
        Assert.AreEqual(3, bar.getSelectedIndex)
        PageCall("keyboardAPI", "selectTab", 1)
        ' Closing a and then restoring it puts it at the end, not back at index 0.
        PageCall("keyboardAPI", "closeTab")
        Assert.AreEqual("b c " & UserSettings.homePage, Tabs())
        PageCall("keyboardAPI", "restoreMostRecentTab")
        Assert.AreEqual("b c " & UserSettings.homePage & " a", Tabs())
        Assert.AreEqual(0, main.recentlyClosedTabNum)
    End Sub

    ' A page's request to close its tab asks first; only OK closes it.
    <Test>
    Public Sub PageRequestToCloseTheTabIsConfirmed()
        Dim answer As DialogResult
        Dim timer As New Timer With {.Interval = 50}
        ' jsCloseTab waits in a modal box, so this handler runs from inside that box's loop and
        ' answers each open MessageBox with the current value of answer.
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.OfType(Of Polarity.MessageBox)().ToArray()
                                       box.DialogResult = answer
                                   Next
                               End Sub
        timer.Start()
        ' For Each reuses the captured answer. Cancel keeps the tabs, then OK closes tab a, so
        ' exactly one tab is closed in all.
        For Each answer In {DialogResult.Cancel, DialogResult.OK}
            PageCall("keyboardAPI", "jsCloseTab")
        Next
        timer.Dispose()
        Assert.AreEqual("b c", Tabs())
        Assert.AreEqual(1, main.recentlyClosedTabNum)
    End Sub

    <Test>
    Public Sub PageKeysOpenTheInternalPages()
        PageCall("keyboardAPI", "showDownloads")
        PageCall("keyboardAPI", "showBookmarks")
        PageCall("keyboardAPI", "showHistory")
        PageCall("keyboardAPI", "showSettings")
        ' Downloads, bookmarks and history each open right after the calling tab, so the last one
        ' opened comes first. Settings goes to the end and is selected at index 6.
        Assert.AreEqual("a polarity://history polarity://bookmarks polarity://downloads b c polarity://settings", Tabs())
        Assert.AreEqual(6, bar.getSelectedIndex)
        ' showInstance adds an eighth tab rather than selecting the settings tab already open.
        PageCall("windowAPI", "showInstance", "settings")
        Assert.AreEqual(8, bar.TabCount)
        Assert.IsInstanceOf(Of Settings)(bar.getSelectedTab.AssociatedInstance)
    End Sub

    <Test>
    Public Sub WindowKeysToggleFullScreenBookmarksBarZoomAndPause()
        PageCall("keyboardAPI", "toggleFullScreen")
        Assert.IsTrue(MainApplication.isFullScreenOn)
        PageCall("keyboardAPI", "toggleFullScreen")
        Assert.IsFalse(MainApplication.isFullScreenOn)
        ' The starting state comes from settings, so the check is against its negation, on tab 2's
        ' page as well; the second toggle restores it.
        Dim shown = UserSettings.showBookmarksBar
        PageCall("keyboardAPI", "toggleBookmarksBar")
        Assert.AreEqual(Not shown, UserSettings.showBookmarksBar)
        Assert.AreEqual(Not shown, Page(2).favoritesBar.Visible)
        PageCall("keyboardAPI", "toggleBookmarksBar")
        ' Two steps in and one step out leave 0.1, so each step is 0.1.
        PageCall("keyboardAPI", "zoomIn")
        PageCall("keyboardAPI", "zoomIn")
        PageCall("keyboardAPI", "zoomOut")
        Assert.AreEqual(0.1, Page(0).getGWBHook.ZoomLevel, 0.0001)
        PageCall("keyboardAPI", "resetZoom")
        Assert.AreEqual(0, Page(0).getGWBHook.ZoomLevel)
        ' The file behind page a is rewritten first, so the new text can only come from the
        ' reload.
        File.WriteAllText(Path.Combine(dir, "a.html"), "<html><title>Page A</title>changed</html>")
        PageCall("keyboardAPI", "refreshPage")
        Assert.AreEqual("changed", Page(0).getGWBHook.PageText)
        PageCall("keyboardAPI", "pause")
        Assert.IsTrue(Page(0).CancelNavOnce)
    End Sub

    ' Closing a tab refreshes the open control center.
    <Test>
    Public Sub ControlCenterListsTheOpenTabs()
        main.ControlCenter = New ControlCenter
        PageCall("keyboardAPI", "showControlCenter")
        Assert.AreEqual(3, main.ControlCenter.ListView1.Items.Count)
        ' Rows for a and c remain, read from each row's second column.
        bar.RemoveTab(1)
        Pump()
        Assert.AreEqual({Url("a"), Url("c")}, main.ControlCenter.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
        main.ControlCenter.Dispose()
    End Sub

    <Test>
    Public Sub FavAndHistObjectsAddABookmarkAndReadTheHistory()
        ' The API calls run with allowAPI at "allow", and the last line puts back "ask".
        UserSettings.allowAPI = "allow"
        PageCall("favAPI", "add", "Page B", Url("b"))
        StringAssert.Contains(Url("b") & "|", PageCall("favAPI", "getAll"))
        StringAssert.Contains("Page B|", File.ReadAllText(Path.Combine(dir, "favorites.ini")))
        ' The entry is added and saved through PLHistory directly, before histAPI.getAll is
        ' called.
        PLHistory.AddHistoryItem(New PolarityAppletItem(Url("c"), "Page C", PLHistory.ReturnTimeString))
        PLHistory.SaveHistoryToFiles()
        StringAssert.Contains(Url("c") & "|", PageCall("histAPI", "getAll"))
        UserSettings.allowAPI = "ask"
    End Sub
End Class
