''' <summary>The first-run dialog, shown modally by MainApplication when no settings were loaded.</summary>
Public Class Welcome
    Public Sub New(owner As MainApplication)
        InitializeComponent()
        Icon = owner.Icon
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
