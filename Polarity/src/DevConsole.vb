''' <summary>
''' The developer console: shown at start in debug mode, it lists the messages the program
''' writes through AddMessageToConsole. Closing only hides it, so no message is lost.
''' </summary>
Public Class DevConsole
    Public Sub AddMessageToConsole(message As String, c As Color)
        If InvokeRequired Then
            BeginInvoke(Sub() AddMessageToConsole(message, c))
            Exit Sub
        End If
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        RichTextBox1.SelectionColor = c
        RichTextBox1.AppendText("[" & Date.Now.ToString("HH:mm:ss") & "] " & message & vbLf)
    End Sub

    Private Sub DevConsole_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
