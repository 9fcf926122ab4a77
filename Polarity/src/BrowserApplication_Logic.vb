Imports System.IO
Imports System.Security.Cryptography
Imports CefSharp
Imports CefSharp.WinForms

Partial Public Class BrowserApplication
    Implements ILifeSpanHandler, IDownloadHandler, IMenuHandler, IJsDialogHandler, IGeolocationHandler, IKeyboardHandler

#Region "Download Handler Implementations"

    ''' <summary>
    ''' Downloads always go through the save dialog: an empty path with showDialog lets CEF ask the
    ''' user where to save. A callback that is already disposed is skipped, and the Using block
    ''' disposes the callback after use.
    ''' </summary>
    Public Sub OnBeforeDownload(browser As IBrowser, downloadItem As DownloadItem, callback As IBeforeDownloadCallback) Implements IDownloadHandler.OnBeforeDownload
        If Not callback.IsDisposed Then
            Using callback
                callback.Continue("", showDialog:=True)
            End Using
        End If
    End Sub

#End Region

#Region "Lifespan Handler Implementations"

    ''' <summary>
    ''' Returning True cancels the popup. Popups are blocked only when blockPopups is on and PopUpEx
    ''' does not list the opening page's address as an exception; otherwise CEF opens the popup
    ''' normally. For example, with blockPopups on and no exception for the page, the result is True
    ''' and nothing opens.
    ''' </summary>
    Public Function OnBeforePopup(browser As IWebBrowser, url As String, ByRef newBrowser As IWebBrowser) As Boolean Implements ILifeSpanHandler.OnBeforePopup
        Return UserSettings.blockPopups AndAlso Not PopUpEx.isException(browser.Address)
    End Function

#End Region

#Region "JSDialog Handler Implementations"

    ''' <summary>
    ''' Alerts, confirms and prompts are all shown as message boxes. Alerts get only OK, and the
    ''' other types get OK/Cancel. A prompt always gets its default text back, because the box has
    ''' no input field. Returning True tells CEF the dialog was handled here.
    ''' </summary>
    Private Function OnJSDialog(browser As IBrowser, originUrl As String, dialogType As CefJsDialogType, messageText As String, defaultPromptText As String, callback As IJsDialogCallback, ByRef suppressMessage As Boolean) As Boolean Implements IJsDialogHandler.OnJSDialog
        ' The page waits for the answer: OK, or Cancel where it asked for a choice.
        callback.Continue(MsgBox(messageText, If(dialogType = CefJsDialogType.Alert, MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel)) = MsgBoxResult.Ok, defaultPromptText)
        Return True
    End Function

    Private Function OnJSBeforeUnload(browser As IBrowser, message As String, isReload As Boolean, callback As IJsDialogCallback) As Boolean Implements IJsDialogHandler.OnBeforeUnloadDialog
        ' The page is left without asking.
        callback.Continue(True)
        ' Returning True keeps CEF from showing its own leave-page dialog.
        Return True
    End Function

    Private Sub OnResetJSDialogState(browser As IWebBrowser) Implements IJsDialogHandler.OnResetDialogState
        'Unused
    End Sub

#End Region

#Region "Geo handler implemetations"
    ''' <summary>
    ''' Returning True claims the request for this handler without calling the callback.
    ''' </summary>
    Private Function OnRequestGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer, callback As IGeolocationCallback) As Boolean Implements IGeolocationHandler.OnRequestGeolocationPermission
        Return True
    End Function

    Private Sub OnCancelGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer) Implements IGeolocationHandler.OnCancelGeolocationPermission
        'Unused
    End Sub
#End Region

#Region "IKeyboardHandler Members"

    Private Sub OnPreKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent, ByRef isKeyboardShortcut As Boolean) Implements IKeyboardHandler.OnPreKeyEvent
        'Unused
    End Sub

    ''' <summary>
    ''' Returning False leaves every key event to the browser's default handling.
    ''' </summary>
    Private Function OnKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent) As Boolean Implements IKeyboardHandler.OnKeyEvent
        Return False
    End Function

