''' <summary>Shown while MainApplication reads the selected text aloud; closed when speech ends.</summary>
Public Class VoiceControl
    Private Sub VoiceControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = MainApplication.selectionText
        Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Width - 12, Screen.PrimaryScreen.WorkingArea.Bottom - Height - 12)
    End Sub
End Class
