''' <summary>The About window: product name, version and the config folder.</summary>
Public Class About
    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & Application.ProductVersion & vbCrLf & "Settings folder: " & GLOBAL_CONF_FOLDER
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
