''' <summary>
''' Pop-up exceptions: the sites listed in popupExceptions.ini in the config folder. TextBox1
''' takes the page's address; Add keeps its host, Remove drops the selected site. BrowserApplication
''' lets the listed sites' pop-ups through (OnBeforePopup).
''' </summary>
Public Class PopUpEx
    Private Shared ReadOnly Property listFile As String
        Get
            Return GLOBAL_CONF_FOLDER & "\popupExceptions.ini"
        End Get
    End Property

    Private Sub PopUpEx_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        If IO.File.Exists(listFile) Then
            For Each l In IO.File.ReadAllLines(listFile)
                If l.Trim <> "" Then ListBox1.Items.Add(l.Trim)
            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim site As String = TextBox1.Text.Trim
        Dim u As Uri = Nothing
        If Uri.TryCreate(site, UriKind.Absolute, u) AndAlso u.Host <> "" Then site = u.Host
        If site <> "" AndAlso Not ListBox1.Items.Contains(site) Then ListBox1.Items.Add(site)
        saveList()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex >= 0 Then ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        saveList()
    End Sub

    ''' <summary>Whether pop-ups of the page at address are let through: its host (or address) is listed.</summary>
    Public Shared Function isException(address As String) As Boolean
        Dim u As Uri = Nothing
        If Uri.TryCreate(address, UriKind.Absolute, u) AndAlso u.Host <> "" Then address = u.Host
        Return IO.File.Exists(listFile) AndAlso IO.File.ReadAllLines(listFile).Any(Function(l) l.Trim = address)
    End Function

    Private Sub saveList()
        Dim sites(ListBox1.Items.Count - 1) As String
        ListBox1.Items.CopyTo(sites, 0)
        IO.File.WriteAllLines(listFile, sites)
    End Sub
End Class
