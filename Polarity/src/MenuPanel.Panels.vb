' Builds the menu's side panels: an actions panel, a pBlock panel that lists a page's blocked
' requests or shows its protection switches, and a reading list read from disk. Button handlers
' bring one panel to the front and then fill it. The pBlock view and its settings view share one
' panel area, and the pBlockSettingsShown flag, flipped by toggleBlockList, records which is
' showing. Each switch writes one UserSettings value and saves it straight away. PanelEx42 redraws
' from UserSettings, so code that changes the master switch refreshes it afterwards. Option
' Compare Text makes the = string tests below ignore case.
Option Compare Text

Partial Public Class MenuPanel
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pnlActions As Panel
    Friend WithEvents btnReading As ExButton

    Public PageDetails As Dictionary(Of String, PageDetail)
    ''' <summary>
    ''' The YouTube button is enabled only when the selected tab is a BrowserApplication whose
    ''' address contains a watch URL. On any other tab it keeps its previous state. Any exception is
    ''' swallowed so the actions panel is still shown.
    ''' </summary>
    Private Sub ExButton3_Click_1(sender As Object, e As EventArgs) Handles ExButton3.Click
        Try
            If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                If DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address.Contains("www.youtube.com/watch?v=") = True Then
                    btnYoutube.Enabled = True
                Else
                    btnYoutube.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try

        pnlActions.BringToFront()
    End Sub

    Private Sub btnPolarPass_Click(sender As Object, e As EventArgs) Handles btnPolarPass.Click
        MainApplication.openPolarPass()
    End Sub

    Private Sub btnPolarSync_Click(sender As Object, e As EventArgs) Handles btnPolarSync.Click
        MainApplication.openPolarSync()
    End Sub

    Private Sub btnPolarshot_Click(sender As Object, e As EventArgs) Handles btnPolarshot.Click
        openPolarShot()
    End Sub

    Private Sub btnTranslate_Click(sender As Object, e As EventArgs) Handles btnTranslate.Click
        translatePage()
    End Sub

    Private Sub btnReader_Click(sender As Object, e As EventArgs) Handles btnReader.Click
        ' Running a javascript: address executes the script in the current page before reading
        ' mode is switched on; in reading mode the button leaves it.
        Dim page As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
        ' A second click while the page is already in reading mode only turns reading mode off and
        ' returns before running any script.
        If page.isReading Then page.toggleReadingMode(False) : Exit Sub
        DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate("javascript:(%0A%28function%28%29%7Bwindow.baseUrl%3D%27//www.readability.com%27%3Bwindow.readabilityToken%3D%27%27%3Bvar%20s%3Ddocument.createElement%28%27script%27%29%3Bs.setAttribute%28%27type%27%2C%27text/javascript%27%29%3Bs.setAttribute%28%27charset%27%2C%27UTF-8%27%29%3Bs.setAttribute%28%27src%27%2CbaseUrl%2B%27/bookmarklet/read.js%27%29%3Bdocument.documentElement.appendChild%28s%29%3B%7D%29%28%29)")
        DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).toggleReadingMode(True)
    End Sub

    Private Sub btnYoutube_Click(sender As Object, e As EventArgs) Handles btnYoutube.Click
        openYoutubePopUp()
    End Sub

    Private Sub btnForget_Click(sender As Object, e As EventArgs) Handles btnForget.Click
        Dim ans As System.Windows.Forms.DialogResult = MessageBox.showMessage("Forget All Data", "Do you want to clear all browsing data? This will close all tabs and windows, delete cookies, cache, history, and recent downloads. Your preferences will still be saved.", MessageBox.MessageBoxState.Warning, "Yes", True)

        ' showMessage reports the "Yes" choice as DialogResult.OK; any other result leaves all
        ' data in place.
        If ans = Windows.Forms.DialogResult.OK Then
            ' The flag is set before forgetAll is called, so it is already True for all of that
            ' run.
            MainApplication.isDeletingCache = True
            forgetAll()
        End If
    End Sub

    Private Sub btnReading_Click(sender As Object, e As EventArgs) Handles btnReading.Click
        Dim pageURL As String = DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).WebControl.Address

        ' Pages loaded from the local file system cannot be saved to the reading list, so the user
        ' gets an error notice and no dialog opens.
        If Not pageURL.StartsWith("file://") Then
            Dim RLS As New ReadingListSave(pageURL)
            RLS.ShowDialog()
        Else
            MainApplication.notifyUser("Error: This feature only works for online pages.", ToolTipIcon.Error)
        End If
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        MainApplication.refreshIcons()
    End Sub

    Private Sub ExButton1_Click_1(sender As Object, e As EventArgs) Handles ExButton1.Click
        ' The order matters: bring the pBlock panel forward, switch it to the list view, fill the
        ' list from the selected page's details, then translate the labels.
        pnlpBlock.BringToFront()

        toggleBlockList(True)
        loadBlockItems(DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).PageDetails)
        translatepBlock()
    End Sub

    Private Sub translatepBlock()
        ' English text comes from the designer, so only other languages load strings from the
        ' resource manager.
        If UserSettings.language = "en-US" Then
            Exit Sub
        End If

        Label102.Text = MainApplication.m_Resource.GetString("pBlockDesc")
        lblDisabled.Text = MainApplication.m_Resource.GetString("pBlockOff")
        Label15.Text = MainApplication.m_Resource.GetString("panelSettings")

        Label105.Text = MainApplication.m_Resource.GetString("pBlockProtection")
        Label8.Text = MainApplication.m_Resource.GetString("pBlockSSL")
        Label9.Text = MainApplication.m_Resource.GetString("pBlockRequests")
        Label11.Text = MainApplication.m_Resource.GetString("pBlockScripts")
        Label13.Text = MainApplication.m_Resource.GetString("pBlockIP")
        Label14.Text = MainApplication.m_Resource.GetString("pBlockPorts")

        Label19.Text = MainApplication.m_Resource.GetString("pBlockPhish")
    End Sub

    Public Sub loadBlockItems(PageDetails As Dictionary(Of String, PageDetail))
        ' Disposing a child removes it from Controls, so disposing index 0 until the count reaches
        ' 0 frees every old BlockItem. The Clear that follows then has nothing left to remove.
        While FlowLayoutPanel1.Controls.Count > 0
            FlowLayoutPanel1.Controls(0).Dispose()
        End While
        FlowLayoutPanel1.Controls.Clear()
        ' Layout is suspended only after the old items are gone. ResumeLayout sits outside the Try
        ' so it runs even when loading fails.
        FlowLayoutPanel1.SuspendLayout()

        Try
            ' When pBlock is off, the list stays empty and the "disabled" label is shown in its
            ' place.
            If UserSettings.pBlock = True Then
                lblDisabled.Visible = False
                ' Each item is added to the panel before Display fills it. A hover handler is
                ' attached to each item so its block message appears as a tooltip. A failure here,
                ' for example a null dictionary, is reported to the user instead of being thrown.
                For Each item As PageDetail In PageDetails.Values
                    Dim BI As New BlockItem
                    FlowLayoutPanel1.Controls.Add(BI)
                    BI.Display(item)
                    AddHandler BI.MouseHover, AddressOf showInfo
                Next
            Else
                lblDisabled.Visible = True
            End If
        Catch ex As Exception
            MainApplication.notifyUser("Error loading blocked requests.", ToolTipIcon.Error)
        End Try

        Me.FlowLayoutPanel1.ResumeLayout()
    End Sub

    Private Sub showInfo(sender As Object, e As EventArgs)
        ' The sender is assumed to be a BlockItem; only loadBlockItems attaches this handler.
        Dim Item As BlockItem = sender
        ToolTip1.SetToolTip(Item, Item.BlockMessage)
    End Sub

    Private Sub ToggleSwitch28_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch28.CheckedChanged
        UserSettings.pBlock = ToggleSwitch28.Checked
        UserSettings.Save()

        ' The master switch enables or disables switches 1 to 7; switches 8 and 9 stay usable
        ' either way.
        If ToggleSwitch28.Checked = False Then
            ToggleSwitch1.Enabled = False
            ToggleSwitch2.Enabled = False
            ToggleSwitch3.Enabled = False
            ToggleSwitch4.Enabled = False
            ToggleSwitch5.Enabled = False
            ToggleSwitch6.Enabled = False
            ToggleSwitch7.Enabled = False
        Else
            ToggleSwitch1.Enabled = True
            ToggleSwitch2.Enabled = True
            ToggleSwitch3.Enabled = True
            ToggleSwitch4.Enabled = True
            ToggleSwitch5.Enabled = True
            ToggleSwitch6.Enabled = True
            ToggleSwitch7.Enabled = True
        End If

        ' PanelEx42 paints from UserSettings.pBlock, so it must be redrawn after the setting
        ' changes.
        PanelEx42.Refresh()
    End Sub

    Private Sub ToggleSwitch1_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch1.CheckedChanged
        UserSettings.blockMixedSSL = ToggleSwitch1.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch2_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch2.CheckedChanged
        UserSettings.blockRequests = ToggleSwitch2.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch3_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch3.CheckedChanged
        UserSettings.blockIFrames = ToggleSwitch3.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch4_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch4.CheckedChanged
        UserSettings.blockScripts = ToggleSwitch4.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch6_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch6.CheckedChanged
        UserSettings.blockDirectIP = ToggleSwitch6.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch7_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch7.CheckedChanged
        UserSettings.blockPorts = ToggleSwitch7.Checked
        UserSettings.Save()
    End Sub

    Private Sub ToggleSwitch8_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch8.CheckedChanged
        UserSettings.noHeaders = ToggleSwitch8.Checked
        UserSettings.Save()
    End Sub

    Private Sub ExButton2_Click_1(sender As Object, e As EventArgs) Handles ExButton2.Click
        ' This flips the view. While settings are shown the flag is True, so passing it shows the
        ' block list. While the list is shown the flag is False, so passing it shows the settings.
        toggleBlockList(pBlockSettingsShown)
    End Sub

    Private Sub ToggleSwitch5_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch5.CheckedChanged
        UserSettings.hideGifs = ToggleSwitch5.Checked
        UserSettings.Save()
    End Sub

    Private Sub Label15_Paint(sender As Object, e As PaintEventArgs) Handles Label15.Paint
        MainApplication.drawElementBorder(e.Graphics, Label15, True, False, False, False)
    End Sub

    Private Sub toggleBlockList(show As Boolean)
        ' The list view only brings the list forward; the switches are reloaded only when the
        ' settings view opens.
        If show = True Then
            FlowLayoutPanel1.BringToFront()

            pBlockSettingsShown = False
            ExButton2.Text = "Settings"
        Else
            ' Every switch is reset from UserSettings each time the settings view opens, so it
            ' shows the saved values rather than stale control state.
            ToggleSwitch28.Checked = UserSettings.pBlock
            ToggleSwitch1.Enabled = UserSettings.pBlock
            ToggleSwitch2.Enabled = UserSettings.pBlock
            ToggleSwitch3.Enabled = UserSettings.pBlock
            ToggleSwitch4.Enabled = UserSettings.pBlock
            ToggleSwitch5.Enabled = UserSettings.pBlock
            ToggleSwitch6.Enabled = UserSettings.pBlock
            ToggleSwitch7.Enabled = UserSettings.pBlock
            ToggleSwitch1.Checked = UserSettings.blockMixedSSL
            ToggleSwitch2.Checked = UserSettings.blockRequests
            ToggleSwitch3.Checked = UserSettings.blockIFrames
            ToggleSwitch4.Checked = UserSettings.blockScripts
            ToggleSwitch6.Checked = UserSettings.blockDirectIP
            ToggleSwitch7.Checked = UserSettings.blockPorts
            ToggleSwitch5.Checked = UserSettings.hideGifs
            ToggleSwitch8.Checked = UserSettings.noHeaders
            ToggleSwitch9.Checked = UserSettings.usePhishingFilter

            Panel7.BringToFront()

            ' The flag and the button caption are what ExButton2 uses to decide which view to show
            ' next.
            pBlockSettingsShown = True
            ExButton2.Text = "Back"

            PanelEx42.Refresh()
        End If

    End Sub

    Private Sub ExButton5_Click_1(sender As Object, e As EventArgs) Handles ExButton5.Click
        ' Reloads the tracking protection data from its file and then confirms with a
        ' notification.
        TrackProtectionList.LoadData()
        MainApplication.notifyUser("Tracking protection database updated (from file).", ToolTipIcon.Info)
    End Sub

    Private Sub ExButton4_Click_1(sender As Object, e As EventArgs) Handles ExButton4.Click
        pnlReader.BringToFront()

        updateReadingList()
        readingListTranslate()
    End Sub

    Private Sub readingListTranslate()
        If UserSettings.language = "en-US" Then
            Exit Sub
        End If

        Label17.Text = MainApplication.m_Resource.GetString("readingListDesc")

        btnReading.Text = MainApplication.m_Resource.GetString("readListAdd")
    End Sub

    Public Sub updateReadingList()
        FlowLayoutPanel2.Controls.Clear()
        FlowLayoutPanel2.SuspendLayout()

        Try
            For Each folder As String In IO.Directory.GetDirectories(Constants.GLOBAL_CONF_FOLDER & "\Offline")
                Dim sInfo As String = ""

                If IO.File.Exists(folder & "\info.ini") = True Then
                    Dim objReader As New System.IO.StreamReader(folder & "\info.ini")

                    Do While objReader.EndOfStream = False
                        sInfo = sInfo & objReader.ReadLine() & "|"
                    Loop

                    addArticle(sInfo)
                    objReader.Close()
                End If
            Next
        Catch ex As Exception
            MainApplication.notifyUser("Reader folder not found, attempting to create directory...", ToolTipIcon.Warning)
            My.Computer.FileSystem.CreateDirectory(IO.Path.Combine(Constants.GLOBAL_CONF_FOLDER, "Offline"))
        End Try

        FlowLayoutPanel2.ResumeLayout()
    End Sub

    Private Sub addArticle(s As String)
        Dim title As String
        Dim url As String

        ' The prefix lengths decide where each value starts: "articleTitle=" is 13 characters and
        ' "articleURL=" is 11. A later line with the same key overwrites an earlier one. A missing
        ' key leaves title or url as Nothing.
        For Each line In s.Split("|")
            Select Case True
                Case line.StartsWith("articleTitle=")
                    title = line.Substring(13)

                Case line.StartsWith("articleURL=")
                    url = line.Substring(11)
            End Select
        Next

        Dim new_article As New Article(title, url)
        FlowLayoutPanel2.Controls.Add(new_article)
        FlowLayoutPanel2.Refresh()
    End Sub

    Private Sub FlowLayoutPanel2_MouseEnter(sender As Object, e As EventArgs) Handles FlowLayoutPanel2.MouseEnter
        ' Entering the empty area of the panel calls TransitionColor(False) on each article. The
        ' loop assumes every child is an Article.
        For Each A As Article In FlowLayoutPanel2.Controls
            A.TransitionColor(False)
        Next
    End Sub

    Private Sub PanelEx42_Paint(sender As Object, e As PaintEventArgs) Handles PanelEx42.Paint
        ' Private mode replaces the user's console colour with a fixed grey as the base for both
        ' states.
        Dim baseColor As Color = ColorTranslator.FromHtml(UserSettings.consoleHex1)

        If UserSettings.privateMode = True Then
            baseColor = System.Drawing.ColorTranslator.FromHtml("#737373")
        End If

        If UserSettings.pBlock = True Then
            PanelEx42.BackColor = baseColor
            ' With pBlock on, a 3-pixel strip down the left edge is drawn with
            ' grayScaleAverageColor(base, 15). With pBlock off, the whole panel uses
            ' grayScaleAverageColor(base, 5) and has no strip.
            Using stripBrush As New SolidBrush(grayScaleAverageColor(baseColor, 15))
                e.Graphics.FillRectangle(stripBrush, New Rectangle(0, 0, 3, PanelEx42.Height))
            End Using

        Else
            PanelEx42.BackColor = grayScaleAverageColor(baseColor, 5)
        End If
    End Sub

    Private Sub ToggleSwitch9_CheckedChanged(sender As Object, e As EventArgs) Handles ToggleSwitch9.CheckedChanged
        UserSettings.usePhishingFilter = ToggleSwitch9.Checked
        UserSettings.Save()
    End Sub

End Class
