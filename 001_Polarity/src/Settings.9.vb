Option Compare Text

' The settings page's logic: the side entries, the page's values loaded from and saved to
' UserSettings, and the buttons of the Actions and Update panels.
Partial Public Class Settings

    ' The panels the side entries open, in order (goToIndex(2) opens the tab limit's panel).
    Private ReadOnly Property pages As Control()
        Get
            Return {pnlGeneral, pnlTheme, pnlAdvanced, pnlUpdate, pnlActions, pnlEngine}
        End Get
    End Property

    Private loadingValues, joined As Boolean

    Public Sub goToIndex(index As Integer)
        If index < 0 OrElse index >= pages.Length Then Exit Sub
        For Each p As Control In pages
            p.Visible = (p Is pages(index))
        Next
        pages(index).BringToFront()
        For Each entry As Control In sideEntries
            entry.BackColor = If(Array.IndexOf(sideEntries, entry) = index, grayScaleAverageColor(entry.Parent.BackColor, 10), entry.Parent.BackColor)
        Next
    End Sub

    ' The side entries, in the order of the pages they open.
    Private ReadOnly Property sideEntries As Control()
        Get
            Return {PanelEx7, PanelEx8, PanelEx9, PanelEx10, PanelEx47, PanelEx48}
        End Get
    End Property

    Private Sub sideEntry_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click, PanelEx7.Click, PictureBox4.Click, PanelEx8.Click, PictureBox5.Click, PanelEx9.Click, PictureBox6.Click, PanelEx10.Click, PictureBox14.Click, PanelEx47.Click, PictureBox15.Click, PanelEx48.Click
        Dim entry As Control = If(TypeOf sender Is PictureBox, sender.Parent, sender)
        goToIndex(Array.IndexOf(sideEntries, entry))
    End Sub

    ' The icon covers part of its entry: it shows the entry's hand cursor too.
    Private Sub sideIcon_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter, PictureBox4.MouseEnter, PictureBox5.MouseEnter, PictureBox6.MouseEnter
        sender.Cursor = Cursors.Hand
        sender.Parent.Cursor = Cursors.Hand
    End Sub

    Private Sub section_Paint(sender As Object, e As PaintEventArgs) Handles PanelEx1.Paint, PanelEx11.Paint, PanelEx12.Paint, PanelEx13.Paint, PanelEx14.Paint, PanelEx18.Paint, PanelEx19.Paint, PanelEx20.Paint, PanelEx21.Paint, PanelEx24.Paint, PanelEx33.Paint, PanelEx34.Paint, PanelEx35.Paint, PanelEx36.Paint
        MainApplication.drawElementBorder(e.Graphics, sender, True, True, True, True)
    End Sub

    ' Each page keeps its sections as wide as the page and opens at its top.
    Private Sub page_Resize(sender As Object, e As EventArgs) Handles pnlActions.Resize, pnlAdvanced.Resize, pnlTheme.Resize, pnlUpdate.Resize
        Dim page As Control = sender
        For Each c As Control In page.Controls
            If c.Width > page.Width \ 2 Then c.Width = Math.Max(100, page.ClientSize.Width - c.Left * 2 - SystemInformation.VerticalScrollBarWidth)
        Next
    End Sub

    Private Sub page_VisibleChanged(sender As Object, e As EventArgs) Handles pnlActions.VisibleChanged, pnlAdvanced.VisibleChanged, pnlTheme.VisibleChanged, pnlUpdate.VisibleChanged
        If sender.Visible Then
            CType(sender, ScrollableControl).AutoScrollPosition = New Point(0, 0)
            loadValues()
        End If
    End Sub

    Private Sub PictureBox13_VisibleChanged(sender As Object, e As EventArgs) Handles PictureBox13.VisibleChanged
        Label96.Left = If(PictureBox13.Visible, PictureBox13.Right + 4, PictureBox13.Left)
    End Sub

    ''' <summary>Shows the current UserSettings values in the page's controls.</summary>
    Public Sub loadValues()
        loadingValues = True
        RadioButton13.Checked = (UserSettings.closeMode = "askMe")
        RadioButton14.Checked = (UserSettings.closeMode = "alwaysDiscard")
        RadioButton15.Checked = (UserSettings.closeMode = "alwaysSave")
        RadioButton1.Checked = (UserSettings.checkForUpdatesOnStart = "never")
        RadioButton2.Checked = (UserSettings.checkForUpdatesOnStart = "startup")
        RadioButton3.Checked = (UserSettings.checkForUpdatesOnStart = "week")
        RadioButton4.Checked = (UserSettings.checkForUpdatesOnStart = "month")
        RadioButton41.Checked = UserSettings.language.StartsWith("en")
        RadioButton44.Checked = UserSettings.language.StartsWith("es")
        RadioButton42.Checked = (UserSettings.translator = "Google")
        RadioButton43.Checked = (UserSettings.translator = "Bing")
        CheckBox2.Checked = UserSettings.autoDlUpd
        NumericUpDown1.Value = Math.Min(NumericUpDown1.Maximum, Math.Max(NumericUpDown1.Minimum, UserSettings.maxTabsNum))
        Label97.Text = UserSettings.lastUpdCheck
        Label46.Text = UserSettings.homePage
        Label22.Text = UserSettings.defaultDownloadFolder
        For Each kv In engineRadios
            kv.Key.Checked = (UserSettings.srchEngine = kv.Value)
        Next
        For Each kv In colorBoxes
            kv.Key.Text = setting(kv.Value)
        Next
        For Each kv In toggles
            kv.Key.Checked = setting(kv.Value)
        Next
        loadingValues = False
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If joined Then Exit Sub
        joined = True
        For Each r As RadioButton In engineRadios.Keys
            AddHandler r.CheckedChanged, AddressOf engine_CheckedChanged
        Next
        For Each t As PolarSwitch.ToggleSwitch In toggles.Keys
            AddHandler t.CheckedChanged, AddressOf toggle_CheckedChanged
        Next
        loadValues()
    End Sub

    ' A UserSettings field by name (the tables below name the field each control shows).
    Private Property setting(name As String) As Object
        Get
            Return GetType(UserSettings).GetField(name).GetValue(Nothing)
        End Get
        Set(value As Object)
            Dim f = GetType(UserSettings).GetField(name)
            f.SetValue(Nothing, Convert.ChangeType(value, f.FieldType))
        End Set
    End Property

    ' The search engines the omnibar knows (Functions.returnSearchStr), by their codes.
    Private ReadOnly Property engineRadios As Dictionary(Of RadioButton, String)
        Get
            Return New Dictionary(Of RadioButton, String) From {{RadioButton29, "eco"}, {RadioButton9, "ggl"}, {RadioButton12, "bng"}, {RadioButton8, "ddg"}, {RadioButton10, "yah"}, {RadioButton33, "ydx"}, {StyledRadioButton1, "stp"}}
        End Get
    End Property

    ' The theme's colour boxes, by the label beside each.
    Private ReadOnly Property colorBoxes As Dictionary(Of Control, String)
        Get
            Return New Dictionary(Of Control, String) From {{TextBox1, "windowHex1"}, {TextBox2, "windowHex2"}, {TextBox11, "bgNonFocusedHex1"}, {TextBox12, "bgNonFocusedHex2"}, {TextBox3, "tabHex1"}, {TextBox4, "tabHex2"}, {TextBox5, "bgTabHex1"}, {TextBox6, "bgTabHex2"},
                {TextBox7, "consoleHex1"}, {TextBox8, "consoleHex2"}, {TextBox9, "bgHex1"}, {TextBox10, "bgHex2"}, {TextBox13, "borderInHex"}, {TextBox14, "borderOutHex"}, {TextBox18, "textForeColor"}}
        End Get
    End Property

    ' Tab limit, incognito, debug mode, parallel sessions, Do Not Track.
    Private ReadOnly Property toggles As Dictionary(Of PolarSwitch.ToggleSwitch, String)
        Get
            Return New Dictionary(Of PolarSwitch.ToggleSwitch, String) From {{ToggleSwitch9, "maxTabs"}, {ToggleSwitch10, "privateMode"}, {ToggleSwitch11, "debugMode"}, {ToggleSwitch13, "parallelSessions"}, {ToggleSwitch14, "doNotTrack"}}
        End Get
    End Property

    Private Sub engine_CheckedChanged(sender As Object, e As EventArgs)
        If loadingValues OrElse Not sender.Checked Then Exit Sub
        UserSettings.srchEngine = engineRadios(sender)
        UserSettings.Save()
    End Sub

    Private Sub toggle_CheckedChanged(sender As Object, e As EventArgs)
        If loadingValues Then Exit Sub
        setting(toggles(sender)) = sender.Checked
        UserSettings.Save()
        If sender Is ToggleSwitch10 Then Functions.invalidateControls()
        If sender Is ToggleSwitch11 Then
            If UserSettings.debugMode Then DevConsole.Show() Else DevConsole.Hide()
        End If
    End Sub

    ' Apply: every colour must be a colour name or a hex value; a bad one is named and nothing changes.
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        For Each box As Control In colorBoxes.Keys
            Try
                ColorTranslator.FromHtml(box.Text)
            Catch ex As Exception
                MessageBox.showMessage("Theme", """" & box.Text & """ is not a colour. Use a colour name (red) or a hex value (#FF0000).", MessageBox.MessageBoxState.Warning, "OK")
                Exit Sub
            End Try
        Next
        For Each kv In colorBoxes
            setting(kv.Value) = kv.Key.Text
        Next
        UserSettings.Save()
        Functions.invalidateControls()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Functions.setDefaultTheme()
        UserSettings.Save()
        loadValues()
        Functions.invalidateControls()
    End Sub

    ' Home page and download folder: left-click visits, right-click edits.
    Private Sub homeOrFolder_MouseUp(sender As Object, e As MouseEventArgs) Handles Label46.MouseUp, Label22.MouseUp
        If e.Button = MouseButtons.Left Then
            If sender Is Label46 Then MainApplication.TabContainer.AddTab(UserSettings.homePage, True, MainApplication.TabContainer.TabCount) Else Process.Start(UserSettings.defaultDownloadFolder)
        ElseIf sender Is Label46 Then
            setHomePage(InputBox("Home Page:", "Polarity", UserSettings.homePage))
        Else
            Dim fb As New FolderBrowserDialog With {.SelectedPath = UserSettings.defaultDownloadFolder}
            If fb.ShowDialog() = DialogResult.OK Then
                UserSettings.defaultDownloadFolder = fb.SelectedPath
                UserSettings.Save()
                loadValues()
            End If
        End If
    End Sub

    ''' <summary>Keeps a new home page; an empty one is refused as the menu's Home button does.</summary>
    Public Sub setHomePage(address As String)
        If address.Trim() = "" Then
            MessageBox.showMessage("Polarity", "Please enter a valid homepage.", MessageBox.MessageBoxState.Fatal, "OK", False, False, Nothing)
            Exit Sub
        End If
        UserSettings.homePage = address.Trim()
        UserSettings.Save()
        loadValues()
    End Sub

    Private Sub saveValue(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged, RadioButton14.CheckedChanged, RadioButton15.CheckedChanged, RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton41.CheckedChanged, RadioButton44.CheckedChanged, RadioButton42.CheckedChanged, RadioButton43.CheckedChanged, CheckBox2.CheckedChanged, NumericUpDown1.MouseUp
        If loadingValues Then Exit Sub
        If TypeOf sender Is RadioButton AndAlso Not sender.Checked Then Exit Sub
        Select Case sender.Name
            Case "RadioButton13" : UserSettings.closeMode = "askMe"
            Case "RadioButton14" : UserSettings.closeMode = "alwaysDiscard"
            Case "RadioButton15" : UserSettings.closeMode = "alwaysSave"
            Case "RadioButton1" : UserSettings.checkForUpdatesOnStart = "never"
            Case "RadioButton2" : UserSettings.checkForUpdatesOnStart = "startup"
            Case "RadioButton3" : UserSettings.checkForUpdatesOnStart = "week"
            Case "RadioButton4" : UserSettings.checkForUpdatesOnStart = "month"
            Case "RadioButton41" : UserSettings.language = "en-US" : Label104.Visible = True
            Case "RadioButton44" : UserSettings.language = "es-ES" : Label104.Visible = True
            Case "RadioButton42" : UserSettings.translator = "Google"
            Case "RadioButton43" : UserSettings.translator = "Bing"
            Case "CheckBox2" : UserSettings.autoDlUpd = CheckBox2.Checked
            Case "NumericUpDown1" : UserSettings.maxTabsNum = CInt(NumericUpDown1.Value)
        End Select
        UserSettings.Save()
    End Sub

    ' "Clear All" ticks or clears every kind of data.
    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox51.CheckedChanged
        For Each c As CheckBox In {CheckBox52, CheckBox53, CheckBox54, CheckBox55}
            c.Checked = CheckBox51.Checked
        Next
    End Sub

    ' Clear Data: history, and the cache folder for cache, cookies and local storage.
    Private Sub ExButton39_Click(sender As Object, e As EventArgs) Handles ExButton39.Click
        If CheckBox52.Checked Then PLHistory.DeleteHistory()
        If CheckBox53.Checked Or CheckBox54.Checked Or CheckBox55.Checked Then
            MainApplication.isDeletingCache = True
            Try
                Dim cache As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "\Cache\"
                If IO.Directory.Exists(cache) Then IO.Directory.Delete(cache, True)
            Catch ex As Exception
                ' The page's cache is in use until Polarity closes; it is cleared on exit then.
                UserSettings.clearDataExit = True
                UserSettings.Save()
            End Try
        End If
        MainApplication.notifyUser("The selected browsing data has been cleared.", ToolTipIcon.Info)
    End Sub

    Private Sub ExButton16_Click(sender As Object, e As EventArgs) Handles ExButton16.Click
        PictureBox13.Visible = True
        Label96.Text = "Checking for updates..."
        UpdateService.checkForUpdates(True, MainApplication)
        UserSettings.lastUpdCheck = Date.Now.ToString
        UserSettings.Save()
        Label97.Text = UserSettings.lastUpdCheck
        Label96.Text = "Not started updating"
        PictureBox13.Visible = False
    End Sub

    Private Sub actionButton_Click(sender As Object, e As EventArgs) Handles ExButton28.Click, ExButton29.Click, ExButton30.Click, ExButton31.Click, ExButton32.Click, ExButton33.Click, ExButton35.Click, ExButton36.Click, ExButton37.Click, ExButton38.Click, ExButton40.Click, ExButton41.Click, ExButton43.Click, ExButton44.Click, ExButton47.Click
        Try
            Select Case sender.Name
                Case "ExButton28" : Functions.toggleFullScreen()
                Case "ExButton29" : MainApplication.TabContainer.AddTab("polarity://history", True, MainApplication.TabContainer.TabCount)
                Case "ExButton30" : MainApplication.TabContainer.AddTab("polarity://downloads", True, MainApplication.TabContainer.TabCount)
                Case "ExButton31" : Process.Start("osk.exe")
                Case "ExButton32" : MainApplication._0_MainMenu1.translatePage()
                Case "ExButton33" : MainApplication.openPolarSync()
                Case "ExButton35" : Process.Start("control", "inetcpl.cpl")
                Case "ExButton36" : Process.Start("control", "inetcpl.cpl,,2")
                Case "ExButton37" : Process.Start("control", "inetcpl.cpl,,3")
                Case "ExButton38" : Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
                Case "ExButton40" : MainApplication.ClearRecent()
                Case "ExButton41" : globalReset()
                Case "ExButton43" : MainApplication.TabContainer.AddTab("chrome://plugins", True, MainApplication.TabContainer.TabCount)
                Case "ExButton44" : About.Show()
                Case "ExButton47" : MainApplication.openPopupBlocking()
            End Select
        Catch ex As Exception
            MainApplication.notifyUser("This action is not available on this system.", ToolTipIcon.Error)
        End Try
    End Sub

    ' Global Reset: erases the preferences file; the defaults apply from the next start.
    Private Sub globalReset()
        If MessageBox.showMessage("Global Reset", "This will erase all of your existing preferences, giving you a fresh start. Polarity will use the default settings when it starts again.", MessageBox.MessageBoxState.Warning, "Reset", True) <> DialogResult.OK Then Exit Sub
        IO.File.Delete(Constants.GLOBAL_CONF_FOLDER & "\preferences.ini")
        MainApplication.originalSafeMode = True
        MainApplication.notifyUser("Your preferences have been reset. Restart Polarity for the defaults to take effect.", ToolTipIcon.Info)
    End Sub

End Class