#End Region

    ''' <summary>
    ''' Rebuilds the address box suggestions. The six lists are emptied first. Bookmarks, history
    ''' and aliases are then scanned for the typed text, and each match is wrapped as an
    ''' AutoCompleteItem. These are added to AcPanel1's panel after the search entries, and a plain
    ''' search entry for the text comes last. loadItems must run first to create the lists and load
    ''' favURLsArray, favNamesArray and aliasArr.
    ''' </summary>
    Public Async Sub WatermarkBoxUpdate()
        histItems.Clear()
        histACs.Clear()

        favItems.Clear()
        favACs.Clear()

        aliasItems.Clear()
        aliasACs.Clear()

        Try

            ' Empty text skips all three scans, so only the plain search entry is added.
            If Len(WaterMarkTextBox1.Text) > 0 Then
                ' favURLsArray and favNamesArray are parallel arrays, so one index pairs a URL
                ' with its name, and each match is stored as "URL@name". Contains is ordinal, so
                ' matching is case-sensitive. Each scan stops when its list holds two entries at
                ' the moment a new match is found.
                For favArrClick = 0 To favURLsArray.Length - 1

                    If favURLsArray(favArrClick).Contains(WaterMarkTextBox1.Text) Then
                        If favItems.Count = 2 Then
                            Exit For
                        Else
                            If favItems.Count > 0 Then

                                For itemCount = 0 To favItems.Count - 1
                                    ' Names are compared using the second "@" segment. For
                                    ' example, "a.com@Home" splits into "a.com" and "Home".
                                    If favItems(itemCount).Split("@")(1) <> favNamesArray(favArrClick) Then
                                        favItems.Add(favURLsArray(favArrClick) & "@" & favNamesArray(favArrClick))
                                    End If
                                Next
                            Else
                                favItems.Add(favURLsArray(favArrClick) & "@" & favNamesArray(favArrClick))
                            End If
                        End If

                    End If

                Next

                ' History entries are matched on their URL and stored in the same "URL@Name" form
                ' as bookmarks.
                For Each histItem As PolarityAppletItem In PLHistory.HistoryCollection.Values

                    If histItem.URL.Contains(WaterMarkTextBox1.Text) Then

                        If histItems.Count = 2 Then Exit For

                        If histItems.Count > 0 Then
                            For itemCount = 0 To histItems.Count - 1
                                If histItems(itemCount).Split("@")(1) <> histItem.Name Then
                                    histItems.Add(histItem.URL + "@" + histItem.Name)
                                End If
                            Next
                        Else
                            histItems.Add(histItem.URL + "@" + histItem.Name)
                        End If

                    End If

                Next

                For aliasArrClick = 0 To aliasArr.Length - 1

                    ' Aliases are already "key@target" text and are matched on the key only, which
                    ' is the part before the first "@".
                    If aliasArr(aliasArrClick).Split("@")(0).Contains(WaterMarkTextBox1.Text) Then

                        If aliasItems.Count = 2 Then Exit For

                        If aliasItems.Count > 0 Then
                            For itemCount = 0 To aliasItems.Count - 1
                                If aliasItems(itemCount) <> aliasArr(aliasArrClick) Then
                                    aliasItems.Add(aliasArr(aliasArrClick))
                                End If
                            Next
                        Else
                            aliasItems.Add(aliasArr(aliasArrClick))
                        End If

                    End If

                Next

                For Each _histItem In histItems 'Loop through all of the items
                    histACs.Add(New AutoCompleteItem(_histItem.Split("@")(1), _histItem.Split("@")(0), My.Resources.ACHistory, Me))
                Next

                For Each _favItem In favItems 'Loop through all of the items
                    favACs.Add(New AutoCompleteItem(_favItem.Split("@")(1), _favItem.Split("@")(0), My.Resources.ACBookmark, Me))
                Next

                For Each _aliasItem In aliasItems 'Loop through all of the items
                    ' The alias key takes the first argument, where history and bookmarks pass
                    ' their name. Entries of two characters or fewer are skipped, so "a@" is
                    ' dropped and "a@b" is kept.
                    If _aliasItem.Length > 2 Then aliasACs.Add(New AutoCompleteItem(_aliasItem.Split("@")(0), _aliasItem.Split("@")(1), My.Resources.Run_Command_16, Me))
                Next

                ' Controls are added in this order: search entries, then history, bookmarks and
                ' aliases. The plain search entry always comes last.
                For Each search In searches
                    AcPanel1.PanelEx1.Controls.Add(search)
                Next

                For Each x In histACs 'Loop through all of the items, and add them to the panel
                    AcPanel1.PanelEx1.Controls.Add(x)
                Next

                For Each x In favACs 'Loop through all of the items, and add them to the panel
                    AcPanel1.PanelEx1.Controls.Add(x)
                Next

                For Each x In aliasACs 'Loop through all of the items, and add them to the panel
                    AcPanel1.PanelEx1.Controls.Add(x)
                Next

            End If

            ' The plain entry is added even when the box is empty, and it uses the typed text both
            ' as its label and as its target.
            AcPanel1.PanelEx1.Controls.Add(New AutoCompleteItem(WaterMarkTextBox1.Text, WaterMarkTextBox1.Text, My.Resources.ACSearch, Me)) 'Add the search result

        Catch ex As Exception
            ' Any failure ends the update with whatever was added so far. One example is an entry
            ' without "@", where Split(...)(1) is out of range.
            Exit Sub
        End Try

    End Sub

    Private Sub BuildContextMenu(ByVal browser As IWebBrowser, ByVal model As IMenuModel) Implements IMenuHandler.OnBeforeContextMenu

    End Sub

    Private Function OnContextMenuCommand(browser As IWebBrowser, model As IMenuModel, commandId As CefMenuCommand, eventFlags As CefEventFlags) As Boolean Implements IMenuHandler.OnContextMenuCommand

    End Function

    Private Sub OnContextMenuDismissed(browser As IWebBrowser, frame As IFrame) Implements IMenuHandler.OnContextMenuDismissed

    End Sub

    ''' <summary>
    ''' Replaces CEF's own menu. The WinForms menu from buildPageContextMenu is shown at the cursor,
    ''' converted to the browser control's client coordinates. Returning True stops CefSharp from
    ''' showing the default menu. The cast relies on the IWebBrowser being the WinForms control.
    ''' </summary>
    Private Function RunContextMenu(browser As IWebBrowser, frame As IFrame, params As IContextMenuParams, model As IMenuModel, callback As IRunContextMenuCallback) As Boolean Implements IMenuHandler.RunContextMenu
        Dim c As Control = CType(browser, Control)
        buildPageContextMenu(params).Show(c, c.PointToClient(Control.MousePosition))
        Return True
    End Function

    ' The page's menu: what was clicked is handed to MainApplication's context actions.
    Friend Function buildPageContextMenu(params As IContextMenuParams) As ContextMenu
        Dim main As MainApplication = MainApplication
        ' The clicked link, image source and selected text are stored on MainApplication before
        ' any item is built, because the menu actions are called without arguments.
        MainApplication.theURL = params.LinkUrl
        MainApplication.theSRC = params.SourceUrl
        MainApplication.selectionText = params.SelectionText
        ' Only en-US uses the built-in English labels. Other languages look up four labels in
        ' MainApplication.m_Resource, and the remaining items are English in every language.
        Dim en As Boolean = UserSettings.language.Equals("en-US")
        Dim pageMenu As New ContextMenu
        ' Each group appears only when its value is non-empty, and each group ends with a
        ' separator. For example, right-clicking a linked image shows both the link group and the
        ' image group, and "View source" always closes the menu.
        If params.LinkUrl <> "" Then
            AddHandler pageMenu.MenuItems.Add(If(en, "Open link in new tab", MainApplication.m_Resource.GetString("contextOpenInNewTab"))).Click, Sub() main.openInNewTab()
            AddHandler pageMenu.MenuItems.Add(If(en, "Open link in new window", MainApplication.m_Resource.GetString("contextOpenNewWindow"))).Click, Sub() main.openInNewWindow()
            AddHandler pageMenu.MenuItems.Add(If(en, "Copy link", MainApplication.m_Resource.GetString("contextCopyLink"))).Click, Sub() main.copyLink()
            AddHandler pageMenu.MenuItems.Add("Save target as...").Click, Sub() main.saveTarget()
            pageMenu.MenuItems.Add("-")
        End If
        If params.SourceUrl <> "" Then
            AddHandler pageMenu.MenuItems.Add("Copy image").Click, Sub() main.CopyImage()
            AddHandler pageMenu.MenuItems.Add("Save image as...").Click, Sub() main.saveImageAs()
            AddHandler pageMenu.MenuItems.Add("Copy image location").Click, Sub() main.CopyImageLocation()
            AddHandler pageMenu.MenuItems.Add("Set image as theme").Click, Sub() main.setImgAsTheme()
            pageMenu.MenuItems.Add("-")
        End If
        If params.SelectionText <> "" Then
            AddHandler pageMenu.MenuItems.Add("Search for this").Click, Sub() main.searchForThis()
            AddHandler pageMenu.MenuItems.Add("Speak").Click, Sub() main.speakText()
            AddHandler pageMenu.MenuItems.Add("Translate").Click, Sub() main.translateSelectedText()
            pageMenu.MenuItems.Add("-")
        End If
        AddHandler pageMenu.MenuItems.Add(If(en, "View source", MainApplication.m_Resource.GetString("contextSource"))).Click, Sub() main.sourceCode()
        Return pageMenu
    End Function

    ''' <summary>
    ''' Reads the first line of favorites.ini as names and of favURLs.ini as URLs. Both are split on
    ''' "|", so the n-th name belongs to the n-th URL. An empty file gives a one-element array
    ''' holding an empty string. Any I/O error returns False, and arrays from an earlier load stay
    ''' as they were. File number 1 is also used for the aliases read in loadItems, so the two reads
    ''' cannot be open at the same time.
    ''' </summary>
    Public Function loadBookmarks() As Boolean
        Try
            Dim line As String = ""

            FileOpen(1, MainApplication.globalConfigFolder & "\favorites.ini", OpenMode.Input)
            If Not EOF(1) Then line = LineInput(1).Trim
            FileClose(1)
            favNamesArray = line.Split("|")

            line = ""

            FileOpen(1, MainApplication.globalConfigFolder & "\favURLs.ini", OpenMode.Input)
            If Not EOF(1) Then line = LineInput(1).Trim
            FileClose(1)
            favURLsArray = line.Split("|")

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates the suggestion lists that WatermarkBoxUpdate clears and refills, so it has to run
    ''' before that method. It then loads bookmarks, styles and shows or hides the bookmarks bar,
    ''' rebuilds the bar when needed, and reads the aliases.
    ''' </summary>
    Private Async Sub loadItems()
        histItems = New List(Of String)
        favItems = New List(Of String)
        aliasItems = New List(Of String)
        searches = New List(Of AutoCompleteItem)
        histACs = New List(Of AutoCompleteItem)
        favACs = New List(Of AutoCompleteItem)
        aliasACs = New List(Of AutoCompleteItem)

        loadBookmarks()    'Grab the bookmarks

        If Not MainApplication.favsMenu.IsHandleCreated Then MainApplication.favsMenu.CreateControl()

        'Apply the text color
        FlowLayoutPanel1.ForeColor = ColorTranslator.FromHtml(UserSettings.textForeColor)
        toggleBookmarksBar(UserSettings.showBookmarksBar) 'Whether or not to show the bookmarks bar

        Try 'If the bookmark count on the menu differs from the config file, or if we need to initialize the menu, we will update the bookmarks and set a flag so that this code runs only once

            ' Example: with five names, a menu of four items and isFavThreadRunning false, the bar
            ' is rebuilt and the flag is set, so later calls skip the rebuild while the flag stays
            ' true.
            If ((MainApplication.needToUpdateFav Or MainApplication.favsMenu.Items.Count <> favNamesArray.Length) And Not MainApplication.isFavThreadRunning) Then
                rebuildFavoritesMenu()
                MainApplication.isFavThreadRunning = True
            End If

        Catch ex As Exception
            ' If favNamesArray was never set because loadBookmarks failed, reading its Length
            ' throws and the rebuild is skipped.
            Exit Try
        End Try

        Try
            Dim line As String = ""
            'Aliases array

            FileOpen(1, MainApplication.globalConfigFolder & "\aliases.ini", OpenMode.Input)
            If Not EOF(1) Then line = LineInput(1).Trim
            FileClose(1)
            ' Aliases come from one "|"-separated line, and each entry is "key@target".
            aliasArr = line.Split("|")

        Catch ex As Exception
            ' Any read failure is reported as the file being in use, whatever the actual cause.
            MainApplication.notifyUser("Unable to load aliases since the configuration file is opened in another process. Please close all programs before retrying.", ToolTipIcon.Error)
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Each non-empty URL is paired with the name at the same index as "URL@name" in favDB.
    ''' barItemFor then turns each entry into a control, and the controls are added to the bar in
    ''' order. Errors are swallowed, which leaves the bar as far as it got.
    ''' </summary>
    Public Async Sub rebuildFavoritesMenu() 'Rebuild the bookmarks bar

        Try
            favDB.Clear() 'Clear the DB so we don't get duplicates
            FlowLayoutPanel1.Controls.Clear() 'Clear the bookmarks bar as well so there aren't duplicates

            loadBookmarks() 'Load bookmarks since we need them up-to-date

            If favURLsArray.Length > 1 Then 'First of all, check if there are any bookmarks

                For x = 0 To favURLsArray.Length - 1 'Scan the list of bookmarks and load all into the favDB (favorites database)

                    If Len(favURLsArray(x)) > 0 Then favDB.Add(favURLsArray(x) & "@" & favNamesArray(x))

                Next

                If favDB.Count > 0 Then 'Now, we assume there is actually some favorites in the config file

                    Dim favNum As Integer = favDB.Count - 1 'Index of the last favorite

                    IIf(favNum < 20, favNum = favDB.Count - 1, favNum = 10)

                    For barIndex = 0 To favNum

                        Dim favBarIt As Control = barItemFor(favDB(barIndex), barIndex)  'Create and configure the temp control (a bookmark, or a folder of them)
                        FlowLayoutPanel1.Controls.Add(favBarIt) 'Add it to the FlowLayoutPanel

                    Next

                End If

            End If

            ' When nothing was added, either because there are no bookmarks or because an error
            ' came first, a single placeholder item with index 0 fills the bar.
            If FlowLayoutPanel1.Controls.Count = 0 Then
                Dim favBarIt As New FavoritesBarItem("http://homepage.example/@Your bookmarks bar is empty. Start adding some!", Me, 0)  'Create and configure the temp control
                FlowLayoutPanel1.Controls.Add(favBarIt) 'Add it to the FlowLayoutPanel
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "ChromePathing"

    Public Async Sub OnBeforeDirectoryLoad()
        Try
            If WebControl.IsLoading = False Then
                associatedTab.Text = "Loading files..."
                ' Non-file addresses fail the Directory.Exists test, so nothing is rewritten for
                ' them.
                Dim url As String = If(WebControl.Address.StartsWith("file:"), New Uri(WebControl.Address).LocalPath, "")
                If Directory.Exists(url) Then
                    WebControl.ExecuteScriptAsync("document.body.innerHTML = ""<center><h2 style=\""width:100%; font-family:segoe ui light; color:dimgray\"" >Loading files...</h2></center>"";")
                    ' The markup is placed inside a JavaScript double-quoted literal. For this
                    ' reason each quote is written as \"" in VB, which the script receives as \"
                    ' and the literal turns into a plain quote; for example, id=\""navbar\"" ends
                    ' up as id="navbar" on the page.
                    Dim directoryHTML As String = "<style>*{-webkit-transition:all .2s;transition:all .2s;font-family:segoe ui light;color:rgb(80, 80, 80);}body{background-color:#fff;overflow-x:hidden;margin:0;padding:0}#navbar{z-index:2;position:fixed;width:100%}img{vertical-align:middle;margin:3px}.item{border-top:none;text-align:left;padding:5px;  border-bottom: 1px solid rgb(242, 242, 242);}.item:hover{background-color:rgb(195, 219, 240);}a{vertical-align:middle;text-decoration:none;font-family:segoe ui;margin:0;  font-weight: 300;}#top{width:100%;border-bottom:1px solid " + ColorToRGB(ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.consoleHex1), -30)) + ";color:rgb(80, 80, 80);background-color:#FBFBFB;padding:10px}.head{margin:-21px 0 1px;padding:15px;transition:.1s;background-color:rgba(251,251,251, .8);box-shadow:0 4px 6px 1px rgba(50,50,50,0.1)}#files{margin-top:170px;z-index:-1}</style><div id=\""navbar\""><div id=\""top\""><h3 style=\""color:#303942; padding-left: 3px;font-size: 28px; font-weight:300; white-space: nowrap;\"">" + HtmlForScript(WebControl.Address.Replace("file:///", "").Replace("%20", " ")) + "</h3></div><br>"
                    Try
                        Dim addBack As String = WebControl.Address.Substring(0, WebControl.Address.Length - 1)
                        directoryHTML &= "<div class=\""head\""><a href=\""" & HtmlForScript(WebControl.Address.Substring(0, addBack.LastIndexOf("/")).Replace("file:///", "").Replace("%20", " ")) & "\"">Go up</a></div></div><br>"
                    Catch ex As Exception
                    End Try
                    WebControl.ExecuteScriptAsync("document.body.innerHTML = """ & directoryHTML & """;") 'Flush page
                    ' i counts the folders. The first entry of either loop opens the "files"
                    ' container, so the file loop opens it only when there were no folders, and
                    ' the final script closes it.
                    Dim i As Integer = 0
                    For dirNum = 0 To Directory.GetDirectories(url).Length - 1
                        ' Each folder entry holds the folder icon inlined as base64 PNG data, the
                        ' name after the last backslash, and a fixed image floated right.
                        Dim folderEntry As String = IIf(dirNum = 0, "<div id=\""files\"">", "") & "<a href=\""file:///" + HtmlForScript(Directory.GetDirectories(url)(dirNum)) + "\"">" + "<div class=\""item\""><img width=\""32\"" height=\""32\"" src=\""data:image/png;base64," + ImageToBase64String(My.Resources.Folder) + "\"" />" + HtmlForScript(Directory.GetDirectories(url)(dirNum).Substring(Directory.GetDirectories(url)(dirNum).LastIndexOf("\") + 1)) + "<img src='data:image/png;base64,iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAA2ElEQVRYR+3WsQ3CMBAF0HNgkIwAG0BLEbEKGzBCmog12AA2AAqUErEBtUkclCwQ/7sfWUhxbek/f1mnc5L4uMT5MgP+r4GiehwzH8rzYf1h/B+ogf2pzkPwdxF5ZT5sGQgI0L94Vz1XS2muLAQMYCNUACZCDWAhTAAGwgywIigAC4IG0CKoAA1iGkDXXDpx78W33YxNSypgmJJAeN8YDaAJpwG04RSAJdwMsIabAIxwNYAVrgIww2HAsJK1/hY7ZGJ2RngOJF1KY16E3oEbQAPG7s+A5A38AH2d2SFAZfHDAAAAAElFTkSuQmCC' style='margin:4px;float:right'></div></a>"
                        WebControl.ExecuteScriptAsync("document.body.innerHTML += """ & folderEntry & """;")
                        i += 1
                    Next
                    For fileNum = 0 To Directory.GetFiles(url).Length - 1
                        ' Files show the icon that Windows associates with them, converted to
                        ' base64 by ImageToBase64String.
                        Dim fileEntry As String = IIf(i = 0 And fileNum = 0, "<div id=\""files\"">", "") + "<a href=\""file:///" + HtmlForScript(Directory.GetFiles(url)(fileNum)) + _
                        "\""><div class=\""item\""><img width=\""32\"" height=\""32\"" src=\""data:image/png;base64," + _
                         ImageToBase64String(System.Drawing.Icon.ExtractAssociatedIcon(Directory.GetFiles(url)(fileNum)).ToBitmap) + "\"" />" + HtmlForScript(Directory.GetFiles(url)(fileNum).Substring(Directory.GetFiles(url)(fileNum).LastIndexOf("\") + 1)) + _
                        "<img src='data:image/png;base64,iVBORw0KGgoAAAANSUhEUgAAACAAAAAgCAYAAABzenr0AAAA2ElEQVRYR+3WsQ3CMBAF0HNgkIwAG0BLEbEKGzBCmog12AA2AAqUErEBtUkclCwQ/7sfWUhxbek/f1mnc5L4uMT5MgP+r4GiehwzH8rzYf1h/B+ogf2pzkPwdxF5ZT5sGQgI0L94Vz1XS2muLAQMYCNUACZCDWAhTAAGwgywIigAC4IG0CKoAA1iGkDXXDpx78W33YxNSypgmJJAeN8YDaAJpwG04RSAJdwMsIabAIxwNYAVrgIww2HAsJK1/hY7ZGJ2RngOJF1KY16E3oEbQAPG7s+A5A38AH2d2SFAZfHDAAAAAElFTkSuQmCC' style='margin:4px;float:right'></div></a>"
                        WebControl.ExecuteScriptAsync("document.body.innerHTML += """ & fileEntry & """;")
                    Next
                    ' Closes the files container and adds a title naming the local folder path.
                    WebControl.ExecuteScriptAsync("document.body.innerHTML += ""</div><br>""; document.head.innerHTML += ""<title>Index of " & HtmlForScript(url) & "</title>"";")
                    associatedTab.TabIcon = My.Resources.Folder
                    Text = WebControl.Address
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function HtmlForScript(text As String) As String
        Return System.Net.WebUtility.HtmlEncode(text).Replace("\", "\\").Replace(ChrW(&H2028), "\u2028").Replace(ChrW(&H2029), "\u2029")
    End Function

#End Region

End Class
