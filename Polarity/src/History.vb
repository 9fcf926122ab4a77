''' <summary>
''' The polarity://history page (TabBar opens it by its class name): the pages and searches of
''' PLHistory, newest first, the most recent ones also as tiles (MostRecentItem); an entry opens in
''' a new tab beside this one, and the history can be cleared.
''' </summary>
Public Class History

    Public Sub loadHistory()
        ListView1.Items.Clear()
        FlowLayoutPanel1.Controls.Clear()
        Dim items As New List(Of PolarityAppletItem)(PLHistory.HistoryCollection.Values)
        items.Reverse()
        For Each item In items
            ListView1.Items.Add(New ListViewItem(New String() {item.Name, item.URL, item.Time}) With {.Tag = item.URL})
            If FlowLayoutPanel1.Controls.Count < 8 Then
                Dim tile As New MostRecentItem With {.Name = item.Name, .Tag = item.URL, .Size = New Size(40, 40), .Margin = New Padding(0, 0, 8, 0)}
                ToolTip1.SetToolTip(tile, item.Name)
                AddHandler tile.Click, Sub(s, e) openEntry(CStr(CType(s, Control).Tag))
                FlowLayoutPanel1.Controls.Add(tile)
            End If
        Next
    End Sub

    Public Sub openEntry(url As String)
        Dim main As MainApplication = If(TryCast(FindForm(), MainApplication), My.Forms.MainApplication)
        main.TabContainer.AddTab(BrowserApplication.toAddress(url), True, main.TabContainer.getSelectedIndex + 1)
    End Sub

    Private Sub History_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then loadHistory()
    End Sub

    Private Sub ListView1_ItemActivate(sender As Object, e As EventArgs) Handles ListView1.ItemActivate
        If ListView1.SelectedItems.Count > 0 Then openEntry(CStr(ListView1.SelectedItems(0).Tag))
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        PLHistory.DeleteHistory()
        loadHistory()
    End Sub
End Class
