Imports System.IO
Imports System.Reflection

' The settings page (Settings.Logic.vb) through the Settings control and UserSettings.
<TestFixture>
Public Class SettingsPageTests
    Inherits ConfigFolderFixture
    ''' <summary>
    ''' page is a new Settings control for each test; answering holds the timer of answerMessageBox,
    ''' if a test started one, so that TearDown can dispose of it.
    ''' </summary>
    Private page As Settings, answering As Timer

    <SetUp>
    Public Sub NewPage()
        ' These two values are set before the Settings control is built, so every test's page
        ' starts from the same close mode and tab limit.
        UserSettings.closeMode = "askMe" : UserSettings.maxTabsNum = 10
        page = New Settings()
    End Sub

    <TearDown>
    Public Sub Cleanup()
        ' A timer that never found a box is still ticking; disposing of it keeps it from closing a
        ' message box in a later test.
        If answering IsNot Nothing Then answering.Dispose()
        page.Dispose()
        ' UserSettings is shared by every fixture, so each value the tests below change, including
        ' the theme, is put back to the value the other tests expect.
        UserSettings.closeMode = "askMe" : UserSettings.maxTabsNum = 10
        UserSettings.srchEngine = "eco" : UserSettings.customSearch = "" : UserSettings.homePage = "https://www.ecosia.org/" : UserSettings.maxTabs = False
        UserSettings.checkForUpdatesOnStart = "startup" : UserSettings.proxyString = "none" : UserSettings.parallelSessions = False
        UserSettings.picOp = "1.0" : UserSettings.allowAPI = "ask" : UserSettings.useManager = True : UserSettings.tabSleeperMin = 5 : Functions.setDefaultTheme()
    End Sub

    ' Calls a control's protected On<event> as a user's action would.
    Private Sub raise(c As Control, name As String, e As EventArgs)
        ' The method is looked up on Control, where the protected On<event> methods are declared.
        ' Invoke still calls the control's override, so, for example, "OnClick" on a button runs
        ' its Click handlers just as a real click would.
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' Answers the next message box the page shows, as its OK button would.
    Private Sub answerMessageBox()
        ' The page's call does not return while its box is open, so the answer has to come from a
        ' timer that ticks on the box's own message loop, here every 100 ms.
        Dim t As New Timer With {.Interval = 100}
        answering = t
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' The form is matched by its type name. The timer is stopped
                                   ' first so it answers one box only, and Exit For leaves the
                                   ' loop before the closed form changes Application.OpenForms
                                   ' under the enumeration.
                                   If f.GetType().Name = "MessageBox" Then t.Stop() : f.Close() : Exit For
                               Next
                           End Sub
        t.Start()
    End Sub

    <Test>
    Public Sub GoToIndexShowsOnlyThatPanel()
        ' Each index shows one panel and hides the others.
        page.goToIndex(2)
        Assert.IsTrue(page.pnlAdvanced.Visible, "index 2 holds the tab limit")
        Assert.IsFalse(page.pnlGeneral.Visible Or page.pnlTheme.Visible Or page.pnlUpdate.Visible)
        ' 99 is past the last page, so the panel shown before stays visible.
        page.goToIndex(99)
        Assert.IsTrue(page.pnlAdvanced.Visible, "an index past the pages changes nothing")
    End Sub

    <Test>
    Public Sub UpdateFrequencyIsOneTheStartCheckKnows()
        ' Checking the radio button stores the frequency at once. The value is then overwritten in
        ' memory only, so Load must bring "weekly" back from the saved file.
        page.RadioButton3.Checked = True
        UserSettings.checkForUpdatesOnStart = "never"
        UserSettings.Load()
        Assert.AreEqual("weekly", UserSettings.checkForUpdatesOnStart, "Load keeps only never/startup/weekly/monthly")
        ' loadValues maps the stored word back to its radio button.
        page.loadValues()
        Assert.IsTrue(page.RadioButton3.Checked)
    End Sub

    <Test>
    Public Sub ThemeColoursApplyOnlyWhenEveryOneIsAColour()
        ' TextBox1 gets a valid colour and TextBox18 an invalid one. Button15 then refuses the
        ' whole set and shows a message box, which the timer answers.
        page.TextBox1.Text = "#123456" : page.TextBox18.Text = "no colour"
        answerMessageBox()
        raise(page.Button15, "OnClick", EventArgs.Empty)
        Assert.AreEqual("#FFFFFF", UserSettings.windowHex1, "a bad colour keeps every colour")
        ' With every box now holding a colour, the second click applies them all.
        page.TextBox18.Text = "#000000"
        raise(page.Button15, "OnClick", EventArgs.Empty)
        ' Panel19 is the swatch beside TextBox1: #123456 gives red 0x12, green 0x34, blue 0x56.
        Assert.AreEqual(Color.FromArgb(&H12, &H34, &H56).ToArgb(), page.Panel19.BackColor.ToArgb(), "the swatch shows it")
        ' Blanking the value in memory and loading again proves that Button15 wrote it to the
        ' file.
        UserSettings.windowHex1 = "" : UserSettings.Load()
        Assert.AreEqual("#123456", UserSettings.windowHex1)
        raise(page.Button16, "OnClick", EventArgs.Empty)
        Assert.AreEqual("#FFFFFF", page.TextBox1.Text, "Default Colors")
    End Sub

    <Test>
    Public Sub AdvancedValuesOfEveryKindAreShownAndSaved()
        ' The saved values are of different kinds: a fraction shown as a percentage, a choice of
        ' three, a number above the control's range, and a close mode.
        UserSettings.picOp = "0.5" : UserSettings.allowAPI = "never" : UserSettings.tabSleeperMin = 99 : UserSettings.closeMode = "alwaysDiscard"
        page.loadValues()
        Assert.IsTrue(page.RadioButton14.Checked)
        ' Checking this button saves the close mode at once, without ExButton45.
        page.RadioButton15.Checked = True
        Assert.AreEqual("alwaysSave", UserSettings.closeMode)
        ' picOp "0.5" is shown as "50%".
        Assert.AreEqual("50%", page.ComboBox1.Text)
        Assert.IsTrue(page.RadioButton38.Checked)
        Assert.AreEqual(60, page.StyledNumericUpDown1.Value, "kept in the control's range")
        ' Choosing "80%" is saved as "0.8" (see the assertion after Load).
        page.ComboBox1.SelectedItem = "80%"
        page.ToggleSwitch13.Checked = True
        page.StyledNumericUpDown1.Value = 12
        page.ToggleSwitch12.Checked = True
        page.txtIP.Text = "proxy.local" : page.txtPort.Text = "3128"
        raise(page.ExButton45, "OnClick", EventArgs.Empty)
        UserSettings.closeMode = "askMe"
        UserSettings.Load()
        Assert.AreEqual({"0.8", "True", "12", "proxy.local:3128", "alwaysSave"}, {UserSettings.picOp, UserSettings.parallelSessions.ToString(), UserSettings.tabSleeperMin.ToString(), UserSettings.proxyString, UserSettings.closeMode})
        ' Switching the proxy off saves "none" at once, without the save button.
        page.ToggleSwitch12.Checked = False
        Assert.AreEqual("none", UserSettings.proxyString, "proxy switched off")
    End Sub

    <Test>
    Public Sub TabLimitIsKeptInRangeAndSaved()
        ' 500 lies above the control's Maximum, so loadValues shows the Maximum.
        UserSettings.maxTabsNum = 500
        page.loadValues()
        Assert.AreEqual(page.NumericUpDown1.Maximum, page.NumericUpDown1.Value)
        page.NumericUpDown1.Value = 7
        ' Setting Value alone does not save the limit. It is saved on a left-button mouse-up on
        ' the control, so the test raises one after setting 7.
        raise(page.NumericUpDown1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.AreEqual(7, UserSettings.maxTabsNum)
    End Sub

    <Test>
    Public Sub TabLimitOpensTheSettingsInsteadOfAnotherPage()
        ' Tab limit on at 2. a.html is written in the fixture's config folder (dir).
        UserSettings.maxTabs = True : UserSettings.maxTabsNum = 2 : UserSettings.useManager = False
        File.WriteAllText(Path.Combine(dir, "a.html"), "<html><title>A</title>a</html>")
        Dim main As New MainApplication()
        Try
            ' The third AddTab goes over the limit of 2, so a settings tab opens instead of a
            ' third a.html tab.
            For i As Integer = 1 To 3
                main.TabContainer.AddTab(New Uri(Path.Combine(dir, "a.html")).AbsoluteUri, True, main.TabContainer.TabCount)
            Next
            Assert.AreEqual(3, main.TabContainer.TabCount, "two pages, then the settings")
            Dim s As Settings = main.TabContainer.getSelectedTab.AssociatedInstance
            Assert.AreNotEqual(s.PanelEx7.BackColor, s.PanelEx9.BackColor, "opened at the tab limit's entry")
        Finally
            ' Dispose is in Finally so that a failing assertion does not leave the window open.
            main.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub ClearAllTicksEveryKindOfData()
        ' CheckBox51 is the "all" box: ticking it ticks 52 to 55, and unticking it clears them.
        page.CheckBox51.Checked = True
        Assert.IsTrue(page.CheckBox52.Checked And page.CheckBox53.Checked And page.CheckBox54.Checked And page.CheckBox55.Checked)
        page.CheckBox51.Checked = False
        Assert.IsFalse(page.CheckBox52.Checked Or page.CheckBox55.Checked)
    End Sub

    <Test>
    Public Sub SearchEngineTogglesAndHomePageAreSavedAndUsed()
        ' Checking an engine stores it in UserSettings, and Functions.returnSearchStr builds its
        ' address from that value.
        page.RadioButton8.Checked = True
        Assert.AreEqual("ddg", UserSettings.srchEngine)
        StringAssert.StartsWith("https://duckduckgo.com/", Functions.returnSearchStr("polar bears"), "the omnibar searches with the new engine")
        ' The switch is set to the opposite of the stored value, so the test checks a real change
        ' whatever the start value is.
        page.ToggleSwitch9.Checked = Not UserSettings.maxTabs
        Assert.AreEqual(page.ToggleSwitch9.Checked, UserSettings.maxTabs)
        ' setHomePage trims the spaces around the address before showing and storing it.
        page.setHomePage(" https://example.org/ ")
        Assert.AreEqual("https://example.org/", page.Label46.Text)
        ' Only spaces is empty after trimming, so it is refused with a message box, which the
        ' timer answers.
        answerMessageBox()
        page.setHomePage("  ")
        Assert.AreEqual("https://example.org/", UserSettings.homePage, "an empty home page is refused")
        ' Blanking both values in memory and calling Load proves that the engine and the home page
        ' were written to the file.
        UserSettings.srchEngine = "eco" : UserSettings.customSearch = "" : UserSettings.homePage = ""
        UserSettings.Load()
        Assert.AreEqual("ddg", UserSettings.srchEngine)
        Assert.AreEqual("https://example.org/", UserSettings.homePage)
    End Sub
    <Test>
    Public Sub EveryEngineOfThePageSearchesWithItsOwnAddressAndCustomWithTheTypedOne()
        ' The custom address is typed first, so the custom engine, when its button comes up in the
        ' loop, searches with it.
        page.TextBox17.Text = "https://search.example/find?w="
        Dim addresses As New List(Of String)
        ' Each radio button of PanelEx6 except RadioButton27 is checked in turn, and the address
        ' it gives for "polar bears" is collected. The space is encoded, so every address ends in
        ' "polar%20bears".
        For Each r In page.PanelEx6.Controls.OfType(Of RadioButton)().Where(Function(x) x IsNot page.RadioButton27)
            r.Checked = True
            addresses.Add(Functions.returnSearchStr("polar bears"))
        Next
        Assert.AreEqual(addresses.Count, addresses.Distinct().Count(), "one address each")
        Assert.IsTrue(addresses.All(Function(a) a.EndsWith("polar%20bears")))
        ' RadioButton34 chooses Custom. Resetting the values in memory and calling Load shows that
        ' the choice and the typed address were both saved.
        page.RadioButton34.Checked = True
        UserSettings.srchEngine = "eco" : UserSettings.customSearch = ""
        UserSettings.Load()
        Assert.AreEqual("https://search.example/find?w=polar%20bears", Functions.returnSearchStr("polar bears"), "Custom, kept")
    End Sub

    <Test>
    Public Sub ManagePopUpExceptionsOpensTheListWithoutAnError()
        ' Clearing messagePanels starts the notices from none, so the empty Notices() at the end
        ' shows that opening the list raised no error.
        MainApplication.messagePanels = Nothing
        raise(page.ExButton47, "OnClick", EventArgs.Empty)
        ' PopUpEx is the default instance that the button opened.
        Dim exceptions = Global.Polarity.My.MyProject.Forms.PopUpEx
        Assert.IsTrue(exceptions.Visible)
        exceptions.Close()
        Assert.IsEmpty(Notices())
    End Sub

    <Test>
    Public Sub TabsAndTheirBarAreDrawnInTheThemeColours()
        UserSettings.useManager = False
        File.WriteAllText(Path.Combine(dir, "a.html"), "<html><title>A</title>a</html>")
        ' Each colour pair gets one colour: 1 and 2 for the bar (#00FF00 is Color.Lime), 3 and 4
        ' for the selected tab, 5 and 6 for a background tab. The sampled pixel then has the same
        ' colour whichever box of its pair paints it.
        page.TextBox1.Text = "#00FF00" : page.TextBox2.Text = "#00FF00"
        page.TextBox3.Text = "#FF0000" : page.TextBox4.Text = "#FF0000"
        page.TextBox5.Text = "#0000FF" : page.TextBox6.Text = "#0000FF"
        raise(page.Button15, "OnClick", EventArgs.Empty)
        ' Each control as it paints itself (Mono's DrawToBitmap leaves out the children), a pixel near its top middle.
        Dim colourOf = Function(c As Control) As Integer
                           Using shot As New Bitmap(c.Width, c.Height)
                               c.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
                               ' x is the middle of the control, and y is 3 pixels below its top.
                               Return shot.GetPixel(c.Width \ 2, 3).ToArgb()
                           End Using
                       End Function
        Using main As New MainApplication()
            For i = 0 To 1
                ' The first tab is added selected at index 0 and the second unselected at index 1.
                main.TabContainer.AddTab(New Uri(Path.Combine(dir, "a.html")).AbsoluteUri, i = 0, i)
            Next
            Assert.AreEqual({Color.Red.ToArgb(), Color.Blue.ToArgb(), Color.Lime.ToArgb()}, {colourOf(main.TabContainer.TabCollection(0)), colourOf(main.TabContainer.TabCollection(1)), colourOf(main.TabContainer)}, "selected tab, background tab, the bar")
        End Using
    End Sub
