''' <summary>
''' Address helpers for the request handler and the tracking protection list.
''' </summary>
Module GlobalFunc

    ''' <summary>The host of an address: "https://www.example.com/a?b" gives "www.example.com".</summary>
    Public Function getDomain(url As String) As String
        Dim u As Uri = Nothing
        If Uri.TryCreate(url, UriKind.Absolute, u) AndAlso u.Host <> "" Then Return u.Host
        Dim s As String = If(url, "")
        If s.Contains("://") Then s = s.Substring(s.IndexOf("://") + 3)
        Return s.Split("/"c, "?"c, "#"c)(0)
    End Function

    ''' <summary>A plain page telling of a failed load, with its error code.</summary>
    Public Function createErrorPage(title As String, message As String, errorCode As String) As String
        Dim enc As Func(Of String, String) = AddressOf System.Net.WebUtility.HtmlEncode
        Return "<html><head><title>" & enc(title) & "</title></head><body style=""font-family:'Segoe UI',sans-serif;color:#303942;background:#fff;margin:10% 15%"">" &
            "<h2 style=""font-weight:300"">" & enc(title) & "</h2><p>" & enc(message) & "</p><p style=""color:gray;font-size:12px"">" & enc(errorCode) & "</p></body></html>"
    End Function

    ''' <summary>True for a dotted IPv4 address or an IPv6 address rather than a host name.</summary>
    Public Function IsIPAddress(host As String) As Boolean
        Dim ip As System.Net.IPAddress = Nothing
        Return host IsNot Nothing AndAlso (host.Contains(":") OrElse host.Split("."c).Length = 4) AndAlso System.Net.IPAddress.TryParse(host.Trim("["c, "]"c), ip)
    End Function
End Module
