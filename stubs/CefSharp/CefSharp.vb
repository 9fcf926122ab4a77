' Stand-in for the CefSharp Chromium engine (namespace CefSharp): the handler interfaces, browser/frame/host
' interfaces, event arguments, settings and enums the browser project uses, with the signatures its handler
' classes implement. The engine is a renderer, so there is no Chromium here: see ChromiumWebBrowser.vb.
Imports System
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Linq
Imports System.Threading.Tasks

Namespace CefSharp

    Public Interface IWebBrowser
        ReadOnly Property Address As String
        Sub [Stop]()
        Sub LoadHtml(html As String, url As String)
    End Interface

    Public Interface IBrowser
        ReadOnly Property MainFrame As IFrame
        Function GetHost() As IBrowserHost
        Sub Reload(Optional ignoreCache As Boolean = False)
        Sub StopLoad()
        Sub GoBack()
        Sub GoForward()
    End Interface

    Public Interface IBrowserHost
        Sub Print()
        Function GetZoomLevelAsync() As Task(Of Double)
        Sub SetZoomLevel(zoomLevel As Double)
        Sub ShowDevTools()
        Sub Find(identifier As Integer, searchText As String, forward As Boolean, matchCase As Boolean, findNext As Boolean)
        Sub StopFinding(clearSelection As Boolean)
    End Interface

    Public Interface IFrame
        Sub ExecuteJavaScriptAsync(code As String, Optional scriptUrl As String = "about:blank", Optional startLine As Integer = 1)
        Function EvaluateScriptAsync(script As String) As Task(Of JavascriptResponse)
        Sub Cut()
        Sub Copy()
        Sub Paste()
    End Interface

    Public Interface IRequest
        ReadOnly Property Url As String
        Property Headers As NameValueCollection
    End Interface

    Public Interface IRequestHandler
        Function OnBeforeBrowse(browser As IWebBrowser, request As IRequest, isRedirect As Boolean, isMainFrame As Boolean) As Boolean
        Function OnCertificateError(browser As IWebBrowser, errorCode As CefErrorCode, requestUrl As String) As Boolean
        Sub OnPluginCrashed(browser As IWebBrowser, pluginPath As String)
        Function OnBeforeResourceLoad(browser As IWebBrowser, request As IRequest, isMainFrame As Boolean) As CefReturnValue
        Function GetAuthCredentials(browser As IWebBrowser, isProxy As Boolean, host As String, port As Integer, realm As String, scheme As String, ByRef username As String, ByRef password As String) As Boolean
        Function OnBeforePluginLoad(browser As IWebBrowser, url As String, policyUrl As String, info As WebPluginInfo) As Boolean
        Sub OnRenderProcessTerminated(browser As IWebBrowser, status As CefTerminationStatus)
    End Interface

    Public Interface IMenuHandler
        Sub OnBeforeContextMenu(browser As IWebBrowser, model As IMenuModel)
        Function OnContextMenuCommand(browser As IWebBrowser, model As IMenuModel, commandId As CefMenuCommand, eventFlags As CefEventFlags) As Boolean
        Sub OnContextMenuDismissed(browser As IWebBrowser, frame As IFrame)
        Function RunContextMenu(browser As IWebBrowser, frame As IFrame, params As IContextMenuParams, model As IMenuModel, callback As IRunContextMenuCallback) As Boolean
    End Interface

    Public Interface ILifeSpanHandler
        Function OnBeforePopup(browser As IWebBrowser, url As String, ByRef newBrowser As IWebBrowser) As Boolean
    End Interface

    Public Interface IJsDialogHandler
        Function OnJSDialog(browser As IBrowser, originUrl As String, dialogType As CefJsDialogType, messageText As String, defaultPromptText As String, callback As IJsDialogCallback, ByRef suppressMessage As Boolean) As Boolean
        Function OnBeforeUnloadDialog(browser As IBrowser, message As String, isReload As Boolean, callback As IJsDialogCallback) As Boolean
        Sub OnResetDialogState(browser As IWebBrowser)
    End Interface

    Public Interface IKeyboardHandler
        Sub OnPreKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent, ByRef isKeyboardShortcut As Boolean)
        Function OnKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent) As Boolean
    End Interface

    Public Interface IGeolocationHandler
        Function OnRequestGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer, callback As IGeolocationCallback) As Boolean
        Sub OnCancelGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer)
    End Interface

    Public Interface IDownloadHandler
        Sub OnBeforeDownload(browser As IBrowser, downloadItem As DownloadItem, callback As IBeforeDownloadCallback)
    End Interface

    ''' <summary>
    ''' Empty in this stub, unlike the library's IMenuModel, which has members to list, add and
    ''' remove menu items.
    ''' </summary>
    Public Interface IMenuModel
    End Interface
    Public Interface IJsDialogCallback
        Sub [Continue](success As Boolean, Optional userInput As String = "")
    End Interface
    ''' <summary>
    ''' Empty in this stub; the library's callback has Continue and Cancel to finish a custom menu.
    ''' </summary>
    Public Interface IRunContextMenuCallback
    End Interface
    Public Interface IGeolocationCallback
    End Interface
    Public Interface IContextMenuParams
        ReadOnly Property LinkUrl As String
        ReadOnly Property SourceUrl As String
        ReadOnly Property SelectionText As String
    End Interface

    ''' <summary>What a right click on the page was on: a link, an image, a selection.</summary>
    Public Class ContextMenuParams
        Implements IContextMenuParams
        Public Sub New(linkUrl As String, sourceUrl As String, selectionText As String)
            _LinkUrl = If(linkUrl, "") : _SourceUrl = If(sourceUrl, "") : _SelectionText = If(selectionText, "")
        End Sub
        Public ReadOnly Property LinkUrl As String Implements IContextMenuParams.LinkUrl
        Public ReadOnly Property SourceUrl As String Implements IContextMenuParams.SourceUrl
        Public ReadOnly Property SelectionText As String Implements IContextMenuParams.SelectionText
    End Class

    Public Interface IBeforeDownloadCallback
        Inherits IDisposable
        ReadOnly Property IsDisposed As Boolean
        Sub [Continue](downloadPath As String, showDialog As Boolean)
    End Interface

    ''' <summary>
    ''' Empty in this stub; in the library KeyEvent carries the key's type, codes and modifiers.
    ''' </summary>
    Public Class KeyEvent
    End Class

    ''' <summary>
    ''' Empty here; the library's WebPluginInfo gives the plugin's name, path, version and
    ''' description.
    ''' </summary>
    Public Class WebPluginInfo
    End Class

    ''' <summary>
    ''' Only three properties in this stub; the library's DownloadItem also reports progress,
    ''' received bytes, the target path and the download's state.
    ''' </summary>
    Public Class DownloadItem
        Public Property Url As String
        Public Property SuggestedFileName As String
        Public Property TotalBytes As Long
    End Class

    ''' <summary>The answer of a script evaluation.</summary>
    Public Class JavascriptResponse
        Public Property Success As Boolean
        Public Property Result As Object
        Public Property Message As String
    End Class

    ''' <summary>Raised by the browser once a navigation is allowed, before the page loads.</summary>
    Public Class BeforeBrowseEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' The library's arguments also carry the browser and CanGoBack/CanGoForward; here there is
    ''' only IsLoading.
    ''' </summary>
    Public Class LoadingStateChangedEventArgs
        Inherits EventArgs
        Public Sub New(isLoading As Boolean)
            Me.IsLoading = isLoading
        End Sub
        Public ReadOnly Property IsLoading As Boolean
    End Class

    ''' <summary>
    ''' Two settings only, where the library's BrowserSettings has many more for fonts, plugins and
    ''' web features.
    ''' </summary>
    Public Class BrowserSettings
        Public Property DefaultEncoding As String
        Public Property UniversalAccessFromFileUrlsAllowed As CefState
    End Class

    Public Enum CefState
        [Default]
        Enabled
        Disabled
    End Enum

    Public Enum CefTerminationStatus
        AbnormalTermination
        ProcessWasKilled
        ProcessCrashed
    End Enum

    ''' <summary>
    ''' The library also has ContinueAsync, for a handler that answers later; this stub has only
    ''' these two.
    ''' </summary>
    Public Enum CefReturnValue
        Cancel
        [Continue]
    End Enum

    Public Enum CefMenuCommand
        NotFound = -1
    End Enum

    Public Enum CefJsDialogType
        Alert
        Confirm
        Prompt
    End Enum

    ''' <summary>
    ''' Only None in this stub; the library's flags name the held modifier keys and mouse buttons.
    ''' </summary>
    <Flags>
    Public Enum CefEventFlags
        None = 0
    End Enum

    Public Enum CefErrorCode
        None = 0
        CertCommonNameInvalid = -200
    End Enum

    ''' <summary>The engine's process-wide calls.</summary>
    Public NotInheritable Class Cef
        Private Sub New()
        End Sub
        ''' <summary>There is no engine process to stop; nothing to do.</summary>
        Public Shared Sub Shutdown()
        End Sub
    End Class

    ''' <summary>The request a navigation or resource load hands to the IRequestHandler.</summary>
    Friend Class Request
        Implements IRequest
        Public Sub New(url As String)
            Me.Url = url
        End Sub
        Public ReadOnly Property Url As String Implements IRequest.Url
        Public Property Headers As New NameValueCollection Implements IRequest.Headers
    End Class

    ''' <summary>Records what the download handler decides (where to save, whether to ask) and, as the engine
    ''' does, saves Item there: an empty path with showDialog asks with a SaveFileDialog, else the suggested name
    ''' goes into the user's Downloads folder. Fetch is the running transfer.</summary>
    Public Class BeforeDownloadCallback
        Implements IBeforeDownloadCallback
        Public Property Item As DownloadItem
        Public Property Fetch As Task
        Public Property Continued As Boolean
        Public Property DownloadPath As String
        Public Property ShowDialog As Boolean
        Public ReadOnly Property IsDisposed As Boolean Implements IBeforeDownloadCallback.IsDisposed
            Get
                Return _disposed
            End Get
        End Property
        Private _disposed As Boolean
        Public Sub [Continue](downloadPath As String, showDialog As Boolean) Implements IBeforeDownloadCallback.Continue
            If _disposed Then Throw New ObjectDisposedException("IBeforeDownloadCallback")
            Continued = True
            Me.DownloadPath = downloadPath
            Me.ShowDialog = showDialog
            If downloadPath = "" AndAlso showDialog Then
                Using d As New System.Windows.Forms.SaveFileDialog With {.FileName = Item.SuggestedFileName}
                    If d.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
                    downloadPath = d.FileName
                End Using
            End If
            Me.DownloadPath = If(downloadPath <> "", downloadPath, System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads", Item.SuggestedFileName))
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Me.DownloadPath))
            Fetch = New System.Net.WebClient().DownloadFileTaskAsync(Item.Url, Me.DownloadPath)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            _disposed = True
        End Sub
    End Class