End Class

' The Actions panel's "Open..." buttons from a settings tab of the started program.
<TestFixture>
Public Class SettingsActionsTests
    Inherits ProgramFixture

    Private Function SettingsTab() As Settings
        main.TabContainer.AddTab("polarity://settings", True, main.TabContainer.TabCount)
        Return main.TabContainer.getSelectedTab.AssociatedInstance
    End Function

    <Test>
    Public Sub EnterSafeModeRestartsIntoOneSafeStart()
        Start()
        ' ExButton21 stores the safe-mode flag and restarts the program, which disposes of the
        ' current window.
        Click(SettingsTab().ExButton21)
        Assert.IsTrue(Pump(Function() main.IsDisposed), "restarted")
        Assert.IsTrue(Global.Polarity.My.Settings.safeMode)
        ' The next start reads the flag, shows the safe-mode notice and clears the flag, so only
        ' one start is a safe one.
        Start()
        StringAssert.StartsWith("Polarity is now browsing in safe mode.", Notices()(0))
        Assert.IsFalse(Global.Polarity.My.Settings.safeMode, "the next start is a normal one")
        CloseMain()
        ' A third start is normal: no safe mode and no notice.
        Start()
        Assert.IsFalse(MainApplication.originalSafeMode)
        Assert.IsEmpty(Notices())
    End Sub

    <Test>
    Public Sub DocumentExplorerJSPadAndConsoleOpenFromTheActionsPanel()
        Start()
        ' The New Tab page is opened first so that it is the last browser tab the explorer takes
        ' its page from.
        Click(main.TabContainer.NewTabButton)
        Dim newTab = main.TabContainer.getSelectedTab.AssociatedInstance
        Dim s = SettingsTab()
        ' The New Tab page holds a line of some 89,000 characters (its jQuery copy).
        For Each b In {s.ExButton23, s.ExButton24}
            Dim t = Stopwatch.StartNew()
            Click(b)
            ' Single also proves that the previous pass closed its explorer.
            Dim explorer = Application.OpenForms.OfType(Of Document_Explorer)().Single()
            Assert.Less(t.Elapsed.TotalSeconds, 15, b.Text)
            Assert.AreSame(newTab, explorer.tabToken, "on the page of the last browser tab")
            Assert.AreEqual(File.ReadAllText(Path.Combine(dir, "new_tab.html")), explorer.rtbSource.Text)
            explorer.Close()
        Next
        ' ExButton22 opens the console, the CLI default instance.
        Click(s.ExButton22)
        Assert.IsTrue(Global.Polarity.My.MyProject.Forms.CLI.Visible)
        Global.Polarity.My.MyProject.Forms.CLI.Close()
    End Sub
End Class
