Imports System.Runtime.CompilerServices

Module StringExtensions_PH
    ''' <summary>
    ''' The text before the first marker, or the whole text when the marker is absent:
    ''' "-d ads.com # note".ChopOffAfter("#") gives "-d ads.com ".
    ''' </summary>
    <Extension()>
    Public Function ChopOffAfter(s As String, marker As String) As String
        Dim i As Integer = s.IndexOf(marker)
        Return If(i < 0, s, s.Substring(0, i))
    End Function
End Module
