Imports CefSharp.WinForms

''' <summary>
''' Opens a page and takes its picture once it has loaded: the picture goes to the owner's
''' thePic, gotPic is raised and the window closes.
''' </summary>
Public Class TopSitesSave
    Public Event gotPic()
    Private ReadOnly owner As TopSites
    Private ReadOnly page As ChromiumWebBrowser
    Private ticks As Integer

    Public Sub New(owner As TopSites, url As String)
        InitializeComponent()
        Me.owner = owner
        Label1.Text = "Taking a picture of " & url & "..."
        page = New ChromiumWebBrowser(url) With {.Dock = DockStyle.Fill}
        Panel1.Controls.Add(page)
        Timer1.Start()
    End Sub

    ''' <summary>The picture is taken when the page has stopped loading, or after 15 seconds.</summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ticks += 1
        If (page.IsLoading AndAlso ticks < 30) OrElse ticks < 2 Then Exit Sub
        Timer1.Stop()
        Dim pic As New Bitmap(Math.Max(1, Panel1.Width), Math.Max(1, Panel1.Height))
        Try
            Using g As Graphics = Graphics.FromImage(pic)
                g.CopyFromScreen(Panel1.PointToScreen(Point.Empty), Point.Empty, pic.Size)
            End Using
        Catch ex As Exception
            Panel1.DrawToBitmap(pic, New Rectangle(Point.Empty, pic.Size))
        End Try
        owner.thePic = pic
        RaiseEvent gotPic()
        Close()
    End Sub
End Class
