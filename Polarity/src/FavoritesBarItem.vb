' A bookmarks-bar button that sends its browser tab to a stored URL and offers a context menu to
' open the URL elsewhere, copy it, rename it, set it as the homepage or remove it. The constructor
' splits a "url@title" string, sizes the button from its caption and starts a background favicon
' fetch whose result later replaces the image. Removing rewrites two pipe-delimited files,
' favURLs.ini and favorites.ini, clearing the same slot in each, then asks the owning
' BrowserApplication to re-index and rebuild the bar. Option Compare Text makes the = and <> title
' checks case-insensitive.
Option Compare Text

Imports System.ComponentModel

Public Class FavoritesBarItem
    Inherits ExButton

    Private ReadOnly siteMenu As New ContextMenuStrip
    ''' <summary>
    ''' Each caption is an English literal when the language is "en-US"; otherwise it comes from the
    ''' resource manager.
    ''' </summary>
    Private WithEvents mnuOpen As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open", MainApplication.m_Resource.GetString("gbOpen")))
    Private WithEvents mnuNewTab As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open in New Tab", MainApplication.m_Resource.GetString("contextOpenInNewTab")))
    Private WithEvents mnuNewWindow As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open in New Window", MainApplication.m_Resource.GetString("contextOpenNewWindow")))
    Private WithEvents mnuSetHome As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Set as homepage", MainApplication.m_Resource.GetString("contextSetAsHomePage")))
    Private WithEvents mnuCopy As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Copy URL", MainApplication.m_Resource.GetString("contextCopyLink")))
    Private WithEvents mnuRemove As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Remove", MainApplication.m_Resource.GetString("appletDelete")))
    Private WithEvents mnuRename As New ToolStripMenuItem("Rename")
    ''' <summary>
    ''' DoWork fetches the favicon off the UI thread. RunWorkerCompleted then applies it to Image.
    ''' </summary>
    Private WithEvents faviconLoader As New BackgroundWorker
    ''' <summary>
    ''' siteText is the caption actually shown, which may be shortened. siteTitle always keeps the
    ''' full title.
    ''' </summary>
    Private ReadOnly siteURL, siteTitle As String, siteText As String
    Private ReadOnly associatedInstance As BrowserApplication

    Private siteIcon As Image
    ''' <summary>
    ''' Position of this bookmark on the bar. Removal clears slot index + 1 because each stored line
    ''' begins with "|", so split element 0 is always empty.
    ''' </summary>
    Public index As Integer
    ''' <summary>
    ''' Scratch array reused by the remove handler, first for URLs and then for titles.
    ''' </summary>
    Private listOfBookmarks() As String

    Private ReadOnly tt As New ToolTip()

    Public Sub New(ByVal site As String, ByVal tab As BrowserApplication, ByVal i As Integer)
        ' The text before the first "@" is the URL and the text after it is the title. A string
        ' with no "@" makes the second split index throw.
        siteURL = site.Split("@")(0)
        siteTitle = site.Split("@")(1)
        index = i
        associatedInstance = tab

        If UserSettings.bookmarksBarDisplay <> "textonly" Then
            ' Skipped in text-only mode, so no favicon ever arrives there.
            faviconLoader.RunWorkerAsync(siteURL)
        End If

        Height = 26
        Font = New Font("Segoe UI", 9)
        Margin = New Padding(0, 0, 0, 1)
        siteText = siteTitle

        tt.SetToolTip(Me, siteText)
        ' The tooltip above keeps the full title. A 30-character title is shown as its first 25
        ' characters plus "...". A title of exactly 25 characters also gets "..." added, because
        ' the test is >=.
        If siteText.Length >= 25 Then
            siteText = siteText.Substring(0, 25) & "..."
        End If

        Text = siteText

        If UserSettings.bookmarksBarDisplay <> "textonly" Then
            ' Local files and built-in pages get the application icon. RunWorkerCompleted repeats
            ' this test so a fetched favicon cannot replace it.
            If siteURL.StartsWith("file:///") Or siteTitle = "New Tab" Or siteTitle = "Browsing in Private Mode" Or siteTitle = "Reported Attack Page!" Then
                Image = My.Resources.Resources.Polarity_Icon_5
            Else
                Image = siteIcon
            End If
        Else
            Image = Nothing
        End If

        CenterImage = ImageCenterType.Left
        If UserSettings.bookmarksBarDisplay = "iconsonly" Then
            ' Icon-only buttons are a fixed DPI-scaled square. Otherwise the width is the measured
            ' text plus Height (still 26 here) for the image plus 10 of padding, so 100 pixels of
            ' text gives 136.
            Width = toDpiX(26)
        Else
            Using g As Graphics = CreateGraphics()
                Width = g.MeasureString(Text, Font).Width + Height + 10
            End Using
        End If
        TextImageRelation = TextImageRelation.ImageBeforeText
        TextCentered = TextAlignType.Center

        siteMenu.Items.Add(mnuOpen)
        siteMenu.Items.Add(mnuNewTab)
        siteMenu.Items.Add(mnuNewWindow)
        siteMenu.Items.Add(New ToolStripSeparator())
        siteMenu.Items.Add(mnuSetHome)
        siteMenu.Items.Add(mnuCopy)
        siteMenu.Items.Add(mnuRename)
        siteMenu.Items.Add(New ToolStripSeparator())
        siteMenu.Items.Add(mnuRemove)

        'Sets the ContextMenuStrip renderer
        siteMenu.Renderer = New MenuRenderer

        ContextMenuStrip = siteMenu

        ButtonScheme = ButtonType.Primary

        ' Height is scaled only after the width has been computed from the unscaled value.
        Height = toDpiY(Height)
    End Sub

    Private Sub FavoritesBarItem_Click(sender As Object, e As EventArgs) Handles Me.Click
        associatedInstance.Navigate(siteURL)
    End Sub

    Private Sub mnuRemove_Click(sender As Object, e As EventArgs) Handles mnuRemove.Click
        Try
            'Prevents parsing every single item in existence to the invoked method, which can easily destabilize the program.
            'This should not happen by design, as all entries are invalid except for its stub (*Your bookmarks bar is empty. Start adding some.*).

            If siteTitle <> "Your bookmarks bar is empty. Start adding some!" Then
                RenameBookmark.Hide()
                'Removes the current button from the bookmarks bar.
                associatedInstance.favoritesBar.Controls.Remove(Me)
                'This block will read all items present in the bookmarks file.
                FileOpen(1, GLOBAL_CONF_FOLDER & "\favURLs.ini", OpenMode.Input)
                ' Only the first line is read, because the whole list is stored on one
                ' pipe-delimited line.
                Dim allBookmarks As String = LineInput(1)
                FileClose(1)
                'Then, begin parsing the file's contents to a table.
                Dim textTableEnd As Integer = allBookmarks.Split("|").Length - 1
                Dim x As Integer
                For x = 0 To textTableEnd
                    ' Empty and single-space fields are skipped and their slots stay Nothing,
                    ' which concatenates as "". For example, "|a|b|" becomes {Nothing, "a", "b"},
                    ' and clearing index 0 writes "|||b|".
                    If allBookmarks.Split("|").GetValue(x) <> "" And allBookmarks.Split("|").GetValue(x) <> " " Then
                        'Fills each element with a line from the file.
                        'It'll start parsing at the beginning of the file, counting every line (also place everything in listOfBookmarks).
                        ReDim Preserve listOfBookmarks(x)
                        listOfBookmarks(x) = allBookmarks.Split("|").GetValue(x)
                    End If
                Next
                'When parsing is complete, the element corresponding to the chosen site will be cleared.
                listOfBookmarks(index + 1) = ""
                'This will write the string to a file.
                Dim entry As String = "|"
                For Each element In listOfBookmarks
                    entry &= element & "|"
                Next
                FileOpen(2, GLOBAL_CONF_FOLDER & "\favURLs.ini", OpenMode.Output)
                Print(2, entry)
                FileClose(2)
                'Finally, create a new table, containing the webpage titles.
                Array.Clear(listOfBookmarks, 0, listOfBookmarks.Length)

                'Reset the string entry variable
                entry = "|"

                ' favorites.ini holds the titles in the same order as favURLs.ini, so the same
                ' slot is cleared to keep the two files aligned.
                FileOpen(3, GLOBAL_CONF_FOLDER & "\favorites.ini", OpenMode.Input)
                Dim allTitles As String = LineInput(3)
                FileClose(3)
                Dim titleTableEnd As Integer = allTitles.Split("|").Length - 1
                Dim y As Integer
                For y = 0 To titleTableEnd
                    If allTitles.Split("|").GetValue(y) <> "" And allTitles.Split("|").GetValue(y) <> " " Then
                        ReDim Preserve listOfBookmarks(y)
                        listOfBookmarks(y) = allTitles.Split("|").GetValue(y)
                    End If
                Next
                listOfBookmarks(index + 1) = ""
                Dim entryTwo As String = "|"
                For Each element In listOfBookmarks
                    entryTwo &= element & "|"
                Next
                FileOpen(4, GLOBAL_CONF_FOLDER & "\favorites.ini", OpenMode.Output)
                Print(4, entryTwo)
                FileClose(4)
                Array.Clear(listOfBookmarks, 0, listOfBookmarks.Length)
                entryTwo = "|"
                ' The remaining buttons need new indexes, because their stored positions have
                ' changed.
                associatedInstance.reAssignBarIndex()
                associatedInstance.reconstructData()
                associatedInstance.MainApplication.notifyUser("A bookmark was deleted.", ToolTipIcon.Info)
            End If
        Catch ex As Exception
            ' Failures after the button was removed from the bar leave it removed while the files
            ' may be only partly rewritten.
            associatedInstance.MainApplication.notifyUser("Error: " & ex.Message, ToolTipIcon.Error)
        End Try
    End Sub

    Private Sub faviconLoader_DoWork(sender As Object, e As DoWorkEventArgs) Handles faviconLoader.DoWork
        ' The fetched image travels through e.Result to the completed handler.
        e.Result = FaviconService.GetFavicon(e.Argument.ToString)
    End Sub

    Private Sub faviconLoader_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles faviconLoader.RunWorkerCompleted
        ' If GetFavicon threw, reading e.Result raises that error here.
        If Not (siteURL.StartsWith("file:///") Or siteTitle = "New Tab" Or siteTitle = "Browsing in Private Mode" Or siteTitle = "Reported Attack Page!") Then
            Image = e.Result
        End If
    End Sub

    Private Sub mnuRename_Click(sender As Object, e As EventArgs) Handles mnuRename.Click
        ' The rename dialog receives the URL and the untruncated title.
        RenameBookmark.Show(siteURL, siteTitle)
    End Sub

    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Clipboard.SetText(siteURL)
    End Sub

    Private Sub mnuNewTab_Click(sender As Object, e As EventArgs) Handles mnuNewTab.Click
        ' The new tab is inserted just after the currently selected tab.
        MainApplication.TabContainer.AddTab(siteURL, True, MainApplication.TabContainer.getSelectedIndex + 1)
    End Sub

    Private Sub mnuNewWindow_Click(sender As Object, e As EventArgs) Handles mnuNewWindow.Click
        Dim popupForm As New Popup(siteURL, False, associatedInstance.MainApplication, FormWindowState.Maximized, False)
    End Sub

    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        associatedInstance.Navigate(siteURL)
    End Sub

    Private Sub mnuSetHome_Click(sender As Object, e As EventArgs) Handles mnuSetHome.Click
        ' The new homepage is saved immediately rather than when the application exits.
        UserSettings.homePage = siteURL
        UserSettings.Save()
        MainApplication.notifyUser("New homepage set.", ToolTipIcon.Info)
    End Sub
End Class
