''' <summary>
''' The site information popup for the selected page: its host and whether the connection is
''' encrypted. MainApplication closes it when the window moves or loses focus.
''' </summary>
Public Class SecurityInfo
    ''' <summary>
    ''' Any failure reading the selected tab's address leaves it empty, and an empty address takes
    ''' the last branch below.
    ''' </summary>
    Private Sub SecurityInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim address As String = ""
        Try
            address = DirectCast(MainApplication.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address
        Catch ex As Exception
        End Try
        Dim u As Uri = Nothing
        Label1.Text = If(Uri.TryCreate(address, UriKind.Absolute, u) AndAlso u.Host <> "", u.Host, address)
        If address.StartsWith("https://") Then
            Label2.Text = "Your connection to this site is encrypted."
            Label2.ForeColor = Color.ForestGreen
        ElseIf address.StartsWith("file:") Or address.StartsWith("polarity://") Then
            Label2.Text = "This page is stored on your computer."
            Label2.ForeColor = Color.DimGray
        Else
            Label2.Text = "Your connection to this site is not encrypted. Do not enter passwords or payment details on it."
            Label2.ForeColor = Color.Firebrick
        End If
        ' A form that has not been placed yet opens at the mouse pointer.
        If Location = Point.Empty Then Location = Cursor.Position
        ' FormClosed clears this flag again, and losing focus closes the form, so the flag follows
        ' the popup's lifetime.
        MainApplication.isSecInfoShown = True
    End Sub

    Private Sub SecurityInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MainApplication.isSecInfoShown = False
    End Sub

    Private Sub SecurityInfo_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Close()
    End Sub
End Class
