Imports System.Text.RegularExpressions

Partial Public Class Document_Explorer

    ' The console's lines: what the explorer loaded and the scripts run from TextBox1.
    Private consoleLines As New List(Of String)

    ''' <summary>
    ''' Loads the console and quick view data: the page's source (read from disk for a local page,
    ''' fetched again otherwise, when the source view is still empty), its links, images and
    ''' page information.
    ''' </summary>
    Private Sub loadData()
        Dim address As String = tabToken.getGWBHook.Address
        Dim source As String = rtbSource.Text
        Try
            If source = "" Then
                If address.StartsWith("file:") Then
                    source = IO.File.ReadAllText(New Uri(address).LocalPath)
                Else
                    source = New Net.WebClient().DownloadString(address)
                End If
                rtbSource.Text = source
            End If
            consoleLines.Add("Loaded " & address & " (" & source.Length & " characters)")
        Catch ex As Exception
            consoleLines.Add("Unable to load " & address & ": " & ex.Message)
        End Try
        FastColoredTextBox1.Text = source
        linkLB.Items.Clear()
        For Each m As Match In Regex.Matches(source, "<a\s[^>]*href\s*=\s*[""']([^""']+)", RegexOptions.IgnoreCase)
            linkLB.Items.Add(m.Groups(1).Value)
        Next
        imgLB.Items.Clear()
        For Each m As Match In Regex.Matches(source, "<img\s[^>]*src\s*=\s*[""']([^""']+)", RegexOptions.IgnoreCase)
            imgLB.Items.Add(m.Groups(1).Value)
        Next
        ListView1.Items.Clear()
        For Each info As String() In {New String() {"Address", address}, New String() {"Title", tabToken.Title}, New String() {"Size", source.Length & " characters"}, New String() {"Links", linkLB.Items.Count.ToString}, New String() {"Images", imgLB.Items.Count.ToString}}
            ListView1.Items.Add(New ListViewItem(info))
        Next
        tvDoc.Nodes.Clear()
        tvDoc.Nodes.Add(address).Nodes.AddRange({New TreeNode("Links (" & linkLB.Items.Count & ")"), New TreeNode("Images (" & imgLB.Items.Count & ")")})
    End Sub

    Private Sub refreshConsoleLB()
        ListBox3.Items.Clear()
        ListBox3.Items.AddRange(consoleLines.ToArray())
        If ListBox3.Items.Count > 0 Then ListBox3.TopIndex = ListBox3.Items.Count - 1
    End Sub

    ' The console's input line runs its script on the page.
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode <> Keys.Enter OrElse TextBox1.Text = "" Then Exit Sub
        tabToken.getGWBHook.ExecuteScriptAsync(TextBox1.Text)
        consoleLines.Add("> " & TextBox1.Text)
        TextBox1.Clear()
        refreshConsoleLB()
    End Sub

    ' The bar's buttons (buttonArray) open the views in order; the last one opens the console.
    Private Sub viewButton_Click(sender As Object, e As EventArgs) Handles ExButton1.Click, ExButton2.Click, ExButton3.Click, ExButton4.Click, ExButton5.Click, ExButton6.Click, ExButton7.Click
        Dim index As Integer = buttonArray.IndexOf(sender)
        If index < TabControl1.TabCount Then TabControl1.SelectedIndex = index Else TabControl2.SelectedTab = TabPage6
    End Sub

    Private Sub ExButton9_Click(sender As Object, e As EventArgs) Handles ExButton9.Click
        rtbSource.Text = ""
        loadData()
        refreshConsoleLB()
    End Sub

    Private Sub ExButton11_Click(sender As Object, e As EventArgs) Handles ExButton11.Click
        Me.Close()
    End Sub

    ' One explorer per tab (MenuPanel checks HasOpenedDocExplorer).
    Private Sub Document_Explorer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tabToken.HasOpenedDocExplorer = True
    End Sub

    Private Sub Document_Explorer_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tabToken.HasOpenedDocExplorer = False
    End Sub

End Class
