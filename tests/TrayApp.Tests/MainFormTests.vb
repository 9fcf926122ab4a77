' The jobs of TrayApp's MainForm, run through the form's own handlers. Run under Xvfb (see README).
' Pipe tests use the one shown form; the weather tests open forms of their own, so they run last.
Imports System.Diagnostics
Imports System.Reflection

''' <summary>
''' NonParallelizable: tests share one form, the app settings, the current directory and files
''' beside the test runner.
''' </summary>
<TestFixture, NonParallelizable>
Public Class MainFormTests
    ''' <summary>
    ''' The one form shown in OneTimeSetUp; tests run in Order and build on the state earlier ones
    ''' leave.
    ''' </summary>
    Private form As MainForm
    Private tmp As String

    ''' <summary>
    ''' Runs the message loop until cond holds or ms milliseconds pass, then returns cond's final
    ''' value, so a timeout gives False.
    ''' </summary>
    Private Shared Function Pump(cond As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do Until cond() OrElse sw.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return cond()
    End Function

    ''' <summary>
    ''' The notifications in the container's control order.
    ''' </summary>
    Private Function Notes() As List(Of NotificationInstance)
        Return form.NotificationContainer.Controls.Cast(Of NotificationInstance)().ToList()
    End Function

    ''' <summary>
    ''' Raises Click the way a user's click would, without running the message loop afterwards.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' A stand-in program beside this one (Application.StartupPath): a script that leaves a file named after itself when started.
    Private Function FakeProgram(name As String) As String
        ' A shell script that touches "$0.started". Since $0 is the script's own path, the marker
        ' file appears beside it.
        File.WriteAllText(Path.Combine(Application.StartupPath, name), "#!/bin/sh" & vbLf & "touch ""$0.started""" & vbLf)
        ' Makes the script executable and waits for chmod, so it can be started right away.
        Process.Start("chmod", "+x """ & Path.Combine(Application.StartupPath, name) & """").WaitForExit()
        Return Path.Combine(Application.StartupPath, name) & ".started"
    End Function

    <OneTimeSetUp>
    Public Sub Start()
        ' Weather is off so the shared form shows no weather notification at load.
        TrayApp.My.MySettings.Default.Weather = False
        TrayApp.My.MySettings.Default.Silent = False
        form = New MainForm()
        form.Show()
        Pump(Function() form.Visible)
    End Sub

    <OneTimeTearDown>
    Public Sub Finish()
        form.Dispose()
    End Sub

    <SetUp>
    Public Sub Clean()
        TrayApp.My.MySettings.Default.Silent = False
        ' Button2 clears all notifications, so each test starts with none and numbering starts
        ' again at 0.
        form.Button2.PerformClick()
        ' A fresh temporary folder for each test.
        tmp = Path.Combine(Path.GetTempPath(), "trayapp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(tmp)
    End Sub

    <TearDown>
    Public Sub RemoveTemp()
        ' Moves off tmp, which the start tests make the current directory, before deleting it.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(tmp, True)
        ' Removes the scripts and their markers, so a later test or run does not find them.
        For Each name In {"Polarity.exe", "PolarSync.exe"}
            File.Delete(Path.Combine(Application.StartupPath, name))
            File.Delete(Path.Combine(Application.StartupPath, name & ".started"))
        Next
    End Sub

    <Test, Order(1)>
    Public Sub WindowSitsBottomRightAndClockTicks()
        Dim area = Screen.PrimaryScreen.WorkingArea
        ' Loose checks that the window sits in the right part and the lower part of the screen.
        Assert.That(form.Left, [Is].GreaterThan(area.Width \ 2))
        Assert.That(form.Top, [Is].GreaterThan(area.Height \ 3))
        Dim shown = form.Label1.Text
        ' Label1 shows the time: it must change within 2.5 s and parse as a date within 3 s of
        ' now.
        Assert.That(Pump(Function() form.Label1.Text <> shown, 2500), "clock did not tick")
        Assert.That(Math.Abs((CDate(form.Label1.Text) - Date.Now).TotalSeconds), [Is].LessThan(3))
    End Sub

    <Test, Order(1)>
    Public Sub HiddenWindowComesBackFromTheTrayIcon()
        Click(form.PictureBox1)
        Assert.IsFalse(form.Visible)
        ' TrayIcon is a non-public property; raising OnClick on the NotifyIcon is what a tray
        ' click does.
        Dim icon = GetType(MainForm).GetProperty("TrayIcon", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
        GetType(NotifyIcon).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(icon, {EventArgs.Empty})
        Assert.That(Pump(Function() form.Visible), "the tray icon did not show the window")
    End Sub

    <Test, Order(2)>
    Public Sub PipeMessagesBecomePolarityEvents()
        Dim s As New PipeSender
        ' Each piped message becomes a notification titled "Polarity Event", with the message in
        ' Label2 and the sender's name in notifName.
        s.Send("Download finished", "Polarity", 2000)
        s.Send("Tab crashed", "Polarity", 2000)
        Assert.That(Pump(Function() Notes().Count = 2))
        Assert.That(Notes().Select(Function(n) n.Label1.Text), [Is].EqualTo({"Polarity Event", "Polarity Event"}))
        Assert.That(Notes().Select(Function(n) n.Label2.Text), [Is].EqualTo({"Download finished", "Tab crashed"}))
        Assert.That(Notes().Select(Function(n) n.notifName), [Is].All.EqualTo("Polarity"))
    End Sub

    <Test, Order(3)>
    Public Sub StoppedNotificationsAddNone()
        form.Button5.PerformClick()
        Assert.That(form.Button5.Text, [Is].EqualTo("Start Notifications"))
        Dim s As New PipeSender
        s.Send("dropped", "Polarity", 2000)
        ' Pump with False always waits the full 300 ms and returns False, giving a dropped message
        ' time to arrive.
        Assert.That(Pump(Function() False, 300), [Is].False)
        form.Button5.PerformClick()
        s.Send("kept", "Polarity", 2000)
        Assert.That(Pump(Function() Notes().Count > 0))
        Assert.That(Notes().Select(Function(n) n.Label2.Text), [Is].EqualTo({"kept"}))
    End Sub

    <Test, Order(4)>
    Public Sub ClearRemovesAllAndRestartsCount()
        form.addNotification("a", Nothing, "1", "Polarity")
        form.addNotification("b", Nothing, "2", "Polarity")
        form.Button2.PerformClick()
        Assert.That(Notes(), [Is].Empty)
        form.addNotification("c", Nothing, "3", "Polarity")
        ' After clearing, the next notification is numbered 0 again.
        Assert.That(Notes()(0).notIndex, [Is].EqualTo(0))
    End Sub

    <Test, Order(5)>
    Public Sub CloseOneRenumbersTheRest()
        For Each d In {"a", "b", "c", "d"}
            form.addNotification("Polarity Event", Nothing, d, "Polarity")
        Next
        ' Closing index 1 (b) leaves a, c, d renumbered 0, 1, 2, so closeNotif(2) then removes d,
        ' leaving a and c.
        Click(Notes()(1).lblClose)
        form.closeNotif(2)
        Assert.That(Notes().Select(Function(n) n.Label2.Text), [Is].EqualTo({"a", "c"}))
        Assert.That(Notes().Select(Function(n) n.notIndex), [Is].EqualTo({0, 1}))
        Assert.That(form.notifCount, [Is].EqualTo(2))
    End Sub

    <Test, Order(6)>
    Public Sub SettingsPanelKeepsPolarityAndSilentAcrossRestart()
        ' NotfPanel True means the notifications are showing; Button1 switches to the settings
        ' panel.
        If form.NotfPanel Then form.Button1.PerformClick()
        ' A lower child index puts Panel2 in front of the notifications.
        Assert.That(form.Controls.GetChildIndex(form.Panel2), [Is].LessThan(form.Controls.GetChildIndex(form.NotificationContainer)))
        ' Three clicks flip CheckBox2 once. The in-memory values set next are undone by Reload, so
        ' the panel can only show what was saved.
        Click(form.CheckBox2)
        Click(form.CheckBox2)
        Click(form.CheckBox2)
        form.Button5.PerformClick()
        TrayApp.My.MySettings.Default.Polarity = True
        TrayApp.My.MySettings.Default.Silent = False
        TrayApp.My.MySettings.Default.Reload()
        ' Hiding and showing Panel2 makes it read the settings again.
        form.Panel2.Visible = False
        form.Panel2.Visible = True
        Assert.That(form.CheckBox2.Checked, [Is].False)
        Assert.That(form.Button5.Text, [Is].EqualTo("Start Notifications"))
        ' Flips CheckBox2 back and saves; the reload below checks that Polarity is True and Silent
        ' False.
        Click(form.CheckBox2)
        form.Button5.PerformClick()
        TrayApp.My.MySettings.Default.Reload()
        Assert.That(TrayApp.My.MySettings.Default.Polarity, [Is].True)
        Assert.That(TrayApp.My.MySettings.Default.Silent, [Is].False)
        form.Button1.PerformClick()
        Assert.That(form.NotfPanel, [Is].True)
    End Sub

    <Test, Order(8)>
    Public Sub RestartStartsPolarityWhenNotRunning()
        ' Skips the test, not fails it, when a process named polarity is already running.
        Assume.That(Process.GetProcessesByName("polarity"), [Is].Empty)
        Dim started = FakeProgram("Polarity.exe")
        ' Moves the current directory away, so the program has to be found beside the test runner.
        Environment.CurrentDirectory = tmp
        form.Button7.PerformClick()
        Assert.That(Pump(Function() File.Exists(started)), "Polarity.exe not started")
    End Sub

    <Test, Order(9)>
    Public Sub PolarSyncButtonStartsPolarSync()
        Dim started = FakeProgram("PolarSync.exe")
        Environment.CurrentDirectory = tmp
        form.Button4.PerformClick()
        Assert.That(Pump(Function() File.Exists(started)), "PolarSync.exe not started")
    End Sub

    ' The weather is fetched when a form loads, so these open forms of their own.
    Private Function LoadWithFeed(feed As String) As MainForm
        ' The feed path's {0} is filled with Zip, so a feed of tmp/{0}.xml reads tmp/10007.xml.
        Environment.SetEnvironmentVariable("PWEATHER_FEED", feed)
        TrayApp.My.MySettings.Default.Weather = True
        TrayApp.My.MySettings.Default.Zip = "10007"
        Dim f As New MainForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Test, Order(10)>
    Public Sub WeatherShowsTemperatureConditionAndPlace()
        ' The item title becomes Label2, and the condition's temp and text make Label1, as in "41°
        ' - Cloudy".
        File.WriteAllText(Path.Combine(tmp, "10007.xml"), "<rss xmlns:yweather='http://xml.weather.yahoo.com/ns/rss/1.0'><channel><item>" &
            "<title>Conditions for New York, NY at 5:51 pm EST</title><yweather:condition text='Cloudy' code='26' temp='41'/></item></channel></rss>")
        Using f = LoadWithFeed(Path.Combine(tmp, "{0}.xml"))
            Dim w = f.NotificationContainer.Controls.Cast(Of NotificationInstance)().Single()
            Assert.That(w.notifName, [Is].EqualTo("WeatherNotf"))
            Assert.That(w.Label1.Text, [Is].EqualTo("41° - Cloudy"))
            Assert.That(w.Label2.Text, [Is].EqualTo("Conditions for New York, NY at 5:51 pm EST"))
        End Using
    End Sub

    <Test, Order(11)>
    Public Sub MissingFeedStillOpensWithoutWeather()
        ' No none-10007.xml exists, so the form opens with no weather notification.
        Using f = LoadWithFeed(Path.Combine(tmp, "none-{0}.xml"))
            Assert.That(f.Visible, [Is].True)
            Assert.That(f.NotificationContainer.Controls, [Is].Empty)
        End Using
    End Sub
End Class
