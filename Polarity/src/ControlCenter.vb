''' <summary>
''' The tab manager: lists the open tabs of the main window; a double click selects one, Close
''' closes the selected tabs. MainApplication.updateTabManager calls RefreshTabs while it shows.
''' </summary>
Public Class ControlCenter
    ''' <summary>
    ''' Rows follow TabCollection order, so a row's index is the tab index that SelectTab and
    ''' RemoveTab take; only BrowserApplication tabs show an address.
    ''' </summary>
    Public Sub RefreshTabs()
        ' BeginUpdate and EndUpdate hold the redraw until every row is in.
        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        For Each t As Tab In MainApplication.TabContainer.TabCollection
            Dim address As String = ""
            If t.TpName = "BrowserApplication" Then address = DirectCast(t.AssociatedInstance, BrowserApplication).getGWBHook.Address
            ListView1.Items.Add(New ListViewItem(New String() {t.Text, address}) With {.Selected = t.Selected})
        Next
        ListView1.EndUpdate()
    End Sub

    Private Sub ControlCenter_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then RefreshTabs()
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedIndices.Count > 0 Then MainApplication.TabContainer.SelectTab(ListView1.SelectedIndices(0))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Tabs are removed from the last selected to the first, so earlier removals do not shift
        ' the indices still to come: with rows 1 and 3 selected, 3 goes first.
        For i = ListView1.SelectedIndices.Count - 1 To 0 Step -1
            MainApplication.TabContainer.RemoveTab(ListView1.SelectedIndices(i))
        Next
        RefreshTabs()
    End Sub

    Private Sub ControlCenter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close is turned into hiding; any other close reason lets the window close.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
