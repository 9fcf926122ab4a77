''' <summary>
''' The console window: each line typed in TextBox2 is run as a script on the selected page;
''' TextBox1 keeps the lines run.
''' </summary>
Public Class CLI
    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode <> Keys.Enter OrElse TextBox2.Text.Trim = "" Then Exit Sub
        e.SuppressKeyPress = True
        Dim line As String = TextBox2.Text
        TextBox2.Clear()
        Try
            DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.ExecuteScriptAsync(line)
            TextBox1.AppendText("> " & line & vbCrLf)
        Catch ex As Exception
            TextBox1.AppendText("> " & line & vbCrLf & "The selected tab does not run scripts." & vbCrLf)
        End Try
    End Sub
End Class
