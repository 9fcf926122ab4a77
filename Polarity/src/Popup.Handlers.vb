Imports CefSharp
Imports CefSharp.WinForms

''' <summary>
''' A page or web app in its own window: new-window links and tabs, task bar apps, pop-out video.
''' The window handles its own browser's downloads, dialogs, pop-ups and requests.
''' </summary>
Partial Public Class Popup

    ''' <summary>
    ''' Created in the constructor with this window as every one of its handlers.
    ''' </summary>
    Public WithEvents WebControl As ChromiumWebBrowser
    Public WithEvents associatedTaskBarItem As ToolStripMenuItem
    ''' <summary>
    ''' Set by the task bar item that opened the window; on close the window removes itself from
    ''' that item's openWindowCollection.
    ''' </summary>
    Public associatedAppItem As TaskBarItem
    Private mainWindow As MainApplication
    ''' <summary>
    ''' A fixed title; while it is non-empty, page title changes are ignored.
    ''' </summary>
    Private windowTitle As String

    ''' <param name="isApp">a task bar app: the page is shown without the side menu</param>
    ''' <param name="flag">the window floats on top (Menu_Float)</param>
    ''' <param name="description">the window's title; the page's title when empty</param>
    Public Sub New(url As String, isApp As Boolean, main As MainApplication, Optional windowState As FormWindowState = FormWindowState.Normal, Optional flag As Boolean = False, Optional description As String = "")
        InitializeComponent()
        mainWindow = main
        windowTitle = description
        Me.Text = If(description <> "", description, url)
        ' This form implements each handler interface; CefSharp calls the handlers on its own
        ' threads, so changes to the window are passed to the UI thread with BeginInvoke.
        WebControl = New ChromiumWebBrowser(url) With {
            .Dock = DockStyle.Fill,
            .DownloadHandler = Me,
            .MenuHandler = Me,
            .LifeSpanHandler = Me,
            .RequestHandler = Me,
            .JsDialogHandler = Me,
            .KeyboardHandler = Me,
            .GeolocationHandler = Me
        }
        Me.Controls.Add(WebControl)
        ' Docking goes by z-order, so bringing the browser to the front makes it fill the space
        ' the docked side menu leaves.
        WebControl.BringToFront()
        ' CheckedChanged fires only when the value changes, so TopMost is set here only when flag
        ' is True.
        Menu_Float.Checked = flag
        Me.WindowState = windowState
        ' The window is shown before the side menu is hidden for an app.
        Me.Show()
        If isApp Then HideSideMenu()
    End Sub

    Private Sub Menu_Float_CheckedChanged(sender As Object, e As EventArgs) Handles Menu_Float.CheckedChanged
        Me.TopMost = Menu_Float.Checked
        Menu_Float.ForeColor = If(Menu_Float.Checked, Color.DeepSkyBlue, Color.White)
    End Sub

    Private Sub Menu_Hide_Click(sender As Object, e As EventArgs) Handles Menu_Hide.Click
        HideSideMenu()
    End Sub

    Private Sub associatedTaskBarItem_Click(sender As Object, e As EventArgs) Handles associatedTaskBarItem.Click
        ' A minimized window is restored first, as Activate alone does not restore it.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub WebControl_LoadingStateChanged(sender As Object, e As LoadingStateChangedEventArgs) Handles WebControl.LoadingStateChanged
        ' Runs when a load finishes, and only when no fixed title was given.
        If e.IsLoading OrElse windowTitle <> "" OrElse Me.IsDisposed Then Exit Sub
        ' The page title is used, or the address when the page has no title.
        Me.BeginInvoke(Sub() Me.Text = If(WebControl.Title <> "", WebControl.Title, WebControl.Address))
    End Sub

    Private Sub Popup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If associatedAppItem IsNot Nothing Then
            associatedAppItem.openWindowCollection.Remove(Me)
            ' The task bar item is told to refresh once this window has left its collection.
            associatedAppItem.refreshToolStripItems(False)
        End If
        ' The browser is disposed when its window closes.
        WebControl.Dispose()
    End Sub

#Region "Download Handler Implementations"
    Public Sub OnBeforeDownload(browser As IBrowser, downloadItem As DownloadItem, callback As IBeforeDownloadCallback) Implements IDownloadHandler.OnBeforeDownload
        If Not callback.IsDisposed Then
            ' An empty path with showDialog True lets the user choose where to save; the Using
            ' disposes the callback after it is used.
            Using callback
                callback.Continue("", showDialog:=True)
            End Using
        End If
    End Sub
#End Region

#Region "Lifespan Handler Implementations"
    ' A page's pop-up opens in this same window.
    Public Function OnBeforePopup(browser As IWebBrowser, url As String, ByRef newBrowser As IWebBrowser) As Boolean Implements ILifeSpanHandler.OnBeforePopup
        ' Returning True cancels the new browser, and the pop-up's address replaces the current
        ' page in this window.
        newBrowser = Nothing
        Me.BeginInvoke(Sub() WebControl.Load(url))
        Return True
    End Function
#End Region

#Region "JSDialog Handler Implementations"
    Private Function OnJSDialog(browser As IBrowser, originUrl As String, dialogType As CefJsDialogType, messageText As String, defaultPromptText As String, callback As IJsDialogCallback, ByRef suppressMessage As Boolean) As Boolean Implements IJsDialogHandler.OnJSDialog
        ' Confirm and prompt dialogs get a Cancel button; OK gives True, and Cancel or closing the
        ' window gives False. A prompt always answers with its default text.
        callback.Continue(MessageBox.showMessage(Me.Text, messageText, MessageBox.MessageBoxState.Info, "OK", dialogType <> CefJsDialogType.Alert) = DialogResult.OK, defaultPromptText)
        Return True
    End Function

    Private Function OnBeforeUnloadDialog(browser As IBrowser, message As String, isReload As Boolean, callback As IJsDialogCallback) As Boolean Implements IJsDialogHandler.OnBeforeUnloadDialog
        ' Leaving or reloading a page is always allowed without asking the user.
        callback.Continue(True)
        Return True
    End Function

    Private Sub OnResetDialogState(browser As IWebBrowser) Implements IJsDialogHandler.OnResetDialogState
    End Sub
#End Region

#Region "Geolocation Handler Implementations"
    Private Function OnRequestGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer, callback As IGeolocationCallback) As Boolean Implements IGeolocationHandler.OnRequestGeolocationPermission
        Return True
    End Function

    Private Sub OnCancelGeolocationPermission(browser As IWebBrowser, requestingUrl As String, requestId As Integer) Implements IGeolocationHandler.OnCancelGeolocationPermission
    End Sub
#End Region

#Region "Keyboard Handler Implementations"
    Private Sub OnPreKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent, ByRef isKeyboardShortcut As Boolean) Implements IKeyboardHandler.OnPreKeyEvent
    End Sub

    Private Function OnKeyEvent(browser As IWebBrowser, keyEvent As KeyEvent) As Boolean Implements IKeyboardHandler.OnKeyEvent
        ' False leaves the key event unhandled, so the browser processes it itself.
        Return False
    End Function
#End Region

#Region "Menu Handler Implementations"
    Private Sub OnBeforeContextMenu(browser As IWebBrowser, model As IMenuModel) Implements IMenuHandler.OnBeforeContextMenu
    End Sub

    Private Function OnContextMenuCommand(browser As IWebBrowser, model As IMenuModel, commandId As CefMenuCommand, eventFlags As CefEventFlags) As Boolean Implements IMenuHandler.OnContextMenuCommand
        Return False
    End Function

    Private Sub OnContextMenuDismissed(browser As IWebBrowser, frame As IFrame) Implements IMenuHandler.OnContextMenuDismissed
    End Sub

    Private Function RunContextMenu(browser As IWebBrowser, frame As IFrame, params As IContextMenuParams, model As IMenuModel, callback As IRunContextMenuCallback) As Boolean Implements IMenuHandler.RunContextMenu
        ' False leaves the context menu to the browser.
        Return False
    End Function
#End Region

#Region "Request Handler Implementations"
    Private Function OnBeforeBrowse(browser As IWebBrowser, request As IRequest, isRedirect As Boolean, isMainFrame As Boolean) As Boolean Implements IRequestHandler.OnBeforeBrowse
        ' False lets every navigation go ahead.
        Return False
    End Function

    Private Function OnCertificateError(browser As IWebBrowser, errorCode As CefErrorCode, requestUrl As String) As Boolean Implements IRequestHandler.OnCertificateError
        ' OK goes on past the certificate error; Cancel or closing the dialog stops the load.
        Return MessageBox.showMessage("Certificate Error", "There has been a certificate error on " & requestUrl & "." & vbNewLine & vbNewLine & "ERROR_STRING: " & errorCode & vbNewLine & vbNewLine & "Proceed at your own risk.", MessageBox.MessageBoxState.Warning, "Ok", True) = DialogResult.OK
    End Function

    Private Sub OnPluginCrashed(browser As IWebBrowser, pluginPath As String) Implements IRequestHandler.OnPluginCrashed
    End Sub

    Private Function OnBeforeResourceLoad(browser As IWebBrowser, request As IRequest, isMainFrame As Boolean) As CefReturnValue Implements IRequestHandler.OnBeforeResourceLoad
        Dim headers = request.Headers
        ' Every resource request sends DNT 1 and the user's language setting.
        headers("DNT") = "1"
        headers("Accept-Language") = UserSettings.language
        ' Headers returns a collection that must be assigned back for the changes to take effect.
        request.Headers = headers
        Return CefReturnValue.Continue
    End Function

    Private Function GetAuthCredentials(browser As IWebBrowser, isProxy As Boolean, host As String, port As Integer, realm As String, scheme As String, ByRef username As String, ByRef password As String) As Boolean Implements IRequestHandler.GetAuthCredentials
        Return False
    End Function

    Private Function OnBeforePluginLoad(browser As IWebBrowser, url As String, policyUrl As String, info As WebPluginInfo) As Boolean Implements IRequestHandler.OnBeforePluginLoad
        Return False
    End Function

    Private Sub OnRenderProcessTerminated(browser As IWebBrowser, status As CefTerminationStatus) Implements IRequestHandler.OnRenderProcessTerminated
        ' Called when the page's render process ends; the window's current title names the page.
        MainApplication.notifyUser("The page in """ & Me.Text & """ has stopped working.", ToolTipIcon.Error)
    End Sub
#End Region

End Class
