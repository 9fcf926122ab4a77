''' <summary>
''' The top sites manager: the eight sites of the new tab page, kept in topSites.ini (addresses)
''' and topSites_names.ini (names), one "N=" line a slot, with the page picture N.png of each in
''' the config folder. thePic holds the last picture taken (TopSitesSave).
''' </summary>
Public Class TopSites
    Public thePic As Bitmap
    ''' <summary>
    ''' There are eight slots, 0 to 7, and each index equals the N of its ini lines and its picture
    ''' file.
    ''' </summary>
    Private ReadOnly urls(7) As String, names(7) As String
    ''' <summary>
    ''' pendingSlot is the slot the picture being taken belongs to, and -1 when no picture is
    ''' pending.
    ''' </summary>
    Private pendingSlot As Integer = -1

    Private Shared Sub readSlots(file As String, into As String())
        ' The array is cleared first, so a missing file or missing lines leave those slots empty.
        Array.Clear(into, 0, 8)
        If Not IO.File.Exists(file) Then Exit Sub
        For Each l In IO.File.ReadAllText(file).Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            Dim p = l.Trim.IndexOf("="), slot As Integer
            ' Lines with no "=", a non-number before it or a slot outside 0..7 are skipped, and
            ' for a repeated slot the last line wins. The value is everything after the first "=".
            If p > 0 AndAlso Integer.TryParse(l.Trim.Substring(0, p), slot) AndAlso slot >= 0 AndAlso slot < 8 Then into(slot) = l.Trim.Substring(p + 1)
        Next
    End Sub

    Private Shared Sub writeSlots(file As String, from As String())
        Dim lines(7) As String
        For i = 0 To 7
            ' All eight lines are always written, and an empty slot is saved as "N=".
            lines(i) = i & "=" & from(i)
        Next
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines))
    End Sub

    Private Sub TopSites_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The slots are reread from both files each time the window is shown.
        If Not Visible Then Exit Sub
        readSlots(GLOBAL_CONF_FOLDER & "\topSites.ini", urls)
        readSlots(GLOBAL_CONF_FOLDER & "\topSites_names.ini", names)
        showSlots()
    End Sub

    Private Sub showSlots()
        ListView1.Items.Clear()
        For i = 0 To 7
            ListView1.Items.Add(New ListViewItem(New String() {(i + 1).ToString, names(i), urls(i)}))
        Next
    End Sub

    Private Sub saveSlots()
        writeSlots(GLOBAL_CONF_FOLDER & "\topSites.ini", urls)
        writeSlots(GLOBAL_CONF_FOLDER & "\topSites_names.ini", names)
        showSlots()
        My.Forms.MainApplication.resaveNewTabPage()
    End Sub

    ''' <summary>Sets the selected slot (or the first empty one) and takes the site's picture.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox2.Text.Trim = "" Then Exit Sub
        ' The target is the selected row, or else the first empty slot. When there is neither,
        ' slot 7 is overwritten.
        Dim slot As Integer = If(ListView1.SelectedIndices.Count > 0, ListView1.SelectedIndices(0), Array.FindIndex(urls, Function(u) String.IsNullOrEmpty(u)))
        If slot < 0 Then slot = 7
        ' Line breaks are removed so that each value fits on one ini line.
        urls(slot) = TextBox2.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
        names(slot) = If(TextBox1.Text.Trim = "", urls(slot), TextBox1.Text.Trim.Replace(vbCr, "").Replace(vbLf, ""))
        saveSlots()
        pendingSlot = slot
        Dim tss As New TopSitesSave(Me, If(urls(slot).Contains("://"), urls(slot), "http://" & urls(slot)))
        AddHandler tss.gotPic, AddressOf savePic
        ' ShowDialog blocks until the picture window closes; savePic runs from its gotPic event
        ' just before that.
        tss.ShowDialog()
    End Sub

    Private Sub savePic()
        If pendingSlot < 0 OrElse thePic Is Nothing Then Exit Sub
        ' Any older .jpg for the slot is deleted, so only the new .png remains.
        IO.File.Delete(GLOBAL_CONF_FOLDER & "\" & pendingSlot & ".jpg")
        Using f As IO.Stream = IO.File.Create(GLOBAL_CONF_FOLDER & "\" & pendingSlot & ".png")
            thePic.Save(f, Imaging.ImageFormat.Png)
        End Using
        pendingSlot = -1
        My.Forms.MainApplication.resaveNewTabPage()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub
        Dim slot As Integer = ListView1.SelectedIndices(0)
        urls(slot) = "" : names(slot) = ""
        IO.File.Delete(GLOBAL_CONF_FOLDER & "\" & slot & ".png")
        IO.File.Delete(GLOBAL_CONF_FOLDER & "\" & slot & ".jpg")
        saveSlots()
    End Sub

    Private Sub TopSites_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user only hides the window, keeping the form and its state; other close
        ' reasons go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub
End Class
