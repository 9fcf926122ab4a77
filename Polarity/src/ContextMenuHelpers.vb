Imports System.IO
Imports System.Net

Public Module ContextMenuHelpers
    ''' <summary>Fetches the image at url (http(s) or file) for the clipboard.</summary>
    Public Function CopyImageDownloadHandler(url As String) As Image
        Dim data As Byte()
        Using wc As New WebClient()
            wc.Headers(HttpRequestHeader.UserAgent) = My.Settings.UA
            data = wc.DownloadData(url)
        End Using
        ' The stream stays open for the life of the bitmap, as GDI+ asks.
        Return New Bitmap(New MemoryStream(data))
    End Function
End Module
