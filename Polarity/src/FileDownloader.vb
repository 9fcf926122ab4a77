' Three read-only data carriers for a file download: one bundles the local file path, the
' HttpWebRequest, a resume flag and a caller token, one reports progress and one reports
' completion. Each value is set once in a constructor and only read back through read-only
' properties. The progress type stores raw byte counts, elapsed time and speed, and works out
' percentage and remaining time on each read. All three types carry the same untyped userToken
' through unchanged, which lets a handler match an event to the download that supplied it.
Imports System.ComponentModel
Imports System.Net

''' <summary>
''' Holds the inputs of one download in a single object; none of them can be changed after
''' construction.
''' </summary>
Public Class HttpWebRequestState
    Public Sub New(ByVal LocalFilePath As String, ByVal Request As System.Net.HttpWebRequest, ByVal ResumeDownload As Boolean, userToken As Object)
        _LocalFilePath = LocalFilePath
        _Request = Request
        _ResumeDownload = ResumeDownload
        _userToken = userToken
    End Sub
    Private _LocalFilePath As String
    Private _Request As System.Net.HttpWebRequest
    Private _ResumeDownload As Boolean
    Private _userToken As Object
    Public ReadOnly Property LocalFilePath As String
        Get
            Return _LocalFilePath
        End Get
    End Property
    Public ReadOnly Property Request As System.Net.HttpWebRequest
        Get
            Return _Request
        End Get
    End Property
    Public ReadOnly Property ResumeDownload As Boolean
        Get
            Return _ResumeDownload
        End Get
    End Property
    Public ReadOnly Property userToken As Object
        Get
            Return _userToken
        End Get
    End Property
End Class

Public Class FileDownloadProgressChangedEventArgs
    Inherits System.EventArgs
    ''' <summary>
    ''' Time and speed are stored as given and are not checked against the byte counts.
    ''' RemainingTimeSeconds reads the speed back through its property.
    ''' </summary>
    Public Sub New(ByVal BytesReceived As Long, ByVal TotalBytesToReceive As Long, ByVal DownloadTime As Integer, ByVal DownloadSpeed As Long, userToken As Object)
        _BytesReceived = BytesReceived
        _TotalBytesToReceive = TotalBytesToReceive
        _DownloadTime = DownloadTime
        _DownloadSpeed = DownloadSpeed
        _userToken = userToken
    End Sub
    Private _BytesReceived As Long
    Private _TotalBytesToReceive As Long
    Private _DownloadTime As Integer
    Private _DownloadSpeed As Long
    Private _userToken As Object
    Public ReadOnly Property BytesReceived As Long
        Get
            Return _BytesReceived
        End Get
    End Property
    Public ReadOnly Property TotalBytesToReceive As Long
        Get
            Return _TotalBytesToReceive
        End Get
    End Property
    Public ReadOnly Property ProgressPercentage As Integer
        Get
            Dim tProgressPercentage As Integer
            ' A total of zero or less is treated as an unknown size, so -1 is returned instead of
            ' dividing by zero.
            If _TotalBytesToReceive > 0 Then
                ' The division is floating-point and rounds up, so any received byte shows as at
                ' least 1%. For example, 1 of 3 bytes gives 33.3, which is reported as 34.
                tProgressPercentage = Math.Ceiling((_BytesReceived / _TotalBytesToReceive) * 100)
            Else
                tProgressPercentage = -1
            End If
            Return tProgressPercentage
        End Get
    End Property
    Public ReadOnly Property DownloadTimeSeconds() As Integer
        Get
            Return _DownloadTime
        End Get
    End Property
    Public ReadOnly Property RemainingTimeSeconds() As Integer
        Get
            Dim tRemainingTime As Integer
            ' A speed of zero returns 0 instead of dividing by zero.
            If DownloadSpeedBytesPerSec > 0 Then
                ' For example, a total of 1000, 400 received and a speed of 250 gives 600 / 250 =
                ' 2.4, which rounds up to 3 seconds.
                tRemainingTime = CInt(Math.Ceiling((_TotalBytesToReceive - _BytesReceived) / DownloadSpeedBytesPerSec))
            Else
                tRemainingTime = 0
            End If
            Return tRemainingTime
        End Get
    End Property
    Public ReadOnly Property DownloadSpeedBytesPerSec As Long
        Get
            Return _DownloadSpeed
        End Get
    End Property
    Public ReadOnly Property userToken As Object
        Get
            Return _userToken
        End Get
    End Property
End Class

Public Class FileDownloadCompletedEventArgs
    Inherits System.EventArgs
    ''' <summary>
    ''' The error is kept as a full Exception object despite the parameter's name, alongside the
    ''' cancel flag.
    ''' </summary>
    Public Sub New(ByVal ErrorMessage As Exception, ByVal Cancelled As Boolean, userToken As Object)
        _ErrorMessage = ErrorMessage
        _Cancelled = Cancelled
        _userToken = userToken
    End Sub
    Private _ErrorMessage As Exception
    Private _Cancelled As Boolean
    Private _userToken As Object
    Public ReadOnly Property ErrorMessage As Exception
        Get
            Return _ErrorMessage
        End Get
    End Property
    Public ReadOnly Property Cancelled As Boolean
        Get
            Return _Cancelled
        End Get
    End Property
    Public ReadOnly Property userToken As Object
        Get
            Return _userToken
        End Get
    End Property
End Class
