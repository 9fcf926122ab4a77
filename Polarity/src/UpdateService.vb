Imports System.IO
Imports System.Net

''' <summary>
''' Update check. The update server is named by My.Settings.UpdateServer (a server on this machine by
''' default); it answers &lt;server&gt;/version.txt with the latest version on the first line and,
''' optionally, the address to download it from on the second.
''' </summary>
Module UpdateService

    ''' <summary>The version this build reports (as in its user agent).</summary>
    Friend Const CurrentVersion As String = "10.0.4"

    ''' <summary>
    ''' Asks the update server in the background. A newer version is always told; "up to date" and
    ''' an unreachable server are told only when showNoUpdateMessage is set (a check the user asked
    ''' for), otherwise they go to the developer console.
    ''' </summary>
    Public Sub checkForUpdates(showNoUpdateMessage As Boolean, owner As MainApplication)
        Dim server As String = My.Settings.UpdateServer
        Task.Run(Sub()
                     Dim lines As String() = Nothing
                     Dim err As Exception = Nothing
                     Try
                         Dim req As HttpWebRequest = DirectCast(WebRequest.Create(server.TrimEnd("/"c) & "/version.txt"), HttpWebRequest)
                         req.Timeout = 10000
                         Using resp As WebResponse = req.GetResponse(), r As New StreamReader(resp.GetResponseStream())
                             lines = r.ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                         End Using
                         If lines.Length = 0 Then Throw New InvalidDataException("empty answer")
                         Dim v As New Version(lines(0).Trim())
                     Catch ex As Exception
                         err = ex
                     End Try
                     owner.BeginInvoke(New Action(Sub() Finish(lines, err, showNoUpdateMessage, owner)))
                 End Sub)
    End Sub

    Private Sub Finish(lines As String(), err As Exception, showNoUpdateMessage As Boolean, owner As MainApplication)
        If err IsNot Nothing Then
            DevConsole.AddMessageToConsole("update check failed: " & err.Message, Color.Red)
            If showNoUpdateMessage Then owner.notifyUser("Unable to check for updates. The update server could not be reached.", ToolTipIcon.Error)
            Return
        End If
        UserSettings.lastUpdCheck = PLHistory.ReturnTimeString()
        UserSettings.Save()
        Dim latest As New Version(lines(0).Trim())
        If latest > New Version(CurrentVersion) Then
            Dim url As String = If(lines.Length > 1, lines(1).Trim(), "")
            owner.notifyUser("Polarity " & latest.ToString() & " is available." & If(url <> "", " Download it from " & url, ""), ToolTipIcon.Info)
            ' With automatic updates on, the download starts in a new tab.
            If UserSettings.autoDlUpd And url <> "" Then owner.TabContainer.AddTab(url, True, owner.TabContainer.TabCount)
        ElseIf showNoUpdateMessage Then
            owner.notifyUser("Polarity is up to date.", ToolTipIcon.Info)
        Else
            DevConsole.AddMessageToConsole("no update available", Color.White)
        End If
    End Sub
End Module
