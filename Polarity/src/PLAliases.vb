''' <summary>
''' Omnibar aliases from aliases.ini: one line of "alias@address" entries separated by "|".
''' </summary>
Module PLAliases

    ''' <summary>Address of each alias, as last loaded.</summary>
    Public Aliases As New Dictionary(Of String, String)

    ''' <summary>
    ''' Reads aliases.ini (an empty one is created when missing). A file held open by another
    ''' program throws, and the caller tells the user.
    ''' </summary>
    Public Sub LoadAliases()
        Dim path As String = Constants.GLOBAL_CONF_FOLDER & "\aliases.ini"
        If Not IO.File.Exists(path) Then IO.File.WriteAllText(path, vbCrLf)
        Aliases.Clear()
        Dim line As String = IO.File.ReadAllText(path).Split(ChrW(13), ChrW(10))(0).Trim()
        For Each entry As String In line.Split("|"c)
            Dim at As Integer = entry.IndexOf("@"c)
            If at > 0 Then Aliases(entry.Substring(0, at)) = entry.Substring(at + 1)
        Next
    End Sub
End Module
