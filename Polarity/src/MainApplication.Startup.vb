' Sets up the main borderless browser window when it loads: it applies culture, safe mode and
' saved settings, window size, theme images and DPI-scaled caption panels, then restores the last
' session's tabs or opens the home page. The Load handler runs once in a fixed order: settings are
' loaded before the size, theme, first-run and session steps read them, and initDone is set only
' after tabs exist and scripts are gathered. refreshBounds fills shared rectangles for the halves
' and quarters of the screen under the mouse, and the SizeChanged handler keeps the remembered
' normal size current. Timers and a pipe listener deliver work from other threads, and the pipe
' handler marshals back to the UI thread. Option Compare Text makes every = and <> string
' comparison here case-insensitive, while .Equals and Contains stay case-sensitive.
Option Compare Text

Imports System.Threading
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Collections.Generic
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Imports System.Net.NetworkInformation
Imports CefSharp
Imports System.Drawing.Drawing2D
Imports SpeechLib

Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel2 As Panel

    Private _fstate As FormStateType = FormStateType.Normal

    ''' <summary>
    ''' Set to True only at the very end of Load, together with initDone.
    ''' </summary>
    Private isFormCreated As Boolean = False 'boolean detects if we want to turn it off
    ''' <summary>
    ''' Filled during session restore, grown by one slot for each non-blank entry of the saved tabs
    ''' line; it stays Nothing when no entry is found.
    ''' </summary>
    Private listOfSavedTabs() As String
    Public Shared hasDebugModeBeenEnabled As Boolean
    Public recentlyClosedTabNum As Integer = 0
    Public ctrlKeyPressed As Boolean = False
    Private dlPanelShown As Boolean = False
    Private dlPixels As Integer = 0

    ''' <summary>
    ''' Window location and normal-state size: Load seeds them from settings, and SizeChanged
    ''' refreshes the size only while the window is Normal.
    ''' </summary>
    Private Shared BTS_Loc As Point
    Private Shared BTS_Size As Size

    Private oldFormWindowState As FormWindowState = FormWindowState.Normal

    Private memoryColour1 As String 'the memory colors
    Private memoryColour2 As String

    ''' <summary>
    ''' Snap areas recomputed by refreshBounds: topRect is the whole working area, the others are
    ''' its left and right halves and its four quarters.
    ''' </summary>
    Public Shared topRect As Rectangle
    Public Shared leftRect As Rectangle
    Public Shared rightRect As Rectangle
    Public Shared topleftRect As Rectangle
    Public Shared toprightRect As Rectangle
    Public Shared bottomleftRect As Rectangle
    Public Shared bottomrightRect As Rectangle

    Private tabCheckpoint As Integer = 0
    Private tabCheckpoint_Count As Integer = 0
    Private maximizeButton_state As String = "out"
    Private minimizeButton_state As String = "out"

    Private maximizeButton_normal As Boolean = False


    Public Shared initDone As Boolean
    ''' <summary>
    ''' True when settings loaded or safe mode is on; False makes Load show the first-run welcome.
    ''' </summary>
    Dim HasLoadedSettings As Boolean
    Public Shared firstSite As String
    Public Shared CLISite As String
    Public Shared scriptArray As List(Of String)


    Friend Say As New SpVoice()
    Public isDictating As Boolean = False
    Private pipeListener As TrayApp.PipeClient
    Private downloadsRunning As Boolean = False
    Private isClosing As Boolean = False


    Private windowMode As Integer = 3

    ''' <summary>
    ''' Keeps the safe mode flag for the rest of this run, because Load clears the stored setting
    ''' straight away.
    ''' </summary>
    Public Shared originalSafeMode As Boolean
    ''' <summary>
    ''' System.Timers timers raise Elapsed on a thread-pool thread, not on the UI thread.
    ''' </summary>
    Private batteryTimer As Timers.Timer
    Private flushTimer As Timers.Timer

    ''' <summary>
    ''' Shared path buffer for the image loop in Load; it is cleared before each use.
    ''' </summary>
    Private _builder As New StringBuilder

    Public phishNegativeCache As New HashSet(Of String)

    Public ControlCenter As ControlCenter
    Public TopSites As TopSites

    Private _amountOfMessages As Integer = 0

    ''' <summary>
    ''' Scale factors relative to 96 DPI: 1.0 at 96 DPI, 1.5 at 144 DPI.
    ''' </summary>
    Public Shared dpiX As Single
    Public Shared dpiY As Single

    <STAThread>
    Public Sub MainApplication_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Custom painting with double buffering; SupportsTransparentBackColor lets transparent
        ' back colours be used over the painted form.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
        'folder path set up right away so other processes have easy access to it.

        GLOBAL_CONF_FOLDER = Application.StartupPath + "\Polarity_Config"

        'To use DWMFramework we need to set the aero flag as true to get access to it
        If checkAeroEnabled() Then
            ' With DWM composition on, this sets a DWM window attribute and extends the DWM frame
            ' one pixel into the top of the client area of the borderless form.
            Dim pvAttr As Integer = 2
            DwmSetWindowAttribute(Me.Handle, 2, pvAttr, 4)
            Dim pMargins As New MARGINS
            pMargins.cxLeftWidth = 0
            pMargins.cxRightWidth = 0
            pMargins.cyBottomHeight = 0
            pMargins.cyTopHeight = 1
            DwmExtendFrameIntoClientArea(Me.Handle, pMargins)
        End If



        SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        ' Because of Option Compare Text, "en-us" in any letter case also keeps the default
        ' culture.
        If Not UserSettings.language = "en-US" Then
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(UserSettings.language)
            Thread.CurrentThread.CurrentCulture = New CultureInfo(UserSettings.language)
        End If

        Me.FormBorderStyle = FormBorderStyle.None
        _0_MainMenu1.WindowParent = Me

        originalSafeMode = My.Settings.safeMode
        If My.Settings.safeMode = True Then
            ' Safe mode skips UserSettings.Load and still counts as loaded, so the first-run
            ' welcome is not shown.
            HasLoadedSettings = True
            ' Safe mode lasts this run only: the next start is a normal one again.
            My.Settings.safeMode = False
            My.Settings.Save()
            notifyUser("Polarity is now browsing in safe mode. Settings have been reset to default while your previous configuration has been saved. Apps and scripts have been disabled.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
        Else
            HasLoadedSettings = UserSettings.Load
        End If


        ' The stored width and height are applied only in the normal state; a maximized start
        ' keeps its designer size as the restore size.
        If My.Settings.maximized = True Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
            Me.Size = New Size(UserSettings.browserWidth, UserSettings.browserHeight)

        End If
        ' BTS_Size comes from settings even when maximized, so it already holds a normal size to
        ' return to.
        BTS_Loc = Me.Location
        BTS_Size = New Size(UserSettings.browserWidth, UserSettings.browserHeight)
        'can't remember what the following code does, feel free to remove it if it doesn't do anything important.
        Application.DoEvents()

        ' An empty, Nothing or single-space CLISite falls back to the home page, since
        ' Len(Nothing) is 0.
        If Len(CLISite) = 0 Or CLISite = " " Then
            firstSite = UserSettings.homePage
        Else
            firstSite = CLISite
        End If
        ' Border widths below 0 or above HTLEFT are ignored and the designer padding stays.
        If UserSettings.windowBorderWidth >= 0 And UserSettings.windowBorderWidth <= HTLEFT Then
            Me.Padding = New Padding(UserSettings.windowBorderWidth)
        End If


        TabContainer.MainApplication = Me

        ' With a picture theme the tab bar, caption panel and PictureBox9 are moved onto Panel3
        ' before loadPic runs.
        If UserSettings.pictheme = True Then
            'This picapp handles all the picture loading and stuff, so it must be below the drag bar but above the tab bar
            TabContainer.Parent = Panel3
            Panel2.Parent = Panel3
            PictureBox9.Parent = Panel3

            loadPic()

        Else
            PictureBox9.Parent = Me

            ' Private mode replaces both saved background colours with the same fixed grey.
            If UserSettings.privateMode = False Then
                memoryColour1 = UserSettings.bgHex1
                memoryColour2 = UserSettings.bgHex2
            Else
                memoryColour1 = "#505050"
                memoryColour2 = "#505050"

            End If
            ' The leave handler is called directly, without a real mouse event, to run its leave
            ' handling for the new-tab button.
            TabContainer.NewTabButton.ToggleButton(True)
            TabContainer.NewTabButton.NewTabButton_MouseLeave(Me, New EventArgs())
            'If theme picture is disabled, the picBox will be displayed (which is the background)

        End If
        Me.Refresh()



        hasDebugModeBeenEnabled = UserSettings.debugMode

        If hasDebugModeBeenEnabled Then

            DevConsole.Show()

        End If

        InstallationValidator.ValidateInstallation(Me, HasLoadedSettings)


        Me.Icon = My.Resources.favicon

        'change opacities according to themes:


        Dim c As Color = System.Drawing.ColorTranslator.FromHtml(UserSettings.consoleHex1)
        ' The opacity follows consoleHex1's brightness: white (brightness 1.0) gives 0.2, while a
        ' dark colour at or below 0.5 gives 0.4.
        If (c.GetBrightness > 0.5) Then
            PictureBox9.BackgroundImage = Functions.ChangeOpacity(PictureBox9.BackgroundImage, 0.2F)

        Else
            PictureBox9.BackgroundImage = Functions.ChangeOpacity(PictureBox9.BackgroundImage, 0.4F)

        End If

        ' Registered for the life of the process; nothing in this file removes it.
        AddHandler NetworkChange.NetworkAvailabilityChanged, AddressOf NetworkChange_NetworkAvailabilityChanged
        Try

            'Write bitmap to file
            'this will write an empty blackpic on an empty bmp to disk to show that Polarity is disabled

            Dim screenw As Double = My.Computer.Screen.WorkingArea.Width * 0.32
            Dim screenh As Double = My.Computer.Screen.WorkingArea.Height * 0.32
            ' Thumbnails are 32% of the working area: 1920x1040 gives 614x333 after CInt rounding.
            Dim blackpic As New Bitmap(CInt(screenw), CInt(screenh))

            ' Through a stream: libgdiplus takes a path's backslashes as part of the file name.
            Using f As IO.Stream = IO.File.Create(GLOBAL_CONF_FOLDER + "\pic_disabled.jpg")
                ' PNG data is written even though the file name ends in .jpg.
                blackpic.Save(f, Imaging.ImageFormat.Png)
            End Using
            ' Indexes 0 to 7 are checked for both .jpg and .png. Only images with a full
            ' screen-width or screen-height are shrunk, so a shrunk file no longer matches and is
            ' left alone on the next start.
            For a = 0 To 7
                Dim builder As StringBuilder = _builder
                If My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER & "\" + (a).ToString + ".jpg") Then
                    'create sized image from path
                    builder.Clear()
                    builder.Append(GLOBAL_CONF_FOLDER)
                    builder.Append("\" + (a).ToString)
                    builder.Append(".jpg")
                    ' The Bitmap keeps its file open until disposed, so it is disposed before the
                    ' shrunk copy is saved back to the same path.
                    Dim imgdel As New Bitmap(builder.ToString)
                    If imgdel.Width = My.Computer.Screen.WorkingArea.Width Or imgdel.Height = My.Computer.Screen.WorkingArea.Height Then
                        Dim NewImage As New Bitmap(CInt(screenw), CInt(screenh))
                        Dim g As Graphics = Graphics.FromImage(NewImage)
                        g.InterpolationMode = InterpolationMode.HighQualityBicubic

                        g.DrawImage(imgdel, 0, 0, NewImage.Width, NewImage.Height)
                        imgdel.Dispose()
                        ' Overwrites the .jpg path with PNG data.
                        NewImage.Save(builder.ToString, ImageFormat.Png)
                    End If

                End If

                If My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER & "\" + (a).ToString + ".png") Then
                    'create sized image from path
                    builder.Clear()
                    builder.Append(GLOBAL_CONF_FOLDER)
                    builder.Append("\" + (a).ToString)
                    builder.Append(".png")

                    Dim imgdel As New Bitmap(builder.ToString)

                    If imgdel.Width = My.Computer.Screen.WorkingArea.Width Or imgdel.Height = My.Computer.Screen.WorkingArea.Height Then
                        Dim NewImage As New Bitmap(CInt(screenw), CInt(screenh))

                        Dim g As Graphics = Graphics.FromImage(NewImage)

                        g.InterpolationMode = InterpolationMode.HighQualityBicubic

                        g.DrawImage(imgdel, 0, 0, NewImage.Width, NewImage.Height)
                        imgdel.Dispose()
                        imgdel = Nothing

                        NewImage.Save(builder.ToString, ImageFormat.Png)
                    End If


                End If


            Next
        Catch ex As Exception
            ' One failure stops the rest of the loop and gives a single notice.
            notifyUser("Error setting up new tab page files. Please try running Polarity as administrator.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try

        ' Processes queued window messages between the slow startup steps.
        Application.DoEvents()
        Try

            ' History load errors are ignored, and startup continues with whatever loaded.
            PLHistory.LoadItemsFromHistory()
        Catch ex As Exception

        End Try

        Application.DoEvents()
        If HasLoadedSettings = False Then
            ' A first run ignores CLISite and the home page and opens the start page instead.
            firstSite = "https://browser-start.example/"
            Dim we As New Welcome(Me)

            ' ShowDialog blocks, so tab restore waits until the welcome window is closed.
            we.ShowDialog()


            UserSettings.hasChangedSearch = True
            UserSettings.Save()
        Else
            ' One-time migration for users who already have settings: it changes several defaults,
            ' sets the user agent and opens the start page, and the hasChangedSearch flag keeps it
            ' from running again.
            If UserSettings.hasChangedSearch = False Then
                UserSettings.srchEngine = "eco"
                UserSettings.smoothscroll = True
                UserSettings.hasChangedSearch = True
                UserSettings.websec = False
                UserSettings.zoomLevel = 0
                UserSettings.Save()
                ' The Windows NT token is "10.0" when the OS name contains "Windows 10"; otherwise
                ' it is major.minor from Environment.OSVersion, so 6.1 gives "Windows NT 6.1".
                My.Settings.UA = "Mozilla/5.0 (Windows NT " + IIf(My.Computer.Info.OSFullName.Contains("Windows 10"), "10.0", Environment.OSVersion.Version.Major.ToString + "." + Environment.OSVersion.Version.Minor.ToString) + "; WOW64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/79.0.3945.117 Safari/537.36 Polarity/" + UpdateService.CurrentVersion
                My.Settings.Save()
                TabContainer.AddTab("https://browser-start.example/", True, TabContainer.TabCount)
            End If
        End If

        ControlCenter = My.Forms.ControlCenter
        TopSites = My.Forms.TopSites

        ' A discard close mode or safe mode opens only firstSite and never reads the saved tabs
        ' file.
        If UserSettings.closeMode = "alwaysDiscard" Or originalSafeMode = True Then
            DevConsole.AddMessageToConsole("closeMode set to alwaysDiscard; navigating to home page", Color.White)
            TabContainer.AddTab(firstSite, True, TabContainer.TabCount)
        Else

            'here we do our last session loading
            DevConsole.AddMessageToConsole("looking at saved tabs dump first; if not restore to home page", Color.White)

            Dim tabstring As String
            Try

                ' File number 1 is used and only the first line is read, so all saved tabs must be
                ' on that single line.
                FileOpen(1, GLOBAL_CONF_FOLDER + "\savedTabs.ini", OpenMode.Input)
                tabstring = LineInput(1)

                FileClose(1)
            Catch ex As Exception
                ' The handle is closed here too, so a failed read does not leave file number 1
                ' open.
                FileClose(1)
                ' "|" splits into blank entries only, so the home page opens.
                tabstring = "|"
                DevConsole.AddMessageToConsole("saved tab file corrupted; restart needed", Color.Red)
                notifyUser("The saved tab file was corrupted and Polarity was unable to recover the session. Please restart.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            End Try
            Dim arraytabstart As Integer = 0

            ' "a|b|" gives two tabs; empty and single-space pieces are skipped.
            For Each word As String In tabstring.Split("|")

                If word <> "" And word <> " " Then
                    ReDim Preserve listOfSavedTabs(arraytabstart)
                    listOfSavedTabs(arraytabstart) = word
                    arraytabstart += 1
                End If
            Next


            ' A line equal to this exact literal counts as no session, even though its split left
            ' one entry.
            If tabstring = "ï»¿|" Then
                arraytabstart = 0
            End If

            If arraytabstart > 0 Then
                arraytabstart = 0
                DevConsole.AddMessageToConsole("saved tabs have been detected in the dump; trying to restore now", Color.White)


                For i As Integer = 0 To listOfSavedTabs.Length - 1
                    TabContainer.AddTab(CStr(listOfSavedTabs.GetValue(i)), True, TabContainer.TabCount)
                Next

                Array.Clear(listOfSavedTabs, 0, listOfSavedTabs.Length - 1)
                ' savedTabPos counts across all tabs present, including a start page tab added by
                ' the migration above; an out-of-range index leaves the selection as it is.
                If UserSettings.savedTabPos <= TabContainer.TabCount - 1 Then
                    TabContainer.SelectTab(UserSettings.savedTabPos)
                End If

                DevConsole.AddMessageToConsole((TabContainer.TabCount).ToString + " tab(s) restored", Color.Green)
            Else
                DevConsole.AddMessageToConsole("no saved tabs detected in the dump; reverting to home page", Color.White)
                TabContainer.AddTab(firstSite, True, TabContainer.TabCount)
            End If

        End If
        ' Reset and saved at once, so the stored position is used for this start only.
        UserSettings.savedTabPos = 0
        UserSettings.Save()



        'load scripts into file
        Dim entireText As String
        ' The branch that reads every file adds to scriptArray without clearing it;
        ' runExistingScripts replaces its contents.
        If UserSettings.runAllScripts = True Then
            For Each name As String In IO.Directory.GetFiles(GLOBAL_CONF_FOLDER & "\UserScripts")
                entireText = IO.File.ReadAllText(name)
                scriptArray.Add(entireText)
            Next
        Else
            runExistingScripts()
        End If

        UpdateDownloads()

        TabContainer.NewTabButton.NewTabButton_MouseLeave(TabContainer.NewTabButton, New EventArgs())

        ' Queued with BeginInvoke, so refreshIcons runs later on the UI thread, after this handler
        ' returns.
        _0_MainMenu1.TaskBar.BeginInvoke(New refreshIcon(AddressOf refreshIcons))


        initDone = True
        isFormCreated = True

        ' Calls FlushMemory every 5 seconds on a pool thread.
        If UserSettings.memFlush = True Then
            flushTimer = New Timers.Timer(5000)
            AddHandler flushTimer.Elapsed, AddressOf FlushMemory
            flushTimer.Start()
        End If

        ' "never" triggers a check; the date parse below then throws on it, and the Catch prevents
        ' a second check.
        If UserSettings.lastUpdCheck = "never" Then
            UpdateService.checkForUpdates(False, Me)
        End If
        Try
            ' The text before the first comma is read as month/day/year: piece 2 is the year,
            ' piece 0 the month, piece 1 the day. A malformed value throws and skips every
            ' scheduled check.
            Dim datepart As String = UserSettings.lastUpdCheck.Split(",").GetValue(0)
            Dim lastCheck As New DateTime(datepart.Split("/").GetValue(2), datepart.Split("/").GetValue(0), datepart.Split("/").GetValue(1))
            Dim week As DateTime = lastCheck.AddDays(7)
            Dim monthLimit As DateTime = lastCheck.AddMonths(1)

            ' The first matching case wins; .Equals is case-sensitive here, unlike =.
            Select Case True
                Case UserSettings.checkForUpdatesOnStart.Equals("startup")
                    UpdateService.checkForUpdates(False, Me)
                Case UserSettings.checkForUpdatesOnStart.Equals("weekly")
                    ' "weekly" runs a check once seven days or more have passed since the stored
                    ' date.
                    If Today >= week Then
                        UpdateService.checkForUpdates(False, Me)
                    End If
                Case UserSettings.checkForUpdatesOnStart.Equals("monthly")
                    If Today >= monthLimit Then
                        UpdateService.checkForUpdates(False, Me)
                    End If
            End Select
        Catch ex As Exception

        End Try



        'lets set the "Custom Protocol" event listener
        pipeListener = New TrayApp.PipeClient()
        ' The handler is attached in every case, but the pipe is only listened to when useManager
        ' is set; listen errors are swallowed.
        AddHandler pipeListener.PipeMessage, AddressOf PipesMessageHandler
        Try
            If UserSettings.useManager Then
                pipeListener.Listen("Polarity2")
            End If
        Catch ex As Exception

        End Try


        favsMenu.Renderer = New MenuRenderer

        ' Shown once: the flag is cleared after the notice.
        If My.Settings.isRestored Then
            notifyUser("Your last session was closed unexpectedly. Your last session has been restored.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
            My.Settings.isRestored = False
        End If

        ' A bare Catch takes any failure as the file being locked.
        Try
            PLAliases.LoadAliases()
        Catch

            notifyUser("Unable to load aliases since the configuration file is opened in another process. Please close all programs before retrying.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)

        End Try

        'Calculate DPI
        Using g As Object = Me.CreateGraphics()
            ' These factors scale the hard-coded pixel sizes below.
            dpiX = g.DpiX / 96
            dpiY = g.DpiY / 96
        End Using


        ' At 96 DPI, Panel2 sits 109 px from the right edge and 4 px down, 107x28 px, and the
        ' three panels inside it are 38x27 px each; at 144 DPI each value is multiplied by 1.5.
        Panel2.Location = New Point(Me.Width - (109 * dpiX), 4 * dpiY)
        Panel2.Size = New Size(107 * dpiX, 28 * dpiY)
        Panel6.Size = New Size(38 * dpiX, 27 * dpiY)
        Panel5.Size = New Size(38 * dpiX, 27 * dpiY)
        Panel4.Size = New Size(38 * dpiX, 27 * dpiY)

        'Check if we need to start the battery saver
        If UserSettings.saveBatteryLow = True Then
            ' Checks the battery every second on a pool thread.
            batteryTimer = New Timers.Timer(1000)
            AddHandler batteryTimer.Elapsed, AddressOf notifyLowBattery
            batteryTimer.Start()
        End If

        'Check for our internal proxy when starting
        If UserSettings.proxyString = "127.0.0.1:8182" Then
            ' Starts the helper program only when the proxy setting is that exact local address,
            ' its folder exists and no process with that name is running.
            If Directory.Exists(GLOBAL_CONF_FOLDER + "\OnApps\Tor") Then
                If Process.GetProcessesByName("PolarityTor").Length < 1 Then
                    Functions.runProgram(GLOBAL_CONF_FOLDER + "\OnApps\Tor", "PolarityTor.exe")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces scriptArray with the scripts stored in settings, keeping their order.
    ''' </summary>
    Public Sub runExistingScripts()


        scriptArray.Clear()
        For Each s As String In My.Settings.Scripts
            scriptArray.Add(s)
        Next

    End Sub
    ''' <summary>
    ''' Shows the full exception text in a message box; nothing else is done.
    ''' </summary>
    Public Sub installVisual(ex As Exception)
        MsgBox("The browser needs Visual C++ 2013 in order to run which is not installed on this system or it ran into an exception. Exception Data: " + ex.ToString + " Please report this to the developer.")
    End Sub

    Private Sub showEcosiaInfo()
        TabContainer.AddTab("https://info.ecosia.org/what", True, TabContainer.TabCount)
    End Sub

    ''' <summary>
    ''' The theme is applied at once, while control invalidation is queued to the UI thread through
    ''' BeginInvoke.
    ''' </summary>
    Private Sub updateTheme()
        Functions.setDefaultTheme()

        BeginInvoke(New Action(Sub() Functions.invalidateControls()))

    End Sub

    ''' <summary>
    ''' Runs on the battery timer's pool thread. BatteryLifePercent is 0 to 1, so 0.15 becomes 15
    ''' and is compared with batterySaverWarn. The timer stops before the dialog and is not
    ''' restarted, so the warning appears at most once per run.
    ''' </summary>
    Private Sub notifyLowBattery()


        If CInt(SystemInformation.PowerStatus.BatteryLifePercent * 100) < UserSettings.batterySaverWarn And UserSettings.batterySaver = False Then
            batteryTimer.Stop()
            Dim result As DialogResult = MessageBox.showMessage("Low Battery Warning", "Your device's battery is low. Please enable battery saver to extend browsing time (will restart browser).", MessageBox.MessageBoxState.Warning, "OK", True, False, Me)

            If result = Windows.Forms.DialogResult.OK Then
                Functions.toggleBatterySaver(True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pipe messages come in on another thread, so the handler calls itself again through Invoke on
    ''' the UI thread. Matching uses case-sensitive Contains, the first match wins, unknown messages
    ''' are ignored and any exception is swallowed.
    ''' </summary>
    Private Sub PipesMessageHandler(message As String)
        Try


            If InvokeRequired Then
                'this message has been sent from another thread
                'call this function again but do it on the right thread

                Invoke(New NewMessageDelegate(AddressOf PipesMessageHandler), New Object() {message})


            Else
                'another process has sent this

                Select Case True
                    Case message.Contains("polarity.forceClose()")
                        ' canclose is set before the close button handler runs, and
                        ' Application.Exit then ends the message loops.
                        canclose = True
                        CloseWind.Button2_Click(CloseWind.Button2, New EventArgs())
                        Application.Exit()
                    Case message.Contains("polarity.Restart()")
                        Functions.restartTWBP(Me)

                End Select
            End If
        Catch e As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Without DWM composition on systems whose major version is below 6, CS_DROPSHADOW is added as
    ''' a class style. Otherwise the same bit is ORed into the window style and bit &amp;H10000 is
    ''' cleared.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Const CS_DROPSHADOW As Integer = &H20000
            Dim cp As CreateParams = MyBase.CreateParams
            If checkAeroEnabled() = False And Environment.OSVersion.Version.Major < 6 Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Else
                cp.Style = (cp.Style Or CS_DROPSHADOW) And Not &H10000
            End If
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' The snap rectangles and maximum bounds are set, and TabContainer is created, before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        refreshBounds()

        Me.FormBorderStyle = FormBorderStyle.None

        setMaxBounds()

        DoubleBuffered = True
        TabContainer = New TabBar(Me)
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Uses the working area of the screen under the mouse. A 1920x1040 area at (0,0) gives halves
    ''' of 960x1040 at x=0 and x=960 and quarters of 960x520, with the lower ones at y=520.
    ''' </summary>
    Public Sub refreshBounds()


        Dim primaryScreen As System.Windows.Forms.Screen = Screen.FromPoint(Control.MousePosition)

        Dim screenLeft As Integer = primaryScreen.WorkingArea.X
        Dim screenTop As Integer = primaryScreen.WorkingArea.Y

        Dim screenMiddleW As Integer = primaryScreen.WorkingArea.X + (primaryScreen.WorkingArea.Width * 0.5)
        Dim screenMiddleH As Integer = primaryScreen.WorkingArea.Y + (primaryScreen.WorkingArea.Height * 0.5)

        topRect = primaryScreen.WorkingArea

        leftRect = New Rectangle(New Point(screenLeft, screenTop), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height)))
        rightRect = New Rectangle(New Point(screenMiddleW, screenTop), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height)))

        topleftRect = New Rectangle(New Point(screenLeft, screenTop), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height * 0.5)))
        toprightRect = New Rectangle(New Point(screenMiddleW, screenTop), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height * 0.5)))

        bottomleftRect = New Rectangle(New Point(screenLeft, screenMiddleH), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height * 0.5)))
        bottomrightRect = New Rectangle(New Point(screenMiddleW, screenMiddleH), New Size(CInt(primaryScreen.WorkingArea.Width * 0.5), CInt(primaryScreen.WorkingArea.Height * 0.5)))

    End Sub

    ''' <summary>
    ''' On Error Resume Next lets a failing step be skipped so the remaining layout still runs. In
    ''' the normal state the size is remembered and Panel3 is moved down one pixel; when maximized
    ''' it sits at the top.
    ''' </summary>
    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        setMaxBounds()


        'we only want these to happen in normal mode
        If WindowState = FormWindowState.Normal Then
            BTS_Size = Size
            Panel3.Location = New Point(0, 1)
        End If
        If WindowState = FormWindowState.Maximized Then

            Panel3.Location = New Point(0, 0)
        End If


        calcDLBarSize()
        Me.Refresh()
    End Sub



    ''' <summary>
    ''' A left click selects the tab; a right click opens a context menu built for that tab at the
    ''' click point, in the tab's coordinates.
    ''' </summary>
    Public Sub TabMouseClick(sender As Object, e As MouseEventArgs)

        If e.Button = MouseButtons.Left Then
            DirectCast(sender, Tab).SelectTab()
        End If

        If e.Button = MouseButtons.Right Then
            buildTabContextMenu(CType(sender, Tab)).Show(CType(sender, Tab), e.Location)
        End If

    End Sub

End Class
