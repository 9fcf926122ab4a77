''' <summary>Asks for a password (PolarPass's master password, or the system password with UseSystem).</summary>
Public Class PasswordInput
    Public UseSystem As Boolean

    Public Function ShowWin(title As String, img As Image) As DialogResult
        Text = title
        Label1.Text = title
        PictureBox1.Image = img
        TextBox1.Clear()
        Dim result As DialogResult = ShowDialog()
        UseSystem = CheckBox1.Checked
        Return result
    End Function
End Class
