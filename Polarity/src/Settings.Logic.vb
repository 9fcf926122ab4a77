Option Compare Text
Imports System.Globalization

' The settings page's logic: the side entries, the page's values loaded from and saved to
' UserSettings, and the buttons of the Actions and Update panels.
Partial Public Class Settings

    ' Each control and the UserSettings field it shows (the label beside it in the designer names
    ' it); "field=value" for one choice of a group of radio buttons.
    Private ReadOnly fields As Dictionary(Of Control, String)
    ' The theme's colour boxes: box, the swatch beside it, field.
    Private ReadOnly colours As Object(,)
    ''' <summary>
    ''' True while loadValues writes into the controls. The change events those writes raise then
    ''' reach valueChanged and proxy_Changed, which return at once instead of saving each value back
    ''' and running the instant actions such as showing DevConsole.
    ''' </summary>
    Private loadingValues As Boolean

    Public Sub New()
        InitializeComponent()
        ' A value with "=" belongs to one radio button: the text before "=" names the field, and
        ' the text after it is the value that button stands for. A value without "=" is the name
        ' of a field the control shows in full. Dictionary initialisers add each pair, so a
        ' control listed twice throws when the form is built.
        fields = New Dictionary(Of Control, String) From {
            {RadioButton13, "closeMode=askMe"}, {RadioButton14, "closeMode=alwaysDiscard"}, {RadioButton15, "closeMode=alwaysSave"},
            {RadioButton1, "checkForUpdatesOnStart=never"}, {RadioButton2, "checkForUpdatesOnStart=startup"}, {RadioButton3, "checkForUpdatesOnStart=weekly"}, {RadioButton4, "checkForUpdatesOnStart=monthly"},
            {RadioButton41, "language=en-US"}, {RadioButton44, "language=es-ES"}, {RadioButton42, "translator=Google"}, {RadioButton43, "translator=Bing"},
            {RadioButton29, "srchEngine=eco"}, {RadioButton9, "srchEngine=ggl"}, {RadioButton12, "srchEngine=bng"}, {RadioButton8, "srchEngine=ddg"}, {RadioButton10, "srchEngine=yah"}, {RadioButton33, "srchEngine=ydx"}, {StyledRadioButton1, "srchEngine=stp"},
            {RadioButton11, "srchEngine=ask"}, {RadioButton32, "srchEngine=amz"}, {RadioButton31, "srchEngine=eby"}, {RadioButton30, "srchEngine=bdu"}, {RadioButton28, "srchEngine=blk"}, {RadioButton26, "srchEngine=aol"},
            {RadioButton17, "srchEngine=ytb"}, {RadioButton19, "srchEngine=twt"}, {RadioButton18, "srchEngine=wik"}, {RadioButton20, "srchEngine=dic"}, {RadioButton21, "srchEngine=fbk"}, {RadioButton22, "srchEngine=msf"},
            {RadioButton23, "srchEngine=apl"}, {RadioButton24, "srchEngine=dsc"}, {RadioButton25, "srchEngine=wlf"}, {RadioButton16, "srchEngine=url"}, {RadioButton34, "srchEngine=cst"}, {TextBox17, "customSearch"},
            {radioFetchGoogle, "searchSuggSrc=ggl"}, {radioFetchDuck, "searchSuggSrc=ddg"}, {radioFetchEco, "searchSuggSrc=eco"}, {radioFetchBaidu, "searchSuggSrc=bdu"}, {radioFetchNone, "searchSuggSrc=none"},
            {StyledRadioButton9, "bookmarksBarDisplay=iconwithtext"}, {StyledRadioButton10, "bookmarksBarDisplay=iconsonly"}, {StyledRadioButton8, "bookmarksBarDisplay=textonly"},
            {StyledRadioButton2, "picmode=tile"}, {StyledRadioButton3, "picmode=zoom"}, {StyledRadioButton4, "picmode=stretch"},
            {StyledRadioButton5, "locationRequest=always"}, {StyledRadioButton7, "locationRequest=ask"}, {StyledRadioButton6, "locationRequest=never"},
            {RadioButton40, "allowAPI=always"}, {RadioButton39, "allowAPI=ask"}, {RadioButton38, "allowAPI=never"},
            {ToggleSwitch1, "blockPopups"}, {ToggleSwitch2, "autoComplete"}, {ToggleSwitch3, "animateTabs"}, {ToggleSwitch5, "homepageNewTab"}, {ToggleSwitch6, "showBookmarksBar"},
            {ToggleSwitch8, "showAppsBar"}, {ToggleSwitch7, "mouseGestures"}, {ToggleSwitch33, "nightMode"}, {StyledCheckBox14, "nightModeTimer"}, {ToggleSwitch36, "tridentDefault"},
            {ToggleSwitch39, "useSystemLanguage"}, {ToggleSwitch44, "openTabsInBack"}, {ToggleSwitch46, "mouseWheelTabScroll"}, {ToggleSwitch49, "autoHideOmnibar"},
            {ToggleSwitch26, "pictheme"}, {ToggleSwitch27, "wallShuffle"}, {ToggleSwitch40, "transparentBgTabs"},
            {ToggleSwitch9, "maxTabs"}, {ToggleSwitch10, "privateMode"}, {ToggleSwitch11, "debugMode"}, {ToggleSwitch13, "parallelSessions"}, {ToggleSwitch14, "doNotTrack"},
            {ToggleSwitch41, "batterySaver"}, {ToggleSwitch43, "saveBatteryLow"}, {ToggleSwitch15, "adBlockLite"}, {ToggleSwitch16, "adBlock"}, {toggleVPN, "enableTor"},
            {ToggleSwitch17, "downloadsNeedConfirmation"}, {ToggleSwitch18, "favicons"}, {ToggleSwitch19, "useCustomDownloadPath"}, {ToggleSwitch20, "usePolarPass"},
            {ToggleSwitch21, "clearDataExit"}, {ToggleSwitch22, "useManager"}, {ToggleSwitch42, "separateZooms"}, {ToggleSwitch45, "useNewFileExplorer"},
            {ToggleSwitch23, "useCustomFont"}, {ToggleSwitch34, "directWrite"},
            {ToggleSwitch28, "javascript"}, {ToggleSwitch29, "flashAndJava"}, {StyledCheckBox10, "clicktoPlay"}, {ToggleSwitch31, "wfilter"}, {ToggleSwitch37, "webLight"},
            {ToggleSwitch30, "images"}, {ToggleSwitch47, "compressBlockCSS"}, {ToggleSwitch48, "compressBlockJS"}, {ToggleSwitch50, "dataSaver"}, {ToggleSwitch35, "tabSleeper"}, {ToggleSwitch38, "unPauseOnClick"},
            {CheckBox16, "smoothscroll"}, {CheckBox15, "webgl"}, {CheckBox14, "websec"}, {CheckBox13, "webaudio"}, {CheckBox7, "localstore"}, {CheckBox6, "gpu"},
            {CheckBox25, "memFlush"}, {StyledCheckBox11, "disableCertificate"}, {StyledCheckBox13, "colorMode"}, {CheckBox2, "autoDlUpd"},
            {NumericUpDown1, "maxTabsNum"}, {StyledNumericUpDown1, "tabSleeperMin"}, {StyledNumericUpDown2, "scrollSpeed"}, {StyledNumericUpDown3, "windowBorderWidth"}, {StyledNumericUpDown4, "batterySaverWarn"},
            {DateTimePicker1, "nightModeStart"}, {DateTimePicker2, "nightModeEnd"}, {comboLanguages, "spellCheckLang"}, {ComboBox1, "picOp"}}
        ' Each row holds a text box with the colour text, its swatch panel and the field name. The
        ' Object elements are used late-bound, as in colours(i, 0).Text.
        colours = {{TextBox1, Panel19, "windowHex1"}, {TextBox2, Panel18, "windowHex2"}, {TextBox11, Panel11, "bgNonFocusedHex1"}, {TextBox12, Panel12, "bgNonFocusedHex2"},
            {TextBox3, Panel17, "tabHex1"}, {TextBox4, Panel16, "tabHex2"}, {TextBox5, Panel15, "bgTabHex1"}, {TextBox6, Panel6, "bgTabHex2"}, {TextBox7, Panel7, "consoleHex1"},
            {TextBox8, Panel8, "consoleHex2"}, {TextBox9, Panel9, "bgHex1"}, {TextBox10, Panel10, "bgHex2"}, {TextBox13, Panel13, "borderInHex"}, {TextBox14, Panel14, "borderOutHex"}, {TextBox18, Panel20, "textForeColor"}}
        ' The spellcheck languages are the engine's locale files.
        If IO.Directory.Exists(Application.StartupPath & "\locales") Then
            ' Items keep the ".pak" extension, so the spellcheck value is a file name such as
            ' "en-US.pak". loadValues adds a saved value that is not in the list.
            For Each pak As String In IO.Directory.GetFiles(Application.StartupPath & "\locales", "*.pak")
                comboLanguages.Items.Add(IO.Path.GetFileName(pak))
            Next
        End If
        ' Each row's swatch gets the same handler, and swatch_Click finds the row by comparing the
        ' sender with column 1.
        For i As Integer = 0 To colours.GetUpperBound(0)
            AddHandler DirectCast(colours(i, 1), Control).Click, AddressOf swatch_Click
        Next
        ' Each listed control's own change event goes to valueChanged, which looks the control up
        ' in fields. TextBox uses the TextChanged event that every Control has.
        For Each c As Control In fields.Keys
            If TypeOf c Is PolarSwitch.ToggleSwitch Then AddHandler DirectCast(c, PolarSwitch.ToggleSwitch).CheckedChanged, AddressOf valueChanged
            If TypeOf c Is CheckBox Then AddHandler DirectCast(c, CheckBox).CheckedChanged, AddressOf valueChanged
            If TypeOf c Is RadioButton Then AddHandler DirectCast(c, RadioButton).CheckedChanged, AddressOf valueChanged
            If TypeOf c Is NumericUpDown Then AddHandler DirectCast(c, NumericUpDown).ValueChanged, AddressOf valueChanged
            If TypeOf c Is DateTimePicker Then AddHandler DirectCast(c, DateTimePicker).ValueChanged, AddressOf valueChanged
            If TypeOf c Is ComboBox Then AddHandler DirectCast(c, ComboBox).SelectedIndexChanged, AddressOf valueChanged
            If TypeOf c Is TextBox Then AddHandler c.TextChanged, AddressOf valueChanged
        Next
        ' This runs after the handlers are attached, and loadingValues keeps them from saving
        ' while the controls are filled.
        loadValues()
    End Sub

    ' The panels the side entries open, in order (goToIndex(2) opens the tab limit's panel).
    Private ReadOnly Property pages As Control()
        Get
            ' A new array is built on each read, but it holds the same controls. Index i here and
            ' in sideEntries is one entry and its page.
            Return {pnlGeneral, pnlTheme, pnlAdvanced, pnlUpdate, pnlActions, pnlEngine}
        End Get
    End Property

    ' The side entries, in the order of the pages they open.
    Private ReadOnly Property sideEntries As Control()
        Get
            Return {PanelEx7, PanelEx8, PanelEx9, PanelEx10, PanelEx47, PanelEx48}
        End Get
    End Property

    Public Sub goToIndex(index As Integer)
        ' Array.IndexOf gives -1 for a control that is not a side entry, and such an index does
        ' nothing here.
        If index < 0 OrElse index >= pages.Length Then Exit Sub
        For Each p As Control In pages
            ' Only the chosen page stays visible. Is compares references, so a fresh array from
            ' pages still matches.
            p.Visible = (p Is pages(index))
        Next
        pages(index).BringToFront()
        For Each entry As Control In sideEntries
            ' The chosen entry gets grayScaleAverageColor of its parent's BackColor with 10, and
            ' the other entries take the parent's own colour, so only one entry looks selected.
            entry.BackColor = If(Array.IndexOf(sideEntries, entry) = index, grayScaleAverageColor(entry.Parent.BackColor, 10), entry.Parent.BackColor)
        Next
    End Sub

    Private Sub sideEntry_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click, PanelEx7.Click, PictureBox4.Click, PanelEx8.Click, PictureBox5.Click, PanelEx9.Click, PictureBox6.Click, PanelEx10.Click, PictureBox14.Click, PanelEx47.Click, PictureBox15.Click, PanelEx48.Click
        ' Each icon sits inside its side entry. A click on the icon is mapped to that entry so
        ' both open the same page.
        Dim entry As Control = If(TypeOf sender Is PictureBox, sender.Parent, sender)
        goToIndex(Array.IndexOf(sideEntries, entry))
    End Sub

    ' The icon covers part of its entry: it shows the entry's hand cursor too.
    Private Sub sideIcon_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter, PictureBox4.MouseEnter, PictureBox5.MouseEnter, PictureBox6.MouseEnter
        sender.Cursor = Cursors.Hand
        sender.Parent.Cursor = Cursors.Hand
    End Sub

    Private Sub section_Paint(sender As Object, e As PaintEventArgs) Handles PanelEx1.Paint, PanelEx11.Paint, PanelEx12.Paint, PanelEx13.Paint, PanelEx14.Paint, PanelEx18.Paint, PanelEx19.Paint, PanelEx20.Paint, PanelEx21.Paint, PanelEx24.Paint, PanelEx33.Paint, PanelEx34.Paint, PanelEx35.Paint, PanelEx36.Paint
        ' Draws a border on all four sides of each listed section.
        MainApplication.drawElementBorder(e.Graphics, sender, True, True, True, True)
    End Sub

    ' Each page keeps its sections as wide as the page and opens at its top.
    Private Sub page_Resize(sender As Object, e As EventArgs) Handles pnlActions.Resize, pnlAdvanced.Resize, pnlTheme.Resize, pnlUpdate.Resize
        Dim page As Control = sender
        For Each c As Control In page.Controls
            ' Only children wider than half the page are stretched, to the client width minus
            ' their left margin on both sides and the scroll bar width, with 100 as the least. For
            ' example, a client width of 600, Left of 20 and a 17-pixel scroll bar gives 600 - 40
            ' - 17 = 543.
            If c.Width > page.Width \ 2 Then c.Width = Math.Max(100, page.ClientSize.Width - c.Left * 2 - SystemInformation.VerticalScrollBarWidth)
        Next
    End Sub

    Private Sub page_VisibleChanged(sender As Object, e As EventArgs) Handles pnlActions.VisibleChanged, pnlAdvanced.VisibleChanged, pnlTheme.VisibleChanged, pnlUpdate.VisibleChanged
        If sender.Visible Then
            ' Scrolls to the top and reloads, so a page shown again reflects settings changed
            ' elsewhere since it was last open.
            CType(sender, ScrollableControl).AutoScrollPosition = New Point(0, 0)
            loadValues()
        End If
    End Sub

    ' The update check's status text stands beside its spinner.
    Private Sub PictureBox13_VisibleChanged(sender As Object, e As EventArgs) Handles PictureBox13.VisibleChanged
        Label97.Visible = PictureBox13.Visible
    End Sub

    ' A UserSettings field by name.
    Private Property setting(name As String) As Object
        Get
            ' The name must be a Public Shared field of UserSettings. GetField returns Nothing for
            ' any other name, and the call on it then throws.
            Return GetType(UserSettings).GetField(name).GetValue(Nothing)
        End Get
        Set(value As Object)
            Dim f = GetType(UserSettings).GetField(name)
            ' Convert.ChangeType turns the control's value into the field's type. A switch's
            ' Boolean stays Boolean, and a Decimal from a NumericUpDown becomes the numeric type
            ' of its field. A value that cannot convert throws.
            f.SetValue(Nothing, Convert.ChangeType(value, f.FieldType))
        End Set
    End Property

    ''' <summary>Shows the current UserSettings values in the page's controls.</summary>
    Public Sub loadValues()
        loadingValues = True
        For Each kv In fields
            ' "closeMode=askMe" splits into {"closeMode", "askMe"}, and "blockPopups" gives one
            ' element. c is Object, so Checked, Value and Text resolve at run time for each
            ' control type.
            Dim f As String() = kv.Value.Split("="c), v As Object = setting(f(0)), c As Object = kv.Key
            If f.Length = 2 Then
                ' Option Compare Text makes this string comparison ignore case, so a stored
                ' "ASKME" still checks the askMe button.
                c.Checked = (CStr(v) = f(1))
            ElseIf TypeOf c Is NumericUpDown Then
                ' Clamps the field into the control's range, because NumericUpDown.Value throws
                ' outside Minimum..Maximum. A stored 500 with Maximum 100 shows 100.
                c.Value = Math.Min(CDec(c.Maximum), Math.Max(CDec(c.Minimum), CDec(v)))
            ElseIf TypeOf c Is DateTimePicker Then
                c.Value = v
            ElseIf c Is ComboBox1 Then
                ' picOp is kept as a fraction and shown as a percentage: "0.75" gives Val 0.75,
                ' then 75, then "75%".
                c.Text = CInt(Val(v) * 100) & "%"
            ElseIf TypeOf c Is ComboBox Then
                ' A saved value that is missing from the list, such as a locale file no longer
                ' present, is added so it can still be selected.
                If Not c.Items.Contains(v) Then c.Items.Add(v)
                c.SelectedItem = v
            ElseIf TypeOf c Is TextBox Then
                c.Text = v
            Else
                ' The remaining controls are switches and check boxes, set from the field's
                ' Boolean.
                c.Checked = v
            End If
        Next
        For i As Integer = 0 To colours.GetUpperBound(0)
            colours(i, 0).Text = setting(colours(i, 2))
            Try
                ' FromHtml throws on text that is not a colour, and the swatch then keeps its
                ' previous colour.
                colours(i, 1).BackColor = ColorTranslator.FromHtml(colours(i, 0).Text)
            Catch ex As Exception
            End Try
        Next
        Label46.Text = UserSettings.homePage
        Label22.Text = UserSettings.defaultDownloadFolder
        Label98.Text = "Last checked for updates: " & UserSettings.lastUpdCheck
        ' The proxy counts as on for any stored value other than "none" or an empty one.
        ToggleSwitch12.Checked = UserSettings.proxyString <> "none" AndAlso UserSettings.proxyString <> ""
        Dim proxy As String() = (UserSettings.proxyString & ":").Split(":"c)
        txtIP.Text = If(ToggleSwitch12.Checked, proxy(0), "")
        txtPort.Text = If(ToggleSwitch12.Checked, proxy(1), "")
        txtUser.Text = UserSettings.proxyUser
        txtPass.Text = UserSettings.proxyPass
        TextBox16.Text = My.Settings.UA
        PictureBox12.ImageLocation = UserSettings.picloc
        loadingValues = False
        ' Runs after loadingValues is cleared, so the enabled states match the values just loaded.
        enableDependents()
    End Sub

    ' A setting's own controls follow its switch.
    Private Sub enableDependents()
        ' Each dependent control is enabled only while the switch or box it belongs to is on.
        NumericUpDown1.Enabled = ToggleSwitch9.Checked
        StyledNumericUpDown4.Enabled = ToggleSwitch43.Checked
        StyledNumericUpDown2.Enabled = CheckBox16.Checked
        ToggleSwitch27.Enabled = ToggleSwitch26.Checked
        For Each t As Control In {txtIP, txtPort, txtUser, txtPass}
            t.Enabled = ToggleSwitch12.Checked
        Next
    End Sub

    ' A control's value in the form its field keeps.
    Private Function shown(c As Object) As Object
        ' A NumericUpDown gives a Decimal and a DateTimePicker gives a Date. The setting setter
        ' converts either to the field's type.
        If TypeOf c Is NumericUpDown OrElse TypeOf c Is DateTimePicker Then Return c.Value
        ' The reverse of loadValues: Val reads "75%" as 75, giving 0.75 and the text "0.75", and
        ' "100%" gives "1.0". The invariant culture keeps "." as the separator whatever the system
        ' locale.
        If c Is ComboBox1 Then Return (Val(c.Text) / 100).ToString("0.0#", CultureInfo.InvariantCulture)
        If TypeOf c Is ComboBox OrElse TypeOf c Is TextBox Then Return c.Text
        Return c.Checked
    End Function

    ' Writes a changed control to its field and saves; the settings that act at once do so here.
    Private Sub valueChanged(sender As Object, e As EventArgs)
        If loadingValues Then Exit Sub
        Dim f As String() = fields(sender).Split("="c)
        If f.Length = 2 Then
            ' Switching between radio buttons raises CheckedChanged on both the old and the new
            ' button. Only the newly checked one writes, so the field takes the new choice once.
            If Not sender.Checked Then Exit Sub
            setting(f(0)) = f(1)
        Else
            setting(f(0)) = shown(sender)
        End If
        ' Every change saves the whole settings at once.
        UserSettings.Save()
        enableDependents()
        ' Only these four fields act immediately. The others take effect wherever UserSettings is
        ' read next.
        Select Case f(0)
            Case "privateMode" : Functions.invalidateControls()
            Case "debugMode" : If UserSettings.debugMode Then DevConsole.Show() Else DevConsole.Hide()
            Case "showBookmarksBar" : Functions.toggleBookmarksBar(UserSettings.showBookmarksBar)
            Case "batterySaver" : Functions.toggleBatterySaver(UserSettings.batterySaver)
        End Select
    End Sub

    Private Sub NumericUpDown1_MouseUp(sender As Object, e As MouseEventArgs) Handles NumericUpDown1.MouseUp
        ' Releasing the mouse over NumericUpDown1 writes and saves its value once more through the
        ' same path.
        valueChanged(sender, e)
    End Sub

    ' Proxy: switched off it is "none"; Set Proxy keeps host:port and the optional user and password.
    Private Sub proxy_Changed(sender As Object, e As EventArgs) Handles ToggleSwitch12.CheckedChanged, ExButton45.Click
        If loadingValues Then Exit Sub
        UserSettings.proxyString = If(ToggleSwitch12.Checked AndAlso txtIP.Text.Trim() <> "", txtIP.Text.Trim() & ":" & txtPort.Text.Trim(), "none")
        UserSettings.proxyUser = txtUser.Text
        UserSettings.proxyPass = txtPass.Text
        UserSettings.Save()
        enableDependents()
    End Sub

    ' Apply: every colour must be a colour name or a hex value; a bad one is named and nothing changes.
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' This loop must finish before the one that writes. Writing inside it would save the
        ' colours before a bad one.
        For i As Integer = 0 To colours.GetUpperBound(0)
            Try
                ColorTranslator.FromHtml(colours(i, 0).Text)
            Catch ex As Exception
                MessageBox.showMessage("Theme", """" & colours(i, 0).Text & """ is not a colour. Use a colour name (red) or a hex value (#FF0000).", MessageBox.MessageBoxState.Warning, "OK")
                Exit Sub
            End Try
        Next
        For i As Integer = 0 To colours.GetUpperBound(0)
            setting(colours(i, 2)) = colours(i, 0).Text
        Next
        UserSettings.Save()
        ' Reloading repaints every swatch from the saved text before the open windows are redrawn.
        loadValues()
        Functions.invalidateControls()
    End Sub

    ' "You can also click the boxes for even more colors": a swatch opens the colour picker for its box.
    Private Sub swatch_Click(sender As Object, e As EventArgs)
        For i As Integer = 0 To colours.GetUpperBound(0)
            If colours(i, 1) Is sender Then
                Using cd As New ColorDialog With {.Color = sender.BackColor, .FullOpen = True}
                    ' Both statements after Then run only on OK. ToHtml gives a colour name or a
                    ' "#RRGGBB" value. Only the text box and swatch change here, and the field is
                    ' written when Apply is clicked.
                    If cd.ShowDialog() = DialogResult.OK Then colours(i, 0).Text = ColorTranslator.ToHtml(cd.Color) : sender.BackColor = cd.Color
                End Using
            End If
        Next
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' setDefaultTheme changes the settings in memory, so they are saved and the page reloaded
        ' to show them.
        Functions.setDefaultTheme()
        UserSettings.Save()
        loadValues()
        Functions.invalidateControls()
    End Sub

    ' Home page and download folder: left-click visits, right-click edits.
    Private Sub homeOrFolder_MouseUp(sender As Object, e As MouseEventArgs) Handles Label46.MouseUp, Label22.MouseUp
        If e.Button = MouseButtons.Left Then
            ' The home page opens in a new tab placed after the last one, using TabCount as the
            ' index. The download folder opens in the system shell.
            If sender Is Label46 Then MainApplication.TabContainer.AddTab(UserSettings.homePage, True, MainApplication.TabContainer.TabCount) Else Process.Start(UserSettings.defaultDownloadFolder)
        ElseIf sender Is Label46 Then
            ' Any button other than the left one edits. Cancelling the InputBox returns an empty
            ' string, which setHomePage refuses with its message.
            setHomePage(InputBox("Home Page:", "Polarity", UserSettings.homePage))
        Else
            ' The dialog starts at the current folder, and the folder is kept only on OK.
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
        ' Text made only of spaces is refused too, and the address is stored trimmed.
        If address.Trim() = "" Then
            MessageBox.showMessage("Polarity", "Please enter a valid homepage.", MessageBox.MessageBoxState.Fatal, "OK", False, False, Nothing)
            Exit Sub
        End If
        UserSettings.homePage = address.Trim()
        UserSettings.Save()
        loadValues()
    End Sub

    ' Set Custom Font: the font and size pages are drawn with when the custom font is on.
    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        ' The stored size is text. Val gives 0 for text that is not a number, and Math.Max raises
        ' it to 1, because Font throws on a size of 0 or less.
        Using fd As New FontDialog With {.Font = New Font(UserSettings.customFont, Math.Max(1, CSng(Val(UserSettings.customFontSize))))}
            If fd.ShowDialog() <> DialogResult.OK Then Exit Sub
            UserSettings.customFont = fd.Font.Name
            ' CInt rounds the font size to a whole number, so 11.25 is stored as "11".
            UserSettings.customFontSize = CInt(fd.Font.Size).ToString()
            UserSettings.Save()
        End Using
    End Sub

    ' Browse...: the picture of the picture theme.
    Private Sub ExButton25_Click(sender As Object, e As EventArgs) Handles ExButton25.Click
        Using fd As New OpenFileDialog With {.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif"}
            If fd.ShowDialog() <> DialogResult.OK Then Exit Sub
            UserSettings.picloc = fd.FileName
            UserSettings.Save()
            ' Reloading shows the new picture in PictureBox12.
            loadValues()
        End Using
    End Sub

    ' User agent: Use Custom keeps the text; Restart applies it.
    Private Sub ExButton15_Click(sender As Object, e As EventArgs) Handles ExButton15.Click
        ' The user agent lives in My.Settings rather than UserSettings, and loadValues reads it
        ' back from there.
        My.Settings.UA = TextBox16.Text
        My.Settings.Save()
    End Sub

    Private Sub ExButton17_Click(sender As Object, e As EventArgs) Handles ExButton17.Click
        Functions.restartTWBP(MainApplication)
    End Sub

    ' "Clear All" ticks or clears every kind of data.
    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox51.CheckedChanged
        ' Sets each kind of data to match Clear All.
        For Each c As CheckBox In {CheckBox52, CheckBox53, CheckBox54, CheckBox55}
            c.Checked = CheckBox51.Checked
        Next
    End Sub

    ' Clear Data: history, and the cache folder for cache, cookies and local storage.
    Private Sub ExButton39_Click(sender As Object, e As EventArgs) Handles ExButton39.Click
        ' History is cleared on its own. The three other choices share the cache folder, so any
        ' one of them deletes the whole folder.
        If CheckBox52.Checked Then PLHistory.DeleteHistory()
        If CheckBox53.Checked Or CheckBox54.Checked Or CheckBox55.Checked Then
            MainApplication.isDeletingCache = True
            Try
                ' CurrentUserApplicationData includes the product version. Removing that text
                ' leaves the folder above it, and its Cache folder is deleted with everything
                ' inside.
                Dim cache As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "\Cache\"
                If IO.Directory.Exists(cache) Then IO.Directory.Delete(cache, True)
            Catch ex As Exception
                ' The page's cache is in use until Polarity closes; it is cleared on exit then.
                UserSettings.clearDataExit = True
                UserSettings.Save()
            End Try
        End If
        ' Shown whether the cache went now or was put off until exit.
        MainApplication.notifyUser("The selected browsing data has been cleared.", ToolTipIcon.Info)
    End Sub

    ' Check for updates: the result comes as a notification; the update service records the check.
    Private Sub ExButton16_Click(sender As Object, e As EventArgs) Handles ExButton16.Click
        ' The spinner and status text are shown before the call and hidden after it returns, on
        ' the same thread.
        PictureBox13.Visible = True
        Label97.Text = "Checking for updates..."
        UpdateService.checkForUpdates(True, MainApplication)
        PictureBox13.Visible = False
    End Sub

    Private Sub actionButton_Click(sender As Object, e As EventArgs) Handles ExButton28.Click, ExButton29.Click, ExButton30.Click, ExButton31.Click, ExButton32.Click, ExButton33.Click, ExButton35.Click, ExButton36.Click, ExButton37.Click, ExButton38.Click, ExButton40.Click, ExButton41.Click, ExButton43.Click, ExButton44.Click, ExButton47.Click, ExButton52.Click, ExButton19.Click, ExButton21.Click, ExButton22.Click, ExButton23.Click, ExButton24.Click, ExButton34.Click
        Try
            ' The action is chosen by the button's Name, so each Case text must match a name in
            ' the Handles list. A button whose name matches no Case does nothing.
            Select Case sender.Name
                Case "ExButton28" : Functions.toggleFullScreen()
                Case "ExButton29" : MainApplication.TabContainer.AddTab("polarity://history", True, MainApplication.TabContainer.TabCount)
                Case "ExButton30" : MainApplication.TabContainer.AddTab("polarity://downloads", True, MainApplication.TabContainer.TabCount)
                Case "ExButton31" : Process.Start("osk.exe")
                Case "ExButton32" : MainApplication._0_MainMenu1.translatePage()
                Case "ExButton33" : MainApplication.openPolarSync()
                Case "ExButton35" : Process.Start("control", "inetcpl.cpl")
                ' The number after the two commas picks the Internet Options tab that opens.
                Case "ExButton36" : Process.Start("control", "inetcpl.cpl,,2")
                Case "ExButton37" : Process.Start("control", "inetcpl.cpl,,3")
                Case "ExButton38" : Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
                Case "ExButton40" : MainApplication.ClearRecent()
                ' Both buttons lead to the same confirmed reset.
                Case "ExButton41", "ExButton52" : globalReset()
                Case "ExButton43" : MainApplication.TabContainer.AddTab("chrome://plugins", True, MainApplication.TabContainer.TabCount)
                Case "ExButton44" : About.Show()
                Case "ExButton47" : PopUpEx.Show()
                Case "ExButton19" : MainApplication._0_MainMenu1.Button9_Click(sender, e)
                ' safeMode is saved before the restart so the next start reads it.
                Case "ExButton21" : My.Settings.safeMode = True : My.Settings.Save() : Functions.restartTWBP(MainApplication)
                Case "ExButton22" : CLI.Show()
                ' Call lets a method be called on a new object without keeping it in a variable.
                Case "ExButton23" : Call New Document_Explorer(lastBrowserTab()).Show()
                ' Opens the same explorer with TabPage6 of TabControl2 selected.
                Case "ExButton24" : Dim jsPad As New Document_Explorer(lastBrowserTab()) : jsPad.Show() : jsPad.TabControl2.SelectedTab = jsPad.TabPage6
                Case "ExButton34" : MainApplication.openPolarPass()
            End Select
        Catch ex As Exception
            ' Any exception from the chosen action ends here, including a failed Process.Start and
            ' lastBrowserTab finding no browser tab.
            MainApplication.notifyUser("This action is not available on this system.", ToolTipIcon.Error)
        End Try
    End Sub

    ' The page Document Explorer and its console (the JavaScript tester) open on from here: the last browser tab.
    Private Function lastBrowserTab() As BrowserApplication
        ' Each tab maps to its BrowserApplication, or Nothing when it has none. Last takes the
        ' last one that is not Nothing and throws InvalidOperationException when there is none.
        Return MainApplication.TabContainer.TabCollection.Select(Function(t) TryCast(t.AssociatedInstance, BrowserApplication)).Last(Function(b) b IsNot Nothing)
    End Function

    ' Global Reset: erases the preferences file; the defaults apply from the next start.
    Private Sub globalReset()
        ' Nothing is erased unless the reset is confirmed.
        If MessageBox.showMessage("Global Reset", "This will erase all of your existing preferences, giving you a fresh start. Polarity will use the default settings when it starts again.", MessageBox.MessageBoxState.Warning, "Reset", True) <> DialogResult.OK Then Exit Sub
        ' File.Delete does nothing when the file does not exist, so resetting twice does not fail.
        IO.File.Delete(Constants.GLOBAL_CONF_FOLDER & "\preferences.ini")
        MainApplication.originalSafeMode = True
        MainApplication.notifyUser("Your preferences have been reset. Restart Polarity for the defaults to take effect.", ToolTipIcon.Info)
    End Sub

End Class
