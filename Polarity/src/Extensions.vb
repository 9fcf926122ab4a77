''' <summary>
''' Apps and extensions: the task bar apps (the .lnk shortcuts in OnApps) and the user scripts
''' (My.Settings.Scripts); each can be removed.
''' </summary>
Public Class Extensions
    ''' <summary>
    ''' Both lists are emptied first, so loading again never doubles the entries. A missing or
    ''' unreadable OnApps folder is swallowed, which leaves the app list empty while the scripts
    ''' still load.
    ''' </summary>
    Private Sub Extensions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Try
            For Each f In IO.Directory.GetFiles(GLOBAL_CONF_FOLDER & "\OnApps", "*.lnk")
                ListBox1.Items.Add(IO.Path.GetFileNameWithoutExtension(f))
            Next
        Catch ex As Exception
        End Try
        If My.Settings.Scripts IsNot Nothing Then
            For Each s As String In My.Settings.Scripts
                ListBox2.Items.Add(s)
            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        ' The list holds names without the extension, so the path is rebuilt by adding ".lnk". The
        ' file is deleted first, so if the delete throws, the list keeps the item.
        IO.File.Delete(GLOBAL_CONF_FOLDER & "\OnApps\" & ListBox1.SelectedItem & ".lnk")
        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        MainApplication.refreshIcons()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox2.SelectedIndex < 0 Then Exit Sub
        ' The list was filled from Scripts in the same order, so the two indexes match. The
        ' setting is removed while SelectedIndex still points at the item.
        My.Settings.Scripts.RemoveAt(ListBox2.SelectedIndex)
        My.Settings.Save()
        ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
        MainApplication.runExistingScripts()
    End Sub
End Class
