Imports System.ComponentModel
Imports System.IO
Imports System.Net

''' <summary>
''' Downloads one address to a file over HTTP in the background. Progress and completion are raised
''' on the thread that started the download (the UI thread for a control). With ResumeDownload an
''' existing partial file is continued from its length when the server answers the range request;
''' otherwise the file is written from the start.
''' </summary>
Public Class FileDownloader
    Public Event DownloadProgressChanged(sender As Object, e As FileDownloadProgressChangedEventArgs)
    Public Event DownloadCompleted(sender As Object, e As FileDownloadCompletedEventArgs)

    ''' <summary>
    ''' A new operation is created for each download and carries the user token. Its Post and
    ''' PostOperationCompleted raise the events on the thread that started the download.
    ''' </summary>
    Private op As AsyncOperation
    ''' <summary>
    ''' CancelAsync sets this and the read loop checks it on another thread. The loop stops before
    ''' the next buffer, and Finish then reports a cancel with no error.
    ''' </summary>
    Private cancelRequested As Boolean
    Private _IsBusy As Boolean

    Public ReadOnly Property IsBusy As Boolean
        Get
            Return _IsBusy
        End Get
    End Property

    ''' <summary>
    ''' Only one download runs at a time, and a call made while busy throws. A setup failure, such
    ''' as a bad address or a non-HTTP scheme failing the cast, still goes through Finish, so
    ''' DownloadCompleted is raised.
    ''' </summary>
    Public Sub DownloadFileAsync(url As String, LocalFilePath As String, ResumeDownload As Boolean, Optional userToken As Object = Nothing)
        If _IsBusy Then Throw New InvalidOperationException("A download is already running.")
        _IsBusy = True
        cancelRequested = False
        op = AsyncOperationManager.CreateOperation(userToken)
        Try
            Dim req As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            req.UserAgent = My.Settings.UA
            ' The range starts at the partial file's length. For example, a 1000-byte file asks
            ' for byte 1000 onward.
            If ResumeDownload AndAlso File.Exists(LocalFilePath) Then req.AddRange(New FileInfo(LocalFilePath).Length)
            Dim state As New HttpWebRequestState(LocalFilePath, req, ResumeDownload, userToken)
            req.BeginGetResponse(AddressOf ResponseReceived, state)
        Catch ex As Exception
            Finish(ex, False)
        End Try
    End Sub

    Public Sub CancelAsync()
        If Not _IsBusy Then Return
        cancelRequested = True
    End Sub

    Private Sub ResponseReceived(ar As IAsyncResult)
        Dim state As HttpWebRequestState = CType(ar.AsyncState, HttpWebRequestState)
        Dim errorMessage As Exception = Nothing
        Try
            ' This runs as the BeginGetResponse callback, not on the starting thread.
            Using resp As HttpWebResponse = CType(state.Request.EndGetResponse(ar), HttpWebResponse)
                ' A server that ignores the range sends the whole file (200): then it is written anew.
                Dim append As Boolean = state.ResumeDownload AndAlso resp.StatusCode = HttpStatusCode.PartialContent
                Using input As Stream = resp.GetResponseStream(), output As New FileStream(state.LocalFilePath, If(append, FileMode.Append, FileMode.Create), FileAccess.Write)
                    Dim offset As Long = If(append, output.Length, 0L)
                    ' The total counts the bytes already on disk. For example, 1000 bytes kept
                    ' plus a ContentLength of 4000 gives 5000, and received starts at 1000. An
                    ' unknown length stays -1.
                    Dim total As Long = If(resp.ContentLength >= 0, resp.ContentLength + offset, -1L)
                    Dim received As Long = offset
                    Dim buffer(16383) As Byte
                    Dim watch As Stopwatch = Stopwatch.StartNew()
                    ' Starting at -1000 makes the first chunk report at once.
                    Dim lastReport As Long = -1000
                    Dim n As Integer = input.Read(buffer, 0, buffer.Length)
                    While n > 0 AndAlso Not cancelRequested
                        output.Write(buffer, 0, n)
                        received += n
                        ' Progress goes out at most every 250 ms and once at the end.
                        If watch.ElapsedMilliseconds - lastReport >= 250 Then
                            lastReport = watch.ElapsedMilliseconds
                            ReportProgress(received, total, watch, offset, state.userToken)
                        End If
                        n = input.Read(buffer, 0, buffer.Length)
                    End While
                    ' An unknown total is replaced by the bytes received, so the last report reads
                    ' as complete.
                    If Not cancelRequested Then ReportProgress(received, If(total < 0, received, total), watch, offset, state.userToken)
                End Using
            End Using
        Catch ex As WebException When state.ResumeDownload AndAlso TypeOf ex.Response Is HttpWebResponse AndAlso CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.RequestedRangeNotSatisfiable
            ' The partial file already holds the whole download.
        Catch ex As Exception
            errorMessage = ex
        End Try
        ' A cancel hides any error. A 416 reply caught above leaves the error as Nothing, so it
        ' finishes as a success.
        Finish(If(cancelRequested, Nothing, errorMessage), cancelRequested)
    End Sub

    Private Sub ReportProgress(received As Long, total As Long, watch As Stopwatch, offset As Long, userToken As Object)
        Dim seconds As Double = watch.Elapsed.TotalSeconds
        ' Speed counts only this session's bytes. For example, an offset of 1000 and 3000 received
        ' after 2 s gives 1000 bytes/s.
        Dim speed As Long = If(seconds > 0, CLng((received - offset) / seconds), 0L)
        Dim args As New FileDownloadProgressChangedEventArgs(received, total, CInt(seconds), speed, userToken)
        op.Post(Sub(a) RaiseEvent DownloadProgressChanged(Me, CType(a, FileDownloadProgressChangedEventArgs)), args)
    End Sub

    Private Sub Finish(errorMessage As Exception, cancelled As Boolean)
        Dim args As New FileDownloadCompletedEventArgs(errorMessage, cancelled, op.UserSuppliedState)
        op.PostOperationCompleted(Sub(a)
                                      ' IsBusy is cleared before the event is raised, so a handler
                                      ' can start the next download.
                                      _IsBusy = False
                                      RaiseEvent DownloadCompleted(Me, CType(a, FileDownloadCompletedEventArgs))
                                  End Sub, args)
    End Sub
End Class
