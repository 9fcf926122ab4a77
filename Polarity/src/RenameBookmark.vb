''' <summary>
''' Renames a bookmark: the title at the bookmark's place in favorites.ini (titles) is replaced,
''' favURLs.ini (addresses) gives the place. folder is the bookmark folder, or the config folder.
''' Removing a bookmark hides this window.
''' </summary>
Public Class RenameBookmark
    Private siteURL As String
    Private favLoc As String

    Public Overloads Sub Show(url As String, title As String, Optional folder As String = "")
        siteURL = url
        favLoc = If(Len(folder) > 0, folder, GLOBAL_CONF_FOLDER)
        TextBox1.Text = title
        MyBase.Show()
        Activate()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim newName As String = TextBox1.Text.Replace("|", "").Trim
        If newName = "" Then Exit Sub
        Try
            Dim urls As String() = IO.File.ReadAllLines(favLoc & "\favURLs.ini")(0).Trim.Split("|")
            Dim names As String() = IO.File.ReadAllLines(favLoc & "\favorites.ini")(0).Trim.Split("|")
            Dim i As Integer = Array.IndexOf(urls, siteURL)
            If i < 0 Or i >= names.Length Then Exit Sub
            names(i) = newName
            IO.File.WriteAllText(favLoc & "\favorites.ini", String.Join("|", names) & vbCrLf)
            Dim brw As BrowserApplication = MainApplication.TabContainer.getSelectedTab.AssociatedInstance
            brw.reconstructData(If(favLoc = GLOBAL_CONF_FOLDER, "", favLoc))
            brw.refreshFavoritesBar()
        Catch ex As Exception
            MainApplication.notifyUser("Unable to rename the bookmark.", ToolTipIcon.Error)
        End Try
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
