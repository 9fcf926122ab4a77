''' <summary>
''' The find bar (MainApplication.Panel7): TextBox1 holds the text; Enter finds the next match,
''' Shift+Enter the previous one, through the page's browser host. Closing it clears the matches.
''' </summary>
Public Class Find
    ''' <summary>
    ''' Looked up again on each call, so finding follows whichever tab is selected; a tab that is
    ''' not a BrowserApplication makes the cast throw, which the callers catch.
    ''' </summary>
    Private Function host() As Object
        Return DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost
    End Function

    ''' <summary>
    ''' Empty text stops finding and clears the highlights; otherwise CheckBox1 sets case matching,
    ''' and findNext False starts a new search.
    ''' </summary>
    Private Sub findText(forward As Boolean, findNext As Boolean)
        Try
            If TextBox1.Text = "" Then
                host.StopFinding(True)
            Else
                host.Find(0, TextBox1.Text, forward, CheckBox1.Checked, findNext)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        findText(True, False)
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            ' Shift+Enter searches backwards.
            findText(Not e.Shift, True)
        ElseIf e.KeyCode = Keys.Escape Then
            Button3_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1 searches backwards, Button2 forwards.
        findText(False, True)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        findText(True, True)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Stopping can throw when no browser tab is selected, and closing the bar still goes
            ' ahead.
            host.StopFinding(True)
        Catch ex As Exception
        End Try
        MainApplication.showFind()
    End Sub
End Class
