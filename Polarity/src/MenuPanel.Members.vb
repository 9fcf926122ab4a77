Option Compare Text

Partial Public Class MenuPanel
    Inherits System.Windows.Forms.UserControl

    ' Controls that MenuPanel.Designer.vb creates and the other parts use.
    Friend components As System.ComponentModel.IContainer
    Friend WithEvents TaskBar As FlowLayoutPanel
    Friend WithEvents contextSave, contextDeveloper As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1, ToolStripMenuItem2, ToolStripMenuItem3, ToolStripMenuItem4, ToolStripMenuItem5, ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9, Button10, Button12, Button13, Button14, Button15, Button16, Button17, Button18, Button19, Button20, Button21, Button22, Button24, Button26, Button27, btnForget As ExButton
    Friend WithEvents Label1, Label2, Label3, Label4, Label5, Label6 As Label
    Friend WithEvents pnlMenu, Panel1, Panel2, Panel3, Panel5, Panel6 As Panel
    Friend WithEvents PictureBox1, PictureBox2 As PictureBox

    ''' <summary>The main window that shows this menu (set by MainApplication on load).</summary>
    Public WindowParent As MainApplication

    ' The menu's own visibleChanged(visible) runs whenever the panel is shown or hidden.
    Private Sub MenuPanel_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        visibleChanged(Visible)
    End Sub

    ''' <summary>Shows the zoom indicator (PictureBox7) of the selected page while its zoom is not the default.</summary>
    Private Sub updateSpecialButton()
        Try
            If MainApplication.TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                Dim tab As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
                tab.PictureBox7.Visible = True
                ToolTip1.SetToolTip(tab.PictureBox7, "Zoom: " & Button20.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Pops the YouTube video of the selected watch page out into its own floating window.</summary>
    Private Sub openYoutubePopUp()
        Try
            Dim address As String = DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address
            Dim videoId As String = address.Substring(address.IndexOf("watch?v=") + 8).Split("&"c, "#"c)(0)
            MainApplication.toggleMenu(False)
            Dim pop As New Popup("https://www.youtube.com/embed/" & videoId & "?autoplay=1", True, MainApplication, FormWindowState.Normal, True, "YouTube")
        Catch ex As Exception
            MainApplication.notifyUser("Unable to pop out this video.", ToolTipIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Forget All Browsing Data: closes the window (tabs and windows), then deletes history, the
    ''' recent downloads list, the saved tabs and the cache (cookies live there). UserSettings stay.
    ''' </summary>
    Private Sub forgetAll()
        MainApplication.Close()
        PLHistory.DeleteHistory()
        For Each f As String In {"dls_name", "dls_url", "dls_size", "dls_path", "dls_started", "savedTabs"}
            Try
                If IO.File.Exists(Constants.GLOBAL_CONF_FOLDER & "\" & f & ".ini") Then IO.File.Delete(Constants.GLOBAL_CONF_FOLDER & "\" & f & ".ini")
            Catch ex As Exception
            End Try
        Next
        UserSettings.savedDLNum = 0
        UserSettings.Save()
        Try
            Dim dataDir As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "")
            If IO.Directory.Exists(dataDir & "\Cache\") Then IO.Directory.Delete(dataDir & "\Cache\", True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Translate: opens the selected page through the translator chosen in Settings (UserSettings.translator).</summary>
    Public Sub translatePage()
        Try
            Dim address As String = Uri.EscapeDataString(DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address)
            MainApplication.toggleMenu(False)
            MainApplication.TabContainer.AddTab(If(UserSettings.translator = "Bing", "https://www.microsofttranslator.com/bv.aspx?a=", "https://translate.google.com/translate?u=") & address, True, MainApplication.TabContainer.TabCount)
        Catch ex As Exception
            MainApplication.notifyUser("Only web pages can be translated.", ToolTipIcon.Error)
        End Try
    End Sub

End Class
