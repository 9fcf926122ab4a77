''' <summary>
''' One request of a page that pBlock acted on (MenuPanel.PageDetails, keyed by address): what
''' was asked for, the rule's message from TrackProtectionList and how often it was met.
''' </summary>
Public Class PageDetail
    Public Url As String
    Public Host As String
    Public Message As String
    Public Blocked As Boolean
    Public Count As Integer = 1

    Public Sub New(url As String, host As String, message As String, blocked As Boolean)
        Me.Url = url
        Me.Host = host
        Me.Message = message
        Me.Blocked = blocked
    End Sub
End Class
