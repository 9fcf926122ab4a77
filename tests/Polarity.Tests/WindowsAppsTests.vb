Imports System.IO
Imports System.Net
Imports System.Reflection
Imports MSjogren.Samples.ShellLink.VB

' The program's other windows and apps, from the main window (the default instance) with
' browser tabs on a.html, b.html, c.html.
<TestFixture>
Public Class WindowsAppsTests
    Inherits WindowWithTabs

    ''' <summary>
    ''' A local HTTP listener that answers every request, whatever its path, with the same small
    ''' page titled Web, holding one link and one image.
    ''' </summary>
    Private server As HttpListener
    Private site As String

    ''' <summary>
    ''' Started once for the whole fixture; site holds its base address, and tests append a page
    ''' name such as w.html.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub StartSite()
        server = WindowHelpers.StartServer(site)
        ' The listener runs on a background thread, so the blocking GetContext does not hold up
        ' the window's loop or keep the test process alive.
        Call New Threading.Thread(Sub()
                                      While server.IsListening
                                          ' Closing the listener makes GetContext throw; the empty
                                          ' Catch takes that, and the loop ends once IsListening
                                          ' is False.
                                          Try
                                              Dim c = server.GetContext(), b = Text.Encoding.UTF8.GetBytes("<html><title>Web</title><a href='x.html'>x</a><img src='i.png'></html>")
                                              c.Response.ContentType = "text/html" : c.Response.OutputStream.Write(b, 0, b.Length) : c.Response.Close()
                                          Catch
                                          End Try
                                      End While
                                  End Sub) With {.IsBackground = True}.Start()
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        server.Close()
    End Sub

    ''' <summary>
    ''' Tests open popups, Document Explorer and other forms. Disposing every form except main stops
    ''' later lookups such as NewPopup and Single from finding leftovers. ToArray copies the list
    ''' first, because disposing a form changes OpenForms.
    ''' </summary>
    <TearDown>
    Public Sub CloseOtherWindows()
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(w) w IsNot main).ToArray()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The text of the newest notification; empty slots in messagePanels are skipped.
    ''' </summary>
    Private Shared Function LastNote() As String
        Return MainApplication.messagePanels.Last(Function(m) m IsNot Nothing).Label1.Text
    End Function
    ''' <summary>
    ''' Returned as Object, so calls such as Forms().CLI are resolved late-bound at run time.
    ''' </summary>
    Private Shared Function Forms() As Object
        Return Global.Polarity.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Calls a control's non-public On... method by name, as the event would arrive from the user,
    ''' then runs the window's queued work.
    ''' </summary>
    Private Shared Sub Raise(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
        Pump()
    End Sub
    ''' <summary>
    ''' The most recently opened Popup; Last throws if none is open, which fails the test.
    ''' </summary>
    Private Function NewPopup() As Popup
        Return Application.OpenForms.OfType(Of Popup).Last()
    End Function
    ''' <summary>
    ''' Writes a shortcut under OnApps. Its Arguments hold the address or js: script the app runs,
    ''' and its Description is the name the test later expects as tempDesc.
    ''' </summary>
    Private Sub MakeApp(name As String, args As String)
        Directory.CreateDirectory(Path.Combine(dir, "OnApps"))
        Dim s As New ShellShortcut(Path.Combine(dir, "OnApps", name & ".lnk")) With {.Arguments = args, .Description = name}
        s.Save()
    End Sub
    ''' <summary>
    ''' Reads a private menu item field of a TaskBarItem, such as _newTab or _delete, by its field
    ''' name.
    ''' </summary>
    Private Shared Function MenuItem(app As TaskBarItem, name As String) As ToolStripMenuItem
        Return CType(GetType(TaskBarItem).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app), ToolStripMenuItem)
    End Function
    ''' <summary>
    ''' The TaskBar's app items in control order; after refreshIcons, the add-more item comes last.
    ''' </summary>
    Private Function Apps() As TaskBarItem()
        Return main.TaskBar.Controls.OfType(Of TaskBarItem).ToArray()
    End Function

    <Test>
    Public Sub ALinkAndATabOpenInANewWindowWithItsSideMenu()
        ' A right click on a link: the page's menu opens it in a new window
        Page(0).buildPageContextMenu(New CefSharp.ContextMenuParams(Url("b"), "", "")).MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Open link in new window").PerformClick()
        ' Lets the new window open and load before it is looked up.
        Pump()
        Dim w = NewPopup()
        Assert.AreEqual(Url("b"), w.WebControl.Address)
        Assert.AreEqual("Page B", w.Text)
        Assert.IsTrue(w.SideMenu.Visible)
        w.Menu_Float.PerformClick()
        Assert.IsTrue(w.TopMost)
        w.Menu_Hide.PerformClick()
        Assert.IsFalse(w.SideMenu.Visible)
        w.WebControl.OpenPopup(Url("c"))
        Pump()
        Assert.AreEqual(Url("c"), w.WebControl.Address)
        ' openTabNW takes the tab from the sender's Tag. Tab 0 holds a.html, so the new popup
        ' shows that page.
        main.openTabNW(New MenuItem() With {.Tag = bar.TabCollection(0)}, EventArgs.Empty)
        Assert.AreEqual(Url("a"), NewPopup().WebControl.Address)
    End Sub

    <Test>
    Public Sub ShortcutsInOnAppsBecomeTaskBarAppsThatOpenRunAndDelete()
        MakeApp("Web", Url("c"))
        MakeApp("Script", "js:document.title='x'")
        main.refreshIcons()
        Assert.AreEqual({"Web", "Script", "Add more apps through the Polarity Store."}, Apps().Select(Function(a) a.tempDesc).ToArray())
        Dim web = Apps()(0), script = Apps()(1)
        ' A left mouse-up opens the app: a Web app shows its address in a popup with no side menu.
        Raise(web, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Dim w = NewPopup()
        Assert.AreEqual(Url("c"), w.WebControl.Address)
        Assert.AreEqual("Web", w.Text)
        Assert.IsFalse(w.SideMenu.Visible)
        Assert.AreEqual({w}, web.openWindowCollection.ToArray())
        ' The open popup is listed in the app's context menu at index 2.
        Assert.AreSame(w.associatedTaskBarItem, CType(GetType(TaskBarItem).GetField("_MainMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(web), ContextMenuStrip).Items(2))
        w.Close()
        ' Closing the popup takes it off the app's open-window list.
        Assert.AreEqual(0, web.openWindowCollection.Count)
        MenuItem(web, "_newTab").PerformClick()
        ' Tabs 0 to 2 hold the three pages, so the app's new tab is index 3.
        Assert.AreEqual(Url("c"), Page(3).getGWBHook.Address)
        Raise(script, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        ' A js: app runs its script, without the prefix, on Page(3), the tab opened just before;
        ' it opens no window.
        Assert.AreEqual("document.title='x'", Page(3).getGWBHook.ExecutedScripts.Last())
        Raise(script, "OnMouseEnter", EventArgs.Empty)
        MenuItem(script, "_delete").PerformClick()
        Pump()
        ' Deleting removes both the .lnk file and the app's item on the bar.
        Assert.IsFalse(File.Exists(Path.Combine(dir, "OnApps", "Script.lnk")))
        Assert.AreEqual({"Web", "Add more apps through the Polarity Store."}, Apps().Select(Function(a) a.tempDesc).ToArray())
    End Sub

    <Test>
    Public Sub TheAddMoreAppsItemOpensTheStoreInANewTab()
        main.refreshIcons()
        Raise(Apps().Last(), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        ' With no shortcuts, the bar holds only the add-more item, and it opens the catalog
        ' address in tab 3.
        Assert.AreEqual("http://apps-catalog.example/apps.html", Page(3).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub ATridentTabIsSavedWithTheSessionAndComesBack()
        ' Set to alwaysSave so the closing handler writes savedTabs.ini; the old mode is put back
        ' in Finally even if a step throws.
        Dim oldMode = UserSettings.closeMode
        UserSettings.closeMode = "alwaysSave"
        Try
            ' Inserts a Trident tab at index 1, so the tabs become a, trident, b, c.
            bar.AddTab("polarity://trident", True, 1)
            Dim t = CType(bar.TabCollection(1).AssociatedInstance, Trident)
            t.TextBox1.Text = Url("b")
            Raise(t.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            ' Calls the FormClosing handler directly, so the session is written but the window
            ' stays open for TearDown.
            GetType(MainApplication).GetMethod("Form1_FormClosing", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, New FormClosingEventArgs(CloseReason.UserClosing, False)})
        Finally
            UserSettings.closeMode = oldMode
        End Try
        ' savedTabs.ini holds pipe-separated addresses, and the Trident tab is stored as trident:
        ' followed by its address.
        Dim saved = File.ReadAllText(Path.Combine(dir, "savedTabs.ini")).Trim().Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
        Assert.AreEqual({Url("a"), "trident:" & Url("b"), Url("b"), Url("c")}, saved)
        ' Adding that saved entry as a tab brings back a Trident tab loaded at the same address.
        bar.AddTab(saved(1), True, 0)
        Assert.AreEqual(Url("b"), CType(bar.TabCollection(0).AssociatedInstance, Trident).ExBrowser1.Url.OriginalString)
        Assert.AreEqual(Url("b"), CType(bar.TabCollection(0).AssociatedInstance, Trident).TextBox1.Text)
    End Sub

    <Test>
    Public Sub DeveloperToolsOpenOncePerPageAndNotForLocalFiles()
        ' A served page, because Document Explorer refuses local files, as checked at the end.
        Page(0).Navigate(site & "w.html")
        Pump()
        main._0_MainMenu1.ToolStripMenuItem5.PerformClick()
        Pump()
        ' Single also proves that only one Document Explorer is open.
        Dim de = Application.OpenForms.OfType(Of Document_Explorer).Single()
        StringAssert.Contains("<title>Web</title>", de.rtbSource.Text)
        Assert.AreEqual({"x.html"}, de.linkLB.Items.Cast(Of String).ToArray())
        Assert.AreEqual("Web", de.ListView1.Items(1).SubItems(1).Text)
        StringAssert.StartsWith("Loaded " & site & "w.html", de.ListBox3.Items(0))
        de.TextBox1.Text = "console.log(1)"
        Raise(de.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.AreEqual("console.log(1)", Page(0).getGWBHook.ExecutedScripts.Last())
        ' A second open for the same tab is refused with a notice.
        main._0_MainMenu1.ToolStripMenuItem5.PerformClick()
        Assert.AreEqual("Only one instance of Document Explorer may be opened per tab.", LastNote())
        ' Tab 1 is the local b.html, so the explorer is refused there; the count below shows that
        ' neither refusal opened a window.
        bar.SelectTab(1)
        main._0_MainMenu1.ToolStripMenuItem5.PerformClick()
        Assert.AreEqual("Document Explorer is disabled for local files and directories", LastNote())
        Assert.AreEqual(1, Application.OpenForms.OfType(Of Document_Explorer).Count)
    End Sub

    <Test>
    Public Sub TheConsoleWindowRunsLinesOnTheSelectedPage()
        ' Calls the page's bound keyboard object as page script would; this shows the CLI default
        ' instance.
        Page(0).getGWBHook.InvokeBoundObject("polarity.keyboardAPI", "showConsole", {})
        Pump()
        Dim cli As CLI = Forms().CLI
        Assert.IsTrue(cli.Visible)
        cli.TextBox2.Text = "document.title"
        Raise(cli.TextBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.AreEqual("document.title", Page(0).getGWBHook.ExecutedScripts.Last())
        ' The console echoes each run line at the top with a "> " prefix.
        Assert.AreEqual("> document.title", cli.TextBox1.Lines(0))
    End Sub

    <Test>
    Public Sub SelectedTextIsSpokenWhileVoiceControlShows()
        ' speakText reads the shared selectionText.
        MainApplication.selectionText = "read this aloud"
        main.speakText()
        Dim vc As VoiceControl = Forms().VoiceControl
        Assert.AreEqual("read this aloud", vc.Label2.Text)
        ' Waits until dictation ends and VoiceControl hides itself; Spoken lists the texts handed
        ' to SpVoice.
        Pump(Function() Not main.isDictating AndAlso Not vc.Visible)
        Assert.AreEqual("read this aloud", SpeechLib.SpVoice.Spoken.Last())
        Assert.IsFalse(vc.Visible)
    End Sub

    ''' <summary>
    ''' EmulateRecognition feeds the phrase to the recognizer as if it were spoken, and pumping lets
    ''' its handler run.
    ''' </summary>
    Private Shared Sub Hear(reco As SpeechLib.SpSharedRecoContext, phrase As String)
        reco.EmulateRecognition(phrase)
        Pump()
    End Sub

    <Test>
    Public Sub VoiceCommandsGoBackForwardReloadAndSearch()
        Page(0).Navigate(Url("a"))
        Page(0).Navigate(Url("b"))
        Pump()
        SpeechForm1.SpeechLibrary_StartSpeechRecognition()
        ' The recognition context is a private shared field of SpeechForm1, read so phrases can be
        ' emulated on it.
        Dim reco = CType(GetType(MainApplication).Assembly.GetType("Polarity.SpeechForm1").GetField("_RecoContext", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), SpeechLib.SpSharedRecoContext)
        Try
            ' "Go back" and "go forward" are both accepted, so command matching does not depend on
            ' capitals.
            Hear(reco, "Go back")
            Assert.AreEqual(Url("a"), Page(0).getGWBHook.Address)
            Hear(reco, "go forward")
            Assert.AreEqual(Url("b"), Page(0).getGWBHook.Address)
            ' Changes b.html on disk, so only a real reload shows the new page text.
            File.WriteAllText(Path.Combine(dir, "b.html"), "<html><title>Page B</title>new</html>")
            Hear(reco, "refresh instance")
            Assert.AreEqual("new", Page(0).getGWBHook.PageText)
            ' A phrase that is not a command becomes a search, at the address returnSearchStr
            ' builds.
            Hear(reco, "weather today")
            Assert.AreEqual(Functions.returnSearchStr("weather today"), Page(0).getGWBHook.Address)
        Finally
            ' Stopping in Finally keeps recognition from running into later tests.
            SpeechForm1.SpeechLibrary_StopSpeechRecognition()
        End Try
        ' After stopping, phrases are ignored, so the address stays on the search.
        Hear(reco, "go back")
        Assert.AreEqual(Functions.returnSearchStr("weather today"), Page(0).getGWBHook.Address)
    End Sub

    <Test>
    Public Sub TheSiteInformationPopupOpensFromTheAddressBarAndClosesWithTheWindow()
        ' A served page, so the site information names the host 127.0.0.1.
        Page(0).Navigate(site & "w.html")
        Pump()
        ' PictureBox5 on the page's address bar opens SecurityInfo.
        Raise(Page(0).PictureBox5, "OnClick", EventArgs.Empty)
        Dim si As SecurityInfo = Forms().SecurityInfo
        Assert.IsTrue(si.Visible AndAlso MainApplication.isSecInfoShown)
        Assert.AreEqual("127.0.0.1", si.Label1.Text)
        ' Moving the main window disposes the popup and clears isSecInfoShown.
        main.Location = New Point(main.Left + 5, main.Top)
        Assert.IsTrue(si.IsDisposed)
        Assert.IsFalse(MainApplication.isSecInfoShown)
    End Sub

    ' A page behind the selected one meets a bad certificate; the browser asks from its own thread:
    ' the question comes up on the window, and going on marks that page and lets the request through.
    <Test>
    Public Sub ACertificateErrorAskedFromTheBrowsersThreadMarksItsPageWhenTheUserGoesOn()
        ' The question is a modal MessageBox that blocks until answered. This timer ticks on the
        ' window's thread, finds the box and clicks Ok, disposing itself first so it answers only
        ' once.
        Dim answering As New Timer With {.Interval = 50}
        AddHandler answering.Tick, Sub()
                                       Dim f = Application.OpenForms.OfType(Of Global.Polarity.MessageBox).FirstOrDefault()
                                       If f Is Nothing Then Return
                                       answering.Dispose()
                                       All(f).OfType(Of Button).First(Function(b) b.Text = "Ok").PerformClick()
                                   End Sub
        answering.Start()
        Dim browser = Page(1).getGWBHook
        ' Reading Handle creates the control's window handle, which a page that was never shown
        ' does not yet have.
        browser.Handle.ToInt32() ' as a shown page has
        ' Runs the handler on a worker thread, as the browser does, so the window has to bring the
        ' question onto its own thread.
        Dim asked = Threading.Tasks.Task.Run(Function() browser.RequestHandler.OnCertificateError(browser, CefSharp.CefErrorCode.CertCommonNameInvalid, site & "w.html"))
        ' Pumping lets the question appear and the timer answer it while the worker waits.
        Assert.IsTrue(Pump(Function() asked.IsCompleted))
        Assert.IsTrue(asked.Result)
        ' True lets the request through, and only the asking page, tab 1, gets certerrors set.
        Assert.IsTrue(Page(1).certerrors)
        Assert.IsFalse(Page(0).certerrors)
    End Sub

    <Test>
    Public Sub ThePopUpExceptionFormTakesThePageAddressAndLetsItsPopUpsThrough()
        UserSettings.blockPopups = True
        Page(0).Navigate(site & "w.html")
        Pump()
        ' With popups blocked, OpenPopup gives Nothing for this page.
        Assert.IsNull(Page(0).getGWBHook.OpenPopup(site & "p.html"))
        ' The exception form opens with the selected page's address filled in.
        main.openPopupBlocking()
        Dim pe As PopUpEx = Forms().PopUpEx
        Assert.AreEqual(site & "w.html", pe.TextBox1.Text)
        pe.Button1.PerformClick()
        ' Button1 saves only the host, not the full address, to popupExceptions.ini.
        Assert.AreEqual({"127.0.0.1"}, File.ReadAllLines(Path.Combine(dir, "popupExceptions.ini")))
        Dim w = Page(0).getGWBHook.OpenPopup(site & "p.html")
        Assert.IsNotNull(w)
        ' Now that the host is an exception, the same popup opens; it is disposed here so it does
        ' not outlive the test.
        w.Dispose()
    End Sub
End Class
