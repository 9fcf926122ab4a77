Imports System.IO
Imports System.Net

''' <summary>
''' Site icons for the bookmarks bar and menu: http(s)://host/favicon.ico of the bookmarked address.
''' </summary>
Module FaviconService

    ''' <summary>The site's favicon, or a blank 16x16 image when it can't be fetched.</summary>
    Public Function GetFavicon(url As String) As Image
        Try
            Dim u As New Uri(url)
            Dim req As HttpWebRequest = DirectCast(WebRequest.Create(u.Scheme & "://" & u.Authority & "/favicon.ico"), HttpWebRequest)
            req.Timeout = 5000
            Using resp As WebResponse = req.GetResponse(), s As Stream = resp.GetResponseStream(), ms As New MemoryStream()
                s.CopyTo(ms)
                ms.Position = 0
                Try
                    Using ico As New Icon(ms, 16, 16)
                        Return ico.ToBitmap()
                    End Using
                Catch
                    ms.Position = 0
                    Using img As Image = Image.FromStream(ms)
                        Return New Bitmap(img, 16, 16)
                    End Using
                End Try
            End Using
        Catch ex As Exception
            Return New Bitmap(16, 16)
        End Try
    End Function
End Module
