Partial Public Class MostRecentItem
    Inherits ExButton
    Public args As Object

    Private Async Sub Loadvalues() Handles MyBase.Load
        Dim c As Color = getDominantColor(Me.args)
        'Refresh all of the theme's colors in the menu.
        refreshColors(Me, c)
        Dim b As String

        ' An empty or missing name makes Substring fail, so the button shows "-" instead.
        Try
            b = name.Substring(0, 1).ToUpper
        Catch

            b = "-"
        End Try
        ' Theme colors darker than 0.8 brightness get white text, and lighter ones get gray.
        If c.GetBrightness < 0.8 Then
            Me.ForeColor = Color.White
        Else
            Me.ForeColor = Color.DimGray
        End If
        'Refresh the button text.
        Me.Text = b

    End Sub
End Class
