''' <summary>
''' A bookmark folder on the favourites bar: a click opens siteMenu, which lists the folder's
''' bookmarks (FolderToolStripItem.ReadFolder).
''' </summary>
Public Class FolderBarItem
    Inherits ExButton

    Public ReadOnly siteMenu As New ContextMenuStrip
    Public ReadOnly folderPath As String

    Public Sub New(folderPath As String, folderName As String)
        Me.folderPath = folderPath
        Text = folderName
        Font = New Font("Segoe UI", 9)
        Margin = New Padding(0, 0, 0, 1)
        Height = 26
        Using g As Graphics = CreateGraphics()
            ' Width is the measured text plus 20 pixels of padding; only Height is DPI-scaled, at
            ' the end of the constructor.
            Width = g.MeasureString(Text, Font).Width + 20
        End Using
        TextCentered = TextAlignType.Center
        ButtonScheme = ButtonType.Primary
        siteMenu.Renderer = New MenuRenderer
        For Each entry In FolderToolStripItem.ReadFolder(folderPath)
            ' Each item receives the entry's "url@title" text, its index key, the folder and this
            ' button.
            siteMenu.Items.Add(New FavoritesToolStripItem(entry.Value, entry.Key, folderPath, folderName, Me))
        Next
        Height = Functions.toDpiY(Height)
    End Sub

    Private Sub FolderBarItem_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' The menu opens just below the button, aligned to its left edge.
        siteMenu.Show(Me, New Point(0, Height))
    End Sub
End Class
