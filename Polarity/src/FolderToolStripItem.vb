''' <summary>
''' A bookmark folder of the favourites menu: its DropDownItems are the folder's bookmarks, read
''' from favorites.ini (titles) and favURLs.ini (addresses) in the folder's directory.
''' </summary>
Public Class FolderToolStripItem
    Inherits ToolStripMenuItem

    Public ReadOnly folderPath As String

    Public Sub New(folderPath As String, folderName As String)
        MyBase.New(folderName)
        Me.folderPath = folderPath
        Font = New Font("Segoe UI", 9)
        For Each entry In ReadFolder(folderPath)
            DropDownItems.Add(New FavoritesToolStripItem(entry.Value, entry.Key, folderPath, folderName, Me))
        Next
    End Sub

    ''' <summary>
    ''' The folder's bookmarks as "url@title", keyed by the index FavoritesToolStripItem takes (the
    ''' place in the "|"-separated line, less the empty piece before the first "|").
    ''' </summary>
    Public Shared Function ReadFolder(folderPath As String) As SortedDictionary(Of Integer, String)
        Dim result As New SortedDictionary(Of Integer, String)
        Try
            Dim urls As String() = IO.File.ReadAllLines(folderPath & "\favURLs.ini")(0).Trim.Split("|")
            Dim names As String() = IO.File.ReadAllLines(folderPath & "\favorites.ini")(0).Trim.Split("|")
            For i = 0 To urls.Length - 1
                If urls(i).Trim <> "" Then result(i - 1) = urls(i) & "@" & If(i < names.Length, names(i), urls(i))
            Next
        Catch ex As Exception
        End Try
        Return result
    End Function
End Class
