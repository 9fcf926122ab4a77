Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Threading

' The session, close modes, notifications and pipes, through the program's own start.
<TestFixture>
Public Class SessionTests
    Inherits ProgramFixture
    ''' <summary>
    ''' Title of the dialog that Answer last clicked in; it is Nothing when no dialog opened, which
    ''' a test can assert.
    ''' </summary>
    Private asked As String
    ''' <summary>
    ''' Kept so that TearDown can dispose a timer that never found a dialog.
    ''' </summary>
    Private answering As Windows.Forms.Timer

    <TearDown>
    Public Sub StopAnswering()
        answering?.Dispose()
    End Sub

    Private Function Saved() As String
        ' Raw file text: each address is framed by bars, giving "|a|b|" for two tabs and "|" for
        ' none.
        Return File.ReadAllText(Path.Combine(dir, "savedTabs.ini"))
    End Function

    Private Function Addresses() As String()
        Return main.TabContainer.TabCollection.Select(Function(t) CType(t.AssociatedInstance, BrowserApplication).getGWBHook.Address).ToArray()
    End Function

    ' Clicks the button so labelled in the next modal dialog, from inside its loop; its title goes to asked.
    Private Sub Answer(button As String)
        ' Unlike the menu helper, it answers only the first modal form and disposes itself before
        ' clicking. asked is cleared first, so a start that shows no dialog leaves it Nothing.
        asked = Nothing
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        answering = t
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Return
                               t.Dispose()
                               asked = f.Text
                               All(f).OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' A pipe command sent as TrayApp sends it; sent again while an earlier window's listener takes it.
    Private Sub Command(cmd As String)
        Dim t = Stopwatch.StartNew()
        ' Each try sends on the "Polarity2" pipe with a 1000 ms wait and swallows a timeout. It
        ' then pumps for up to 3 s waiting for the window to close, and the assert fails after 20
        ' s in all.
        While Not main.IsDisposed AndAlso t.Elapsed.TotalSeconds < 20
            Try
                Call New TrayApp.PipeSender().Send(cmd, "Polarity2", 1000)
            Catch ex As TimeoutException
            End Try
            Dim w = Stopwatch.StartNew()
            While Not main.IsDisposed AndAlso w.Elapsed.TotalSeconds < 3
                ' The window lives on this thread, so it can only close while messages are pumped
                ' here.
                Application.DoEvents() : Thread.Sleep(5)
            End While
        End While
        Assert.IsTrue(main.IsDisposed, cmd)
    End Sub

    <Test>
    Public Sub AlwaysSaveBringsBackTheTabsWithPinnedAndViewSourceAndTheSelection()
        Start()
        main.TabContainer.AddTab("pinned:" & Url("b"), False, 1)
        main.TabContainer.AddTab("view-source:" & Url("c"), False, 2)
        main.TabContainer.SelectTab(2)
        CloseMain()
        ' Pinned and view-source tabs keep their prefixes in the file, saved in tab order.
        Assert.AreEqual("|" & Url("a") & "|pinned:" & Url("b") & "|view-source:" & Url("c") & "|", Saved())

        Start()
        ' On restart the pinned: prefix leaves the address and becomes IsPinned, view-source:
        ' stays in the address, and the selected index 2 comes back.
        Assert.AreEqual({Url("a"), Url("b"), "view-source:" & Url("c")}, Addresses())
        Assert.IsTrue(main.TabContainer.TabCollection(1).IsPinned)
        Assert.AreEqual(2, main.TabContainer.getSelectedIndex)
    End Sub

    <Test>
    Public Sub AlwaysDiscardOpensTheCommandLineAddressOrTheHomePageAndKeepsOnlyPinnedTabs()
        Prefs("closeMode=alwaysDiscard")
        File.WriteAllText(Path.Combine(dir, "savedTabs.ini"), "|" & Url("b") & "|")
        ' The command-line address c opens alone, and the saved tab b is not reopened.
        Start(Url("c"))
        Assert.AreEqual({Url("c")}, Addresses())
        main.TabContainer.AddTab("pinned:" & Url("b"), False, 1)
        CloseMain()
        ' Only the pinned tab is saved, yet the next start without an address opens just the home
        ' page a.
        Assert.AreEqual("|pinned:" & Url("b") & "|", Saved())
        Start()
        Assert.AreEqual({Url("a")}, Addresses())
    End Sub

    <Test>
    Public Sub AskMeSavesOrDiscardsAsChosenAndKeepsAsking()
        Prefs("closeMode=askMe")
        Start()
        main.TabContainer.AddTab(Url("b"), True, 1)
        Answer("Save and close")
        CloseMain()
        ' Save and close writes both tabs and leaves closeMode at askMe, so the next close asks
        ' again.
        Assert.AreEqual("Close Polarity", asked)
        Assert.AreEqual("|" & Url("a") & "|" & Url("b") & "|", Saved())
        Assert.AreEqual("askMe", UserSettings.closeMode)

        MainApplication.canclose = False
        Start()
        Assert.AreEqual({Url("a"), Url("b")}, Addresses())
        Assert.AreEqual(1, main.TabContainer.getSelectedIndex)
        Answer("Close")
        CloseMain()
        ' Close discards the session, "|" being the empty form of the file, while the preference
        ' on disk stays askMe.
        Assert.AreEqual("|", Saved())
        StringAssert.Contains("closeMode=askMe", File.ReadAllText(Path.Combine(dir, "preferences.ini")))
    End Sub

    <Test>
    Public Sub SavedTabsWithoutEntriesOpenTheHomePageAndAnUnreadableFileTellsSo()
        ' A blank line, a lone bar and bars with only spaces hold no entries, so each start opens
        ' the home page with no notice.
        For Each content In {vbCrLf, "|", " | ||"}
            File.WriteAllText(Path.Combine(dir, "savedTabs.ini"), content)
            Start()
            Assert.AreEqual({Url("a")}, Addresses(), content)
            Assert.IsEmpty(Notices(), content)
        Next
        ' An empty file is treated differently: the home page opens with the corrupted notice, and
        ' the next close saves it as "|a|".
        File.WriteAllText(Path.Combine(dir, "savedTabs.ini"), "")
        Start()
        Assert.AreEqual({Url("a")}, Addresses())
        Assert.AreEqual({"The saved tab file was corrupted and Polarity was unable to recover the session. Please restart."}, Notices())
        CloseMain()
        Assert.AreEqual("|" & Url("a") & "|", Saved())
    End Sub

    <Test>
    Public Sub SafeModeSkipsTheSettingsAndTheSessionAndSavesNothing()
        Prefs("homePage=" & Url("b"), "savedTabPos=0")
        File.WriteAllText(Path.Combine(dir, "savedTabs.ini"), "|" & Url("c") & "|")
        Dim prefsBefore = File.ReadAllText(Path.Combine(dir, "preferences.ini"))
        ' Safe mode is set through My.Settings, not preferences.ini, and both the home page b and
        ' the saved tab c are skipped.
        Global.Polarity.My.Settings.safeMode = True
        Start()
        StringAssert.StartsWith("Polarity is now browsing in safe mode.", Notices()(0))
        Assert.IsFalse(Addresses().Contains(Url("b")) Or Addresses().Contains(Url("c")))
        CloseMain()
        Assert.AreEqual(prefsBefore, File.ReadAllText(Path.Combine(dir, "preferences.ini")))
    End Sub

    <Test>
    Public Sub FirstStartShowsWelcomeAndSavesTheSettingsSoTheNextStartDoesNot()
        File.Delete(Path.Combine(dir, "preferences.ini"))
        UserSettings.useManager = False : UserSettings.checkForUpdatesOnStart = "never" : UserSettings.lastUpdCheck = "1/1/2026"
        Answer("Get started")
        Start()
        Assert.AreEqual("Welcome", asked)
        ' Answering Welcome leaves both preferences.ini and new_tab.html on disk.
        Assert.IsTrue(File.Exists(Path.Combine(dir, "preferences.ini")))
        Assert.IsTrue(File.Exists(Path.Combine(dir, "new_tab.html")))
        ' A second timer is armed, but asked stays Nothing because no welcome dialog opens this
        ' time; TearDown disposes the unused timer.
        Answer("Get started")
        Start()
        Assert.IsNull(asked)
    End Sub

    <Test>
    Public Sub NotificationsAlsoGoToTrayAppWhenUseManagerIsOn()
        Dim tray As New TrayApp.MainForm()
        tray.Show()
        Prefs("useManager=True")
        Start()
        main.notifyUser("sent to the manager", ToolTipIcon.Info)
        ' Pump is given a condition that the assert needs to come true, so the label must appear
        ' in the tray window.
        Assert.IsTrue(Pump(Function() All(tray).OfType(Of Label).Any(Function(l) l.Text = "sent to the manager")))
        tray.Dispose()
    End Sub

    <Test>
    Public Sub PipeCommandsForceCloseAndRestartSaveTheSessionAndClose()
        Prefs("useManager=True")
        Start()
        main.TabContainer.AddTab(Url("b"), True, 1)
        Command("polarity.forceClose()")
        Assert.AreEqual("|" & Url("a") & "|" & Url("b") & "|", Saved())

        ' Restart starts the program's executable again: here the test runner, which prints its help and ends.
        MainApplication.canclose = False
        Start()
        ' Tab b is removed so that the save made on Restart differs from the one before.
        main.TabContainer.RemoveTab(1)
        Command("polarity.Restart()")
        Assert.AreEqual("|" & Url("a") & "|", Saved())
    End Sub

    <Test>
    Public Sub DebugModeShowsTheConsoleWithTheLoadMessagesAndAliasesAreLoaded()
        Prefs("debugMode=True")
        ' Entries have the form name@address and are separated by a bar, so g and w map to the two
        ' addresses.
        File.WriteAllText(Path.Combine(dir, "aliases.ini"), "g@https://www.google.com/|w@" & Url("c") & vbCrLf)
        Start()
        Dim console = Global.Polarity.My.MyProject.Forms.DevConsole
        Assert.IsTrue(console.Visible)
        StringAssert.Contains("looking at saved tabs dump first", console.RichTextBox1.Text)
        StringAssert.Contains("reverting to home page", console.RichTextBox1.Text)
        Assert.AreEqual(Url("c"), PLAliases.Aliases("w"))
        Assert.AreEqual("https://www.google.com/", PLAliases.Aliases("g"))
    End Sub

    <Test>
    Public Sub UpdateCheckTellsOfANewerVersionOnTheLocalServerAndOnlyLogsWhenThereIsNone()
        Dim site As String = Nothing, server = StartServer(site, "polarity/")
        server.BeginGetContext(Sub(r)
                                   ' One request is answered: the body has the version on its
                                   ' first line and the download URL on the second.
                                   Dim c = server.EndGetContext(r), b = Text.Encoding.UTF8.GetBytes("10.1.0" & vbLf & site & "setup.exe")
                                   c.Response.OutputStream.Write(b, 0, b.Length)
                                   c.Response.Close()
                               End Sub, Nothing)
        Dim oldServer = Global.Polarity.My.Settings.UpdateServer
        Global.Polarity.My.Settings.UpdateServer = site
        Try
            Prefs("lastUpdCheck=never", "autoDlUpd=False", "debugMode=True")
            Start()
            Assert.IsTrue(Pump(Function() Notices().Length > 0))
            Assert.AreEqual({"Polarity 10.1.0 is available. Download it from " & site & "setup.exe"}, Notices())
            ' The check rewrote lastUpdCheck, so "never" no longer appears in preferences.ini.
            StringAssert.DoesNotContain("lastUpdCheck=never", File.ReadAllText(Path.Combine(dir, "preferences.ini")))

            ' With the server closed, the second check fails, the console logs it, and no notice
            ' is raised.
            server.Close()
            Prefs("lastUpdCheck=never", "debugMode=True")
            Start()
            Dim console = Global.Polarity.My.MyProject.Forms.DevConsole
            Assert.IsTrue(Pump(Function() console.RichTextBox1.Text.Contains("update check failed")))
            Assert.IsEmpty(Notices())
        Finally
            Global.Polarity.My.Settings.UpdateServer = oldServer
            server.Close()
        End Try
    End Sub
End Class
