Option Compare Text

Imports System.IO
Imports System.Net

''' <summary>
''' Script-facing wrapper around one browser tab; every member acts through curTab, using
''' curTab.Invoke to reach the UI thread for dialogs and notifications.
''' </summary>
Public Class DeveloperAPI
    Private curTab As BrowserApplication
    Public Sub New(ByVal tab As BrowserApplication)
        curTab = tab
    End Sub
    ''' <summary>
    ''' The prompt appears only when UserSettings.allowAPI equals "ask", and Option Compare Text
    ''' makes that test case-insensitive ("ASK" also matches); any other value runs the script
    ''' unasked. Declining skips execution, and the function returns Nothing either way.
    ''' </summary>
    Public Function execJS(js As String)
        If Not UserSettings.allowAPI = "ask" OrElse Not MessageBox.showMessage("Polarity API", "This website (" & curTab.Title & ") wants to execute javascript on this page. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True) = DialogResult.Cancel Then
            curTab.WebControl.GetBrowser.MainFrame.ExecuteJavaScriptAsync(js)
        End If
    End Function

    ''' <summary>
    ''' The result is never returned to the caller; it is shown to the user in a message box once
    ''' evaluation finishes.
    ''' </summary>
    Public Function execJSWithResult(js As String)
        If Not UserSettings.allowAPI = "ask" OrElse Not MessageBox.showMessage("Polarity API", "This website (" & curTab.Title & ") wants to execute javascript on this page. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True) = DialogResult.Cancel Then
            Dim task = curTab.WebControl.GetBrowser.MainFrame.EvaluateScriptAsync(js)
            Dim Result As String = ""
            ' The continuation runs on a thread-pool thread via TaskScheduler.Default, so the
            ' message box is marshalled back through curTab.Invoke. If the task faulted, Result
            ' keeps its empty initial value and an empty message is shown; a successful evaluation
            ' that yields Nothing is shown as "null".
            task.ContinueWith(Function(t)
                                  If Not t.IsFaulted Then
                                      Dim response = t.Result
                                      Result = If(response.Success, If(response.Result, "null"), response.Message)
                                  End If
                                  If t.IsCompleted Then
                                      curTab.Invoke(Sub()
                                                        MessageBox.showMessage("WebControl Response", Result, MessageBox.MessageBoxState.Info, "OK")
                                                    End Sub)
                                  End If
                              End Function, TaskScheduler.Default)
        End If


    End Function

    ''' <summary>
    ''' Saves the page by downloading the current address again with WebClient, so the file holds
    ''' what the server returns, not the live document after scripts changed it. Download, dialog
    ''' and write errors all end in the same "Unable to save page." notification, because exceptions
    ''' thrown inside Invoke are rethrown to the caller.
    ''' </summary>
    Public Function savePage()
        Try
            Dim client As New WebClient()
            Dim url As String = curTab.WebControl.Address
            Dim s As String = client.DownloadString(New Uri(url))
            Dim save As New SaveFileDialog
            save.Filter = "HTML Web Page |*.html|CSS File |*.css|Java Script Source Code|*.js"
            save.Title = "Save Page As"
            curTab.Invoke(Sub()
                              If Not save.ShowDialog = DialogResult.Cancel Then
                                  My.Computer.FileSystem.WriteAllText(save.FileName, s, False)
                              End If
                          End Sub)
        Catch ex As Exception
            MainApplication.notifyUser("Unable to save page.", ToolTipIcon.[Error])
        End Try
    End Function

    ''' <summary>
    ''' Returns the chosen file name and its full text joined by "@", for example a file C:\a.html
    ''' containing &lt;p&gt; gives "C:\a.html@&lt;p&gt;", or the literal "null" when the dialog is
    ''' cancelled.
    ''' </summary>
    Public Function loadHTML() As String
        Dim load As New OpenFileDialog
        load.Filter = "HTML|*.html|HTM|*.htm"
        load.Multiselect = False
        Dim FilePath As String = ""
        ' Invoke is synchronous, so FilePath is already set when the next line returns it.
        curTab.Invoke(Sub()
                          If Not load.ShowDialog = DialogResult.Cancel Then
                              FilePath = load.FileName & "@" & File.ReadAllText(load.FileName)
                          Else
                              FilePath = "null"
                          End If
                      End Sub)
        Return FilePath
    End Function

    ''' <summary>
    ''' With a path, the user is always asked to confirm, whatever allowAPI holds, and the function
    ''' returns Nothing. With an empty path, a save dialog opens in My Documents and the chosen file
    ''' name is returned, or "null" on cancel.
    ''' </summary>
    Public Function saveHTML(source As String, path As String)
        Try
            If path <> "" Then
                Dim response As Integer
                curTab.Invoke(Sub()
                                  response = MessageBox.showMessage("Polarity API", "This website (" & curTab.Title & ") wants to save a file at " & path & ". Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True, False, curTab.ParentForm)
                              End Sub)
                If response = DialogResult.Cancel Then Exit Function

                File.WriteAllText(path, source)
                MainApplication.notifyUser("File sucessfully saved at " & path & ".", ToolTipIcon.Info)
            Else
                Dim FileSave As New SaveFileDialog
                FileSave.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                FileSave.Filter = "HTML|*.html|HTM|*.htm"
                Dim fileSaved As String = ""
                ' Both branches below write the same way; File.WriteAllText overwrites an existing
                ' file or creates a new one.
                If curTab.Invoke(Function() FileSave.ShowDialog()) <> DialogResult.Cancel Then
                    If File.Exists(FileSave.FileName) Then
                        File.WriteAllText(FileSave.FileName, source)
                        MainApplication.notifyUser("Saved HTML file as " & FileSave.FileName, ToolTipIcon.Info)
                        fileSaved = FileSave.FileName
                    Else
                        File.WriteAllText(FileSave.FileName, source)
                        MainApplication.notifyUser("Saved HTML file as " & FileSave.FileName, ToolTipIcon.Info)
                        fileSaved = FileSave.FileName
                    End If
                End If
                If Len(fileSaved) = 0 Then
                    fileSaved = "null"
                End If
                Return fileSaved
            End If
        Catch ex As Exception
            MainApplication.notifyUser("Unable to save HTML.", ToolTipIcon.[Error])
        End Try
    End Function
End Class

''' <summary>
''' Lets pages manage apps and user scripts and start programs on behalf of the tab curTab.
''' </summary>
Public Class ExtensionAPI
    Private curTab As BrowserApplication
    Public Sub New(ByVal tab As BrowserApplication)
        curTab = tab
    End Sub

    Public Function showApp(ByVal url As String)
        ' A new Popup is built, with the tab's MainApplication, for each task bar item whose args
        ' equals url; if none match, nothing happens.
        For Each item As TaskBarItem In MainApplication._0_MainMenu1.TaskBar.Controls
            If item.args.Equals(url) Then
                Dim app As New Popup(url, True, curTab.MainApplication)

            End If
        Next
    End Function
    ''' <summary>
    ''' Loads every file in the UserScripts folder and registers its text. The Contains checks
    ''' compare whole script text, so two files with identical content are registered once.
    ''' </summary>
    Public Function enableAll()
        Dim files As String() = IO.Directory.GetFiles(Constants.GLOBAL_CONF_FOLDER & "\UserScripts")
        Dim script As String
        For Each file As String In files
            script = IO.File.ReadAllText(file)
            If Not MainApplication.scriptArray.Contains(script) Then MainApplication.scriptArray.Add(script)
            If Not My.Settings.Scripts.Contains(script) Then My.Settings.Scripts.Add(script)
        Next
        MainApplication.notifyUser("All extensions enabled.", ToolTipIcon.Info)
    End Function

    ''' <summary>
    ''' Clears the in-memory list and both stored script lists, then persists the empty settings
    ''' with My.Settings.Save.
    ''' </summary>
    Public Function disableAll()
        MainApplication.scriptArray.Clear()
        My.Settings.Scripts.Clear()
        My.Settings.RunningScripts.Clear()
        My.Settings.Save()
        MainApplication.notifyUser("All extensions disabled.", ToolTipIcon.Info)
    End Function

    ''' <summary>
    ''' The confirmation is always shown, independent of allowAPI. Any exception from runProgram is
    ''' reported as a fatal message box rather than passed back to the page.
    ''' </summary>
    Public Function execProgram(path As String, appFileName As String, appName As String)
        Dim response As Integer
        curTab.Invoke(Sub()
                          response = MessageBox.showMessage("Polarity API", "This app (" & appName & ") wants to run an executable. ONLY trust apps downloaded from the Polarity Store. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True, False, curTab.ParentForm)
                      End Sub)
        If Not response = DialogResult.Cancel Then
            Try
                runProgram(path, appFileName)
            Catch ex As Exception
                MessageBox.showMessage(appName, "Unable to start the app. Please try reinstalling the application and try again.", MessageBox.MessageBoxState.Fatal, "OK")
            End Try


        End If
    End Function

    ''' <summary>
    ''' Returns Constants.GLOBAL_CONF_FOLDER, or Nothing if the user declines when allowAPI is
    ''' "ask".
    ''' </summary>
    Public Function getExtPath() As String
        If UserSettings.allowAPI = "ask" Then
            Dim response As Integer
            curTab.Invoke(Sub()
                              response = MessageBox.showMessage("Polarity API", "This website (" & curTab.Title & ") wants to know your application directory. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True, False, curTab.ParentForm)
                          End Sub)
            If response = DialogResult.Cancel Then Return Nothing
        End If
        Dim result As String
        curTab.Invoke(Sub()
                          result = Constants.GLOBAL_CONF_FOLDER
                      End Sub)
        Return result
    End Function

End Class
''' <summary>
''' Bookmarks are stored as two parallel files: titles in favorites.ini and URLs in favURLs.ini,
''' matched by position.
''' </summary>
Public Class FavAPI
    Private curTab As BrowserApplication
    Public Sub New(ByVal tab As BrowserApplication)
        curTab = tab
    End Sub

    Public Function add(ByVal title As String, ByVal url As String)
        ' Or evaluates both sides; Len of Nothing is 0, so a missing title or url is rejected like
        ' an empty one.
        If Len(title) = 0 Or Len(url) = 0 Then
            MainApplication.notifyUser("Unable to add bookmark.", ToolTipIcon.[Error])
        Else
            FileOpen(2, Constants.GLOBAL_CONF_FOLDER & "\favorites.ini", OpenMode.Append)
            Print(2, title.Replace("|", "") & "|")
            FileClose(2)
            FileOpen(3, Constants.GLOBAL_CONF_FOLDER & "\favURLs.ini", OpenMode.Append)
            Print(3, url.Replace("|", "") & "|")
            FileClose(3)
            ' The refresh and the notification target the currently selected tab, which need not
            ' be curTab.
            curTab.Invoke(Sub()
                              CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).reconstructData("")
                          End Sub)
            curTab.Invoke(Sub()
                              MainApplication.notifyUser("A new bookmark was added.", ToolTipIcon.Info, "Edit bookmarks", New Action(AddressOf CType(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).EditBookmarksShow))
                          End Sub)
        End If
    End Function

    ''' <summary>
    ''' Returns only the URLs, as one "|"-separated string; titles are not included. An empty file
    ''' yields "", and declining the prompt returns Nothing. File numbers 2 and 3 are used by add,
    ''' so 1 here does not collide with them.
    ''' </summary>
    Public Function getAll() As String
        Dim favString As String = ""
        If Not UserSettings.allowAPI = "ask" OrElse Not MessageBox.showMessage("Polarity API", "This app (" & curTab.Title & ") wants to read all your favorites. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True) = DialogResult.Cancel Then
            FileOpen(1, Constants.GLOBAL_CONF_FOLDER & "\favURLs.ini", OpenMode.Input)
            If Not EOF(1) Then favString = LineInput(1)
            FileClose(1)
            Return favString
        End If
    End Function
End Class
Public Class HistAPI
    Private curTab As BrowserApplication
    Public Sub New(ByVal tab As BrowserApplication)
        curTab = tab
    End Sub
    ''' <summary>
    ''' History is deleted without any confirmation prompt.
    ''' </summary>
    Public Function clear()
        PLHistory.DeleteHistory()
        MainApplication.notifyUser("Your history has been deleted.", ToolTipIcon.Info)
    End Function

    Public Function getAll()
        Dim histString As String = ""
        ' Only the first line of history.ini is read and returned; declining returns Nothing.
        If Not UserSettings.allowAPI = "ask" OrElse Not MessageBox.showMessage("Polarity API", "This app (" & curTab.Title & ") wants to read all your history. Do you wish to continue?", MessageBox.MessageBoxState.Warning, "Yes", True) = DialogResult.Cancel Then
            FileOpen(1, Constants.GLOBAL_CONF_FOLDER & "\history.ini", OpenMode.Input)
            If Not EOF(1) Then histString = LineInput(1)
            FileClose(1)
            Return histString
        End If
    End Function
End Class
