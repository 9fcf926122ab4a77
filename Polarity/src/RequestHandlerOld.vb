Imports CefSharp

''' <summary>
''' Request callbacks for a browser control. Certificate errors, outgoing headers and pBlock get
''' real handling; the other callbacks are empty or return fixed values.
''' </summary>
Public Class RequestHandlerold
    Implements IRequestHandler
    Function OnBeforeBrowse(browser As IWebBrowser, request As IRequest, isRedirect As Boolean, isMainFrame As Boolean) As Boolean Implements IRequestHandler.OnBeforeBrowse
        ' A new page starts with an empty pBlock list.
        If isMainFrame AndAlso PageOf(browser) IsNot Nothing Then PageOf(browser).PageDetails.Clear()
        Return False
    End Function

    Function OnCertificateError(WebControl As IWebBrowser, errorCode As CefErrorCode, requestUrl As String) As Boolean Implements IRequestHandler.OnCertificateError
        ' The browser calls this on its own thread; the dialog and the tab are the UI thread's.
        If CType(WebControl, Control).InvokeRequired Then Return CType(WebControl, Control).Invoke(Function() OnCertificateError(WebControl, errorCode, requestUrl))
        ' Taken from the control's current address, not requestUrl, and only used in the error
        ' page text.
        Dim domain As String = GlobalFunc.getDomain(WebControl.Address)
        ' Grows the array to Count + 1 slots so index Count exists; Count is the number of
        ' hosts stored.
        ReDim Preserve MainApplication.blackListedHosts(MainApplication.blackListedHostsCount)
        MainApplication.blackListedHosts(MainApplication.blackListedHostsCount) = GlobalFunc.getDomain(requestUrl)
        MainApplication.blackListedHostsCount += 1

        Dim a As Integer = MessageBox.showMessage("Certificate Error", "There has been a certificate error. This may indicate that you are trying to navigate to a malicious site." & vbNewLine & vbNewLine & "ERROR_STRING: " & errorCode & vbNewLine & vbNewLine & "Proceed at your own risk.", MessageBox.MessageBoxState.Warning, "Ok", True, False, Nothing)
        ' A result of 1 keeps the page, flags its tab as unsafe and lets the request go on.
        ' Any other result stops the load and shows the error page.
        If a = 1 Then
            PageOf(WebControl).PictureBox5.BackgroundImage = My.Resources.badcert
            PageOf(WebControl).certerrors = True
        Else
            WebControl.Stop()
            WebControl.LoadHtml(GlobalFunc.createErrorPage("Your connection is not private", "Attackers might be trying to steal your information from " + domain + " (for example, passwords, messages, or credit cards).", "NET::ERR_CERT_COMMON_NAME_INVALID"), "polarity://certerror")
            Threading.Thread.Sleep(10)
            PageOf(WebControl).certerrors = False
        End If
        Return a = 1
    End Function

    Sub OnPluginCrashed(browser As IWebBrowser, pluginPath As String) Implements IRequestHandler.OnPluginCrashed

    End Sub

    Function OnBeforeResourceLoad(browser As IWebBrowser, request As IRequest, isMainFrame As Boolean) As CefReturnValue Implements IRequestHandler.OnBeforeResourceLoad
        Dim headers = request.Headers
        ' Overwrites any existing DNT or Accept-Language value on every request.
        headers("DNT") = "1"
        headers("Accept-Language") = UserSettings.language
        request.Headers = headers
        Return If(pBlockRequest(browser, request.Url), CefReturnValue.Cancel, CefReturnValue.Continue)
    End Function

    ''' <summary>
    ''' pBlock (UserSettings.pBlock): an address on the allow list passes. Otherwise a direct IP
    ''' (blockDirectIP), a port not the scheme's own (blockPorts), or a protected or blocked address
    ''' of TrackProtectionList (blockRequests) is blocked and listed in its page's PageDetails.
    ''' </summary>
    Private Function pBlockRequest(browser As IWebBrowser, url As String) As Boolean
        Dim u As Uri = Nothing, msg As String = "", reverse As Boolean
        If Not UserSettings.pBlock OrElse Not Uri.TryCreate(url, UriKind.Absolute, u) Then Return False
        Dim ip As String = If(GlobalFunc.IsIPAddress(u.Host), u.Host, "")
        If TrackProtectionList.IsAllow(u.Host, ip, url, msg) Then Return False
        If UserSettings.blockDirectIP AndAlso ip <> "" Then
            msg = "Blocked direct IP-Address " & ip
        ElseIf UserSettings.blockPorts AndAlso Not u.IsDefaultPort Then
            msg = "Blocked address with port " & u.Port
        ElseIf Not (UserSettings.blockRequests AndAlso (TrackProtectionList.IsProtected(u.Host, ip, url, msg) OrElse TrackProtectionList.IsBlocked(u.Host, ip, "", url, msg, reverse))) Then
            Return False
        End If
        Dim page As BrowserApplication = PageOf(browser)
        If page IsNot Nothing AndAlso page.PageDetails.ContainsKey(url) Then
            page.PageDetails(url).Count += 1
        ElseIf page IsNot Nothing Then
            page.PageDetails(url) = New PageDetail(url, u.Host, msg, True)
        End If
        Return True
    End Function

    ''' <summary>The page (BrowserApplication) that holds the browser control, or Nothing.</summary>
    Private Function PageOf(browser As IWebBrowser) As BrowserApplication
        Return TryCast(TryCast(browser, Control)?.Parent, BrowserApplication)
    End Function

    Function GetAuthCredentials(browser As IWebBrowser, isProxy As Boolean, host As String, port As Integer, realm As String, scheme As String, ByRef username As String, ByRef password As String) As Boolean Implements IRequestHandler.GetAuthCredentials
        Return True
    End Function

    Function OnBeforePluginLoad(browser As IWebBrowser, url As String, policyUrl As String, info As WebPluginInfo) As Boolean Implements IRequestHandler.OnBeforePluginLoad
        Return True
    End Function

    Sub OnRenderProcessTerminated(browser As IWebBrowser, status As CefTerminationStatus) Implements IRequestHandler.OnRenderProcessTerminated

    End Sub

End Class
