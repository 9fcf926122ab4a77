Imports System.IO

' The main window's tab bar with BrowserApplication pages on the CefSharp stand-in.
<TestFixture>
Public Class MainWindowTests
    Inherits WindowFixture


    <Test>
    Public Sub AddTabOpensAddressesInBrowserPagesAndPolarityNamesAsTheirPageClass()
        ' AddTab's second argument selects the tab, and the third is its index.
        Dim bar = main.TabContainer
        bar.AddTab(Url("a"), True, 0)
        bar.AddTab("polarity://settings", True, 1)
        bar.AddTab("polarity://nosuchpage", False, 2)
        ' The pinned: prefix pins the tab and is dropped from the address the page loads.
        bar.AddTab("pinned:" & Url("b"), False, 3)
        Assert.AreEqual("BrowserApplication", bar.TabCollection(0).TpName)
        Assert.AreEqual("Settings", bar.TabCollection(1).TpName)
        Assert.IsInstanceOf(Of Settings)(bar.TabCollection(1).AssociatedInstance)
        Assert.AreSame(bar.TabCollection(1), bar.getSelectedTab)
        Assert.AreEqual("BrowserApplication", bar.TabCollection(2).TpName)
        Assert.IsTrue(bar.TabCollection(3).IsPinned)
        Assert.AreEqual(Url("b"), Page(3).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub OmnibarTellsAddressesFromSearchTerms()
        For Each a In {"example.org", "file:///tmp/x y", "C:\temp", "http://host/a b"}
            Assert.IsTrue(Functions.isAddress(a), a)
        Next
        ' Plain words, a single word and a dot followed by a space all count as search terms.
        For Each s In {"hello world", "polarity", "example. org"}
            Assert.IsFalse(Functions.isAddress(s), s)
        Next
    End Sub

    <Test>
    Public Sub TypedAddressLoadsThePageAndItsTitleGoesOnTheTabAndIntoHistory()
        main.TabContainer.AddTab(Url("a"), True, 0)
        Page(0).WaterMarkTextBox1.Text = Url("b")
        ' omnibarGo is handed the box's text, just as pressing go after typing would hand it.
        Page(0).omnibarGo(Page(0).WaterMarkTextBox1.Text)
        Assert.AreEqual(Url("b"), Page(0).getGWBHook.Address)
        Assert.AreEqual("Page B", main.TabContainer.TabCollection(0).Text)
        ' History is keyed by the page title, not by the address.
        Assert.IsTrue(PLHistory.HistoryCollection.ContainsKey("Page B"))
    End Sub

    <Test>
    Public Sub SearchTermGoesToTheChosenEngineAndIntoHistoryOutsidePrivateMode()
        main.TabContainer.AddTab(Url("a"), True, 0)
        UserSettings.srchEngine = "ddg"
        Page(0).omnibarGo("tab bar")
        Assert.AreEqual("https://duckduckgo.com/?q=tab%20bar", Page(0).getGWBHook.Address)
        Assert.IsTrue(PLHistory.HistoryCollection.ContainsKey("Search term: tab bar"))
        ' In private mode the search still runs but adds no history entry.
        UserSettings.privateMode = True
        Page(0).omnibarGo("secret words")
        Assert.IsFalse(PLHistory.HistoryCollection.ContainsKey("Search term: secret words"))
        UserSettings.srchEngine = "eco"
    End Sub

    <Test>
    Public Sub BackAndForwardButtonsWalkThePagesVisited()
        main.TabContainer.AddTab(Url("a"), True, 0)
        Page(0).Navigate(Url("a"))
        Page(0).Navigate(Url("b"))
        ' ExButton1 goes back and ExButton2 goes forward; once back on b, the button is in refresh
        ' mode.
        Click(Page(0).ExButton1)
        Assert.AreEqual(Url("a"), Page(0).getGWBHook.Address)
        Click(Page(0).ExButton2)
        Assert.AreEqual(Url("b"), Page(0).getGWBHook.Address)
        Assert.IsTrue(Page(0).IsButtonInRefreshMode)
    End Sub

    <Test>
    Public Sub TabsOpenSwitchMoveAndCloseKeepingTheClosedAddress()
        Dim bar = main.TabContainer
        bar.AddTab(Url("a"), True, 0)
        bar.AddTab(Url("b"), False, 1)
        bar.AddTab("polarity://settings", True, 2)
        Assert.AreEqual(2, bar.getSelectedIndex)
        bar.SelectTab(0)
        Dim a As Tab = bar.getSelectedTab, settings As Tab = bar.TabCollection(2)
        ' SwitchTabs swaps the two positions, putting settings at 0 and a at 2, and the selection
        ' stays on a.
        bar.SwitchTabs(settings, a)
        Assert.AreSame(settings, bar.TabCollection(0))
        Assert.AreEqual(2, a.Index)
        Assert.AreSame(a, bar.getSelectedTab)
        ' Index 1 now holds b. Closing it stores its address as the Tag of the first recently
        ' closed menu item.
        bar.RemoveTab(1)
        Assert.AreEqual(2, bar.TabCount)
        Assert.AreEqual(1, main.recentlyClosedTabNum)
        Assert.AreEqual(Url("b"), main.recentlyClosedMenuItems(0).Tag)
        Assert.AreSame(a, bar.getSelectedTab)
        ' Restoring reopens b at the end, index 2, and brings the closed count back to 0.
        main.RestoreMostRecentClosedTab(Nothing, EventArgs.Empty)
        Assert.AreEqual(0, main.recentlyClosedTabNum)
        Assert.AreEqual(Url("b"), Page(2).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub FileAddressOfAFolderListsItsFiles()
        main.TabContainer.AddTab(Url("a"), True, 0)
        Directory.CreateDirectory(Path.Combine(dir, "folder"))
        File.WriteAllText(Path.Combine(dir, "folder", "note.txt"), "n")
        Dim folder = New Uri(Path.Combine(dir, "folder")).AbsoluteUri
        Page(0).omnibarGo(folder)
        ' The listing reaches the page as a script, so the file name is looked for among the
        ' scripts the page ran.
        Assert.IsTrue(Page(0).getGWBHook.ExecutedScripts.Exists(Function(s) s.Contains("note.txt")))
        Assert.AreEqual(folder, main.TabContainer.TabCollection(0).Text)
    End Sub

    ' What a page's dialog hands back to the page
    Private Class PageAnswer
        Implements CefSharp.IJsDialogCallback
        ''' <summary>
        ''' Stays Nothing until Continue runs, so a test can tell "never answered" from an answer of
        ''' False.
        ''' </summary>
        Public Given As Boolean?
        ''' <summary>
        ''' Keeps only the success flag; userInput is ignored.
        ''' </summary>
        Public Sub [Continue](success As Boolean, Optional userInput As String = "") Implements CefSharp.IJsDialogCallback.Continue
            Given = success
        End Sub
    End Class

    ' A page's confirm is put to the user and the answer goes back to the page; a page asking
    ' before it is left is let go, so it does not wait for ever.
    <Test>
    Public Sub APagesDialogsGiveThePageItsAnswer()
        main.TabContainer.AddTab(Url("a"), True, 0)
        Dim handler = Page(0).getGWBHook.JsDialogHandler
        ' Checks every 50 ms for a visible modal form and cancels it, disposing itself first, so
        ' it answers one dialog only.
        Dim answering As New Timer With {.Interval = 50}
        AddHandler answering.Tick, Sub()
                                       Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                       If f Is Nothing Then Return
                                       answering.Dispose()
                                       f.DialogResult = DialogResult.Cancel
                                   End Sub
        answering.Start()
        Dim confirm As New PageAnswer, unload As New PageAnswer
        ' OnJSDialog returns True, telling CefSharp the handler took the dialog, and the user's
        ' cancel reaches the page as Continue(False).
        Assert.IsTrue(handler.OnJSDialog(Nothing, Url("a"), CefSharp.CefJsDialogType.Confirm, "Delete?", "", confirm, False))
        Assert.AreEqual(False, confirm.Given)
        ' The timer is gone by now, so this passes only if the unload request is settled with True
        ' without a modal dialog.
        Assert.IsTrue(handler.OnBeforeUnloadDialog(Nothing, "Leave?", False, unload))
        Assert.AreEqual(True, unload.Given)
    End Sub
End Class
