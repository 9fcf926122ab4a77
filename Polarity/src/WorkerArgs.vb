''' <summary>
''' Pairs a URL string with a BrowserApplication tab in two public, writable fields.
''' </summary>
Public Class WorkerArgs
    Public Url As String
    Public Tab As BrowserApplication
End Class
