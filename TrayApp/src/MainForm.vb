' Runs the tray notification window: it pins itself to the bottom-right corner of the screen's
' working area, shows a clock, and stacks NotificationInstance controls top-down in
' NotificationContainer. Notifications come from two sources: messages on the "Polarity" pipe,
' which are marshalled to the UI thread, and a weather forecast fetched by ZIP code. The fields
' temp, condition and loc are shared by getWeather and updateWeather, and GetCondition also sets
' pbCondition's image location as a side effect. When that image finishes loading, it is copied
' into every weather notification. A settings panel toggles silent mode and the Polarity option,
' and can launch, restart or kill the companion executables.
Imports System.ComponentModel

Public Class MainForm
    ''' <summary>
    ''' Scratch position counter used only by closeNotif; both of its loops reset it to 0 first.
    ''' </summary>
    Dim counter As Integer
    Dim dlPixels As Integer = 0
    ''' <summary>
    ''' Holds the numeric condition code as text, because getWeather and updateWeather assign
    ''' CInt(codeEnum) to this String.
    ''' </summary>
    Public condition As String = ""
    Public temp As String
    Public loc As String

    Public NotfPanel As Boolean = True 'Notifications = True, Settings = False
    
    Dim firstStart As Boolean = True

    ''' <summary>
    ''' Lets PipesMessageHandler re-invoke itself on the UI thread through Control.Invoke.
    ''' </summary>
    Public Delegate Sub NewMessageDelegate(ByVal message As String)

    Dim pipeListener As PipeClient


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' The listener is created and subscribed here, but it only starts listening in
        ' MainForm_Load, so no message can arrive before the form's controls exist.
        pipeListener = New PipeClient

        AddHandler pipeListener.PipeMessage, New PipeClient.DelegateMessage(AddressOf PipesMessageHandler)

        AddHandler Me.LostFocus, AddressOf NotiLauncher_LostFocus

    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NotificationContainer.FlowDirection = FlowDirection.TopDown
        ' Anchors the form's bottom-right corner to the bottom-right of the working area, so it
        ' sits above the taskbar rather than under it.
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
        Label1.Text = Date.Now

        Try

            ' If Listen throws, the Catch swallows it and the weather fetch below is skipped as
            ' well.
            pipeListener.Listen("Polarity")
            If My.Settings.Weather Then getWeather()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Fetches the current forecast in Fahrenheit and fills temp, condition and loc. It adds a
    ''' weather notification only if none exists yet and weather is enabled, so repeated calls never
    ''' stack duplicates.
    ''' </summary>
    Public Sub getWeather()

        Dim weather As pWeatherLib.pWeatherForecast = New pWeatherLib.pWeatherForecast(My.Settings.Zip, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit)
        
        temp = weather.rss.channel.item.condition.temp.ToString & "°"
        condition = CInt(weather.rss.channel.item.condition.codeEnum)
        loc = weather.rss.channel.item.title

        If getWeatherCount() < 1 And My.Settings.Weather Then
            ' VB evaluates the arguments left to right, so GetCondition runs first and sets a new
            ' pbCondition.ImageLocation. The icon passed is whatever pbCondition holds at that
            ' moment, and pbCondition_LoadCompleted later replaces it with the loaded image.
            addNotification(temp & " - " & GetCondition(condition), pbCondition.Image, loc, "WeatherNotf")
        End If
    End Sub

    ''' <summary>
    ''' Pipe messages may arrive off the UI thread. In that case the method calls itself again
    ''' through Invoke, and the second call takes the Else branch and adds the notification on the
    ''' UI thread. Exceptions from either path are swallowed.
    ''' </summary>
    Private Sub PipesMessageHandler(ByVal message As String)

        Try
            If Me.InvokeRequired Then
                Me.Invoke(New NewMessageDelegate(AddressOf PipesMessageHandler), New Object() {message})
            Else
                addNotification("Polarity Event", My.Resources.notf.ToBitmap, message, "Polarity")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Counts notifications whose notifName is "WeatherNotf". Every control in
    ''' NotificationContainer is cast to NotificationInstance, so the container must hold nothing
    ''' else.
    ''' </summary>
    Private Function getWeatherCount() As Integer
        Dim Result As Integer = 0
        For Each itm In NotificationContainer.Controls
            If CType(itm, NotificationInstance).notifName = "WeatherNotf" Then Result += 1
        Next
        Return Result
    End Function

   
    ''' <summary>
    ''' Draws a 1-pixel border on the chosen sides of ctrl in control-relative coordinates. Left and
    ''' right span the full height, while top and bottom start one pixel in from each end. For a
    ''' 100-pixel-wide control the left edge is x=0, the right is x=99, and the top runs from x=1 to
    ''' x=98, so corner pixels are not drawn twice.
    ''' </summary>
    Sub drawElementBorder(ByVal g As Graphics, ByVal ctrl As Control, ByVal doLeft As Boolean, ByVal doRight As Boolean, ByVal doTop As Boolean, ByVal doBottom As Boolean)
        Using br As New SolidBrush(ColorTranslator.FromHtml("#526A82")), pn As New Pen(br, 1)
            If doLeft Then
                g.DrawLine(pn, 0, 0, 0, ctrl.Height - 1)
            End If

            If doRight Then
                g.DrawLine(pn, ctrl.Width - 1, 0, ctrl.Width - 1, ctrl.Height - 1)
            End If

            If doTop Then
                g.DrawLine(pn, 1, 0, ctrl.Width - 2, 0)
            End If

            If doBottom Then
                g.DrawLine(pn, 1, ctrl.Height - 1, ctrl.Width - 2, ctrl.Height - 1)
            End If
        End Using
    End Sub
    Private Sub MainForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label1.Text = Date.Now
    End Sub
    ''' <summary>
    ''' Losing activation, for example by clicking elsewhere on the desktop, hides the form the way
    ''' a tray popup behaves.
    ''' </summary>
    Private Sub MainForm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Hide()

    End Sub
    Private Sub NotiLauncher_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Does nothing while the Silent setting is on. Otherwise notIndex is set to the running
    ''' notifCount, which keeps each notification's index equal to its position in the container,
    ''' the value closeNotif relies on.
    ''' </summary>
    Public Sub addNotification(ByVal title As String, ByVal icon As Image, ByVal details As String, ByVal type As String)

        If Not My.Settings.Silent Then
            Dim notif As New NotificationInstance(title, icon, details, type)
            notif.notIndex = notifCount
            notifCount += 1
            NotificationContainer.Controls.Add(notif)
        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clearing the container and resetting notifCount together keeps new indexes starting at 0
        ' again.
        NotificationContainer.Controls.Clear()
        notifCount = 0

    End Sub

    ''' <summary>
    ''' Removes the notification at position index, then renumbers the remaining ones by position
    ''' and decrements notifCount. For example, with three notifications 0, 1 and 2, closing 1
    ''' leaves two notifications numbered 0 and 1, and notifCount becomes 2.
    ''' </summary>
    Public Sub closeNotif(ByVal index As Integer)
        counter = 0
        For Each itm In NotificationContainer.Controls
            If counter = index Then
                CType(itm, NotificationInstance).Hide()
                CType(itm, NotificationInstance).Dispose()
            End If
            counter += 1
        Next
        counter = 0
        For Each itm In NotificationContainer.Controls
            CType(itm, NotificationInstance).notIndex = counter
            counter += 1
        Next
        notifCount -= 1
    End Sub

    ''' <summary>
    ''' Fetches the forecast again and maps its condition code to display text, setting
    ''' pbCondition.ImageLocation to the matching icon. The strCondition argument is returned only
    ''' when the code matches no case; callers pass the code itself, so an unmatched code comes back
    ''' as its number in text form.
    ''' </summary>
    Public Function GetCondition(ByVal strCondition As String) As String

        ' An empty or single-space ZIP is replaced with a fixed default and written into
        ' My.Settings. It is not saved here, so it persists only if something else calls Save.
        If My.Settings.Zip = "" Or My.Settings.Zip = " " Then
            My.Settings.Zip = "10007"
        End If
        Dim weather As pWeatherLib.pWeatherForecast = New pWeatherLib.pWeatherForecast(My.Settings.Zip, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit)
        Select Case weather.rss.channel.item.condition.codeEnum

            Case 0

                strCondition = "Tornado"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
            Case 1

                strCondition = "Tropical Storm"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
            Case 2

                strCondition = "Hurricane"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
            Case 3

                strCondition = "Severe Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
            Case 4

                strCondition = "Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
            Case 5

                strCondition = "Mixed Rain and Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
            Case 6

                strCondition = "Mixed Rain and Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
            Case 7

                strCondition = "Mixed Snow and Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
            Case 8

                strCondition = "Freezing Drizzle"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
            Case 9

                strCondition = "Drizzle"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            Case 10

                strCondition = "Freezing Rain"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            Case 11

                strCondition = "Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
            Case 12

                strCondition = "Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/12d.png"
            Case 13

                strCondition = "Snow Flurries"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
            Case 14

                strCondition = "Light Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
            Case 15

                strCondition = "Blowing Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
            Case 16

                strCondition = "Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
            Case 17

                strCondition = "Hail"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
            Case 18

                strCondition = "Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
            Case 19

                strCondition = "Dust"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
            Case 20

                strCondition = "Foggy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
            Case 21

                strCondition = "Haze"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
            Case 22

                strCondition = "Smoky"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
            Case 23

                strCondition = "Blustery"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
            Case 24

                strCondition = "Windy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
            Case 25

                strCondition = "Cold"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
            Case 26

                strCondition = "Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            Case 27

                strCondition = "Mostly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/27n.png"
            Case 28

                strCondition = "Mostly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
            Case 29

                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/29n.png"
            Case 30

                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            Case 31

                strCondition = "Clear Night"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
            Case 32

                strCondition = "Sunny"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            Case 33

                strCondition = "Fair"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33n.png"
            Case 34

                strCondition = "Fair"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
            Case 35

                strCondition = "Mixed Rain and Hail"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
            Case 36

                strCondition = "Hot"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
            Case 37

                strCondition = "Isolated Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
            Case 38

                strCondition = "Scattered Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            Case 39

                strCondition = "Scattered Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            Case 40

                strCondition = "Scattered Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
            Case 41

                strCondition = "Heavy Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
            Case 42

                strCondition = "Scattered Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
            Case 43


                strCondition = "Heavy Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/43d.png"
            Case 44

                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            Case 45

                strCondition = "Thundershowers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
            Case 46

                strCondition = "Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
            Case 47

                strCondition = "Isolated Thundershowers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ' Code 3200 is the "not available" marker and gets its own text and icon.
            Case 3200

                strCondition = "Not Available"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End Select
        Return strCondition
    End Function
    ''' <summary>
    ''' Refreshes every existing weather notification in place: the icon, the "temp - condition"
    ''' line, and the location title. Any exception, such as a failed fetch, is swallowed and leaves
    ''' the notifications unchanged.
    ''' </summary>
    Public Sub updateWeather()
        Try
            For Each itm In NotificationContainer.Controls
                Dim weather As pWeatherLib.pWeatherForecast = New pWeatherLib.pWeatherForecast(My.Settings.Zip, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit)
                temp = weather.rss.channel.item.condition.temp.ToString & "°"
                condition = CInt(weather.rss.channel.item.condition.codeEnum)
                loc = weather.rss.channel.item.title
                If CType(itm, NotificationInstance).notifName = "WeatherNotf" Then

                    ' This copies the image that was in place before GetCondition on the next line
                    ' changes ImageLocation. The newly loaded icon arrives later through
                    ' pbCondition_LoadCompleted.
                    CType(itm, NotificationInstance).PictureBox1.Image = pbCondition.Image
                    CType(itm, NotificationInstance).Label1.Text = temp & " - " & GetCondition(condition)
                    ' Keeps the location line short: a 50-character title shows its first 38
                    ' characters plus "...", giving 41 characters.
                    If loc.Length > 38 Then
                        CType(itm, NotificationInstance).Label2.Text = loc.Substring(0, 38) & "..."
                    Else
                        CType(itm, NotificationInstance).Label2.Text = loc
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' VisibleChanged fires on both show and hide. Each time, the settings panel (Panel2) is
    ''' brought to the front, NotfPanel is set to False to match, and weather notifications are
    ''' refreshed if weather is enabled.
    ''' </summary>
    Private Sub MainForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If firstStart Then firstStart = False
        Panel2.BringToFront()
        Me.BringToFront()
        NotfPanel = False
        Me.Focus()
        If My.Settings.Weather Then updateWeather()
    End Sub

    ''' <summary>
    ''' NotfPanel records which panel is in front, so this button flips between Panel2 and
    ''' NotificationContainer and keeps the flag in step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If NotfPanel Then
            'to settings
            Panel2.BringToFront()


            NotfPanel = False
            Panel2.Focus()
        Else
            'to notifications
            NotificationContainer.BringToFront()


            NotfPanel = True
            NotificationContainer.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fires when pbCondition finishes loading the icon chosen by GetCondition, and pushes that
    ''' image into every weather notification.
    ''' </summary>
    Private Sub pbCondition_LoadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles pbCondition.LoadCompleted
        For Each itm In NotificationContainer.Controls
            If CType(itm, NotificationInstance).notifName = "WeatherNotf" Then
                CType(itm, NotificationInstance).PictureBox1.Image = pbCondition.Image
            End If
        Next
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Process.Start(IO.Path.Combine(Application.StartupPath, "PolarSync.exe"))

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' The button's own text serves as the state: it is compared against "Stop Notifications"
        ' to decide which way to toggle Silent. The result is saved immediately.
        If Button5.Text = "Stop Notifications" Then
            Button5.Text = "Start Notifications"
            My.Settings.Silent = True
        Else
            Button5.Text = "Stop Notifications"
            My.Settings.Silent = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Re-syncs the checkbox and the Button5 text from saved settings whenever the settings panel's
    ''' visibility changes, so the controls reflect the current values.
    ''' </summary>
    Private Sub Panel2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.VisibleChanged

        CheckBox2.Checked = My.Settings.Polarity
        If My.Settings.Silent Then
            Button5.Text = "Start Notifications"
        Else
            Button5.Text = "Stop Notifications"
        End If
    End Sub

    Private Sub CheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        My.Settings.Polarity = CheckBox2.Checked
        My.Settings.Save()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' The close button uses three images: close_Tab_0 when idle, close_Tab_1 on hover and
        ' after release, and close_Tab_2 while the mouse is pressed.
        PictureBox1.Image = My.Resources.close_Tab_1
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.close_Tab_0
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        PictureBox1.Image = My.Resources.close_Tab_1
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        PictureBox1.Image = My.Resources.close_Tab_2
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Hide()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Process.Start(Application.StartupPath & "\polaritylauncher.exe")
    End Sub
    ''' <summary>
    ''' Restarts Polarity. A live instance gets a restart command over the pipe; otherwise every
    ''' matching process and the helper processes named in the second loop are killed, and
    ''' Polarity.exe is started fresh. With no matching process at all, nothing is killed, and the
    ''' method goes straight to starting the executable.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim p() As Process = Process.GetProcessesByName("polarity")
        ' Mono names the processes it runs mono-sgen and never reports them as responding: there
        ' Polarity is found by the file on its command line.
        If p.Length = 0 Then p = Array.FindAll(Process.GetProcesses(), Function(x) IO.File.Exists("/proc/" & x.Id & "/cmdline") AndAlso Array.Exists(IO.File.ReadAllText("/proc/" & x.Id & "/cmdline").Replace("\", "/").Split(ChrW(0)), Function(a) IO.Path.GetFileName(a).ToLower() = "polarity.exe"))

        'Graceful restart
        If p.Length > 0 AndAlso (p(0).Responding OrElse Type.GetType("Mono.Runtime") IsNot Nothing) Then
            ' The command is sent on pipe "Polarity2" with 1000 as its last argument, which is
            ' separate from the "Polarity" pipe this form listens on.
            Dim ps As New PipeSender
            ps.Send("polarity.Restart()", "Polarity2", 1000)
            'Kill weird processes
        Else
            For Each itm In p
                Try
                    ' WaitForExit makes sure the process is gone before the relaunch below. The
                    ' exceptions caught cover processes that cannot be killed or that have already
                    ' exited.
                    itm.Kill()
                    itm.WaitForExit()
                Catch ex As Win32Exception

                Catch ex As InvalidOperationException

                End Try
            Next
            For Each proc_p As Process In Process.GetProcessesByName("privoxy")
                Try
                    proc_p.Kill()
                    proc_p.WaitForExit()
                Catch ex As Win32Exception

                Catch ex As InvalidOperationException

                End Try
            Next
            Process.Start(IO.Path.Combine(Application.StartupPath, "Polarity.exe"))
        End If
    End Sub


    
End Class
