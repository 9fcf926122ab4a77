''' <summary>
''' The tray icon that pops the notification window up again: the window hides itself when it
''' loses focus or its close picture is clicked.
''' </summary>
Partial Class MainForm
    Private WithEvents TrayIcon As New NotifyIcon With {.Icon = My.Resources.notf, .Text = "Polarity", .Visible = True}

    Private Sub TrayIcon_Click(sender As Object, e As EventArgs) Handles TrayIcon.Click
        Show()
        Activate()
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        TrayIcon.Dispose()
    End Sub
End Class
