''' <summary>
''' Adds a page to the reading list: a folder under Offline in the config folder with an
''' info.ini (articleTitle=, articleURL=), which MenuPanel.updateReadingList lists.
''' </summary>
Public Class ReadingListSave
    Private ReadOnly url As String

    Public Sub New(url As String)
        InitializeComponent()
        Me.url = url
        Label1.Text = url
        Try
            TextBox1.Text = MainApplication.TabContainer.getSelectedTab.Text
        Catch ex As Exception
            TextBox1.Text = url
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folder As String = IO.Path.Combine(Constants.GLOBAL_CONF_FOLDER, "Offline", Date.Now.ToString("yyyyMMddHHmmssfff"))
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllLines(IO.Path.Combine(folder, "info.ini"), New String() {"articleTitle=" & TextBox1.Text.Replace("|", ""), "articleURL=" & url.Replace("|", "")})
        MainApplication._0_MainMenu1.updateReadingList()
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
