''' <summary>
''' Exposes browser actions such as find, zoom, tab opening and switching, closing, dialogs, saving,
''' printing and reloading as functions that do their UI work on the thread that owns the tab
''' control held in curTab. Most of them use Invoke, which blocks the caller until the work
''' finishes. Zooming, closing and some tab switches use BeginInvoke, which only queues the work.
''' Values read from the tab container are copied into locals inside Invoke lambdas before the
''' calling thread decides what to do next. Every function returns Nothing.
''' </summary>
Public Class KeyBoardAPI
    ''' <summary>
    ''' The tab control that every call is marshaled through. Its AssociatedTab index decides where
    ''' some new tabs are placed, and its WebControl gets focus back afterwards.
    ''' </summary>
    Dim curTab As BrowserApplication
    Sub New(tab As BrowserApplication)
        curTab = tab
    End Sub
    Public Function toggleFind()
        curTab.Invoke(Sub()
                          MainApplication.showFind()
                      End Sub)
        Return Nothing
    End Function
    Public Function toggleFullScreen()
        curTab.Invoke(Sub()
                          Functions.toggleFullScreen()
                      End Sub)
        Return Nothing
    End Function
    Public Function showConsole()
        curTab.Invoke(Sub()
                          CLI.Show()
                      End Sub)
        Return Nothing
    End Function
    ''' <summary>
    ''' BeginInvoke queues the zoom and returns at once, so the caller does not wait for the menu to
    ''' finish zooming.
    ''' </summary>
    Public Function zoomIn()
        curTab.BeginInvoke(Sub()
                               MainApplication._0_MainMenu1.zoomIn()
                           End Sub)
        Return Nothing
    End Function
    Public Function zoomOut()
        curTab.BeginInvoke(Sub()
                               MainApplication._0_MainMenu1.zoomOut()
                           End Sub)
        Return Nothing
    End Function
    ''' <summary>
    ''' Starts a separate Polarity.exe process from the application's base directory, working in the
    ''' startup path, instead of opening a window in this process.
    ''' </summary>
    Public Function showNewWindow()
        Dim info As New ProcessStartInfo
        info.FileName = System.AppDomain.CurrentDomain.BaseDirectory + "\Polarity.exe"
        info.WorkingDirectory = Application.StartupPath
        Functions.startProcess(info)
        ' Launching the process can leave the page without focus, so focus is given back to it
        ' only when it does not already hold focus.
        If (curTab.WebControl.ContainsFocus = False) Then
            curTab.WebControl.Focus()
        End If
        Return Nothing
    End Function
    Public Function showHistory()
        ' While the page is still loading nothing happens, so the history tab is neither opened
        ' nor focused.
        If curTab.WebControl.IsLoading = False Then
            curTab.Invoke(Sub()
                              ' Inserts the new tab right after the current one: if the current
                              ' tab is at index 2, history opens at index 3.
                              MainApplication.TabContainer.AddTab("polarity://history", True, curTab.AssociatedTab.Index + 1)
                          End Sub)
            If (curTab.WebControl.ContainsFocus = False) Then
                curTab.Invoke(Sub()
                                  curTab.WebControl.Focus()
                              End Sub)
            End If
        End If
        Return Nothing
    End Function
    Public Function showBookmarks()
        curTab.Invoke(Sub()
                          ' Uses the same placement as history, right after the current tab, but
                          ' without any loading check.
                          MainApplication.TabContainer.AddTab("polarity://bookmarks", True, curTab.AssociatedTab.Index + 1)
                      End Sub)
        If (curTab.WebControl.ContainsFocus = False) Then
            curTab.Invoke(Sub()
                              curTab.WebControl.Focus()
                          End Sub)
        End If
        Return Nothing
    End Function
    Public Function showDownloads()
        curTab.Invoke(Sub()
                          MainApplication.TabContainer.AddTab("polarity://downloads", True, curTab.AssociatedTab.Index + 1)
                      End Sub)
        If (curTab.WebControl.ContainsFocus = False) Then
            curTab.Invoke(Sub()
                              curTab.WebControl.Focus()
                          End Sub)
        End If
        Return Nothing
    End Function
    Public Function resetZoom()
        curTab.Invoke(Sub()
                          MainApplication._0_MainMenu1.Button20_Click(MainApplication._0_MainMenu1.Button20, New EventArgs)
                      End Sub)
        Return Nothing
    End Function
    Public Function addNewTab()
        curTab.Invoke(Sub()
                          ' Passing TabCount as the position appends the tab after all existing
                          ' tabs, so with 4 tabs it lands at index 4.
                          MainApplication.TabContainer.AddTab(UserSettings.homePage, True, MainApplication.TabContainer.TabCount)
                      End Sub)
        Return Nothing
    End Function
    Public Function addNewTab(url As String)
        curTab.Invoke(Sub()
                          MainApplication.TabContainer.AddTab(url, True, MainApplication.TabContainer.TabCount)
                      End Sub)
        Return Nothing
    End Function
    ''' <summary>
    ''' The index is 1-based, and 9 always means the last tab. With 5 tabs, 9 selects index 4, 3
    ''' selects index 2, and 7 does nothing because 7 is greater than 5.
    ''' </summary>
    Public Function selectTab(index As Integer)
        Dim tabC As Integer
        curTab.Invoke(Sub()
                          tabC = MainApplication.TabContainer.TabCount
                      End Sub)
        ' The special case for 9 is checked before the range test, so it works whatever the tab
        ' count is.
        If index = 9 Then
            Dim tbcMod As Integer
            curTab.Invoke(Sub()
                              tbcMod = MainApplication.TabContainer.TabCount - 1
                          End Sub)
            curTab.Invoke(Sub()
                              MainApplication.TabContainer.SelectTab(tbcMod)
                          End Sub)
        ElseIf index <= tabC Then
            curTab.Invoke(Sub()
                              MainApplication.TabContainer.SelectTab(index - 1)
                          End Sub)
        End If
        Return Nothing
    End Function
    Public Function selTabNext()
        Dim tabIndex As Integer
        curTab.Invoke(Sub()
                          tabIndex = MainApplication.TabContainer.getSelectedIndex
                      End Sub)
        Dim newInd As Integer
        ' The selected index is read again here, and this second read is the one the comparison
        ' and the selection use.
        curTab.Invoke(Sub()
                          newInd = MainApplication.TabContainer.getSelectedIndex + 1
                      End Sub)
        Dim tabC As Integer
        curTab.Invoke(Sub()
                          tabC = MainApplication.TabContainer.TabCount
                      End Sub)
        ' Wraps around to the first tab: with 4 tabs and index 3 selected, newInd becomes 4, which
        ' equals tabC, so tab 0 is selected.
        If newInd = tabC Then
            curTab.BeginInvoke(Sub()
                                   MainApplication.TabContainer.SelectTab(0)
                               End Sub)
        Else
            curTab.Invoke(Sub()
                              MainApplication.TabContainer.SelectTab(newInd)
                          End Sub)
        End If
        Return Nothing
    End Function
    Public Function selTabPrev()
        Dim tabIndex As Integer
        curTab.Invoke(Sub()
                          tabIndex = MainApplication.TabContainer.getSelectedIndex
                      End Sub)
        Dim newInd As Integer
        curTab.Invoke(Sub()
                          newInd = MainApplication.TabContainer.getSelectedIndex - 1
                      End Sub)
        ' Wraps around the other way: from the first tab it selects TabCount - 1, the last tab.
        ' Otherwise it selects the index one lower.
        If tabIndex = 0 Then
            curTab.BeginInvoke(Sub()
                                   MainApplication.TabContainer.SelectTab(MainApplication.TabContainer.TabCount - 1)
                               End Sub)
        Else
            curTab.BeginInvoke(Sub()
                                   MainApplication.TabContainer.SelectTab(newInd)
                               End Sub)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Closes the tab only if the user confirms. The dialog runs through Invoke so that its answer
    ''' is available here, and the tab is closed only when showMessage returns 1.
    ''' </summary>
    Public Function jsCloseTab()
        Dim result As Integer
        curTab.Invoke(Sub()
                          result = MessageBox.showMessage("Webpage request", "The webpage is requesting Polarity to close this tab. Is that okay?", MessageBox.MessageBoxState.Warning, "Ok", True, False, curTab.ParentForm)
                      End Sub)
        If result = 1 Then
            ' The close is queued with BeginInvoke, so this call returns before the tab is torn
            ' down.
            curTab.BeginInvoke(Sub()
                                   MainApplication.closeTabNow()
                               End Sub)
        End If
        Return Nothing
    End Function
    Public Function closeTab()
        curTab.BeginInvoke(Sub()
                               MainApplication.closeTabNow()
                           End Sub)
        Return Nothing
    End Function
    Public Function focusOmnibar()
        curTab.Invoke(Sub()
                          curTab.WaterMarkTextBox1.Focus()
                      End Sub)
        Return Nothing
    End Function
    Public Function showControlCenter()
        curTab.Invoke(Sub()
                          MainApplication.ControlCenter.Show()
                      End Sub)
        Return Nothing
    End Function
    Public Function showPolarShot()
        curTab.Invoke(Sub()
                          Functions.openPolarShot()
                      End Sub)
        Return Nothing
    End Function
    Public Function restoreMostRecentTab()
        curTab.Invoke(Sub()
                          ' Picks the menu item at recentlyClosedTabNum - 1, the most recent
                          ' entry, and passes it as the sender to RestoreClosedTab as if that item
                          ' had been clicked.
                          MainApplication.RestoreClosedTab(MainApplication.recentlyClosedMenuItems(MainApplication.recentlyClosedTabNum - 1), New EventArgs)
                      End Sub)
        Return Nothing
    End Function
    Public Function showSettings()
        curTab.Invoke(Sub()
                          MainApplication.TabContainer.AddTab("polarity://settings", True, MainApplication.TabContainer.TabCount)
                      End Sub)
        Return Nothing
    End Function
    Public Function showDevTools()
        Dim dev_Ex As Document_Explorer
        ' The explorer is created on the UI thread and tied to this tab, then shown in a second
        ' marshaled call.
        curTab.Invoke(Sub()
                          dev_Ex = New Document_Explorer(Me.curTab)
                      End Sub)
        curTab.Invoke(Sub()
                          dev_Ex.Show()
                      End Sub)
        Return Nothing
    End Function
    ''' <summary>
    ''' Saves the address of the selected tab in the container, which may not be curTab. The source
    ''' is fetched again with a new WebClient request instead of being taken from the rendered page.
    ''' </summary>
    Public Function savePage()
        Try
            Dim dirStr As String
            Dim pageStr As String
            Dim webc As New System.Net.WebClient
            curTab.Invoke(Sub()
                              dirStr = MainApplication.TabContainer.getSelectedTab.AssociatedInstance.getGWBHook.Address
                          End Sub)
            curTab.Invoke(Sub()
                              ' The download runs inside Invoke, so the UI thread waits for the
                              ' whole response.
                              pageStr = webc.DownloadString(New Uri(dirStr))
                          End Sub)
            Dim Dialog As New SaveFileDialog
            Dim cancelled As Boolean
            ' Whichever filter is chosen, the same downloaded text is written.
            Dialog.Filter = "HTML Web Page |*.html|CSS File |*.css|Java Script Source Code|*.js|Web Archive|*.mht"
            Dialog.Title = "Save Page As"
            curTab.Invoke(Sub()
                              ' The dialog is shown on the UI thread, and only a Cancel result
                              ' stops the write.
                              cancelled = Dialog.ShowDialog = DialogResult.Cancel
                          End Sub)
            If cancelled = False Then
                curTab.Invoke(Sub()
                                  ' Passing False overwrites any existing file instead of
                                  ' appending to it.
                                  My.Computer.FileSystem.WriteAllText(Dialog.FileName, pageStr, False)
                              End Sub)
            End If
        Catch ex As Exception
            curTab.Invoke(Sub()
                              MessageBox.showMessage("Save Page As", "The page could not be saved: " + ex.Message, MessageBox.MessageBoxState.Warning, "Ok", False, False, curTab.ParentForm)
                          End Sub)

        End Try
        Return Nothing
    End Function
    Public Function printPage()
        curTab.Invoke(Sub()
                          curTab.WebControl.GetBrowser.GetHost.Print()
                      End Sub)
        Return Nothing
    End Function
    Public Function refreshPage()
        curTab.Invoke(Sub()
                          ' Passing False as the ignore-cache flag lets the reload use cached
                          ' content.
                          curTab.WebControl.GetBrowser.Reload(False)
                      End Sub)
        Return Nothing
    End Function
    Public Function pause()
        ' Loading is stopped first, and then the tab's CancelNavOnce flag is set, as a second
        ' marshaled call.
        curTab.Invoke(Sub()
                          curTab.WebControl.GetBrowser.StopLoad()
                      End Sub)
        curTab.Invoke(Sub()
                          curTab.CancelNavOnce = True
                      End Sub)
        Return Nothing
    End Function
    Public Function pasteAndGo()
        curTab.Invoke(Sub()
                          ' The clipboard text is passed to Navigate exactly as it is.
                          curTab.Navigate(Clipboard.GetText)
                      End Sub)
        Return Nothing
    End Function
    Public Function toggleBookmarksBar()
        curTab.Invoke(Sub()
                          ' Passes the opposite of the current showBookmarksBar setting, so each
                          ' call flips the bar between shown and hidden.
                          Functions.toggleBookmarksBar(Not UserSettings.showBookmarksBar)
                      End Sub)
        Return Nothing
    End Function
End Class
