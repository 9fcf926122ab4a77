Imports System.IO
Imports System.Reflection

' The menu panel's tools, clicked on the program's own main window (tabs a, b, c; a selected).
<TestFixture>
Public Class MenuToolsTests
    Inherits WindowWithTabs

    ''' <summary>
    ''' The main window's menu panel, whose numbered buttons the tests click.
    ''' </summary>
    Private ReadOnly Property Menu As MenuPanel
        Get
            Return main._0_MainMenu1
        End Get
    End Property
    ''' <summary>
    ''' Overload of the base Page(index) that returns the selected tab's page. The CType throws
    ''' InvalidCastException when that tab holds a non-browser page such as settings.
    ''' </summary>
    Private Overloads Function Page() As BrowserApplication
        Return CType(bar.getSelectedTab.AssociatedInstance, BrowserApplication)
    End Function
    ' The page's text as the renderer shows it (its selection is what find and copy work on)
    Private Function PageBox() As TextBox
        Return CType(Page().getGWBHook.Controls(0), TextBox)
    End Function
    ' A control's own Visible flag (the window is not shown here, so Visible reads False everywhere)
    Private Shared Function Shown(c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(c))
    End Function
    Private Shared Sub Press(f As Form, text As String)
        ' Clicks the first Button in All(f) whose text matches exactly, case included; First
        ' throws when no button does.
        All(f).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub
    ' Runs each action on the next modal dialog the program opens, in turn, from inside its loop.
    Private Shared Sub Answer(ParamArray acts As Action(Of Form)())
        ' ShowDialog blocks this thread, so the ticks fire from inside each dialog's loop. i
        ' counts the dialogs handled, and last holds the one just handled so that a form still
        ' closing is not taken again.
        Dim i = 0, last As Form = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' LastOrDefault takes the most recently opened modal form, which is
                               ' the innermost one when dialogs nest.
                               Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x IsNot last)
                               If f Is Nothing Then Return
                               last = f
                               i += 1
                               ' With Answer(Typed("account"), Typed("right")), the first tick
                               ' types account and leaves the timer running, so a later tick
                               ' inside the next prompt's loop types right. That tick disposes the
                               ' timer before acting.
                               If i = acts.Length Then t.Dispose()
                               acts(i - 1)(f)
                           End Sub
        t.Start()
    End Sub
    Private Shared Function Typed(pass As String) As Action(Of Form)
        Return Sub(f)
                   ' The cast requires the dialog to be a PasswordInput, and OK is found by its
                   ' text.
                   CType(f, PasswordInput).TextBox1.Text = pass
                   Press(f, "OK")
               End Sub
    End Function
    Private Shared Sub CloseAll(Of T As Form)()
        ' ToArray copies the forms first, because closing a form removes it from OpenForms during
        ' the loop.
        For Each f In Application.OpenForms.OfType(Of T).ToArray()
            f.Close()
        Next
    End Sub

    <Test>
    Public Sub ZoomStepsTheSelectedPageByATenthAndResets()
        Dim host = Page().getGWBHook.GetBrowser.GetHost
        ' Two clicks of Button19 take the host from 0 to 0.2, and Button20's label shows the level
        ' times 100: "20%".
        Click(Menu.Button19)
        Click(Menu.Button19)
        Assert.AreEqual(0.2, host.GetZoomLevelAsync.Result, 0.000001)
        Assert.AreEqual("20%", Menu.Button20.Text)
        ' Button21 steps back to 0.1, and that level is also kept in UserSettings.zoomLevel.
        Click(Menu.Button21)
        Assert.AreEqual(0.1, host.GetZoomLevelAsync.Result, 0.000001)
        Assert.AreEqual(0.1, UserSettings.zoomLevel, 0.000001)
        Assert.AreEqual("10%", Menu.Button20.Text)
        ' Clicking the label button resets the host, the setting and the label to 0.
        Click(Menu.Button20)
        Assert.AreEqual(0, host.GetZoomLevelAsync.Result)
        Assert.AreEqual(0, UserSettings.zoomLevel)
        Assert.AreEqual("0%", Menu.Button20.Text)
        main.TabContainer.AddTab("polarity://settings", True, main.TabContainer.TabCount)
        Click(Menu.Button21)
        Assert.AreEqual(0, UserSettings.zoomLevel, "a settings tab has no zoom")
    End Sub

    <Test>
    Public Sub CopyTakesThePageSelectionAndCutOrPasteLeaveAReadOnlyPage()
        Page().Navigate(Url("a"))
        ' Select(0, 1) marks the first character. The clipboard is set to other text first, so the
        ' assert proves that Button17 copied.
        PageBox().Select(0, 1)
        Clipboard.SetText("other")
        Click(Menu.Button17)
        Assert.AreEqual("a", Clipboard.GetText())
        ' The other two edit buttons, 16 and 18, leave the page text as it was.
        Click(Menu.Button16)
        Click(Menu.Button18)
        Assert.AreEqual("a", Page().getGWBHook.PageText)
    End Sub

    <Test>
    Public Sub PrintMenuOpensForPagesOnly()
        Click(Menu.Button11)
        Assert.IsTrue(Menu.contextPrint.Visible)
        ' Both print entries are clicked while the menu is open, and then the menu is closed
        ' before the next check.
        Menu.ToolStripMenuItem3.PerformClick()
        Menu.ToolStripMenuItem4.PerformClick()
        Menu.contextPrint.Close()
        ' With a settings tab selected, the same button does not open the menu.
        bar.AddTab("polarity://settings", True, 3)
        Click(Menu.Button11)
        Assert.IsFalse(Menu.contextPrint.Visible)
    End Sub

    <Test>
    Public Sub FindBarSelectsTheNextAndPreviousMatchAndClearsThemOnClose()
        ' The page text "fox one Fox two fox" has matches at 0, 8 ("Fox") and 16.
        File.WriteAllText(Path.Combine(dir, "f.html"), "<html><title>F</title>fox one Fox two fox</html>")
        Page().Navigate(Url("f"))
        Click(Menu.Button12)
        Assert.IsTrue(Shown(main.Panel7))
        main.Find1.TextBox1.Text = "fox"
        ' Typing alone selects the first match, at start 0 with length 3.
        Assert.AreEqual({0, 3}, {PageBox.SelectionStart, PageBox.SelectionLength})
        ' Button2 moves to the next match; without case matching, "Fox" at 8 counts.
        Click(main.Find1.Button2)
        Assert.AreEqual(8, PageBox.SelectionStart)
        ' Button1 steps back to the previous match, at 0.
        Click(main.Find1.Button1)
        Assert.AreEqual(0, PageBox.SelectionStart)
        ' With CheckBox1 on, next from 0 skips "Fox" and lands on 16.
        main.Find1.CheckBox1.Checked = True
        Click(main.Find1.Button2)
        Assert.AreEqual(16, PageBox.SelectionStart)
        ' Button3 closes the bar and leaves no selection.
        Click(main.Find1.Button3)
        Assert.AreEqual(0, PageBox.SelectionLength)
    End Sub

    <Test>
    Public Sub FullScreenHidesTheWindowButtonsAndShowsThemAgain()
        Try
            Click(Menu.Button22)
            Assert.IsTrue(MainApplication.isFullScreenOn)
            Assert.IsFalse(Shown(main.Panel5) Or Shown(main.Panel6))
            Assert.AreEqual(FormWindowState.Maximized, main.WindowState)
            Click(Menu.Button22)
            Assert.IsFalse(MainApplication.isFullScreenOn)
            Assert.IsTrue(Shown(main.Panel5) And Shown(main.Panel6))
        Finally
            ' The flag is reset even when an assert fails, so later tests do not start in full
            ' screen.
            MainApplication.isFullScreenOn = False
        End Try
    End Sub

    <Test>
    Public Sub HistoryBookmarksDownloadsAndSettingsOpenTheirPagesAndCloseTheMenu()
        ' The menu is opened first, so the test can see it close: Panel1 is hidden at the end.
        main.toggleMenu(True)
        For Each b In {Menu.Button7, Menu.Button13, Menu.Button2, Menu.Button1}
            Click(b)
        Next
        ' These pages go to the end in click order, unlike the keyboard calls, which open them
        ' next to the calling tab.
        Assert.AreEqual("a b c polarity://history polarity://bookmarks polarity://downloads polarity://settings", Tabs())
        Assert.IsFalse(Shown(main.Panel1))
    End Sub

    <Test>
    Public Sub TranslateOpensThePageThroughTheTranslator()
        Click(Menu.btnTranslate)
        ' The translator opens in a new fourth tab, with the page address escaped into its u
        ' parameter.
        Assert.AreEqual(4, bar.TabCount)
        Assert.AreEqual("https://translate.google.com/translate?u=" & Uri.EscapeDataString(Url("a")), CType(bar.TabCollection(3).AssociatedInstance, BrowserApplication).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub ReaderRunsItsScriptOnThePageHidesTheToolbarButItsMenuButtonAndIsLeftThere()
        Click(Menu.btnReader)
        Assert.AreEqual(Url("a"), Page().getGWBHook.Address)
        StringAssert.Contains("/bookmarklet/read.js", Page().getGWBHook.ExecutedScripts.Last)
        ' The omnibar is hidden while ExButton6 stays shown, and a second click shows the omnibar
        ' again.
        Assert.AreEqual({False, True}, {Shown(Page().WaterMarkTextBox1), Shown(Page().ExButton6)})
        Click(Menu.btnReader)
        Assert.AreEqual({True, True}, {Shown(Page().WaterMarkTextBox1), Shown(Page().ExButton6)})
    End Sub

    <Test>
    Public Sub ReadingListAddsOnlinePagesListsThemAndOpensThem()
        Click(Menu.btnReading)
        ' The first click, on page a, gives the error notice; the localhost address below is taken
        ' as online.
        Assert.Contains("Error: This feature only works for online pages.", Notices())
        Const story = "http://localhost:1/story.html"
        Page().Navigate(story)
        ' The save dialog is answered from inside its loop with the title "Story".
        Answer(Sub(f)
                   CType(f, ReadingListSave).TextBox1.Text = "Story"
                   Press(f, "Save")
               End Sub)
        Click(Menu.btnReading)
        ' One saved article leaves one info.ini somewhere under Offline.
        Assert.AreEqual(1, Directory.GetFiles(Path.Combine(dir, "Offline"), "info.ini", SearchOption.AllDirectories).Length)
        ' ExButton4 lists the articles as Article controls. Clicking one opens it in a new fourth
        ' tab, which becomes selected.
        Click(Menu.ExButton4)
        Dim items = Menu.FlowLayoutPanel2.Controls.OfType(Of Article).ToArray()
        Assert.AreEqual({"Story", story}, {items.Single.Title, items.Single.Url})
        Click(items.Single)
        Assert.AreEqual(story, Page().getGWBHook.Address)
        Assert.AreEqual(4, bar.TabCount)
    End Sub

    <Test>
    Public Sub YouTubePopsOutTheWatchPagesVideoAndIsOffElsewhere()
        ' The watch URL carries a t parameter, which the embed address below drops.
        Page().Navigate("https://www.youtube.com/watch?v=abc123&t=5")
        ' ExButton3 opens the tools, where btnYoutube is enabled on a watch page; on tab 1 it is
        ' disabled.
        Click(Menu.ExButton3)
        Assert.IsTrue(Menu.btnYoutube.Enabled)
        Click(Menu.btnYoutube)
        Dim pop = Application.OpenForms.OfType(Of Popup).Last
        Assert.AreEqual("https://www.youtube.com/embed/abc123?autoplay=1", pop.WebControl.Address)
        pop.Close()
        bar.SelectTab(1)
        Click(Menu.ExButton3)
        Assert.IsFalse(Menu.btnYoutube.Enabled)
    End Sub

    <Test>
    Public Sub AboutShowsTheVersionAndConfigFolder()
        Click(Menu.Button5)
        Dim about = Application.OpenForms.OfType(Of About).Single
        ' The label holds both the product version and the settings folder.
        StringAssert.Contains("Version " & Application.ProductVersion, about.Label2.Text)
        StringAssert.Contains(dir, about.Label2.Text)
        about.Close()
    End Sub

    <Test>
    Public Sub ExtensionsListsTheAppsAndRemovesOne()
        Directory.CreateDirectory(Path.Combine(dir, "OnApps"))
        ' An empty .lnk file in OnApps is enough to be listed, and it is shown without its
        ' extension.
        File.WriteAllText(Path.Combine(dir, "OnApps", "Notes.lnk"), "")
        Click(Menu.Button15)
        Dim ext = Application.OpenForms.OfType(Of Extensions).Single
        Assert.AreEqual({"Notes"}, ext.ListBox1.Items.Cast(Of String).ToArray())
        ext.ListBox1.SelectedIndex = 0
        ' Button1 removes the selected app, deleting both the file and its list entry.
        ext.Button1.PerformClick()
        Assert.IsFalse(File.Exists(Path.Combine(dir, "OnApps", "Notes.lnk")))
        Assert.AreEqual(0, ext.ListBox1.Items.Count)
        ext.Close()
    End Sub

    ' With no vault yet, the account password (the stand-in's POLARITY_ACCOUNT_PASSWORD) opens PolarPass, where a
    ' master password is set; from then on only the master password opens it.
    <Test>
    Public Sub PolarPassOpensWithTheAccountPasswordFirstThenOnlyWithTheMasterPassword()
        ' Types pass into the prompt, then presses Ok on the next dialog and keeps its title. It
        ' returns true only when that dialog was titled PolarPass and no PolarPass window opened.
        Dim refused = Function(pass As String) As Boolean
                          Dim told As String = Nothing
                          Answer(Typed(pass), Sub(f)
                                                  told = f.Text
                                                  Press(f, "Ok")
                                              End Sub)
                          Click(Menu.btnPolarPass)
                          Return told = "PolarPass" AndAlso Not Application.OpenForms.OfType(Of PolarPass).Any()
                      End Function
        Environment.SetEnvironmentVariable("POLARITY_ACCOUNT_PASSWORD", "account")
        Try
            Assert.IsTrue(refused("wrong"))
            ' Both prompts are answered from one Answer call: the account password first, then
            ' "right".
            Answer(Typed("account"), Typed("right"))
            Click(Menu.btnPolarPass)
            Click(Application.OpenForms.OfType(Of PolarPass).Single().Button4)
            CloseAll(Of PolarPass)()
            Assert.IsTrue(refused("account"), "the vault's master password is asked now")
            Answer(Typed("right"))
            Click(Menu.btnPolarPass)
            Assert.AreEqual(1, Application.OpenForms.OfType(Of PolarPass).Count)
            CloseAll(Of PolarPass)()
        Finally
            ' Cleared in Finally, so the variable does not leak into later tests, pass or fail.
            Environment.SetEnvironmentVariable("POLARITY_ACCOUNT_PASSWORD", Nothing)
        End Try
    End Sub

    <Test>
    Public Sub PolarSyncMissingBesideTheProgramIsToldAndTheWindowStays()
        Click(Menu.btnPolarSync)
        Assert.Contains("Unable to find PolarSync in directory. Please try again or reinstall Polarity.", Notices())
        Assert.IsFalse(main.IsDisposed)
    End Sub

    ' Forget closes the window (here one without a handle: it is only disposed) and clears
    ' history, recent downloads, saved tabs and the cache; preferences stay.
    <Test>
    Public Sub ForgetClearsHistoryDownloadsSavedTabsAndCache()
        For Each f In {"dls_name", "dls_url", "dls_size", "dls_path", "dls_started", "savedTabs"}
            ' Each file gets one entry, so deleting it is visible to the asserts below.
            File.WriteAllText(Path.Combine(dir, f & ".ini"), "x|")
        Next
        File.WriteAllText(Path.Combine(dir, "history.ini"), "|" & Url("b") & "|")
        ' The cache folder is the per-user app-data path with the product version taken out, plus
        ' /Cache. It is created here so its removal can be checked.
        Dim cache = FileIO.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "/Cache"
        Directory.CreateDirectory(cache)
        UserSettings.savedDLNum = 3
        ' Assigning Nothing to the My.Forms default instance disposes it, and the next read builds
        ' a new MainApplication, which is the window Forget then closes.
        Global.Polarity.My.MyProject.Forms.MainApplication = Nothing
        Dim fresh = Global.Polarity.My.MyProject.Forms.MainApplication
        Answer(Sub(f) Press(f, "Yes"))
        Try
            Click(fresh._0_MainMenu1.btnForget)
            Assert.IsTrue(fresh.IsDisposed)
            ' isDeletingCache is reset in Finally, so later tests start without it set.
            Assert.IsTrue(MainApplication.isDeletingCache)
            Assert.IsEmpty(Directory.GetFiles(dir, "dls_*.ini").Concat(Directory.GetFiles(dir, "savedTabs.ini")))
            StringAssert.DoesNotContain(Url("b"), File.ReadAllText(Path.Combine(dir, "history.ini")))
            Assert.IsFalse(Directory.Exists(cache))
            ' savedDLNum drops from 3 to 0 along with the download files.
            Assert.AreEqual(0, UserSettings.savedDLNum)
        Finally
            MainApplication.isDeletingCache = False
        End Try
    End Sub
End Class
