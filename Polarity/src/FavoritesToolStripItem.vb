' A menu entry for one saved bookmark, built from a "url@title" string, with a drop-down to open,
' copy, rename, set as home page or remove it. The item knows its slot in two parallel
' pipe-separated files, favURLs.ini and favorites.ini, in its folder location. Removal blanks that
' slot in both files, asks the current browser tab to rebuild its bookmark data and cleans up an
' emptied parent folder. A BackgroundWorker fetches the favicon off the UI thread and sets the
' image when done. Option Compare Text makes the = and <> string tests below case-insensitive,
' while .NET methods such as StartsWith and Equals are unaffected.
Option Compare Text

Imports System.ComponentModel
Imports System.IO

Public Class FavoritesToolStripItem
    Inherits ToolStripMenuItem

    Public ReadOnly siteURL As String

    Private ReadOnly siteTitle As String

    Private ReadOnly siteText As String

    Private siteIcon As Image

    ''' <summary>
    ''' Zero-based position of this bookmark among the entries. In the stored strings it sits at
    ''' split position index + 1, because each file line begins with "|".
    ''' </summary>
    Private ReadOnly index As Integer

    ''' <summary>
    ''' Folder holding this bookmark's favURLs.ini and favorites.ini; it is the global config folder
    ''' for top-level bookmarks.
    ''' </summary>
    Private ReadOnly favLoc As String
    Private folderName As String
    ''' <summary>
    ''' Typed as Object and used late-bound. It is set only when a folder path is given and is then
    ''' expected to be a FolderToolStripItem or FolderBarItem.
    ''' </summary>
    Private ReadOnly favParent As Object

    ''' <summary>
    ''' Menu captions use English literals when the language is exactly "en-US" (Equals is
    ''' case-sensitive) and resource strings otherwise.
    ''' </summary>
    Private WithEvents mnuOpen As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open", MainApplication.m_Resource.GetString("gbOpen")))

    Private WithEvents mnuNewTab As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open in New Tab", MainApplication.m_Resource.GetString("contextOpenInNewTab")))

    Private WithEvents mnuNewWindow As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Open in New Window", MainApplication.m_Resource.GetString("contextOpenNewWindow")))

    Private WithEvents mnuSetHome As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Set as homepage", MainApplication.m_Resource.GetString("contextSetAsHomePage")))

    Private WithEvents mnuCopy As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Copy URL", MainApplication.m_Resource.GetString("contextCopyLink")))

    Private WithEvents mnuRemove As New ToolStripMenuItem(If(UserSettings.language.Equals("en-US"), "Remove", MainApplication.m_Resource.GetString("appletDelete")))

    Private WithEvents mnuRename As New ToolStripMenuItem("Rename")

    Public WithEvents faviconLoader As New BackgroundWorker

    ''' <summary>
    ''' Scratch array reused first for the URL file and then for the title file during removal.
    ''' </summary>
    Private listOfBookmarks() As String

    Public Sub New(site As String, i As Integer, Optional folderPath As String = "", Optional folderName As String = "", Optional parent As Object = Nothing)
        InitializeComponent()

        ' The text before the first "@" is the URL and the next segment is the title; a string
        ' without "@" throws here.
        siteURL = site.Split("@")(0)
        siteTitle = site.Split("@")(1)
        index = i

        Font = New Font("Segoe UI", 9)

        Margin = New Padding(0, 1, 0, 1)

        siteText = siteTitle

        ' A folder path selects that folder's own files and ties the item to its parent. Otherwise
        ' the item is top-level and the parent stays Nothing.
        If Len(folderPath) > 0 Then
            favLoc = folderPath
            Me.folderName = folderName
            favParent = parent
        Else
            favLoc = GLOBAL_CONF_FOLDER
        End If

        ' Titles of 25 characters or more are cut to 25 and get "..." appended, so a 30-character
        ' title shows 28 characters.
        If siteText.Length >= 25 Then
            siteText = siteText.Substring(0, 25) & "..."
        End If

        Text = siteText

        ' Local files and these internal page titles use the bundled icon instead of a favicon;
        ' the title comparisons are case-insensitive.
        If siteURL.StartsWith("file:///") Or siteTitle = "New Tab" Or siteTitle = "Browsing in Private Mode" Or siteTitle = "Reported Attack Page!" Then
            Image = My.Resources.Polarity_Icon_5
        Else
            Image = siteIcon
        End If

        Application.DoEvents()
        TextImageRelation = TextImageRelation.ImageBeforeText

        DropDownItems.Add(mnuOpen)
        DropDownItems.Add(mnuNewTab)
        DropDownItems.Add(mnuNewWindow)
        DropDownItems.Add(New ToolStripSeparator)
        DropDownItems.Add(mnuSetHome)
        DropDownItems.Add(mnuCopy)
        DropDownItems.Add(mnuRename)
        DropDownItems.Add(New ToolStripSeparator)
        DropDownItems.Add(mnuRemove)

        ' Scales the default height for the display's vertical DPI.
        Height = Functions.toDpiY(Height)
    End Sub

    Private Sub FavoritesToolStripItem_Click(sender As Object, e As EventArgs) Handles Me.Click
        CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(siteURL)
        MainApplication.favsMenu.Close()
    End Sub

    Private Sub mnuRemove_Click(sender As Object, e As EventArgs) Handles mnuRemove.Click
        ' Hides any open rename form, since the bookmark it edits is going away.
        RenameBookmark.Hide()

        ' Folder items leave their FolderToolStripItem parent and top-level items leave the
        ' favorites menu. A FolderBarItem parent is handled after the files are rewritten.
        If Len(favLoc) > 0 AndAlso favParent IsNot Nothing Then
            If favParent.GetType() Is GetType(FolderToolStripItem) Then
                CType(favParent, FolderToolStripItem).DropDownItems.Remove(Me)
            End If
        Else
            MainApplication.favsMenu.Items.Remove(Me)
        End If

        ' Only the first line is read; it holds the whole pipe-separated list.
        FileOpen(1, favLoc & "\favURLs.ini", OpenMode.Input)
        Dim favs As String = LineInput(1)
        FileClose(1)

        Dim ln As Integer = favs.Split("|").Length

        Try
            For i As Integer = 0 To ln - 1
                ' Blank entries are skipped, but the array is sized by position. Kept entries
                ' therefore stay at their original indices, with Nothing in the gaps.
                If favs.Split("|").GetValue(i) <> "" And favs.Split("|").GetValue(i) <> " " Then
                    ReDim Preserve listOfBookmarks(i)
                    listOfBookmarks(i) = favs.Split("|").GetValue(i)
                End If
            Next
            ' Blanks the slot rather than removing it, so the other entries keep their positions.
            ' Example: "|a|b|" with index 0 becomes "|||b|". An index past the end raises here,
            ' and the empty Catch leaves the list unchanged.
            listOfBookmarks(index + 1) = ""
        Catch ex As Exception
        End Try

        Dim listOfBookmarks_URL As String = "|"
        For Each [lib] As String In listOfBookmarks
            listOfBookmarks_URL &= [lib] & "|"
        Next

        FileOpen(2, favLoc & "\favURLs.ini", OpenMode.Output)
        Print(2, listOfBookmarks_URL)
        FileClose(2)

        ' ReDim Preserve keeps old values, so without this clear a blank title slot would inherit
        ' a stale URL.
        Array.Clear(listOfBookmarks, 0, listOfBookmarks.Length)

        listOfBookmarks_URL = "|"

        FileOpen(3, favLoc & "\favorites.ini", OpenMode.Input)
        Dim favs_ttls As String = LineInput(3)
        FileClose(3)

        Try
            For i As Integer = 0 To favs_ttls.Split("|").Length - 1
                If favs_ttls.Split("|").GetValue(i) <> "" And favs_ttls.Split("|").GetValue(i) <> " " Then
                    ReDim Preserve listOfBookmarks(i)
                    listOfBookmarks(i) = favs_ttls.Split("|").GetValue(i)
                End If
            Next
            ' The same index + 1 slot is blanked in the titles file so both files stay aligned.
            listOfBookmarks(index + 1) = ""

            For Each [lib] As String In listOfBookmarks
                listOfBookmarks_URL &= [lib] & "|"
            Next

            FileOpen(4, favLoc & "\favorites.ini", OpenMode.Output)
            Print(4, listOfBookmarks_URL)
            FileClose(4)

            Array.Clear(listOfBookmarks, 0, listOfBookmarks.Length)
            listOfBookmarks_URL = "|"

            CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).reconstructData(favLoc)
            MainApplication.notifyUser("A bookmark was deleted.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)

            ' An emptied folder menu is dropped from the favorites menu, and its directory is
            ' deleted recursively with its files.
            If favParent IsNot Nothing Then
                If favParent.GetType() Is GetType(FolderToolStripItem) Then
                    If favParent.DropDownItems.Count = 0 Then
                        MainApplication.favsMenu.Items.Remove(CType(favParent, ToolStripItem))
                        If Len(favLoc) > 0 Then
                            Directory.Delete(favLoc, True)
                        End If
                    End If
                ElseIf favParent.GetType() Is GetType(FolderBarItem) Then
                    ' A bar folder is removed from the favorites bar. Its directory is deleted
                    ' when its menu has at most one item left.
                    CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).favoritesBar.Controls.Remove(CType(favParent, Control))
                    If CType(favParent.siteMenu, ContextMenuStrip).Items.Count <= 1 Then
                        If Len(favLoc) > 0 Then
                            Directory.Delete(favLoc, True)
                        End If
                    End If
                End If
            End If

            If UserSettings.showBookmarksBar Then
                For Each browser As Tab In MainApplication.TabContainer.TabCollection
                    If browser.TpName = "BrowserApplication" Then
                        Dim brw As BrowserApplication = browser.AssociatedInstance
                        ' BeginInvoke queues the refresh on each tab's bar, so it runs after this
                        ' handler returns.
                        brw.favoritesBar.BeginInvoke(New BrowserApplication.refreshFavsDelegate(AddressOf brw.refreshFavoritesBar))
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub faviconLoader_DoWork(sender As Object, e As DoWorkEventArgs) Handles faviconLoader.DoWork
        ' The worker must be started with the URL as its argument; the fetch runs off the UI
        ' thread.
        e.Result = FaviconService.GetFavicon(e.Argument.ToString)
    End Sub

    Private Sub faviconLoader_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles faviconLoader.RunWorkerCompleted
        ' Runs on the UI thread and replaces the item image with the fetched favicon.
        Image = CType(e.Result, Image)
    End Sub

    Private Sub mnuRename_Click(sender As Object, e As EventArgs) Handles mnuRename.Click
        ' Top-level bookmarks pass an empty folder, so the rename targets the global lists.
        RenameBookmark.Show(siteURL, siteTitle, If(favParent Is Nothing, "", favLoc))
    End Sub

    Private Sub mnuCopy_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Clipboard.SetText(siteURL)
    End Sub

    Private Sub mnuNewTab_Click(sender As Object, e As EventArgs) Handles mnuNewTab.Click
        ' The new tab is inserted right after the current one.
        MainApplication.TabContainer.AddTab(siteURL, True, MainApplication.TabContainer.getSelectedIndex + 1)
    End Sub

    Private Sub mnuNewWindow_Click(sender As Object, e As EventArgs) Handles mnuNewWindow.Click
        Dim newWindow As New Popup(siteURL, False, MainApplication, FormWindowState.Maximized, False, "")
    End Sub

    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        Try
            ' Navigates only when the selected tab is a browser; other tab kinds and any error are
            ' ignored.
            If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(siteURL)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub mnuSetHome_Click(sender As Object, e As EventArgs) Handles mnuSetHome.Click
        UserSettings.homePage = siteURL
        UserSettings.Save()
        MainApplication.notifyUser("New homepage set.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
    End Sub

    Private Sub InitializeComponent()
        ForeColor = Color.FromArgb(117, 117, 117)
        TextAlign = ContentAlignment.BottomCenter
    End Sub

End Class
