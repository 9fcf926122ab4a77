''' <summary>
''' A tab on the system's web browser control (polarity://trident). The address bar TextBox1 and
''' ExBrowser1 keep the address opened, so the session saves it even where the control loads
''' nothing.
''' </summary>
Public Class Trident
    ''' <summary>The browser control, keeping the address it was asked to open.</summary>
    Public Class ExWebBrowser
        Inherits WebBrowser

        Private address As Uri

        Public Shadows Property Url As Uri
            Get
                Return If(MyBase.Url, address)
            End Get
            Set(value As Uri)
                Navigate(value.OriginalString)
            End Set
        End Property

        Public Shadows Sub Navigate(urlString As String)
            If Not urlString.Contains(":") Then urlString = "http://" & urlString
            Uri.TryCreate(urlString, UriKind.Absolute, address)
            Try
                MyBase.Navigate(urlString)
            Catch ex As Exception
            End Try
            RaiseEvent AddressChanged(Me, EventArgs.Empty)
        End Sub

        Public Event AddressChanged As EventHandler
    End Class

    Private Sub ExBrowser1_AddressChanged(sender As Object, e As EventArgs) Handles ExBrowser1.AddressChanged, ExBrowser1.Navigated
        If ExBrowser1.Url IsNot Nothing Then TextBox1.Text = ExBrowser1.Url.OriginalString
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter AndAlso TextBox1.Text.Trim <> "" Then
            e.SuppressKeyPress = True
            ExBrowser1.Navigate(TextBox1.Text.Trim)
        End If
    End Sub

    Private Sub Trident_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ExBrowser1.Url Is Nothing Then ExBrowser1.Navigate(UserSettings.homePage)
    End Sub
End Class
