' Tab-closing helpers read an index from the given control's tag, store it in tabCheckpoint, and
' remove every tab before or after that index. CallTaskBar rebuilds TaskBar from the shortcut
' files in the OnApps config folder unless originalSafeMode is set, and always appends a store
' item last.
Imports System.IO
Imports ToggleSwitch
Imports CefSharp
Imports CefSharp.WinForms
Imports CefSharp.OffScreen
Imports Polarity.RenveRel.Samples.ShellLink.VB
Imports Polarity.RenveRel.Samples.Win32.VB
Imports Microsoft.Win32
Imports System.Security.Permissions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    Async Sub clearTabs(contain As Object)
        tabCheckpoint = CInt(contain.tag.Index)

        ' Removing from the highest index down keeps the lower indices stable while the loop runs;
        ' with index 3, tabs 2, 1 and 0 go and the kept tab becomes index 0.
        For i = tabCheckpoint - 1 To 0 Step -1
            TabContainer.RemoveTab(i)
        Next
    End Sub

    Private Async Sub clearTabsForward(contain As Object)
        tabCheckpoint = CInt(contain.tag.Index)
        tabCheckpoint_Count = TabContainer.TabCount
        ' The tab count is read once before removal; with 6 tabs and index 2, tabs 5, 4 and 3 are
        ' removed.
        For i = tabCheckpoint_Count - 1 To tabCheckpoint + 1 Step -1
            TabContainer.RemoveTab(i)
        Next
    End Sub

#Region "Call TaskBar"
    Private m_Shortcut As ShellShortcut
    Private Async Sub CallTaskBar()
        Application.DoEvents()
        TaskBar.Controls.Clear()
        If originalSafeMode = False Then
            Try
                Dim shortcutPath As String() = Directory.GetFiles(globalConfigFolder & "\OnApps")
                Try
                    For Each shortcutFile As String In shortcutPath
                        ' A failing ShellShortcut constructor jumps to the outer catch, which ends
                        ' the loop and skips the remaining files; a failing TaskBarItem skips only
                        ' that file.
                        m_Shortcut = New ShellShortcut(shortcutFile)

                        Try
                            Dim AppItem As New Polarity.TaskBarItem(m_Shortcut, shortcutFile)

                            TaskBar.Controls.Add(AppItem)
                        Catch ex As Exception
                        End Try
                    Next
                Catch ex As Exception
                    MessageBox.showMessage("Polarity", "Please remove any files not ending with '.lnk'. From Polarity_Config/OnApps.", MessageBox.MessageBoxState.Fatal, "OK", False, False, Me)
                End Try
            Catch ex As Exception
                notifyUser("Error. Unable to retrieve apps from directory.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            End Try
        End If

        Dim CreateItem As New Polarity.TaskBarItem("http://apps-catalog.example/apps.html", My.Resources.addthis.ToBitmap, "", "Add more apps through the Polarity Store.", "", 1)
        TaskBar.Controls.Add(CreateItem)
    End Sub
#End Region

End Class
