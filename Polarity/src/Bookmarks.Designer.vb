' The polarity://bookmarks page (TabBar opens it by its class name): the bookmark titles from
' favorites.ini, and for the chosen one the actions of a bookmark's own menu.
Partial Public Class Bookmarks
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents ExButton3 As ExButton
    Friend WithEvents ExButton4 As ExButton

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ListBox1 = New ListBox()
        Me.ExButton1 = New ExButton()
        Me.ExButton2 = New ExButton()
        Me.ExButton3 = New ExButton()
        Me.ExButton4 = New ExButton()
        Me.bookmarkCollection = New List(Of String)
        Me.SuspendLayout()
        Me.ListBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ListBox1.BorderStyle = BorderStyle.None
        Me.ListBox1.Font = New Font("Segoe UI", 10.0!)
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Location = New Point(20, 20)
        Me.ListBox1.Size = New Size(440, 360)
        Me.ListBox1.Name = "ListBox1"
        Dim y As Integer = 20
        For Each b As ExButton In {Me.ExButton1, Me.ExButton2, Me.ExButton3, Me.ExButton4}
            b.Anchor = AnchorStyles.Top Or AnchorStyles.Right
            b.Location = New Point(476, y)
            b.Size = New Size(144, 30)
            y += 38
        Next
        Me.ExButton1.Text = "Open in new tab"
        Me.ExButton2.Text = "Open in new window"
        Me.ExButton3.Text = "Copy link"
        Me.ExButton4.Text = "Set as homepage"
        Me.Controls.AddRange(New Control() {Me.ListBox1, Me.ExButton1, Me.ExButton2, Me.ExButton3, Me.ExButton4})
        Me.BackColor = Color.White
        Me.Name = "Bookmarks"
        Me.Size = New Size(640, 400)
        Me.ResumeLayout(False)
    End Sub

    Private Sub Bookmarks_Load(sender As Object, e As EventArgs) Handles Me.Load
        Bookmarks_ReadBookmarkTitles()
    End Sub

    ' Titles skip the empty entries; the addresses of favURLs.ini are taken the same way.
    Private Function selectedURL() As String
        Return Array.FindAll(favURLsArray, Function(u) u <> "" And u <> " ")(ListBox1.SelectedIndex)
    End Function

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        MainApplication.TabContainer.AddTab(selectedURL(), True, MainApplication.TabContainer.getSelectedIndex + 1)
    End Sub

    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        Dim newWindow As New Popup(selectedURL(), False, MainApplication, FormWindowState.Maximized, False, "")
    End Sub

    Private Sub ExButton3_Click(sender As Object, e As EventArgs) Handles ExButton3.Click
        Clipboard.SetText(selectedURL())
    End Sub

    Private Sub ExButton4_Click(sender As Object, e As EventArgs) Handles ExButton4.Click
        UserSettings.homePage = selectedURL()
        UserSettings.Save()
        MainApplication.notifyUser("New homepage set.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
    End Sub
End Class
