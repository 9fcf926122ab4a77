Imports System.IO
Imports System.Reflection

' Bookmarks (favourites bar and menu), history and its page, omnibar suggestions, the
' new tab and private mode pages, the top sites manager. The window is the program's default
' instance, as the bookmark classes reach it by its name.
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class BookmarksHistoryTests
    Inherits WindowFixture
    ''' <summary>
    ''' Home page as it was before the test; some tests change it through mnuSetHome or directly,
    ''' and RestoreSettings puts it back.
    ''' </summary>
    Private oldHome As String

    ''' <summary>
    ''' Each test starts with the bookmarks bar shown and the in-memory history emptied, and it uses
    ''' the default-instance window rather than a new one.
    ''' </summary>
    Protected Overrides Function NewWindow() As MainApplication
        oldHome = UserSettings.homePage
        UserSettings.showBookmarksBar = True
        PLHistory.HistoryCollection.Clear()
        Return Polarity.My.MyProject.Forms.MainApplication
    End Function

    ''' <summary>
    ''' Puts back the settings that some tests change: private mode is turned on by the new tab page
    ''' test, and allowAPI is set to "allow" by the empty-files test.
    ''' </summary>
    <TearDown>
    Public Sub RestoreSettings()
        UserSettings.privateMode = False
        UserSettings.homePage = oldHome
        UserSettings.allowAPI = "ask"
    End Sub
    ''' <summary>
    ''' Reads a whole file from the fixture's folder, which is where the favourites, history,
    ''' settings and generated pages are kept.
    ''' </summary>
    Private Function Ini(name As String) As String
        Return File.ReadAllText(Path.Combine(dir, name))
    End Function
    ''' <summary>
    ''' The two files pair up by position: both use pipe-delimited entries with a leading and
    ''' trailing pipe, so the nth URL goes with the nth name.
    ''' </summary>
    Private Sub WriteFavs(folder As String, urls As String, names As String)
        File.WriteAllText(Path.Combine(folder, "favURLs.ini"), urls)
        File.WriteAllText(Path.Combine(folder, "favorites.ini"), names)
    End Sub
    ' Opens a page at address and raises its Load, as showing the tab does
    Private Function OpenPage(address As String) As BrowserApplication
        ' Appending at TabCount adds the tab at the end and selects it, so the selected tab's
        ' instance is the new page.
        main.TabContainer.AddTab(address, True, main.TabContainer.TabCount)
        Dim p = CType(main.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication)
        p.Navigate(address)
        Raise(p, "OnLoad")
        Return p
    End Function
    Private Shared Sub Raise(c As Control, method As String)
        ' Calls the protected On... method that takes EventArgs, found through reflection, so the
        ' handlers run without a real event.
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
    End Sub
    Private Shared Function Bar(p As BrowserApplication) As List(Of String)
        ' Gives each bar control as "TypeName:Text", so the asserts check both the kind of item
        ' (plain or folder) and its label.
        Dim r As New List(Of String)
        For Each c As Control In p.favoritesBar.Controls
            r.Add(c.GetType().Name & ":" & c.Text)
        Next
        Return r
    End Function
    Private Shared Sub Menu(owner As Object, name As String)
        ' Reads a non-public property that holds a context-menu item and clicks it; the cast fails
        ' if the property is not a ToolStripMenuItem.
        CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(owner), ToolStripMenuItem).PerformClick()
    End Sub

    <Test>
    Public Sub BookmarkedPagesGoOnEveryBarAndTheMenuAndStayAfterARestart()
        ' Before any bookmark exists, the bar shows a single placeholder item with shortened text.
        Dim a = OpenPage(Url("a"))
        Assert.AreEqual({"FavoritesBarItem:Your bookmarks bar is emp..."}, Bar(a))
        ' Three ways of adding are used in turn: the window's BookmarkItem with a menu item tagged
        ' with the selected tab, the page's addBookmark, and the FavAPI script interface.
        main.BookmarkItem(New MenuItem() With {.Tag = main.TabContainer.getSelectedTab}, EventArgs.Empty)
        Dim b = OpenPage(Url("b"))
        b.addBookmark(False)
        ' Reading Handle makes the page create its window handle before the next bookmark is
        ' added.
        Dim h = b.Handle
        Call New FavAPI(b).add("Page C", "http://c.example/")
        Assert.AreEqual("|Page A|Page B|Page C|", Ini("favorites.ini"))
        Assert.AreEqual("|" & Url("a") & "|" & Url("b") & "|http://c.example/|", Ini("favURLs.ini"))
        Dim all = {"FavoritesBarItem:Page A", "FavoritesBarItem:Page B", "FavoritesBarItem:Page C"}
        ' Both pages show all three bookmarks, so adding on one page refreshes every open page's
        ' bar.
        Assert.AreEqual(all, Bar(a))
        Assert.AreEqual(all, Bar(b))
        Assert.AreEqual("Page B", main.favsMenu.Items(1).Text)
        ' Getting the default instance again after Dispose gives a new window, which must rebuild
        ' its bar and menu from the two files.
        main.Dispose()
        main = Polarity.My.MyProject.Forms.MainApplication
        Assert.AreEqual(all, Bar(OpenPage(Url("a"))))
        Assert.AreEqual(3, main.favsMenu.Items.Count)
    End Sub

    ' A folder entry is the address of a directory with its own two files; an empty entry is
    ' skipped on the bar and dropped when the files are rewritten, so places match again.
    <Test>
    Public Sub FavouritesFilesWithAFolderAndAnEmptyEntry()
        Dim work = Path.Combine(dir, "Work")
        Directory.CreateDirectory(work)
        WriteFavs(work, "|http://w1.example/|", "|W1|")
        ' The names file has an empty entry between A and Work at the same position as in the URLs
        ' file.
        WriteFavs(dir, "|" & Url("a") & "||" & work & "|" & Url("b") & "|", "|A||Work|B|")
        Dim p = OpenPage(Url("a"))
        ' The empty entry gets no control, so the bar shows three items and the folder is shown as
        ' a FolderBarItem.
        Assert.AreEqual({"FavoritesBarItem:A", "FolderBarItem:Work", "FavoritesBarItem:B"}, Bar(p))
        ' The folder's own menu and its entry in the window's menu both list W1, which comes from
        ' the folder's own two files.
        Assert.AreEqual("W1", CType(p.favoritesBar.Controls(1), FolderBarItem).siteMenu.Items(0).Text)
        Assert.AreEqual("W1", CType(main.favsMenu.Items(1), FolderToolStripItem).DropDownItems(0).Text)
        ' Rewriting drops the empty entry, so names and URLs line up again by position.
        p.reconstructData()
        Assert.AreEqual("|A|Work|B|", Ini("favorites.ini"))
        ' Removing B through its bar item's context menu also removes B's URL from the URLs file.
        Menu(p.favoritesBar.Controls(2), "mnuRemove")
        Assert.AreEqual("|" & Url("a") & "|" & work & "|", Ini("favURLs.ini"))
        Assert.AreEqual({"FavoritesBarItem:A", "FolderBarItem:Work"}, Bar(p))
        Dim h = p.favoritesBar.Handle
        ' Removing the only bookmark inside the folder deletes the folder directory and its entry
        ' in the parent files; DoEvents lets the queued bar refresh run.
        Menu(CType(main.favsMenu.Items(1), FolderToolStripItem).DropDownItems(0), "mnuRemove")
        Application.DoEvents()
        Assert.IsFalse(Directory.Exists(work))
        Assert.AreEqual("|A|", Ini("favorites.ini"))
        Assert.AreEqual({"FavoritesBarItem:A"}, Bar(p))
    End Sub

    ' Empty favourites, aliases and history files read as empty and leave file number 1 closed, so
    ' the settings are still saved afterwards.
    <Test>
    Public Sub EmptyFavouritesAndHistoryFilesLeaveNoFileOpen()
        ' All three files are empty. allowAPI is "allow" here, and TearDown resets it to "ask".
        WriteFavs(dir, "", "")
        File.WriteAllText(Path.Combine(dir, "aliases.ini"), "")
        UserSettings.allowAPI = "allow"
        Dim p = OpenPage(Url("a"))
        ' The history file is emptied after the page is open, so HistAPI reads an empty file.
        File.WriteAllText(Path.Combine(dir, "history.ini"), "")
        Assert.AreEqual("", New FavAPI(p).getAll())
        Assert.AreEqual("", New HistAPI(p).getAll())
        UserSettings.homePage = Url("b")
        ' Saving after those reads must still write preferences.ini with the new home page.
        UserSettings.Save()
        StringAssert.Contains("homePage=" & Url("b"), Ini("preferences.ini"))
    End Sub

    <Test>
    Public Sub AFavouritesMenuOpensCopiesSetsHomeRenamesAndRemoves()
        WriteFavs(dir, "|" & Url("a") & "|" & Url("b") & "|", "|A|B|")
        Dim p = OpenPage(Url("a"))
        Dim h = p.favoritesBar.Handle
        ' Controls(1) is B: Open navigates the current page, and the next two items open A in a
        ' new tab and in a Popup window.
        Menu(p.favoritesBar.Controls(1), "mnuOpen")
        Assert.AreEqual(Url("b"), p.getGWBHook.Address)
        Menu(p.favoritesBar.Controls(0), "mnuNewTab")
        Assert.AreEqual(2, main.TabContainer.TabCount)
        ' The new tab is the second in TabCollection, since the test started with one.
        Assert.AreEqual(Url("a"), CType(main.TabContainer.TabCollection(1).AssociatedInstance, BrowserApplication).getGWBHook.Address)
        Menu(p.favoritesBar.Controls(0), "mnuNewWindow")
        Dim w = Application.OpenForms.OfType(Of Popup).Last
        Assert.AreEqual(Url("a"), w.WebControl.Address)
        w.Close()
        Menu(p.favoritesBar.Controls(1), "mnuCopy")
        Assert.AreEqual(Url("b"), Clipboard.GetText())
        Menu(p.favoritesBar.Controls(1), "mnuSetHome")
        Assert.AreEqual(Url("b"), UserSettings.homePage)
        Menu(p.favoritesBar.Controls(0), "mnuRename")
        ' Rename opens the RenameBookmark form; filling its box and pressing its button rewrites
        ' the names file and the window menu.
        Polarity.My.MyProject.Forms.RenameBookmark.TextBox1.Text = "First"
        Polarity.My.MyProject.Forms.RenameBookmark.Button1.PerformClick()
        Assert.AreEqual("|First|B|", Ini("favorites.ini"))
        Assert.AreEqual("First", main.favsMenu.Items(0).Text)
        ' The second tab's bar handle is created so that removing the bookmark also refreshes that
        ' tab.
        h = CType(main.TabContainer.TabCollection(1).AssociatedInstance, BrowserApplication).favoritesBar.Handle
        ' Removing through the window's menu entry 0, now "First", rewrites both files and updates
        ' the bar and the menu.
        Menu(main.favsMenu.Items(0), "mnuRemove")
        Application.DoEvents()
        Assert.AreEqual("|B|", Ini("favorites.ini"))
        Assert.AreEqual("|" & Url("b") & "|", Ini("favURLs.ini"))
        Assert.AreEqual({"FavoritesBarItem:B"}, Bar(p))
        Assert.AreEqual(1, main.favsMenu.Items.Count)
    End Sub

    <Test>
    Public Sub MenuPanelOpensTheBookmarksPageWhichOpensTheChosenOne()
        WriteFavs(dir, "|" & Url("a") & "|" & Url("b") & "|", "|A|B|")
        OpenPage(Url("a"))
        ' Button13 on the main menu opens the Bookmarks page in a new selected tab; its list is
        ' filled only when the page's Load runs.
        Raise(main._0_MainMenu1.Button13, "OnClick")
        Dim page = CType(main.TabContainer.getSelectedTab.AssociatedInstance, Bookmarks)
        Raise(page, "OnLoad")
        Assert.AreEqual({"A", "B"}, page.ListBox1.Items.Cast(Of String).ToArray)
        page.ListBox1.SelectedIndex = 1
        ' With index 1 selected, ExButton1 navigates the selected tab to B's address.
        Raise(page.ExButton1, "OnClick")
        Assert.AreEqual(Url("b"), CType(main.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub OmnibarSuggestsFromHistoryBookmarksAndAliases()
        ' The three history files are paired by position: address, name and time.
        File.WriteAllText(Path.Combine(dir, "history.ini"), "|http://hist.example/|")
        File.WriteAllText(Path.Combine(dir, "history_names.ini"), "|Hist|")
        File.WriteAllText(Path.Combine(dir, "history_times.ini"), "|t|")
        PLHistory.LoadItemsFromHistory()
        WriteFavs(dir, "|http://fav.example/|", "|Fav|")
        ' An alias entry is written as name@address, ending with a pipe.
        File.WriteAllText(Path.Combine(dir, "aliases.ini"), "exa@http://alias.example/|")
        Dim p = OpenPage(Url("a"))
        p.WaterMarkTextBox1.Text = "exa"
        p.WatermarkBoxUpdate()
        Dim shown As New List(Of String)
        For Each c As Control In p.AcPanel1.PanelEx1.Controls
            shown.Add(c.Text)
        Next
        ' For "exa" the expected order is the history match, then the bookmark, then two "exa"
        ' entries.
        Assert.AreEqual({"Hist", "Fav", "exa", "exa"}, shown)
    End Sub

    <Test>
    Public Sub OmnibarSuggestsAPageVisitedNowAndNoClearedOne()
        ' Visiting the page adds it to history, so its title is suggested before the typed text.
        Dim p = OpenPage(Url("b"))
        p.WaterMarkTextBox1.Text = "b.html"
        p.WatermarkBoxUpdate()
        Dim shown = Function() p.AcPanel1.PanelEx1.Controls.Cast(Of Control).Select(Function(c) c.Text).ToArray()
        Assert.AreEqual({"Page B", "b.html"}, shown(), "the visit, then the search")
        ' Clearing history needs no page, so the API is built with Nothing.
        Call New HistAPI(Nothing).clear()
        p.AcPanel1.PanelEx1.Controls.Clear() ' as typing does before each update
        p.WatermarkBoxUpdate()
        Assert.AreEqual({"b.html"}, shown())
    End Sub

    <Test>
    Public Sub PagesAndSearchesAreListedOnTheHistoryPageOpenedAndCleared()
        Dim p = OpenPage(Url("a"))
        ' A search from the omnibar is recorded in history as "Search term: " plus the words.
        p.omnibarGo("blue whales")
        main.TabContainer.AddTab("polarity://history", True, 1)
        Dim page = CType(main.TabContainer.getSelectedTab.AssociatedInstance, History)
        page.loadHistory()
        Dim names = page.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList
        Assert.AreEqual("Page A", names.Last)
        ' Page A is expected last and the search second to last, and each entry gets one
        ' MostRecentItem in the panel.
        Assert.AreEqual(names.Count - 2, names.IndexOf("Search term: blue whales"))
        Assert.AreEqual(names.Count, page.FlowLayoutPanel1.Controls.OfType(Of MostRecentItem).Count)
        ' Opening the last entry through its Tag, the address, opens a third tab at that address.
        page.openEntry(CStr(page.ListView1.Items(names.Count - 1).Tag))
        Assert.AreEqual(Url("a"), CType(main.TabContainer.TabCollection(2).AssociatedInstance, BrowserApplication).getGWBHook.Address)
        ' ExButton1 clears history down to one entry, and the file keeps just that one address.
        Raise(page.ExButton1, "OnClick")
        Assert.AreEqual(1, page.ListView1.Items.Count)
        Assert.AreEqual("|https://browser-home.example/|", Ini("history.ini"))
    End Sub

    <Test>
    Public Sub HistoryIsSavedLoadedAndDeleted()
        PLHistory.LoadItemsFromHistory()
        ' After loading the files, the collection holds one entry, keyed "Polarity".
        Assert.AreEqual({"Polarity"}, PLHistory.HistoryCollection.Keys.ToArray)
        ' Pipes in an address or name are dropped when saved, so "X|Y" becomes "XY" and the
        ' address loses its pipe.
        PLHistory.AddHistoryItem(New PolarityAppletItem("http://x.example/a|b", "X|Y", "1/2/2026, 3:04 PM"))
        ' This item's name is the same as the first item's name once that pipe is gone; only the
        ' first item's address and time end up in the files and come back after reloading.
        PLHistory.AddHistoryItem(New PolarityAppletItem("http://other.example/", "XY", "later"))
        PLHistory.SaveHistoryToFiles()
        Assert.AreEqual("|https://browser-home.example/|http://x.example/ab|", Ini("history.ini"))
        Assert.AreEqual("|Polarity|XY|", Ini("history_names.ini"))
        PLHistory.HistoryCollection.Clear()
        PLHistory.LoadItemsFromHistory()
        Assert.AreEqual("1/2/2026, 3:04 PM", PLHistory.HistoryCollection("XY").Time)
        Call New HistAPI(Nothing).clear()
        ' After clearing, the entry in memory is keyed "Polarity - Home", while the names file
        ' holds "Polarity".
        Assert.AreEqual({"Polarity - Home"}, PLHistory.HistoryCollection.Keys.ToArray)
        Assert.AreEqual("|Polarity|", Ini("history_names.ini"))
        ' The time string has two-digit month and day, a four-digit year and a 12-hour time with
        ' AM or PM.
        StringAssert.IsMatch("^\d\d/\d\d/\d{4}, \d{1,2}:\d\d [AP]M$", PLHistory.ReturnTimeString())
    End Sub

    <Test>
    Public Sub NewTabPageComesFromTheTopSitesAndThemeAndPrivateModeShowsItsOwn()
        ' Both top-sites files hold eight key=value lines, 0 to 7; only slot 0 is filled, so the
        ' other slots appear as "No Website Added".
        File.WriteAllText(Path.Combine(dir, "topSites.ini"), "0=site.example" & vbCrLf & "1=" & vbCrLf & "2=" & vbCrLf & "3=" & vbCrLf & "4=" & vbCrLf & "5=" & vbCrLf & "6=" & vbCrLf & "7=")
        File.WriteAllText(Path.Combine(dir, "topSites_names.ini"), "0=My Site" & vbCrLf & "1=" & vbCrLf & "2=" & vbCrLf & "3=" & vbCrLf & "4=" & vbCrLf & "5=" & vbCrLf & "6=" & vbCrLf & "7=")
        ' With pictheme off, the page uses a gradient that starts with consoleHex1.
        UserSettings.pictheme = False
        main.resaveNewTabPage()
        Dim html = Ini("new_tab.html")
        StringAssert.Contains("<a href=""http://site.example"">", html)
        StringAssert.Contains("My Site", html)
        StringAssert.Contains("No Website Added", html)
        StringAssert.Contains("-webkit-linear-gradient(" & UserSettings.consoleHex1, html)
        main.openBlankTab()
        Dim t = CType(main.TabContainer.TabCollection(0).AssociatedInstance, BrowserApplication)
        ' Navigating the blank tab to its own address loads the generated page, so its title can
        ' be checked.
        t.Navigate(t.getGWBHook.Address)
        Assert.AreEqual("New Tab", t.Title)
        ' Private mode makes the next blank tab show the private-mode page instead.
        UserSettings.privateMode = True
        main.resavePrivateModePage()
        main.openBlankTab()
        t = CType(main.TabContainer.TabCollection(1).AssociatedInstance, BrowserApplication)
        t.Navigate(t.getGWBHook.Address)
        Assert.AreEqual("Browsing in Private Mode", t.Title)
    End Sub

    <Test>
    Public Sub TopSitesManagerAddsASiteWithItsPictureAndRemovesIt()
        Dim ts As New TopSites()
        ts.Show()
        ts.TextBox1.Text = "Page A"
        ts.TextBox2.Text = Url("a")
        ' Button1 adds the name and address to the first free slot, 0, so it writes 0.png and
        ' regenerates new_tab.html.
        ts.Button1.PerformClick()
        Assert.IsTrue(File.Exists(Path.Combine(dir, "0.png")))
        StringAssert.Contains("Page A", Ini("new_tab.html"))
        ts.ListView1.Items(0).Selected = True
        ' Button2 removes the selected site, deleting its picture and its name from the page.
        ts.Button2.PerformClick()
        Assert.IsFalse(File.Exists(Path.Combine(dir, "0.png")))
        StringAssert.DoesNotContain("Page A", Ini("new_tab.html"))
        ts.Dispose()
    End Sub
End Class
