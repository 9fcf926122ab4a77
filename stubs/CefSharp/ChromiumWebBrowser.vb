' Stand-in for the CefSharp Chromium engine's browser controls (CefSharp.WinForms / CefSharp.OffScreen).
' Chromium is a renderer, so this is not a browser: ChromiumWebBrowser keeps the address, title, loading state,
' back/forward list and zoom level; Load asks the RequestHandler as a browser would, reads file: pages from disk
' and http(s) pages through a plain WebRequest (an error text where the network does not allow), and shows the
' page's text in a read-only box. There is no JavaScript engine: scripts are kept in ExecutedScripts, bound
' objects are kept by name and called through InvokeBoundObject as a page would call them.
Imports System
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports CefSharp.Internals

Namespace CefSharp.WinForms

    Public Class ChromiumWebBrowser
        Inherits Control
        Implements IWebBrowser

        Public Event LoadingStateChanged As EventHandler(Of LoadingStateChangedEventArgs)
        Public Event BeforeBrowse As EventHandler(Of BeforeBrowseEventArgs)

        Public Property RequestHandler As IRequestHandler
        Public Property LifeSpanHandler As ILifeSpanHandler
        Public Property MenuHandler As IMenuHandler
        Public Property JsDialogHandler As IJsDialogHandler
        Public Property KeyboardHandler As IKeyboardHandler
        Public Property DownloadHandler As IDownloadHandler
        Public Property GeolocationHandler As IGeolocationHandler
        Public Property BrowserSettings As New BrowserSettings

        ''' <summary>Every script run on the page (ExecuteScriptAsync, ExecuteJavaScriptAsync, EvaluateScriptAsync), in order.</summary>
        Public ReadOnly Property ExecutedScripts As New List(Of String)
        ''' <summary>The objects bound for the page's scripts.</summary>
        Public ReadOnly Property BoundObjects As New BoundObjectRepository
        Public ReadOnly Property Title As String = ""
        Public ReadOnly Property IsLoading As Boolean
        Public ReadOnly Property ZoomLevel As Double

        Private _address As String = ""
        Private ReadOnly history As New List(Of String)
        Private historyIndex As Integer = -1
        Private navigation As Integer
        Private pendingAddress As String
        Private ReadOnly page As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
            .Dock = DockStyle.Fill, .BackColor = Color.White, .BorderStyle = BorderStyle.None, .HideSelection = False}
        Private ReadOnly baseFontSize As Single
        Private ReadOnly core As BrowserCore

        ''' <summary>Address is the given one at once; the browser starts loading it once its window exists.</summary>
        Public Sub New(address As String)
            core = New BrowserCore(Me)
            baseFontSize = page.Font.Size
            Controls.Add(page)
            ' A right click asks the MenuHandler for the page's menu; a selected address counts as a link.
            page.ContextMenu = New ContextMenu()
            AddHandler page.MouseUp, Sub(s, e) If e.Button = MouseButtons.Right Then ShowContextMenu(If(Uri.IsWellFormedUriString(page.SelectedText.Trim(), UriKind.Absolute), page.SelectedText.Trim(), ""), "")
            pendingAddress = address
            _address = If(address, "")
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If pendingAddress IsNot Nothing Then
                Dim a = pendingAddress
                pendingAddress = Nothing
                Load(a)
            End If
        End Sub

        ''' <summary>The renderer's side of a right click on a link or an image: the MenuHandler runs the page's menu.</summary>
        Public Function ShowContextMenu(linkUrl As String, sourceUrl As String) As Boolean
            If MenuHandler Is Nothing Then Return False
            Return MenuHandler.RunContextMenu(Me, GetBrowser().MainFrame, New ContextMenuParams(linkUrl, sourceUrl, page.SelectedText), Nothing, Nothing)
        End Function

        Public ReadOnly Property Address As String Implements IWebBrowser.Address
            Get
                Return _address
            End Get
        End Property

        ''' <summary>The text the page shows (what a screenshot of the browser shows).</summary>
        Public ReadOnly Property PageText As String
            Get
                Return page.Text
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return historyIndex > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return historyIndex < history.Count - 1
            End Get
        End Property

        Public Function GetBrowser() As IBrowser
            Return core
        End Function

        Public Sub Load(url As String)
            pendingAddress = Nothing
            If url IsNot Nothing AndAlso url.StartsWith("javascript:", StringComparison.OrdinalIgnoreCase) Then ExecutedScripts.Add(Uri.UnescapeDataString(url.Substring(11))) : Return ' runs on the page shown
            If Navigate(url) AndAlso (historyIndex < 0 OrElse history(historyIndex) <> _address) Then
                If historyIndex < history.Count - 1 Then history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
                history.Add(_address)
                historyIndex = history.Count - 1
            End If
        End Sub

        Public Sub LoadHtml(html As String, url As String) Implements IWebBrowser.LoadHtml
            navigation += 1
            pendingAddress = Nothing
            _address = url
            SetLoading(True)
            ShowPage(html, True)
            If historyIndex < history.Count - 1 Then history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
            history.Add(url)
            historyIndex = history.Count - 1
            SetLoading(False)
        End Sub

        Public Sub Back()
            If CanGoBack AndAlso Navigate(history(historyIndex - 1)) Then historyIndex -= 1
        End Sub

        Public Sub Forward()
            If CanGoForward AndAlso Navigate(history(historyIndex + 1)) Then historyIndex += 1
        End Sub

        Public Sub Reload(Optional ignoreCache As Boolean = False)
            If _address <> "" Then Navigate(_address)
        End Sub

        Public Sub [Stop]() Implements IWebBrowser.Stop
            navigation += 1
            If IsLoading Then SetLoading(False)
        End Sub

        ''' <summary>Keeps the script; there is no JavaScript engine to run it.</summary>
        Public Sub ExecuteScriptAsync(script As String)
            ExecutedScripts.Add(script)
        End Sub

        Public Sub RegisterJsObject(name As String, objectToBind As Object)
            BoundObjects.Register(name, objectToBind)
        End Sub

        ''' <summary>The renderer's side of a page's call name.method(args) on a bound object.</summary>
        Public Function InvokeBoundObject(objectName As String, methodName As String, ParamArray args() As Object) As Object
            Return BoundObjects.Invoke(objectName, methodName, args)
        End Function

        ''' <summary>Hands a page's download of url to the DownloadHandler, as the engine does when a response is
        ''' a download; the returned callback records the handler's Continue(path, showDialog) and fetches the file.</summary>
        Public Function StartDownload(url As String, Optional totalBytes As Long = 0) As BeforeDownloadCallback
            Dim name = url.Split("?"c, "#"c)(0).TrimEnd("/"c)
            name = Uri.UnescapeDataString(name.Substring(name.LastIndexOf("/"c) + 1))
            Dim item As New DownloadItem With {.Url = url, .SuggestedFileName = If(name = "" OrElse name.Contains(":"), "download", name), .TotalBytes = totalBytes}
            Dim callback As New BeforeDownloadCallback With {.Item = item}
            If DownloadHandler IsNot Nothing Then DownloadHandler.OnBeforeDownload(core, item, callback)
            Return callback
        End Function

        ''' <summary>A page's request to open url in a new window (window.open, target=_blank): the LifeSpanHandler
        ''' may take it (returns True); else the popup opens in a window of its own, which is returned.</summary>
        Public Function OpenPopup(url As String) As Form
            Dim newBrowser As IWebBrowser = Nothing
            If LifeSpanHandler IsNot Nothing AndAlso LifeSpanHandler.OnBeforePopup(Me, url, newBrowser) Then Return Nothing
            Dim popup As New Form With {.Text = url, .Size = New Size(800, 600)}
            popup.Controls.Add(New ChromiumWebBrowser(url) With {.Dock = DockStyle.Fill, .RequestHandler = RequestHandler, .DownloadHandler = DownloadHandler})
            popup.Show()
            Return popup
        End Function

        Friend Sub SetZoom(level As Double)
            _ZoomLevel = level
            page.Font = New Font(page.Font.FontFamily, CSng(Math.Max(1, baseFontSize * Math.Pow(1.2, level))))
            PerformLayout() ' Mono gives a text box its one-line height on a new font: dock it again
        End Sub

        Friend Sub Cut()
            page.Cut()
        End Sub
        Friend Sub Copy()
            If page.SelectionLength > 0 Then page.Copy()
        End Sub
        Friend Sub Paste()
            page.Paste()
        End Sub

        ''' <summary>Find in page: selects the match of text after (forward) or before the current selection,
        ''' wrapping round; findNext moves on from the current match, a new search may keep it.</summary>
        Friend Sub FindText(text As String, forward As Boolean, matchCase As Boolean, findNext As Boolean)
            Dim hits As New List(Of Integer), cmp = If(matchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim i = If(text = "", -1, page.Text.IndexOf(text, cmp))
            While i >= 0
                hits.Add(i)
                i = page.Text.IndexOf(text, i + 1, cmp)
            End While
            If hits.Count = 0 Then page.Select(page.SelectionStart, 0) : Return
            Dim at = page.SelectionStart
            Dim k = If(forward, hits.FindIndex(Function(h) h > at OrElse (h = at AndAlso Not findNext)), hits.FindLastIndex(Function(h) h < at))
            If k < 0 Then k = If(forward, 0, hits.Count - 1)
            page.Select(hits(k), text.Length)
            page.ScrollToCaret()
        End Sub

        Friend Sub StopFind(clearSelection As Boolean)
            If clearSelection Then page.Select(page.SelectionStart, 0)
        End Sub

        Private Sub SetLoading(value As Boolean)
            _IsLoading = value
            RaiseEvent LoadingStateChanged(Me, New LoadingStateChangedEventArgs(value))
        End Sub

        ''' <summary>One navigation: asks the RequestHandler, then loads and shows the page. False when cancelled.</summary>
        Private Function Navigate(url As String) As Boolean
            url = If(url, "").Trim()
            If Not Regex.IsMatch(url, "^[a-zA-Z][a-zA-Z0-9+.-]+:") Then
                url = If(url.StartsWith("/") OrElse url.StartsWith("\") OrElse File.Exists(url) OrElse Directory.Exists(url), New Uri(Path.GetFullPath(url)).AbsoluteUri, "http://" & url)
            End If
            Dim request As New Request(url)
            If RequestHandler IsNot Nothing AndAlso RequestHandler.OnBeforeBrowse(Me, request, False, True) Then Return False
            navigation += 1
            Dim mine = navigation
            _address = url
            RaiseEvent BeforeBrowse(Me, New BeforeBrowseEventArgs)
            If mine <> navigation Then Return True
            SetLoading(True)
            Dim content As String = Nothing, isHtml As Boolean
            Try
                content = Fetch(url, request, isHtml)
            Catch ex As Exception
                content = "This page can't be reached" & vbCrLf & url & vbCrLf & vbCrLf & ex.Message
                isHtml = False
            End Try
            If mine <> navigation Then Return True ' a handler loaded something else meanwhile
            ShowPage(content, isHtml)
            SetLoading(False)
            Return True
        End Function

        Private Function Fetch(url As String, request As Request, ByRef isHtml As Boolean) As String
            Dim source = url.StartsWith("view-source:", StringComparison.OrdinalIgnoreCase)
            If source Then url = url.Substring(12)
            Dim text As String
            Dim uri As Uri = Nothing
            If url.StartsWith("about:", StringComparison.OrdinalIgnoreCase) Then
                text = ""
            ElseIf Not System.Uri.TryCreate(url, UriKind.Absolute, uri) Then
                Throw New ArgumentException("ERR_INVALID_URL")
            ElseIf uri.IsFile Then
                Dim p = uri.LocalPath
                If Directory.Exists(p) Then
                    Dim sb As New StringBuilder("<title>Index of " & p & "</title>")
                    For Each d In Directory.GetDirectories(p) : sb.Append(Path.GetFileName(d) & "/<br>") : Next
                    For Each f In Directory.GetFiles(p) : sb.Append(Path.GetFileName(f) & "<br>") : Next
                    text = sb.ToString()
                Else
                    Dim bytes = File.ReadAllBytes(p)
                    text = Encoding.UTF8.GetString(bytes)
                    If Array.IndexOf(bytes, CByte(0)) >= 0 Then isHtml = False : Return "(" & bytes.Length & " bytes: " & Path.GetFileName(p) & ")"
                End If
                isHtml = Not source AndAlso (Directory.Exists(p) OrElse Regex.IsMatch(p, "\.(x?html?|svg|php|aspx?)$", RegexOptions.IgnoreCase) OrElse Regex.IsMatch(text, "<(html|body|title)\b", RegexOptions.IgnoreCase))
                Return text
            ElseIf uri.Scheme = "http" OrElse uri.Scheme = "https" Then
                If RequestHandler IsNot Nothing AndAlso RequestHandler.OnBeforeResourceLoad(Me, request, True) = CefReturnValue.Cancel Then Throw New WebException("ERR_BLOCKED_BY_CLIENT")
                Try
                    text = Download(uri, request, isHtml, False)
                Catch ex As WebException When ex.Status = WebExceptionStatus.TrustFailure OrElse ex.Status = WebExceptionStatus.SecureChannelFailure
                    If RequestHandler Is Nothing OrElse Not RequestHandler.OnCertificateError(Me, CefErrorCode.CertCommonNameInvalid, url) Then
                        navigation += 1 ' the handler decides what the page shows
                        If IsLoading Then SetLoading(False)
                        Return ""
                    End If
                    text = Download(uri, request, isHtml, True)
                End Try
                isHtml = isHtml AndAlso Not source
                Return text
            Else
                Throw New NotSupportedException("ERR_UNKNOWN_URL_SCHEME")
            End If
            isHtml = Not source
            Return text
        End Function

        Private Function Download(uri As Uri, request As Request, ByRef isHtml As Boolean, acceptCertificate As Boolean) As String
            Dim web = CType(WebRequest.Create(uri), HttpWebRequest)
            web.Timeout = 15000
            For Each key As String In request.Headers.Keys
                Try
                    web.Headers(key) = request.Headers(key)
                Catch ex As ArgumentException ' a header the request sets itself
                End Try
            Next
            If acceptCertificate Then web.ServerCertificateValidationCallback = Function(a, b, c, d) True
            Dim got As WebResponse
            Try
                got = web.GetResponse()
            Catch ex As WebException When ex.Response IsNot Nothing ' the server's own error page
                got = ex.Response
            End Try
            Using response = CType(got, HttpWebResponse)
                isHtml = If(response.ContentType, "").ToLower().Contains("html")
                Dim enc As Encoding = Encoding.UTF8
                Try
                    enc = Encoding.GetEncoding(If(response.CharacterSet <> "", response.CharacterSet, If(BrowserSettings.DefaultEncoding, "UTF-8")))
                Catch ex As ArgumentException
                End Try
                Using reader As New StreamReader(response.GetResponseStream(), enc)
                    Return reader.ReadToEnd()
                End Using
            End Using
        End Function

        ''' <summary>Shows html's text (or plain text as it is) and takes the title from its title element.</summary>
        Private Sub ShowPage(content As String, isHtml As Boolean)
            content = If(content, "")
            Dim text = content
            If isHtml Then
                Dim t = Regex.Match(content, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                _Title = If(t.Success, WebUtility.HtmlDecode(t.Groups(1).Value).Trim(), "")
                text = Regex.Replace(content, "<(script|style|head|title)\b.*?</\1\s*>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                text = Regex.Replace(text, "<!--.*?-->", "", RegexOptions.Singleline)
                text = Regex.Replace(text, "\s+", " ")
                text = Regex.Replace(text, "<(br|/?p|/?div|/?h\d|/?li|/?tr|/?ul|/?ol|/?table|hr)\b[^>]*>", vbCrLf, RegexOptions.IgnoreCase)
                text = WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]*>", ""))
                text = Regex.Replace(text, "[ \t]*\r\n[ \t]*(\r\n[ \t]*)+", vbCrLf & vbCrLf).Trim()
            Else
                _Title = ""
            End If
            If _Title = "" Then _Title = _address
            page.Text = text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            navigation += 1
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The browser, its main frame and its host in one: the engine-side object GetBrowser returns.</summary>
        Private Class BrowserCore
            Implements IBrowser, IBrowserHost, IFrame
            Private ReadOnly owner As ChromiumWebBrowser
            Public Sub New(owner As ChromiumWebBrowser)
                Me.owner = owner
            End Sub

            Public ReadOnly Property MainFrame As IFrame Implements IBrowser.MainFrame
                Get
                    Return Me
                End Get
            End Property
            Public Function GetHost() As IBrowserHost Implements IBrowser.GetHost
                Return Me
            End Function
            Public Sub Reload(Optional ignoreCache As Boolean = False) Implements IBrowser.Reload
                owner.Reload(ignoreCache)
            End Sub
            Public Sub StopLoad() Implements IBrowser.StopLoad
                owner.Stop()
            End Sub
            Public Sub GoBack() Implements IBrowser.GoBack
                owner.Back()
            End Sub
            Public Sub GoForward() Implements IBrowser.GoForward
                owner.Forward()
            End Sub

            ''' <summary>No printer output from a stand-in renderer.</summary>
            Public Sub Print() Implements IBrowserHost.Print
            End Sub
            Public Function GetZoomLevelAsync() As Task(Of Double) Implements IBrowserHost.GetZoomLevelAsync
                Return Task.FromResult(owner.ZoomLevel)
            End Function
            Public Sub SetZoomLevel(zoomLevel As Double) Implements IBrowserHost.SetZoomLevel
                owner.SetZoom(zoomLevel)
            End Sub
            ''' <summary>There are no developer tools without the engine.</summary>
            Public Sub ShowDevTools() Implements IBrowserHost.ShowDevTools
            End Sub
            Public Sub Find(identifier As Integer, searchText As String, forward As Boolean, matchCase As Boolean, findNext As Boolean) Implements IBrowserHost.Find
                owner.FindText(searchText, forward, matchCase, findNext)
            End Sub
            Public Sub StopFinding(clearSelection As Boolean) Implements IBrowserHost.StopFinding
                owner.StopFind(clearSelection)
            End Sub

            Public Sub ExecuteJavaScriptAsync(code As String, Optional scriptUrl As String = "about:blank", Optional startLine As Integer = 1) Implements IFrame.ExecuteJavaScriptAsync
                owner.ExecutedScripts.Add(code)
            End Sub
            Public Function EvaluateScriptAsync(script As String) As Task(Of JavascriptResponse) Implements IFrame.EvaluateScriptAsync
                owner.ExecutedScripts.Add(script)
                Return Task.FromResult(New JavascriptResponse With {.Success = False, .Message = "No JavaScript engine: the Chromium engine is a stand-in."})
            End Function
            Public Sub Cut() Implements IFrame.Cut
                owner.Cut()
            End Sub
            Public Sub Copy() Implements IFrame.Copy
                owner.Copy()
            End Sub
            Public Sub Paste() Implements IFrame.Paste
                owner.Paste()
            End Sub
        End Class
    End Class

End Namespace

Namespace CefSharp.OffScreen
    ''' <summary>The windowless browser: named by an Imports line only; it keeps the address it is given.</summary>
    Public Class ChromiumWebBrowser
        Public Sub New(Optional address As String = "")
            Me.Address = address
        End Sub
        Public ReadOnly Property Address As String
    End Class
End Namespace
