Imports System.IO

' A temporary config folder (Constants.GLOBAL_CONF_FOLDER) for each test.
Public MustInherit Class ConfigFolderFixture
    Protected dir As String
    Private oldFolder As String

    <SetUp>
    Public Sub UseTempConfigFolder()
        dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        oldFolder = Constants.GLOBAL_CONF_FOLDER
        Constants.GLOBAL_CONF_FOLDER = dir
    End Sub

    <TearDown>
    Public Sub RemoveTempConfigFolder()
        Constants.GLOBAL_CONF_FOLDER = oldFolder
        Directory.Delete(dir, True)
    End Sub
End Class

' A main window over a temporary config folder holding pages a.html, b.html, c.html (titled Page A, B, C).
Public MustInherit Class WindowFixture
    Inherits ConfigFolderFixture
    Protected main As MainApplication

    <SetUp>
    Public Sub OpenWindow()
        For Each n In {"a", "b", "c"}
            File.WriteAllText(Path.Combine(dir, n & ".html"), "<html><title>Page " & n.ToUpper & "</title>" & n & "</html>")
        Next
        UserSettings.useManager = False
        UserSettings.privateMode = False
        main = NewWindow()
    End Sub

    ' A window of its own; fixtures override this to use the program's default instance.
    Protected Overridable Function NewWindow() As MainApplication
        Return New MainApplication()
    End Function

    <TearDown>
    Public Sub CloseWindow()
        main.Dispose()
        UserSettings.useManager = True
    End Sub

    Protected Function Url(name As String) As String
        Return New Uri(Path.Combine(dir, name & ".html")).AbsoluteUri
    End Function
    Protected Function Page(i As Integer) As BrowserApplication
        Return CType(main.TabContainer.TabCollection(i).AssociatedInstance, BrowserApplication)
    End Function
End Class

' Each test starts the main window through MainApplication_Load (the default instance, as
' CloseWind and the modules reach it). Load puts the config folder beside the running program (here
' the test runner), so it is made afresh there. isDeletingCache stays set, so FormClosed does not end
' the test runner.
Public MustInherit Class ProgramFixture
    Protected main As MainApplication
    Protected dir As String
    Private oldFolder As String

    <SetUp>
    Public Sub NewFolder()
        dir = Path.Combine(Application.StartupPath, "Polarity_Config")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        For Each n In {"a", "b", "c"}
            File.WriteAllText(Path.Combine(dir, n & ".html"), "<html><title>" & n & "</title></html>")
        Next
        oldFolder = Constants.GLOBAL_CONF_FOLDER
        Constants.GLOBAL_CONF_FOLDER = dir
        MainApplication.isDeletingCache = True
        MainApplication.canclose = False
        Prefs()
    End Sub

    <TearDown>
    Public Sub Done()
        Global.Polarity.My.MyProject.Forms.MainApplication = Nothing
        Global.Polarity.My.MyProject.Forms.DevConsole.Hide()
        Global.Polarity.My.Settings.safeMode = False
        Global.Polarity.My.Settings.Save()
        MainApplication.originalSafeMode = False
        MainApplication.isDeletingCache = False
        MainApplication.CLISite = Nothing
        UserSettings.useManager = True
        UserSettings.debugMode = False
        Constants.GLOBAL_CONF_FOLDER = oldFolder
        Directory.Delete(dir, True)
    End Sub

    Protected Function Url(n As String) As String
        Return New Uri(Path.Combine(dir, n & ".html")).AbsoluteUri
    End Function

    ' preferences.ini: what every start here needs, then the given lines (a later line wins).
    Protected Sub Prefs(ParamArray lines As String())
        File.WriteAllLines(Path.Combine(dir, "preferences.ini"), {"useManager=False", "hasChangedSearch=True", "checkForUpdatesOnStart=never", "lastUpdCheck=1/1/2026", "debugMode=False", "homePage=" & Url("a"), "closeMode=alwaysSave"}.Concat(lines))
    End Sub

    Protected Function Start(Optional cli As String = Nothing) As MainApplication
        Global.Polarity.My.MyProject.Forms.MainApplication = Nothing
        MainApplication.messagePanels = Nothing
        MainApplication.CLISite = cli
        main = Global.Polarity.My.MyProject.Forms.MainApplication
        main.Show()
        Application.DoEvents()
        Return main
    End Function
    Protected Sub CloseMain()
        main.Close()
        Assert.IsTrue(Pump(Function() main.IsDisposed), "window closed")
    End Sub
End Class

' What the fixtures do to the program's windows.
Friend Module WindowHelpers
    ' A click as the user's, then the window's queued work.
    Sub Click(c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Pump()
    End Sub
    Sub Pump()
        For i = 1 To 5 : Application.DoEvents() : Next
    End Sub
    ' Runs the window's loop until done or 20 seconds are gone; gives done.
    Function Pump(done As Func(Of Boolean)) As Boolean
        Dim t = Stopwatch.StartNew()
        While Not done() AndAlso t.Elapsed.TotalSeconds < 20
            Application.DoEvents() : Threading.Thread.Sleep(5)
        End While
        Return done()
    End Function
    Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function
    ' An HttpListener started on a free port of this machine at site (http://127.0.0.1:port/ & path)
    Function StartServer(ByRef site As String, Optional path As String = "") As Net.HttpListener
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : site = "http://127.0.0.1:" & CType(l.LocalEndpoint, Net.IPEndPoint).Port & "/" & path : l.Stop()
        StartServer = New Net.HttpListener()
        StartServer.Prefixes.Add(site)
        StartServer.Start()
    End Function
    ' The texts of the notifications still shown
    Function Notices() As String()
        Return If(MainApplication.messagePanels, {}).Where(Function(p) p IsNot Nothing AndAlso Not p.IsDisposed).Select(Function(p) p.Label1.Text).ToArray()
    End Function
End Module
