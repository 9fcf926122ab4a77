''' <summary>
''' One download in the downloads bar: its file name, address, size and target folder, a progress
''' bar with size, speed and time left while it runs, and its end (done, cancelled or failed). A
''' click opens a finished file or resumes an unfinished one; the x cancels a running download or
''' takes a stopped one off the bar.
''' </summary>
Public Class downloadInstance
    Public dlName As String
    Public dlURL As String
    ''' <summary>
    ''' -1 stands for an unknown size: only a progress report with a positive total replaces it, and
    ''' showRestored and the completion handler test for &gt;= 0 before showing it.
    ''' </summary>
    Public dlLength As Long = -1
    Public dlPathToDLTo As String
    Public isRunning As Boolean
    Public downloadFinished As Boolean
    Public openWhenDone As Boolean
    Private WithEvents downloader As New FileDownloader

    Public Sub New()
        InitializeComponent()
        ' Only direct children are wired, so a click on a label or the progress bar counts as a
        ' click on the row; the close button is left out so the x never also opens or resumes the
        ' download.
        For Each c As Control In Controls
            If c IsNot CloseButton Then AddHandler c.Click, AddressOf downloadInstance_Click
        Next
    End Sub

    Public ReadOnly Property filePath As String
        Get
            Return IO.Path.Combine(dlPathToDLTo, dlName)
        End Get
    End Property

    Private Function units(n As Long) As String
        ' Outside a MainApplication window, for instance before the row is placed on one, sizes
        ' show as raw bytes, e.g. 2048 gives "2048 bytes".
        Dim m As MainApplication = TryCast(FindForm(), MainApplication)
        Return If(m Is Nothing, n.ToString() & " bytes", m.convertToHigherUnits(n))
    End Function

    Public Sub startDownload(resumeFile As Boolean)
        NameLabel.Text = dlName
        isRunning = True
        downloadFinished = False
        StatusLabel.Text = "Starting..."
        downloader.DownloadFileAsync(dlURL, filePath, resumeFile)
    End Sub

    ''' <summary>Shows a download put back from the last session: finished, or stopped part way.</summary>
    Public Sub showRestored(unfinished As Boolean)
        NameLabel.Text = dlName
        downloadFinished = Not unfinished
        ProgressBar1.Value = If(unfinished, 0, 100)
        StatusLabel.Text = If(unfinished, "Stopped - click to resume", "Done" & If(dlLength >= 0, ", " & units(dlLength), ""))
    End Sub

    Private Sub downloader_DownloadProgressChanged(sender As Object, e As FileDownloadProgressChangedEventArgs) Handles downloader.DownloadProgressChanged
        ' A total of 0 or less means the server gave none, so the last known size is kept.
        If e.TotalBytesToReceive > 0 Then dlLength = e.TotalBytesToReceive
        ' Clamped because ProgressBar.Value throws outside its range, and the percentage comes
        ' from the downloader unchecked.
        ProgressBar1.Value = Math.Max(0, Math.Min(100, e.ProgressPercentage))
        Dim m As MainApplication = TryCast(FindForm(), MainApplication)
        StatusLabel.Text = units(e.BytesReceived) & If(e.TotalBytesToReceive > 0, " of " & units(e.TotalBytesToReceive), "") & ", " & units(e.DownloadSpeedBytesPerSec) & "/s" &
            If(m IsNot Nothing AndAlso e.TotalBytesToReceive > 0, ", " & m.convertToHigherTimes(e.RemainingTimeSeconds) & " left", "")
    End Sub

    Private Sub downloader_DownloadCompleted(sender As Object, e As FileDownloadCompletedEventArgs) Handles downloader.DownloadCompleted
        ' Cleared on every outcome, so the next click on the row resumes or opens instead of being
        ' ignored.
        isRunning = False
        If e.Cancelled Then
            ' downloadFinished stays False here, so a click calls startDownload(True) with
            ' resumeFile set.
            StatusLabel.Text = "Cancelled - click to resume"
        ElseIf e.ErrorMessage IsNot Nothing Then
            StatusLabel.Text = "Failed: " & e.ErrorMessage.Message
            StatusLabel.ForeColor = Color.Firebrick
        Else
            downloadFinished = True
            ProgressBar1.Value = 100
            StatusLabel.ForeColor = Color.DimGray
            ' With no size from the server, the finished file's length on disk is shown instead,
            ' e.g. dlLength -1 and a 5000-byte file show that file length.
            StatusLabel.Text = "Done, " & units(If(dlLength >= 0, dlLength, New IO.FileInfo(filePath).Length))
            If openWhenDone Then openFile()
        End If
    End Sub

    Private Sub openFile()
        Try
            Process.Start(filePath)
        Catch ex As Exception
            StatusLabel.Text = "Cannot open: " & ex.Message
        End Try
    End Sub

    Private Sub downloadInstance_Click(sender As Object, e As EventArgs) Handles Me.Click
        If isRunning Then Return
        If downloadFinished Then
            openFile()
        Else
            StatusLabel.ForeColor = Color.DimGray
            startDownload(True)
        End If
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        If isRunning Then
            downloader.CancelAsync()
        ElseIf TypeOf Parent?.Parent Is DownloadsPanel Then
            DirectCast(Parent.Parent, DownloadsPanel).removeDownload(Me)
        End If
    End Sub
End Class
