' Builds the right-click menu for a tab and holds the handlers that this menu and the page context
' menus call: opening, duplicating, pinning, pausing and closing tabs, restoring recently closed
' tabs, and saving or copying links and images. Each tab menu item stores the clicked Tab in its
' Tag, and the handlers read sender.tag to reach that tab and, for browser tabs, its
' BrowserApplication instance. Recently closed tabs live in recentlyClosedMenuItems, with
' recentlyClosedTabNum as the count, and restore and clear shrink the array and the count
' together. The link and image actions read the shared theURL and theSRC, so those must be set
' before the actions run. With Option Compare Text, string comparisons that use = or <> in this
' file, such as the TpName checks, ignore case.
Option Compare Text

Imports System
Imports System.IO.Path
Imports System.Net
Imports Microsoft.Win32
Imports System.ComponentModel
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports Newtonsoft
Imports System.Text
Imports FastColoredTextBoxNS
Imports System.Drawing

Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dialog used only by saveTarget. SaveFileDialog3 below is used only by saveImageAs.
    ''' </summary>
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Receives the downloads started by saveTarget and saveImageAs, always with a size of -1L.
    ''' </summary>
    Friend WithEvents DownloadsPanel1 As Polarity.DownloadsPanel

    ''' <summary>
    ''' Link address read by openInNewTab, saveTarget and copyLink. It is Shared, so one value
    ''' serves every instance and must be assigned before those actions run.
    ''' </summary>
    Public Shared theURL As String
    ''' <summary>
    ''' Image source read by the image actions and by setImgAsTheme.
    ''' </summary>
    Public Shared theSRC As String
    ''' <summary>
    ''' One MenuItem per closed tab, whose Tag holds the address reopened by RestoreClosedTab. The
    ''' newest entry sits at index recentlyClosedTabNum - 1.
    ''' </summary>
    Public recentlyClosedMenuItems() As MenuItem


    ''' <summary>
    ''' Builds a new menu on each call and binds the clicked tab to each action through Tag. Actions
    ''' that need a browser tab are still added for other tab types but are disabled, so the menu
    ''' keeps the same layout for every tab. Each label is either an English literal or a resource
    ''' string, depending on the language setting.
    ''' </summary>
    Private Function buildTabContextMenu(sender As Tab) As ContextMenu
        Dim tabDef As New ContextMenu
        Try
            Dim newTab As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "New tab", m_Resource.GetString("contextNewTab")))
            AddHandler newTab.Click, AddressOf openBlankTab
            newTab.Shortcut = Shortcut.CtrlT
            newTab.ShowShortcut = True
            AddHandler tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "New homepage tab", m_Resource.GetString("contextNewHomePage"))).Click, AddressOf openHomePageTab
            AddHandler tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "New source code tab", m_Resource.GetString("contextSource"))).Click, AddressOf openSourceCodeTab
            tabDef.MenuItems.Add("-")
            ' Only browser tabs get a working "open in new window" item, and it carries the tab in
            ' its Tag for openTabNW.
            If sender.TpName = "BrowserApplication" Then
                Dim tabOpenNW As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Open tab in new window", m_Resource.GetString("contextTabOpen")))
                AddHandler tabOpenNW.Click, AddressOf openTabNW
                tabOpenNW.Tag = sender
            Else
                tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Open tab in new window", m_Resource.GetString("contextTabOpen"))).Enabled = False
            End If
            tabDef.MenuItems.Add("-")
            If sender.TpName = "BrowserApplication" Then
                ' The label follows the tab's refresh/stop button mode. Both labels call
                ' RefreshStop, which clicks that same button, so the action always matches the
                ' button's current mode.
                If CType(sender.AssociatedInstance, BrowserApplication).IsButtonInRefreshMode Then
                    Dim tabRefresh As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Refresh this tab", m_Resource.GetString("contextTabRefresh")))
                    AddHandler tabRefresh.Click, AddressOf RefreshStop
                    tabRefresh.Shortcut = Shortcut.F5
                    tabRefresh.ShowShortcut = True
                    tabRefresh.Tag = sender
                Else
                    Dim tabStop As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Stop this tab", m_Resource.GetString("contextTabStop")))
                    AddHandler tabStop.Click, AddressOf RefreshStop
                    tabStop.Tag = sender
                End If
            Else
                ' Placeholder for non-browser tabs: it shows F5 but is disabled and has no
                ' handler.
                Dim tabRefresh As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Refresh this tab", m_Resource.GetString("contextTabRefresh")))
                tabRefresh.Shortcut = Shortcut.F5
                tabRefresh.ShowShortcut = True
                tabRefresh.Enabled = False
            End If
            tabDef.MenuItems.Add("-")
            If sender.TpName = "BrowserApplication" Then
                Dim tabBookmark As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Bookmark this tab", m_Resource.GetString("contextTabBookmark")))
                AddHandler tabBookmark.Click, AddressOf BookmarkItem
                tabBookmark.Shortcut = Shortcut.CtrlD
                tabBookmark.ShowShortcut = True
                tabBookmark.Tag = sender
            Else
                Dim tabBookmark As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Bookmark this tab", m_Resource.GetString("contextTabBookmark")))
                tabBookmark.Shortcut = Shortcut.CtrlD
                tabBookmark.ShowShortcut = True
                tabBookmark.Enabled = False
            End If
            tabDef.MenuItems.Add("-")
            ' Added for every tab type. DuplicateTab itself reports failure when the tab is not a
            ' browser tab.
            Dim tabDuplicate As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Duplicate this tab", m_Resource.GetString("contextTabDuplicate")))
            AddHandler tabDuplicate.Click, AddressOf DuplicateTab
            tabDuplicate.Tag = sender
            ' The label depends on IsPinned, but both labels call pinTab, which toggles the pinned
            ' state.
            If Not sender.IsPinned Then
                Dim tabPin As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Pin this tab", m_Resource.GetString("contextTabPin")))
                AddHandler tabPin.Click, AddressOf pinTab
                tabPin.Tag = sender
            Else
                Dim tabUnpin As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Unpin this tab", m_Resource.GetString("contextTabUnpin")))
                AddHandler tabUnpin.Click, AddressOf pinTab
                tabUnpin.Tag = sender
            End If
            Dim tabTrident As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Open New Trident Tab", m_Resource.GetString("contextTabTrident")))
            AddHandler tabTrident.Click, AddressOf openttab
            tabTrident.Tag = sender
            tabDef.MenuItems.Add("-")
            Dim tabPauseBGTabs As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Pause Background Tabs", m_Resource.GetString("ContextPauseTab")))
            AddHandler tabPauseBGTabs.Click, AddressOf PauseBGTabs
            tabPauseBGTabs.Tag = sender
            tabDef.MenuItems.Add("-")
            Dim closeTab As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Close this tab", m_Resource.GetString("contextTabClose")))
            AddHandler closeTab.Click, AddressOf Closeit
            closeTab.Tag = sender
            Dim closeAllTabsButThis As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Close all tabs but this", m_Resource.GetString("contextTabCloseAll")))
            AddHandler closeAllTabsButThis.Click, AddressOf CloseAll
            closeAllTabsButThis.Tag = sender
            Dim closeAllTabsToLeftOfThis As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Close all tabs to the left", m_Resource.GetString("contextTabCloseLeft")))
            AddHandler closeAllTabsToLeftOfThis.Click, AddressOf CloseAll_Left
            closeAllTabsToLeftOfThis.Tag = sender
            Dim closeAllIdenticalTabs As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Close all identical tabs", m_Resource.GetString("contextTabCloseSame")))
            AddHandler closeAllIdenticalTabs.Click, AddressOf CloseIdenticalTabs
            closeAllIdenticalTabs.Tag = sender
            Dim closeAllTabsToTheRightOfThis As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Close all tabs to the right", m_Resource.GetString("contextTabCloseRight")))
            AddHandler closeAllTabsToTheRightOfThis.Click, AddressOf CloseAll_Right
            closeAllTabsToTheRightOfThis.Tag = sender
            tabDef.MenuItems.Add("-")

            ' With no closed tabs, the clear, restore and submenu entries are added disabled.
            ' Otherwise the submenu is filled with the MenuItem objects from
            ' recentlyClosedMenuItems, in array order.
            If recentlyClosedTabNum = 0 Then
                tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Clear recently closed tabs", m_Resource.GetString("contextTabClearRecent"))).Enabled = False
                tabDef.MenuItems.Add("-")
                Dim restoreMostRecentlyClosedTab As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Restore the most recently closed tab", m_Resource.GetString("contextTabRestore")))
                restoreMostRecentlyClosedTab.Enabled = False
                restoreMostRecentlyClosedTab.Shortcut = Shortcut.CtrlShiftT
                restoreMostRecentlyClosedTab.ShowShortcut = True
                tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Recently closed tabs", m_Resource.GetString("contextTabRecentlyClosed"))).Enabled = False
            Else
                AddHandler tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Clear recently closed tabs", m_Resource.GetString("contextTabClearRecent"))).Click, AddressOf ClearRecent
                tabDef.MenuItems.Add("-")
                Dim restoreMostRecentlyClosedTab As MenuItem = tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Restore the most recently closed tab", m_Resource.GetString("contextTabRestore")))
                AddHandler restoreMostRecentlyClosedTab.Click, AddressOf RestoreMostRecentClosedTab
                restoreMostRecentlyClosedTab.Shortcut = Shortcut.CtrlShiftT
                restoreMostRecentlyClosedTab.ShowShortcut = True
                restoreMostRecentlyClosedTab.Tag = sender
                tabDef.MenuItems.Add(If(UserSettings.language.Equals("en-US"), "Recently closed tabs", m_Resource.GetString("contextTabRecentlyClosed"))).MenuItems.AddRange(recentlyClosedMenuItems)
            End If

            ' Enablement is set after every item exists. For example, with 3 tabs and the clicked
            ' tab at index 2, "left" is enabled (2 > 0) and "right" is disabled (2 < 2 is false).
            closeTab.Enabled = Me.TabContainer.TabCount > 1
            closeAllTabsButThis.Enabled = Me.TabContainer.TabCount > 1
            closeAllTabsToLeftOfThis.Enabled = sender.Index > 0
            closeAllTabsToTheRightOfThis.Enabled = sender.Index < Me.TabContainer.TabCount - 1
        Catch ex As Exception
            ' A resource lookup that fails for the chosen language lands here. The setting is
            ' switched to en-US and the menu is built again with the English literals.
            notifyUser("Invalid language detected. Using en-US instead.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            UserSettings.language = "en-US"
            Return buildTabContextMenu(sender)
        End Try
        ' Reached only when building succeeds. The recursive call in the Catch returns its own
        ' menu with its own Popup handler.
        AddHandler tabDef.Popup, AddressOf DoTabDefPaint
        Return tabDef
    End Function

    ''' <summary>
    ''' When the menu pops up, repaints the source tab in its non-selected colours through its
    ''' parent TabBar. This expects the menu to be shown from a Tab whose parent is a TabBar.
    ''' </summary>
    Private Sub DoTabDefPaint(sender As ContextMenu, e As EventArgs)
        CType(sender.SourceControl.Parent, TabBar).colourThisTabNonSelected(CType(sender.SourceControl, Tab), New EventArgs)
    End Sub

    'Allows tab to be closed
    Public Sub Closeit(ByVal sender As Object, ByVal e As EventArgs)
        ' sender is typed Object, so Tag and RemoveTab are resolved at run time on the Tab stored
        ' by buildTabContextMenu.
        sender.tag.RemoveTab()
    End Sub

    'For duplicating tabs
    Public Sub DuplicateTab(sender As Object, e As EventArgs)
        Try
            ' The copy loads the source tab's current address and is inserted directly after it,
            ' at Index + 1.
            If sender.tag.tpName = "BrowserApplication" Then
                TabContainer.AddTab(DirectCast(sender.tag.associatedInstance, BrowserApplication).getGWBHook.Address, False, sender.tag.Index + 1)
            Else
                notifyUser("Unable to duplicate tab.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            End If
        Catch ex As Exception
            notifyUser("Unable to duplicate tab.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
    End Sub

    ''' <summary>
    ''' Set by pinTab while unpinning: it becomes True inside the search loop, and the second loop
    ''' sets it back to False when any tab is still marked pinned.
    ''' </summary>
    Public allowSwitch As Boolean
    Public Sub pinTab(sender As Object, e As EventArgs) 'pin/unpin tab
        ' Pinning: the tab swaps places with the first unpinned tab. For example, with [P1, P2, A,
        ' B], pinning B (index 3) swaps it with A (index 2), giving [P1, P2, B, A].
        If sender.tag.pinned = False Then
            'Swap the tab with the first non-pinned tab
            For Each currentTab As Tab In TabContainer.TabCollection
                If currentTab.Pinned = False Then
                    sender.tag.SwitchTabs(sender.tag, TabContainer.TabCollection(currentTab.Index))
                    Exit For
                End If
            Next
        Else
            'Place the tab alongside when other tabs are already pinned
            Dim aftertab As Integer
            ' Unpinning: scans from the end for the last pinned tab and swaps with it. For
            ' example, with [P, Q, R, A], unpinning P swaps it with R (index 2), giving [R, Q, P,
            ' A], so P lands just after the remaining pinned tabs. aftertab stays 0 if no pinned
            ' tab is found.
            For index As Integer = TabContainer.TabCount - 1 To 0 Step -1
                allowSwitch = True
                If TabContainer.TabCollection(index).Pinned = True Then
                    aftertab = index
                    Exit For
                End If
            Next
            sender.tag.SwitchTabs(sender.tag, TabContainer.TabCollection(aftertab))

            For index As Integer = TabContainer.TabCount - 1 To 0 Step -1
                If TabContainer.TabCollection(index).Pinned = True Then
                    allowSwitch = False
                End If
            Next
        End If

        'Toggle the pinned state
        sender.tag.pinned = Not sender.tag.pinned
        ' Once the pinned flag has flipped, the tab sizes and positions are recalculated.
        ' BeginInvoke defers the shadow redraw of the selected tab until the current message has
        ' been handled.
        TabContainer.calcSizesAndLocs(False, False, Nothing)
        BeginInvoke(New Action(Sub()
                                   TabContainer.getSelectedTab.RedrawShadow()
                               End Sub))
    End Sub

    'Open new "tab" with the Trident rendering engine
    Public Sub openttab(sender As Object, e As EventArgs)
        ' Opens the internal trident address directly after the clicked tab.
        TabContainer.AddTab("polarity://trident", True, sender.tag.Index + 1)
    End Sub

    'Pause the tabs other than the tab in focus
    Public Sub PauseBGTabs(sender As Object, e As EventArgs)
        ' Pauses every browser tab except the one at the selected index. Non-browser tabs are
        ' skipped.
        For Each thetab In TabContainer.TabCollection
            If thetab.TpName = "BrowserApplication" Then
                If thetab.Index = TabContainer.getSelectedIndex Then
                Else
                    thetab.PauseTab()
                End If
            End If
        Next
    End Sub

    'Close all tabs
    Public Sub CloseAll(sender As Object, e As EventArgs)
        ' Counts down from the last tab, so removing a tab never shifts an index the loop still
        ' has to visit. The clicked tab's Index is re-read on each pass because removals to its
        ' left change it.
        For index As Integer = TabContainer.TabCount - 1 To 0 Step -1
            If TabContainer.TabCollection(index).Index <> sender.tag.Index Then
                TabContainer.RemoveTab(index)
            End If
        Next
    End Sub

    'Close all tabs to the left of the og tab
    Public Sub CloseAll_Left(sender As Object, e As EventArgs)
        ' Removes every index below the clicked tab, highest first. For example, with the clicked
        ' tab at 3, indices 2, 1 and 0 are removed and the clicked tab ends at 0.
        tabCheckpoint = sender.tag.Index
        For i As Integer = tabCheckpoint - 1 To 0 Step -1
            TabContainer.RemoveTab(i)
        Next
    End Sub

    'Close all tabs to the right of the og tab
    Public Sub CloseAll_Right(sender As Object, e As EventArgs)
        ' The tab count is captured once before any removal. For example, with 6 tabs and the
        ' clicked tab at 2, indices 5, 4 and 3 are removed, highest first.
        tabCheckpoint = sender.tag.Index
        'To ensure that the loop stops when the last number on the scale is reached.
        tabCheckpoint_Count = TabContainer.TabCount
        For i As Integer = tabCheckpoint_Count - 1 To tabCheckpoint + 1 Step -1
            TabContainer.RemoveTab(i)
        Next
    End Sub

    'Clear the tabs recently closed
    Public Sub ClearRecent()
        ' The array is emptied and shrunk to length 0 only when entries exist, but the
        ' notification is shown in every case.
        If recentlyClosedTabNum > 0 Then
            Array.Clear(recentlyClosedMenuItems, 0, recentlyClosedMenuItems.Length)
            Array.Resize(recentlyClosedMenuItems, 0)
            recentlyClosedTabNum = 0
        End If
        notifyUser("All recently closed tabs have been cleared.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
    End Sub

    'Close all identical tabs
    Public Sub CloseIdenticalTabs(sender As Object, e As EventArgs)
        ' This runs only when the clicked tab is a browser tab. Browser tabs whose address equals
        ' the clicked tab's address are removed, except the clicked tab. It counts down so indices
        ' stay valid.
        For index As Integer = TabContainer.TabCount - 1 To 0 Step -1
            'Remove all tabs that aren't the og tab
            If sender.tag.TpName = "BrowserApplication" AndAlso TabContainer.TabCollection(index).TpName = "BrowserApplication" Then
                ' The clicked tab's address is re-read on every pass, through its current Index.
                Dim theLink As String = DirectCast(TabContainer.TabCollection(sender.tag.Index).AssociatedInstance, BrowserApplication).getGWBHook().Address
                If DirectCast(TabContainer.TabCollection(index).AssociatedInstance, BrowserApplication).getGWBHook().Address = theLink Then
                    'Make sure the og tab is excluded
                    If TabContainer.TabCollection(index).Index <> sender.tag.Index Then
                        TabContainer.RemoveTab(index)
                    End If
                End If
            End If
        Next
    End Sub

    'Refreshes or stops a tab
    Public Sub RefreshStop(sender As Object, e As EventArgs)
        ' Simulates a click on the tab's refresh/stop button, passing a new ExButton as the
        ' sender.
        DirectCast(sender.tag.associatedInstance, BrowserApplication).ExButton5_Click(New ExButton, New EventArgs)
    End Sub

    'Bookmarks a tab
    Public Sub BookmarkItem(sender As Object, e As EventArgs)
        ' Adds a bookmark for the tab's page through its BrowserApplication, passing True.
        DirectCast(sender.tag.associatedInstance, BrowserApplication).addBookmark(True)
    End Sub

    'To reopen the most recently closed tab
    Public Sub RestoreMostRecentClosedTab(sender As MenuItem, e As EventArgs)
        ' The newest entry is the last slot in use. The tab menu wires this handler only when
        ' recentlyClosedTabNum is above zero.
        RestoreClosedTab(recentlyClosedMenuItems(recentlyClosedTabNum - 1), New EventArgs)
    End Sub

    'To reopen tabs from the recently closed tabs list
    Public Sub RestoreClosedTab(sender As MenuItem, e As EventArgs)
        ' Reopens the stored address as the last tab. sender.Index is the item's position in its
        ' parent menu, which matches its array position because the submenu is filled in array
        ' order.
        TabContainer.AddTab(sender.Tag, True, TabContainer.TabCount)
        'update recently closed list after restore
        If sender.Index < recentlyClosedTabNum - 1 Then
            ' Closes the gap left by the restored entry. For example, with a count of 4 and entry
            ' 1 restored, entries 2 and 3 move to 1 and 2.
            For i As Integer = sender.Index + 1 To recentlyClosedTabNum - 1 Step 1
                recentlyClosedMenuItems(i - 1) = recentlyClosedMenuItems(i)
            Next
        End If
        ' The now-duplicated last slot is cleared and the array shrinks by one, so its length and
        ' recentlyClosedTabNum drop together (4 to 3 in the example above).
        Array.Clear(recentlyClosedMenuItems, recentlyClosedTabNum - 1, 1)
        Array.Resize(recentlyClosedMenuItems, recentlyClosedMenuItems.Length - 1)
        recentlyClosedTabNum -= 1
    End Sub

    'Context menu actions for opening the default tabs
    Public Sub openSourceCodeTab()
        TabContainer.AddTab("view-source:about:blank", False, TabContainer.TabCount)
    End Sub
    Public Sub openBlankTab()
        ' The new tab page is a file in GLOBAL_CONF_FOLDER, and private mode picks a different
        ' page.
        TabContainer.AddTab(GLOBAL_CONF_FOLDER + If(UserSettings.privateMode, "\private_mode_browsing.html", "\new_tab.html"), False, TabContainer.TabCount)
    End Sub

    Public Sub openHomePageTab()
        TabContainer.AddTab(UserSettings.homePage, False, TabContainer.TabCount)
    End Sub

    'To close a tab
    Public Sub closeTabNow()
        Try 'In case the tab is inaccessible
            TabContainer.RemoveTab(TabContainer.getSelectedIndex)
        Catch ex As Exception

        End Try
    End Sub

    'To open a URL in new tab
    Public Sub openInNewTab()
        ' Appends a tab for the shared link address at the end of the tab bar.
        TabContainer.AddTab(theURL, False, TabContainer.TabCount)
    End Sub

    'To save
    Public Sub saveTarget()
        ' The save filter is built from the URL's extension. For example, ".../a.pdf" gives ext
        ' ".pdf", filetype "pdf" and the filter "PDF File (*.pdf)|*.pdf". An address with no
        ' extension gets an HTML filter instead.
        Dim ext As Object = IO.Path.GetExtension(theURL)
        Dim filetype As Object = ext.Replace(".", "")
        SaveFileDialog2.Title = "Save Target As"
        SaveFileDialog2.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        SaveFileDialog2.AddExtension = True
        If ext <> "" Then
            SaveFileDialog2.Filter = filetype.ToUpper + " File (*" + ext + ")|*" + ext
        Else
            SaveFileDialog2.Filter = "HTML File (*.html)|*.html"
        End If
        If SaveFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' BeginInvoke defers the download until the dialog handling has finished. The chosen
            ' path is split into a file name and a parent folder for addDownload.
            BeginInvoke(New Action(Sub()
                                       DownloadsPanel1.addDownload(My.Computer.FileSystem.GetName(SaveFileDialog2.FileName), theURL, -1L, My.Computer.FileSystem.GetParentPath(SaveFileDialog2.FileName), False, False, False)
                                   End Sub))
        End If
    End Sub

    'Copy the link for this particular "tab"
    Public Sub copyLink()
        Try
            ' A failure to write the clipboard is ignored.
            Clipboard.SetText(theURL)
        Catch ex As Exception
            Return
        End Try
    End Sub

    'Copy image to clipboard
    Public Sub CopyImage()
        If Not String.IsNullOrEmpty(GetImageLocation()) Then
            ' Both calls to GetImageLocation return theSRC. The helper's result for that address
            ' is placed on the clipboard.
            Clipboard.SetImage(ContextMenuHelpers.CopyImageDownloadHandler(GetImageLocation))
        End If
    End Sub

    'Save clicked image to disk as...
    Public Sub saveImageAs()
        ' Missing extensions fall back to JPG. For example, "x/pic.png" gives "PNG File
        ' (*.png)|*.png", and "x/pic" gives "JPG File (*.jpg)|*.jpg".
        Dim ext As Object = IO.Path.GetExtension(theSRC)
        Dim filetype As Object = ext.Replace(".", "")
        If Len(ext) = 0 Then
            ext = ".jpg"
        End If
        If Len(filetype) = 0 Then
            filetype = "jpg"
        End If
        SaveFileDialog3.Title = "Save image as..."
        SaveFileDialog3.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        SaveFileDialog3.AddExtension = True
        SaveFileDialog3.Filter = filetype.ToUpper + " File (*" + ext + ")|*" + ext
        ' Clearing FileName keeps the dialog from offering the name used in the previous save.
        SaveFileDialog3.FileName = ""
        If SaveFileDialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            DownloadsPanel1.addDownload(My.Computer.FileSystem.GetName(SaveFileDialog3.FileName), theSRC, -1L, My.Computer.FileSystem.GetParentPath(SaveFileDialog3.FileName), False, False, False)
        End If
    End Sub

    'Copy image location
    Public Sub CopyImageLocation()
        ' Unlike copyLink, this clipboard write is not wrapped in a Try.
        Clipboard.SetText(theSRC)
    End Sub
    Public Function GetImageLocation() As String
        Return theSRC
    End Function

    'Set cropped image as theme background
    Public Sub setImgAsTheme()
        ' The settings are changed before the image is loaded, and they are saved at the end of
        ' every branch, including the file: branch that only shows an error.
        UserSettings.pictheme = True
        UserSettings.picloc = theSRC
        UserSettings.wallShuffle = False 'Set to false else it will go awry cuz wallshuffle will randomize every minute and the randomized image will not be in the shuffle list
        ' Any of these substrings marks the source as remote. Its bytes are downloaded with
        ' WebClient, given the picOp opacity, cropped and set as Panel3's background. Other
        ' non-file: strings are loaded as local paths.
        If UserSettings.picloc.Contains("http") Or UserSettings.picloc.Contains("https://") Or UserSettings.picloc.Contains("www.") Or UserSettings.picloc.Contains(".com") Then
            Dim src1 As Image = Functions.SetImgOpacity(New Bitmap(New System.IO.MemoryStream(New WebClient().DownloadData(UserSettings.picloc))), UserSettings.picOp)
            Panel3.BackgroundImage = Functions.bgCrop(src1)
        ElseIf UserSettings.picloc.StartsWith("file:") Then
            MessageBox.showMessage("Error", "Unable to set image as theme.", MessageBox.MessageBoxState.Fatal, "OK", False, False, Me)
        Else
            Dim src1 As Image = Functions.SetImgOpacity(Image.FromFile(UserSettings.picloc), UserSettings.picOp)
            Panel3.BackgroundImage = Functions.bgCrop(src1)
        End If
        UserSettings.Save()
    End Sub

    ''' <summary>
    ''' Shared resource set "Polarity.Strings" in this assembly, used for every non-English label.
    ''' GetString(name) resolves through the thread's current UI culture.
    ''' </summary>
    Public Shared ReadOnly m_Resource As New ResourceManager("Polarity.Strings", GetType(MainApplication).Assembly)

End Class
