''' <summary>
''' One notification in MainForm's list: icon, title and details; notifName holds its type
''' ("Polarity", "WeatherNotf") and notIndex its place in the list, which the close mark hands to
''' MainForm.closeNotif.
''' </summary>
Public Class NotificationInstance
    Public notifName As String
    Public notIndex As Integer

    Public Sub New(ByVal title As String, ByVal icon As Image, ByVal details As String, ByVal type As String)
        InitializeComponent()
        PictureBox1.Image = icon
        Label1.Text = title
        Label2.Text = details
        notifName = type
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblClose.Click
        CType(FindForm(), MainForm).closeNotif(notIndex)
    End Sub
End Class