End Namespace

Namespace CefSharp.Internals
    ''' <summary>The objects a browser binds for its pages, by name, and the renderer's side of a call to them:
    ''' a page's call objectName.methodName(args) reaches the object's method of that name (any letter case,
    ''' as the binding camel-cases member names).</summary>
    Public Class BoundObjectRepository
        Private ReadOnly objects As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub Register(name As String, obj As Object)
            If obj Is Nothing Then Throw New ArgumentNullException(NameOf(obj))
            If objects.ContainsKey(name) Then Throw New ArgumentException("An object is already bound as '" & name & "'.")
            objects(name) = obj
        End Sub

        Public ReadOnly Property Names As ICollection(Of String)
            Get
                Return objects.Keys
            End Get
        End Property

        Public Function GetObject(name As String) As Object
            Dim o As Object = Nothing
            objects.TryGetValue(name, o)
            Return o
        End Function

        Public Function Invoke(objectName As String, methodName As String, args() As Object) As Object
            Dim target = GetObject(objectName)
            If target Is Nothing Then Throw New MissingMemberException("No object is bound as '" & objectName & "'.")
            args = If(args, New Object() {})
            For Each m In target.GetType().GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                If Not String.Equals(m.Name, methodName, StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim ps = m.GetParameters()
                If args.Length > ps.Length OrElse ps.Skip(args.Length).Any(Function(p) Not p.IsOptional) Then Continue For
                Dim callArgs(ps.Length - 1) As Object
                For i = 0 To ps.Length - 1
                    If i >= args.Length Then
                        callArgs(i) = ps(i).DefaultValue
                    ElseIf args(i) Is Nothing OrElse ps(i).ParameterType.IsInstanceOfType(args(i)) Then
                        callArgs(i) = args(i)
                    Else
                        callArgs(i) = Convert.ChangeType(args(i), ps(i).ParameterType)
                    End If
                Next
                Try
                    Return m.Invoke(target, callArgs)
                Catch ex As Reflection.TargetInvocationException
                    Throw ex.InnerException
                End Try
            Next
            Throw New MissingMethodException(objectName, methodName)
        End Function
    End Class
End Namespace
