' Command handlers for the main browser window: opening popups and tabs, searching or navigating
' from selected text, reading text aloud, launching companion tools, a password gate, stacked
' notifications, and saving state on close. The shared selectionText must be set before
' searchForThis, speakTheLines or translateSelectedText run, since each reads it. speakAsync
' builds a fresh worker whose completion handler disposes it and closes the voice panel.
' notifyUser marshals onto the UI thread and fills three panel slots, shifting them when a fourth
' message arrives. FormClosing writes open tabs as a pipe-delimited list to savedTabs.ini,
' choosing which tabs by closeMode and close reason. Option Compare Text makes the = and <> string
' tests below, such as closeMode and TpName checks, case-insensitive.
Option Compare Text

Imports CefSharp
Imports CefSharp.WinForms
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.DirectoryServices.AccountManagement
Imports System.IO
Imports System.Security.Cryptography
Imports System.Web
Imports System.Windows

Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabInstanceContainer As System.Windows.Forms.Panel

    ''' <summary>
    ''' Shared input for the text commands; if it is Nothing, searchForThis throws at StartsWith.
    ''' </summary>
    Public Shared selectionText As String
    ''' <summary>
    ''' Replaced on every speakAsync call and disposed in dictationFinished.
    ''' </summary>
    Dim dictaterservice As BackgroundWorker


    ''' <summary>
    ''' sender is late-bound: its tag must expose associatedInstance holding a BrowserApplication,
    ''' whose current address opens in a maximized popup.
    ''' </summary>
    Sub openTabNW(ByVal sender As Object, ByVal e As EventArgs)
        Dim popupWindow As New Popup(CType(sender.tag.associatedInstance, BrowserApplication).getGWBHook.Address, False, Me, FormWindowState.Maximized, False, "")
    End Sub

    Sub openInNewWindow()
        Dim popupWindow As New Popup(theURL, False, Me, FormWindowState.Maximized, False, "")

    End Sub

    Sub goHome()
        DirectCast(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(UserSettings.homePage)
    End Sub

    Sub searchForThis()
        If selectionText.StartsWith("polarity://") Then
            TabContainer.AddTab(selectionText, True, TabContainer.TabCount)
            Exit Sub
        End If
        Dim words As Object = selectionText.Split(" "c)

        ' And binds tighter than Or, so this reads as (contains a dot and no space) Or first word
        ' contains ":/" Or first word contains ":\". For example, "example.com" and "C:\notes.txt"
        ' open as addresses, while "how to cook" becomes a search.
        If selectionText.Contains(".") And Not selectionText.Contains(" ") And Not selectionText.Contains(" .") And Not selectionText.Contains(". ") Or words(0).Contains(":/") Or words(0).Contains(":\") Then
            TabContainer.AddTab(selectionText, False, TabContainer.TabCount)
        Else
            If UserSettings.privateMode = False Then
                ' History records search terms only outside private mode.
                PLHistory.AddHistoryItem(New PolarityAppletItem(selectionText, "Search term: " & selectionText, PLHistory.ReturnTimeString))
            End If
            TabContainer.AddTab(Functions.returnSearchStr(selectionText), True, TabContainer.TabCount)
        End If
    End Sub


    ''' <summary>
    ''' Any exception from starting the worker or showing the panel is swallowed, so a failed start
    ''' shows nothing.
    ''' </summary>
    Sub speakText()
        Try
            speakAsync()
            VoiceControl.Show()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handlers are attached before RunWorkerAsync so completion is never missed.
    ''' </summary>
    Private Sub speakAsync()
        dictaterservice = New BackgroundWorker
        AddHandler dictaterservice.DoWork, AddressOf speakTheLines
        AddHandler dictaterservice.RunWorkerCompleted, AddressOf dictationFinished
        dictaterservice.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so isDictating is set off the UI thread.
    ''' </summary>
    Private Sub speakTheLines()
        isDictating = True
        Say.Speak(selectionText)

    End Sub

    ''' <summary>
    ''' RunWorkerCompleted is raised on the thread that started the worker, so closing VoiceControl
    ''' here happens on the UI thread when speakAsync was called from it.
    ''' </summary>
    Sub dictationFinished()
        ' The background worker has finished.
        ' Refresh UI and cleanup.
        isDictating = False
        dictaterservice.Dispose()

        VoiceControl.Close()

    End Sub

    Sub translateSelectedText()
        ' The new tab is inserted just after the current one; the fragment asks for automatic
        ' source language and English output.
        TabContainer.AddTab("https://translate.google.com/?source=gtx_c#auto/en/" & selectionText, True, TabContainer.getSelectedIndex + 1)

    End Sub

    Sub sourceCode()
        ' The view-source: prefix makes the browser show the current page's markup in a tab next
        ' to the current one.
        TabContainer.AddTab("view-source:" & DirectCast(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address, True, TabContainer.getSelectedIndex + 1)

    End Sub

    Sub openPolarSync()
        Try
            ' If the executable is missing, Process.Start throws, the close dialog's handler below
            ' is skipped, and the user gets the error notification.
            Process.Start(Application.StartupPath & "\" & "polarsync.exe")
            CloseWind.Button2_Click(CloseWind.Button2, New EventArgs)
        Catch ex As Exception
            notifyUser("Unable to find PolarSync in directory. Please try again or reinstall Polarity.", ToolTipIcon.Error)
        End Try
    End Sub

    Sub openPolarPass()
        If PasswordInput.ShowWin("PolarPass Authentication", My.Resources.pass) = DialogResult.OK Then
            Dim pass As String = PasswordInput.TextBox1.Text
            Dim usingSystem As Boolean = PasswordInput.UseSystem
            ' Both values are read before the dialog is disposed.
            PasswordInput.Dispose()
            ' Rejects an empty entry or a single space; other whitespace-only entries pass this
            ' test but fail the IsNullOrWhiteSpace check below.
            If Len(pass) = 0 Or pass = " " Then
                MessageBox.showMessage("PolarPass", "Invalid password. Please the correct password.", MessageBox.MessageBoxState.Fatal, "Ok", False, False, Me)
                Exit Sub
            End If
            ' The local account check is used only off Windows 10, and only when no stored
            ' password file exists or the user chose the system password; every other case
            ' compares against the stored file.
            If Not My.Computer.Info.OSFullName.Contains("Windows 10") And (Not My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER & "\mpf.ppef") Or usingSystem = True) Then
                If Not String.IsNullOrWhiteSpace(pass) Then
                    Using context As New PrincipalContext(ContextType.Machine)
                        ' Validates the current Windows user name with the entered password
                        ' against the local machine's accounts.
                        If context.ValidateCredentials(System.Environment.UserName, pass) Then
                            PolarPass.Show()
                        Else
                            MessageBox.showMessage("PolarPass", "Invalid password. Please the correct password.", MessageBox.MessageBoxState.Fatal, "Ok", False, False, Me)
                            Exit Sub
                        End If
                    End Using
                End If
            Else
                ' Without a stored file this branch prompts again by calling itself and abandons
                ' the current attempt.
                If Not My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER & "\mpf.ppef") Then
                    openPolarPass()
                    Exit Sub
                End If
                If deserializePass(pass) Then

                    PolarPass.Show()
                Else
                    MessageBox.showMessage("PolarPass", "Invalid password. Please enter the correct password.", MessageBox.MessageBoxState.Fatal, "Ok", False, False, Me)
                End If
            End If

        End If
    End Sub


    ''' <summary>
    ''' Returns True only when the entered text equals the decrypted file contents; String.Equals is
    ''' case-sensitive regardless of Option Compare Text, and an empty file returns False.
    ''' </summary>
    Private Shared Function deserializePass(p As String) As Boolean
        Dim ReadPath As String = GLOBAL_CONF_FOLDER & "\mpf.ppef"
        Dim readData As Byte() = File.ReadAllBytes(ReadPath)
        Using ms As New MemoryStream(readData)
            If File.ReadAllText(ReadPath).Length > 0 Then
                If p.Equals(Functions.Decrypt(File.ReadAllText(ReadPath))) Then
                    Return True
                Else
                    Return False
                End If
            End If

        End Using
        Return False
    End Function


    ''' <summary>
    ''' Focus and colour resets are skipped while ASF is showing; private mode forces a fixed grey
    ''' for both colours.
    ''' </summary>
    Sub Form1_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        'Window is activated, previously inactive
        If initDone And ASF.IsShowing = False Then
            TabInstanceContainer.Focus()
        End If
        If ASF.IsShowing = False Then
            If UserSettings.privateMode = False Then
                memoryColour1 = UserSettings.bgHex1
                memoryColour2 = UserSettings.bgHex2
            Else
                memoryColour1 = "#505050"
                memoryColour2 = "#505050"
            End If
            TabContainer.NewTabButton.ToggleButton(True)
            Me.Refresh()
            ' Simulating a mouse leave redraws the new-tab button in its resting state after the
            ' toggle.
            TabContainer.NewTabButton.NewTabButton_MouseLeave(Me, New EventArgs)
            skipFormRestoreOnce = True
        End If
    End Sub

    ''' <summary>
    ''' Panels occupy slots 0 to 2 by arrival order. Example: the first three calls raise
    ''' amountOfMessages to 1, 2, 3 and use slots 0, 1, 2; the fourth closes slot 0, moves the
    ''' others up, and places the new panel in slot 2.
    ''' </summary>
    Sub notifyUser(ByVal message As String, icon As ToolTipIcon, Optional ByVal ExtraButtonText As String = Nothing, Optional ByVal ExtraButtonFunc As [Delegate] = Nothing, Optional subParam As String = Nothing, Optional subParamInt As Integer = -1)
        If Me.InvokeRequired Then
            ' Invoke is synchronous, so a background caller waits until the panel is created on
            ' the UI thread.
            Me.Invoke(Sub() notifyUser(message, icon, ExtraButtonText, ExtraButtonFunc, subParam, subParamInt))
        Else
            amountOfMessages += 1

            If amountOfMessages = 4 Then
                messagePanels(0).closeThisPanel()
                messagePanels(1).moveThisPanelToFirst()
                messagePanels(2).moveThisPanelToSecond()
                Dim notificationPanel = New MessagePanel(message, icon, 2, ExtraButtonText, ExtraButtonFunc, subParam, subParamInt, Me)
                Me.Controls.Add(notificationPanel)
                notificationPanel.BringToFront()
                messagePanels(2) = notificationPanel
                DevConsole.AddMessageToConsole("gui notification made (_NotifyUser() called), message = " & message & ", icon = ToolTipIcon." & icon.ToString, Color.Aqua)
            Else
                Dim notificationPanel = New MessagePanel(message, icon, amountOfMessages - 1, ExtraButtonText, ExtraButtonFunc, subParam, subParamInt, Me)
                Me.Controls.Add(notificationPanel)
                notificationPanel.BringToFront()
                messagePanels(amountOfMessages - 1) = notificationPanel
                DevConsole.AddMessageToConsole("gui notification made (_NotifyUser() called), message = " & message & ", icon = ToolTipIcon." & icon.ToString, Color.Aqua)

            End If

            If UserSettings.useManager Then
                Dim sender = New TrayApp.PipeSender
                ' A send failure means no manager is listening; the in-window panel has already
                ' been shown.
                Try
                    sender.Send(message, "Polarity", 500)
                Catch ex As Exception 'no manager is running, just notify user here
                End Try
            End If
        End If
    End Sub

    Sub updateTabManager()
        ' On Error Resume Next ignores any failure here; BeginInvoke queues the refresh without
        ' waiting.
        On Error Resume Next
        If ControlCenter.Visible Then
            Me.BeginInvoke(New Action(AddressOf ControlCenter.RefreshTabs))
        End If
    End Sub

    ''' <summary>
    ''' Late-bound flag compared with False in the askMe branch to decide whether to show the close
    ''' dialog.
    ''' </summary>
    Public Shared canclose As Object
    Public Shared skipFormRestoreOnce As Boolean
    ''' <summary>
    ''' Once the user accepts closing with running downloads, later closes skip the warning.
    ''' </summary>
    Public Shared downloadChoice As Boolean
    Private Sub Form1_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not downloadChoice Then
            If DownloadsPanel1.downloadCount > 0 Then
                ' Stops at the first running download; downloadsRunning ends False only when none
                ' is running.
                For Each childElement As downloadInstance In DownloadsPanel1.dlContainer.Controls
                    If childElement.isRunning Then
                        downloadsRunning = True
                        Exit For
                    Else
                        downloadsRunning = False
                    End If
                Next
                If downloadsRunning Then
                    Dim ErrMessage = MessageBox.showMessage("Download Warning", "There are still downloads in progress. Are you sure you want to close Polarity?", MessageBox.MessageBoxState.Warning, "Ok", True, False, Me)
                    If ErrMessage = DialogResult.Cancel Then
                        e.Cancel = True
                        Exit Sub
                    Else
                        downloadChoice = True
                    End If
                End If
            End If
        End If

        My.Settings.maximized = (Me.WindowState = FormWindowState.Maximized)
        ' Size is saved only in the Normal state so a maximized or minimized size never overwrites
        ' the restored size.
        If Me.WindowState = FormWindowState.Normal Then
            UserSettings.browserWidth = Me.Width
            UserSettings.browserHeight = Me.Height

        End If
        My.Settings.Save()
        UserSettings.savedDLNum = DownloadsPanel1.downloadCount
        UserSettings.Save()
        If UserSettings.closeMode = "askMe" Then
            ' Closing is cancelled and the close dialog runs modally; the form is shown again
            ' afterwards.
            If canclose = False Then
                e.Cancel = True
                CloseWind.ShowDialog()
                Me.Show()
            End If
        ElseIf UserSettings.closeMode = "alwaysSave" Or e.CloseReason = System.Windows.Forms.CloseReason.TaskManagerClosing Or e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown And originalSafeMode = False Then
            ' isRestored is set only when the system, not the alwaysSave setting, forced the save.
            If (e.CloseReason = System.Windows.Forms.CloseReason.TaskManagerClosing Or e.CloseReason = System.Windows.Forms.CloseReason.WindowsShutDown) And UserSettings.closeMode <> "alwaysSave" Then
                My.Settings.isRestored = True
            Else
                My.Settings.isRestored = False
            End If
            ' Each entry is followed by "|" and has "|" removed from its address, so two tabs a
            ' and pinned b give "|a|pinned:b|".
            Dim savedString = "|"
            Me.Hide()

            ' Popup windows listed under each taskbar item are closed before tabs are saved.
            For Each taskItem As TaskBarItem In _0_MainMenu1.TaskBar.Controls
                If taskItem.openWindowCollection.Count > 0 Then
                    For Each selWin In taskItem.openWindowCollection
                        selWin.Close()
                    Next
                End If
            Next
            For Each t As Tab In TabContainer.TabCollection
                If t.TpName = "BrowserApplication" Then
                    If DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Address.StartsWith("view-source:") Then
                        savedString &= DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Address.Replace("|", "") & "|"
                        DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Dispose()

                    ElseIf t.IsPinned Then
                        savedString &= "pinned:" & DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Address.Replace("|", "") & "|"
                        DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Dispose()
                    Else
                        savedString &= DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Address.Replace("|", "") & "|"
                        DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Dispose()
                    End If

                ElseIf t.TpName = "Trident" Then

                    savedString &= "trident:" & DirectCast(t.AssociatedInstance, Trident).ExBrowser1.Url.OriginalString.Replace("|", "") & "|"
                    DirectCast(t.AssociatedInstance, Trident).ExBrowser1.Dispose()
                Else
                    ' Non-browser tabs are saved as internal pages by lowercased type name.
                    savedString &= "polarity://" & t.TpName.ToLower & "|"
                End If
            Next

            ' Output mode overwrites any earlier savedTabs.ini.
            FileOpen(2, GLOBAL_CONF_FOLDER & "\savedTabs.ini", OpenMode.Output)

            Print(2, savedString)
            ' Close the streams.

            FileClose(2)
            UserSettings.savedTabPos = TabContainer.getSelectedIndex
            UserSettings.Save()


        Else
            ' Only pinned tabs are saved here; each is cast to BrowserApplication, so a pinned tab
            ' of another type would throw.
            Dim savedString = "|"
            For Each t As Tab In TabContainer.TabCollection
                If t.IsPinned Then
                    savedString &= "pinned:" & DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Address.Replace("|", "") & "|"
                    DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook().Dispose()

                End If
            Next
            Me.Hide()

            FileOpen(3, GLOBAL_CONF_FOLDER & "\savedTabs.ini", OpenMode.Output)

            Print(3, savedString)
            ' Close the streams.

            FileClose(3)


        End If


    End Sub

    ''' <summary>
    ''' Three notification slots indexed 0 to 2 by notifyUser.
    ''' </summary>
    Public Shared messagePanels As MessagePanel()
    ''' <summary>
    ''' While its IsShowing is True, window activation skips the focus and colour refresh.
    ''' </summary>
    Public Shared ASF As AeroSnapForm
End Class
