' Runs the menu panel's buttons, context menus and painting, sending each action either to the
' browser in the selected tab or to the shared main window. Most handlers read the selected tab
' from MainApplication.TabContainer, cast its AssociatedInstance to BrowserApplication and drive
' the embedded CefSharp browser through getGWBHook; some first check that TpName equals
' "BrowserApplication". Zoom is kept in three places that are updated together: the browser host's
' zoom level, the Button20 caption and UserSettings.zoomLevel, which is saved after each change.
' On first load the panel sets the thread cultures, then calls translate and updatePanelTheme
' once, guarded by hasTranslated. Option Compare Text makes the = and <> string tests here
' case-insensitive, but not StartsWith or Contains.
Option Compare Text
Imports CefSharp
Imports System.IO
Imports System.Security
Imports System.Security.Permissions
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class MenuPanel
    Inherits UserControl


    ''' <summary>
    ''' Starts a separate process from the executable in the application's startup folder. Any
    ''' exception, such as a missing file, is reported through notifyUser instead of being thrown.
    ''' </summary>
    Friend Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Try
            Process.Start(IO.Path.Combine(Application.StartupPath, "polarity.exe"))
        Catch ex As Exception
            MainApplication.notifyUser("Unable to start a new instance of Polarity.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' The menu is hidden before the tab opens. TabCount is passed as the position argument,
        ' which is one past the last existing index.
        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab("polarity://bookmarks", True, MainApplication.TabContainer.TabCount)
    End Sub


    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        ' Unlike the zoom handlers, there is no TpName check here, so the selected tab must host a
        ' BrowserApplication for the conversion to succeed. Cut, Copy and Paste act on the
        ' browser's main frame.
        Dim page As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        page.getGWBHook.GetBrowser().MainFrame.Cut()

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim page As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        page.getGWBHook.GetBrowser().MainFrame.Copy()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click

        Dim page As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        page.getGWBHook.GetBrowser().MainFrame.Paste()

    End Sub

    Public Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        zoomOut()
    End Sub

    ''' <summary>
    ''' Reads the current zoom by blocking on GetZoomLevelAsync().Result, subtracts one 0.1 step,
    ''' then updates the setting, the browser and the caption. CEF zoom levels are offsets where 0
    ''' is the default. For example, level 0.3 becomes 0.2 and the caption shows "20%", while level
    ''' 0 becomes -0.1 and the caption shows "-10%".
    ''' </summary>
    Public Sub zoomOut()
        Dim ZoomLevel As Double
        ' Leaves before anything changes when the selected tab is not a browser page. The setting,
        ' the caption and the saved file are all untouched in that case.
        If MainApplication.TabContainer.getSelectedTab().TpName <> "BrowserApplication" Then Exit Sub
        ' Calling .Result holds the UI thread until CEF reports the level. The new value is
        ' derived from the browser's live level, not from UserSettings.
        ZoomLevel = CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.GetZoomLevelAsync().Result - 0.1
        UserSettings.zoomLevel = ZoomLevel

        If MainApplication.TabContainer.getSelectedTab().TpName = "BrowserApplication" Then
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.SetZoomLevel(ZoomLevel)
        End If

        ' CInt rounds to the nearest integer, which absorbs small floating-point remainders. For
        ' example, 0.19999999 times 100 becomes 20, so the caption reads "20%".
        Button20.Text = CInt(ZoomLevel * 100).ToString & "%"
        ' This is an exact Double comparison with 0. At the default level the indicator
        ' PictureBox7 on the page is hidden; any other level lets updateSpecialButton refresh it.
        If Not ZoomLevel = 0 Then
            updateSpecialButton()
        Else
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).PictureBox7.Visible = False
        End If
        UserSettings.Save()
    End Sub

    Public Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        zoomIn()
    End Sub

    ''' <summary>
    ''' Mirrors zoomOut with a +0.1 step but has no TpName guard before the read. The cast failure
    ''' on a non-browser tab lands in the empty Catch before any state changes. For example, level 0
    ''' becomes 0.1 and the caption shows "10%".
    ''' </summary>
    Public Sub zoomIn()
        Try
            Dim zoomLevel As Double

            zoomLevel = CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.GetZoomLevelAsync().Result + 0.1

            UserSettings.zoomLevel = zoomLevel

            If MainApplication.TabContainer.getSelectedTab().TpName = "BrowserApplication" Then
                CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.SetZoomLevel(zoomLevel)
            End If
            ' Math.Round, like CInt in zoomOut, rounds halves to even. The two directions
            ' therefore format the same level identically.
            Button20.Text = Math.Round(zoomLevel * 100).ToString & "%"
            If Not zoomLevel = 0 Then
                updateSpecialButton()
            Else
                CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).PictureBox7.Visible = False
            End If
            UserSettings.Save()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        MainApplication.toggleMenu(False)
        MainApplication.showFind()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab("polarity://downloads", True, MainApplication.TabContainer.TabCount)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        MainApplication.toggleMenu(False)
        Extensions.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab("polarity://trident", True, MainApplication.TabContainer.TabCount)
    End Sub

    ''' <summary>
    ''' The developer menu is offered only for browser tabs. Its position is in button coordinates:
    ''' x 0 and y equal to the button's height place its top-left corner at the button's bottom-left
    ''' edge.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
            contextDeveloper.Show(Button3, 0, Button3.Height)
        End If

    End Sub


    ''' <summary>
    ''' Toggles fullscreen by flipping the shared flag and hiding Panel5 and Panel6 while it is on.
    ''' The window state is then cycled so the new bounds are applied.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        MainApplication.isFullScreenOn = Not MainApplication.isFullScreenOn

        MainApplication.Panel5.Visible = Not MainApplication.isFullScreenOn
        MainApplication.Panel6.Visible = Not MainApplication.isFullScreenOn

        ' Only the entering path shows the exit hint and briefly maximizes. Both paths then run
        ' the same Normal-then-Maximized sequence below.
        If MainApplication.isFullScreenOn Then
            MainApplication.notifyUser("You have entered fullscreen. You can exit fullscreen by tapping F11 or by using Preferences\Actions > Actions > View... > Polarity normally.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
            MainApplication.WindowState = FormWindowState.Maximized 'Forces the bounds to be recalulated and set accordingly
        End If


        MainApplication.WindowState = FormWindowState.Normal 'Forces the bounds to be recalulated and set accordingly
        MainApplication.WindowState = FormWindowState.Maximized
        ' Called after the state cycle, so it runs once the window is maximized again. The menu is
        ' hidden last.
        MainApplication.setMaxBounds()
        MainApplication.toggleMenu(False)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        MainApplication.toggleMenu(False)
        MainApplication.TabContainer.AddTab("polarity://history", True, MainApplication.TabContainer.TabCount)

    End Sub


    ''' <summary>
    ''' Any exception is reported as an invalid homepage. That includes a failed cast when the
    ''' selected tab is not a BrowserApplication.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(UserSettings.homePage)
        Catch ex As Exception
            MessageBox.showMessage("Polarity", "Please enter a valid homepage.", MessageBox.MessageBoxState.Fatal, "OK", False, False, Nothing)
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim SelectedTab As Tab = MainApplication.TabContainer.getSelectedTab()
        MainApplication.screenshot(SelectedTab)
    End Sub

    ''' <summary>
    ''' Builds a screen point for contextSave so the menu's right edge sits 8 px inside the main
    ''' window's right edge. For example, window X=100, Width=1000 and a menu Width of 200 give
    ''' 100+1000-200-8 = 892. The y value adds the button's bottom edge, the TabInstanceContainer
    ''' offset, the window's top and 32.
    ''' </summary>
    Public Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim positionX As Integer = MainApplication.Location.X + MainApplication.Width - contextSave.Width - 8
        Dim positionY As Integer = Button14.Location.Y + Button14.Height + MainApplication.TabInstanceContainer.Location.Y + MainApplication.Location.Y + 32
        contextSave.Show(New Point(positionX, positionY))
    End Sub

    ''' <summary>
    ''' Resets zoom to the default level 0 for browser tabs only. The caption is updated through
    ''' MainApplication._0_MainMenu1 rather than Me, and the setting is not saved here.
    ''' </summary>
    Public Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.SetZoomLevel(0)
            MainApplication._0_MainMenu1.Button20.Text = "0%"
            UserSettings.zoomLevel = 0
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).PictureBox7.Visible = False
            ' Focus is handed back to the browser control unless it already holds it. This lets
            ' keyboard input reach the page after the click.
            If Not CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook().ContainsFocus Then
                CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook().Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces designer captions with resource strings only when the language is not "en-US"; that
    ''' test is case-insensitive under Option Compare Text. Assignments run in order, so captions
    ''' set before an exception keep their translated text.
    ''' </summary>
    Public Sub translate()
        Try
            If UserSettings.language <> "en-US" Then

                Label3.Text = MainApplication.m_Resource.GetString("panelOpen")
                Button8.Text = MainApplication.m_Resource.GetString("panelTab")
                Button9.Text = MainApplication.m_Resource.GetString("panelWindow")
                Button26.Text = MainApplication.m_Resource.GetString("panelFile")

                Label4.Text = MainApplication.m_Resource.GetString("panelSave")
                Button10.Text = MainApplication.m_Resource.GetString("panelImage")
                ' Button14 reuses the "panelFile" key that Button26 uses.
                Button14.Text = MainApplication.m_Resource.GetString("panelFile")

                Label1.Text = MainApplication.m_Resource.GetString("panelEdit")
                Button16.Text = MainApplication.m_Resource.GetString("panelCut")
                Button17.Text = MainApplication.m_Resource.GetString("panelCopy")
                Button18.Text = MainApplication.m_Resource.GetString("panelPaste")

                Label2.Text = MainApplication.m_Resource.GetString("panelZoom")

                Button13.Text = MainApplication.m_Resource.GetString("panelFavorites")
                Button7.Text = MainApplication.m_Resource.GetString("panelHistory")
                Button4.Text = MainApplication.m_Resource.GetString("panelHome")
                Button1.Text = MainApplication.m_Resource.GetString("panelSettings")
                Button11.Text = MainApplication.m_Resource.GetString("panelPrint")
                Button12.Text = MainApplication.m_Resource.GetString("panelFind")
                Button2.Text = MainApplication.m_Resource.GetString("panelDownload")
                Button15.Text = MainApplication.m_Resource.GetString("panelExtension")
                Button3.Text = MainApplication.m_Resource.GetString("panelDeveloper")
                Button22.Text = MainApplication.m_Resource.GetString("panelFullScreen")
                Button5.Text = MainApplication.m_Resource.GetString("panelAbout")

                Button24.Text = MainApplication.m_Resource.GetString("panelRefresh")

                ToolStripMenuItem1.Text = MainApplication.m_Resource.GetString("panelSaveSingle")
                ToolStripMenuItem2.Text = MainApplication.m_Resource.GetString("panelSaveAll")
                ToolStripMenuItem3.Text = MainApplication.m_Resource.GetString("panelPrint")
                ToolStripMenuItem4.Text = MainApplication.m_Resource.GetString("panelPDF")

                btnPolarPass.Text = MainApplication.m_Resource.GetString("PolarPass")
                btnPolarSync.Text = MainApplication.m_Resource.GetString("PolarSync")
                btnTranslate.Text = MainApplication.m_Resource.GetString("panelTranslate")
                btnReader.Text = MainApplication.m_Resource.GetString("panelReader")
                btnYoutube.Text = MainApplication.m_Resource.GetString("panelYoutube")
                btnForget.Text = MainApplication.m_Resource.GetString("panelForget")

                Label12.Text = MainApplication.m_Resource.GetString("APDisableGifs")

                Label18.Text = MainApplication.m_Resource.GetString("APnoHeader")

            End If
        Catch ex As Exception
            ' On any exception the language falls back to "en-US" in memory only.
            ' UserSettings.Save is not called here.
            MainApplication.notifyUser("Invalid language detected. Using en-US instead.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            UserSettings.language = "en-US"
        End Try
    End Sub

    ''' <summary>
    ''' Installs the shared MenuRenderer on the three context menus and shows the saved zoom; for
    ''' example, 0.5 is shown as "50%". Panels shorter than 600 px get scrolling at once; taller
    ''' ones are switched by the Panel4 mouse handlers.
    ''' </summary>
    Private Sub _0_MainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        contextSave.Renderer = New MenuRenderer()
        contextPrint.Renderer = New MenuRenderer()
        contextDeveloper.Renderer = New MenuRenderer()
        Button20.Text = Math.Round(UserSettings.zoomLevel * 100).ToString & "%"

        If pnlMenu.Height < 600 Then
            pnlMenu.AutoScroll = True
        End If


        ' Runs the language and theme setup only on the first Load of this instance. The cultures
        ' are set before translate so that culture-dependent lookups see UserSettings.language.
        If Not hasTranslated Then
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(UserSettings.language)
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(UserSettings.language)
            translate()
            updatePanelTheme()
            hasTranslated = True
        End If

    End Sub

    ''' <summary>
    ''' Sets each button's scheme, then colors labels and buttons from three derived colors. These
    ''' are the text color, that color raised by 20, and a grayscale average of consoleHex1 with
    ''' parameter 5.
    ''' </summary>
    Public Sub updatePanelTheme()
        Button8.ButtonScheme = ExButton.ButtonType.Primary
        Button9.ButtonScheme = ExButton.ButtonType.Primary
        Button26.ButtonScheme = ExButton.ButtonType.Primary

        Button10.ButtonScheme = ExButton.ButtonType.Primary
        Button14.ButtonScheme = ExButton.ButtonType.Primary

        Button16.ButtonScheme = ExButton.ButtonType.Primary
        Button17.ButtonScheme = ExButton.ButtonType.Primary
        Button18.ButtonScheme = ExButton.ButtonType.Primary

        Button21.ButtonScheme = ExButton.ButtonType.Primary
        Button20.ButtonScheme = ExButton.ButtonType.Primary
        Button19.ButtonScheme = ExButton.ButtonType.Primary

        Button13.ButtonScheme = ExButton.ButtonType.Primary
        Button4.ButtonScheme = ExButton.ButtonType.Primary
        Button7.ButtonScheme = ExButton.ButtonType.Primary
        Button1.ButtonScheme = ExButton.ButtonType.Primary
        Button11.ButtonScheme = ExButton.ButtonType.Primary
        Button12.ButtonScheme = ExButton.ButtonType.Primary
        Button2.ButtonScheme = ExButton.ButtonType.Primary
        Button15.ButtonScheme = ExButton.ButtonType.Primary
        Button3.ButtonScheme = ExButton.ButtonType.Primary
        Button6.ButtonScheme = ExButton.ButtonType.Primary
        Button22.ButtonScheme = ExButton.ButtonType.Primary
        Button5.ButtonScheme = ExButton.ButtonType.Primary

        Button27.ButtonScheme = ExButton.ButtonType.AppletPrimary
        ExButton3.ButtonScheme = ExButton.ButtonType.AppletPrimary
        ExButton1.ButtonScheme = ExButton.ButtonType.AppletPrimary
        ExButton4.ButtonScheme = ExButton.ButtonType.AppletPrimary

        btnPolarPass.ButtonScheme = ExButton.ButtonType.Primary
        btnPolarSync.ButtonScheme = ExButton.ButtonType.Primary
        btnPolarshot.ButtonScheme = ExButton.ButtonType.Primary

        btnTranslate.ButtonScheme = ExButton.ButtonType.Primary
        btnReader.ButtonScheme = ExButton.ButtonType.Primary
        btnYoutube.ButtonScheme = ExButton.ButtonType.Primary
        btnForget.ButtonScheme = ExButton.ButtonType.Primary
        btnReading.ButtonScheme = ExButton.ButtonType.Primary

        Button24.ButtonScheme = ExButton.ButtonType.Primary
        ExButton2.ButtonScheme = ExButton.ButtonType.AppletPrimary
        ExButton5.ButtonScheme = ExButton.ButtonType.AppletPrimary

        Dim rgb As Color = ColorTranslator.FromHtml(UserSettings.textForeColor)
        Dim rgbLightened As Color = ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.textForeColor), 20)
        Dim rgbDarken As Color = grayScaleAverageColor(ColorTranslator.FromHtml(UserSettings.consoleHex1), 5)

        'correction module
        If UserSettings.privateMode = True Then
            rgb = Color.White
            rgbLightened = Color.White
            rgbDarken = ColorTranslator.FromHtml("#888")
        End If

        Label5.ForeColor = rgbLightened

        Label1.ForeColor = rgbLightened
        Label2.ForeColor = rgbLightened
        Label3.ForeColor = rgbLightened
        Label4.ForeColor = rgbLightened
        Label6.ForeColor = rgbLightened
        Label1.BackColor = rgbDarken
        Label2.BackColor = rgbDarken
        Label3.BackColor = rgbDarken
        Label4.BackColor = rgbDarken

        Button13.ForeColor = rgb
        Button7.ForeColor = rgb
        Button4.ForeColor = rgb
        Button1.ForeColor = rgb
        Button11.ForeColor = rgb
        Button12.ForeColor = rgb
        Button2.ForeColor = rgb
        Button15.ForeColor = rgb
        Button3.ForeColor = rgb
        Button6.ForeColor = rgb
        Button22.ForeColor = rgb
        Button5.ForeColor = rgb

        lblDisabled.ForeColor = rgbLightened

        Label15.ForeColor = rgbLightened
        ' This is computed directly from consoleHex1 rather than from rgbDarken. The private-mode
        ' override above therefore does not reach Label15's background.
        Label15.BackColor = grayScaleAverageColor(ColorTranslator.FromHtml(UserSettings.consoleHex1), 5)
        Label7.ForeColor = rgbLightened
        Label102.ForeColor = rgb

        Label105.ForeColor = rgb
        Label8.ForeColor = rgb
        Label9.ForeColor = rgb
        Label10.ForeColor = rgb
        Label11.ForeColor = rgb

        Label13.ForeColor = rgb
        Label14.ForeColor = rgb
        Label12.ForeColor = rgb
        Label18.ForeColor = rgb
        Label19.ForeColor = rgb
        Label16.ForeColor = rgb
        Label17.ForeColor = rgb

        ' GetBrightness returns HSL lightness from 0 to 1. For example, #FFFFFF gives 1.0 and
        ' takes the light branch, and #202020 gives about 0.125 and takes the dark branch. Light
        ' themes get the fainter images: 0.1/0.1/0.3 against 0.3/0.3/0.5.
        If ColorTranslator.FromHtml(UserSettings.consoleHex1).GetBrightness > 0.5 Then
            'Theme Lightened aka Light colors
            PictureBox5.BackgroundImage = SetImgOpacity(PictureBox5.BackgroundImage, 0.1)
            PictureBox6.BackgroundImage = SetImgOpacity(PictureBox6.BackgroundImage, 0.1)
            PictureBox9.BackgroundImage = SetImgOpacity(PictureBox9.BackgroundImage, 0.3)
        Else
            PictureBox5.BackgroundImage = SetImgOpacity(PictureBox5.BackgroundImage, 0.3)
            PictureBox6.BackgroundImage = SetImgOpacity(PictureBox6.BackgroundImage, 0.3)
            PictureBox9.BackgroundImage = SetImgOpacity(PictureBox9.BackgroundImage, 0.5)
        End If
    End Sub


    ''' <summary>
    ''' Draws the panel border and then resets BackColor on every paint. Theme or private-mode
    ''' changes therefore show at the next repaint.
    ''' </summary>
    Private Sub _0_MainMenu_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        MainApplication.drawElementBorder(e.Graphics, Me, True, True, False, False)
        If UserSettings.privateMode = False Then
            Me.BackColor = ColorTranslator.FromHtml(UserSettings.consoleHex1)
        Else
            Me.BackColor = ColorTranslator.FromHtml("#737373")
        End If
    End Sub


    ''' <summary>
    ''' The filter string alternates description and pattern, giving four choices. Any result other
    ''' than Cancel navigates the selected tab to the chosen path.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim ofdSelectFile As New OpenFileDialog
        ofdSelectFile.Filter = "HTML Web Page |*.html" & "|CSS File |*.css" & "|Java Script Source Code|*.js|Web Archive|*.mht"
        ofdSelectFile.Title = "Open File"

        If ofdSelectFile.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(ofdSelectFile.FileName)
        End If
    End Sub

    Private Sub PolarShotToolStripMenuItem_Click(sender As Object, e As EventArgs)
        openPolarShot()
    End Sub
    ''' <summary>
    ''' Raises pnlMenu above its siblings in z-order. visibleChanged does the same each time the
    ''' panel is shown.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        pnlMenu.BringToFront()
    End Sub

    Private Sub Button27_Paint(sender As Object, e As PaintEventArgs) Handles Button27.Paint
        MainApplication.drawElementBorder(e.Graphics, Me, False, True, True, False)
    End Sub

    ''' <summary>
    ''' Fetches the page source again with WebClient from the tab's current address. The saved file
    ''' is the server's response, not the page as rendered. The download finishes before the dialog
    ''' opens, and WriteAllText with False overwrites an existing file.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Try
            Dim SiteToDownload As New System.Net.WebClient
            Dim result As String = SiteToDownload.DownloadString(New Uri(CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address))
            Dim saveDialog As New SaveFileDialog
            saveDialog.Filter = "HTML Web Page |*.html" & "|CSS File |*.css" & "|Java Script Source Code|*.js|Web Archive|*.mht"
            saveDialog.Title = "Save Page As"

            If saveDialog.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                My.Computer.FileSystem.WriteAllText(saveDialog.FileName, result, False)
            End If
        Catch ex As Exception
            MainApplication.notifyUser("Unable to save the page.", ToolTipIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the address into a separate WinForms WebBrowser and waits until ReadyState is Complete
    ''' before showing its own Save As dialog. While waiting, DoEvents keeps the UI processing
    ''' input, including other clicks, between 10 ms sleeps. Exceptions are discarded without
    ''' notice.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Try
            Dim WebBrowser As New WebBrowser
            WebBrowser.ScriptErrorsSuppressed = True
            WebBrowser.Navigate(CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address)
            While (WebBrowser.ReadyState <> WebBrowserReadyState.Complete)
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            End While
            WebBrowser.ShowSaveAsDialog()
            WebBrowser.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints through the CEF host, and only for browser tabs.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.Print()
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        MainApplication.printPage()
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        Dim selectInst As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        If selectInst.getGWBHook.Address.StartsWith("file:///") = False And selectInst.getGWBHook.Address.Contains(".") And selectInst.HasOpenedDocExplorer = False Then
            Dim newDocumentExplorer As New Document_Explorer(selectInst)
            newDocumentExplorer.Show()
        ElseIf selectInst.HasOpenedDocExplorer = True Then
            MainApplication.notifyUser("Only one instance of Document Explorer may be opened per tab.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        Else
            MainApplication.notifyUser("Document Explorer is disabled for local files and directories", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End If
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Dim selectInst As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        ' Uses the same address test as ToolStripMenuItem5, with no per-tab limit. It goes through
        ' WebControl instead of getGWBHook.
        If selectInst.getGWBHook.Address.StartsWith("file:///") = False And selectInst.getGWBHook.Address.Contains(".") Then
            selectInst.WebControl.GetBrowser.GetHost.ShowDevTools()
        Else
            MainApplication.notifyUser("The inspector is disabled for local files and directories", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End If
    End Sub

    ''' <summary>
    ''' Passing the same color as both gradient ends produces a solid fill. It is #737373 in private
    ''' mode.
    ''' </summary>
    Private Sub TaskBar_Paint(sender As Object, e As PaintEventArgs) Handles TaskBar.Paint
        If UserSettings.privateMode = False Then
            MainApplication.drawGradient(e.Graphics, TaskBar, ColorTranslator.FromHtml(UserSettings.consoleHex1), ColorTranslator.FromHtml(UserSettings.consoleHex1))
        Else
            MainApplication.drawGradient(e.Graphics, TaskBar, ColorTranslator.FromHtml("#737373"), ColorTranslator.FromHtml("#737373"))
        End If
    End Sub

    ''' <summary>
    ''' The cursor is converted to this panel's client coordinates and tested against pnlMenu's
    ''' client rectangle. Scrolling is enabled while the pointer is there.
    ''' </summary>
    Private Sub Panel4_MouseEnter(sender As Object, e As EventArgs) Handles Panel4.MouseEnter
        If pnlMenu.ClientRectangle.Contains(PointToClient(MousePosition)) Then
            pnlMenu.AutoScroll = True
        End If
    End Sub

    ''' <summary>
    ''' Scrolling is turned off on leave only for menus taller than 600 px. Shorter ones keep the
    ''' AutoScroll that Load enabled.
    ''' </summary>
    Private Sub Panel4_MouseLeave(sender As Object, e As EventArgs) Handles Panel4.MouseLeave
        If Not pnlMenu.ClientRectangle.Contains(PointToClient(MousePosition)) And pnlMenu.Height > 600 Then
            pnlMenu.AutoScroll = False
        End If
    End Sub

    ''' <summary>
    ''' Shadows is needed because VB names are case-insensitive, so this method's name clashes with
    ''' the inherited VisibleChanged event. Only the True case acts: it raises pnlMenu, clears
    ''' pBlockSettingsShown and picks icons that contrast with the background.
    ''' </summary>
    Public Shadows Sub visibleChanged(visible As Boolean)
        If visible = True Then
            pnlMenu.BringToFront()
            pBlockSettingsShown = False
            ' Dark icons are used only for bright backgrounds outside private mode. Private mode
            ' always gets the white set, matching its gray background.
            If ColorTranslator.FromHtml(UserSettings.consoleHex1).GetBrightness > 0.5 And Not UserSettings.privateMode Then
                Button13.Image = My.Resources.bookmark_outline
                Button7.Image = My.Resources.history
                Button4.Image = My.Resources.home
                Button1.Image = My.Resources.settings
                Button11.Image = My.Resources.printer
                Button12.Image = My.Resources.magnify
                Button2.Image = My.Resources.download
                Button15.Image = My.Resources.puzzle
                Button3.Image = My.Resources.code_brackets
                Button6.Image = My.Resources.internet_explorer
                Button22.Image = My.Resources.fullscreen
                Button5.Image = My.Resources.information_outline
            Else
                Button13.Image = My.Resources.bookmark_outline_white
                Button7.Image = My.Resources.history_white
                Button4.Image = My.Resources.home_white
                Button1.Image = My.Resources.settings_white
                Button11.Image = My.Resources.printer_white
                Button12.Image = My.Resources.magnify_white
                Button2.Image = My.Resources.download_white
                Button15.Image = My.Resources.puzzle_white
                Button3.Image = My.Resources.code_brackets_white
                Button6.Image = My.Resources.internet_explorer_white
                Button22.Image = My.Resources.fullscreen_white
                Button5.Image = My.Resources.information_outline_white
            End If
        End If
    End Sub

    Private Sub pnlActions_Paint(sender As Object, e As PaintEventArgs) Handles pnlActions.Paint
        MainApplication.drawElementBorder(e.Graphics, pnlActions, True, False, False, False)
    End Sub

    ''' <summary>
    ''' The section header labels share this border call. Their BackColor comes from rgbDarken in
    ''' updatePanelTheme.
    ''' </summary>
    Private Sub Label3_Paint(sender As Object, e As PaintEventArgs) Handles Label3.Paint
        MainApplication.drawElementBorder(e.Graphics, Label3, True, False, False, False)
    End Sub

    Private Sub Label4_Paint(sender As Object, e As PaintEventArgs) Handles Label4.Paint
        MainApplication.drawElementBorder(e.Graphics, Label4, True, False, False, False)
    End Sub

    Private Sub Label1_Paint(sender As Object, e As PaintEventArgs) Handles Label1.Paint
        MainApplication.drawElementBorder(e.Graphics, Label1, True, False, False, False)
    End Sub

    Private Sub Label2_Paint(sender As Object, e As PaintEventArgs) Handles Label2.Paint
        MainApplication.drawElementBorder(e.Graphics, Label2, True, False, False, False)
    End Sub

End Class
