Imports System.IO

''' <summary>
''' The password manager: saved sites, user names and passwords, kept encrypted one entry a line
''' in polarpass.ppef; the master password is kept encrypted in mpf.ppef, which
''' MainApplication.openPolarPass checks through Functions.Decrypt.
''' </summary>
Public Class PolarPass
    ''' <summary>
    ''' The path is rebuilt from GLOBAL_CONF_FOLDER on every read.
    ''' </summary>
    Private ReadOnly Property vault As String
        Get
            Return GLOBAL_CONF_FOLDER & "\polarpass.ppef"
        End Get
    End Property

    ''' <summary>
    ''' The list is rebuilt from the file each time the form loads.
    ''' </summary>
    Private Sub PolarPass_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListView1.Items.Clear()
        If Not File.Exists(vault) Then Exit Sub
        For Each l In File.ReadAllLines(vault)
            If l.Trim = "" Then Continue For
            ' Each non-blank line decrypts to site, user name and password, separated by tabs.
            Dim f As String() = Functions.Decrypt(l).Split(vbTab)
            ' Only lines that split into exactly three fields are listed, with the password kept
            ' in Tag rather than shown; any other line is skipped.
            If f.Length = 3 Then ListView1.Items.Add(New ListViewItem(New String() {f(0), f(1)}) With {.Tag = f(2)})
        Next
    End Sub

    ''' <summary>
    ''' Rewrites the whole file from the list in its current order, so lines that Load skipped are
    ''' not written back.
    ''' </summary>
    Private Sub saveVault()
        Dim lines As New List(Of String)
        For Each it As ListViewItem In ListView1.Items
            lines.Add(Functions.Encrypt(it.Text & vbTab & it.SubItems(1).Text & vbTab & it.Tag))
        Next
        File.WriteAllLines(vault, lines.ToArray)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A site is required; the user name and password may be empty.
        If TextBox1.Text.Trim = "" Then Exit Sub
        ListView1.Items.Add(New ListViewItem(New String() {TextBox1.Text.Trim, TextBox2.Text}) With {.Tag = TextBox3.Text})
        TextBox1.Clear() : TextBox2.Clear() : TextBox3.Clear()
        saveVault()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        For Each it As ListViewItem In ListView1.SelectedItems
            ListView1.Items.Remove(it)
        Next
        saveVault()
    End Sub

    ''' <summary>Copies the selected entry's password.</summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ListView1.SelectedItems.Count > 0 Then Clipboard.SetText(ListView1.SelectedItems(0).Tag)
    End Sub

    ''' <summary>Sets the master password: written encrypted to mpf.ppef.</summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' PasswordInput is the form's default instance; disposing it after reading the text means
        ' the next use gets a new, empty form.
        If PasswordInput.ShowWin("New master password", Nothing) = DialogResult.OK Then
            Dim pass As String = PasswordInput.TextBox1.Text
            PasswordInput.Dispose()
            ' An empty entry and one made of a single space are both refused, and mpf.ppef stays
            ' as it was.
            If Len(pass) = 0 Or pass = " " Then Exit Sub
            ' The file is overwritten, so the earlier master password is replaced.
            File.WriteAllText(GLOBAL_CONF_FOLDER & "\mpf.ppef", Functions.Encrypt(pass))
        End If
    End Sub
End Class
