Imports CefSharp
Imports CefSharp.WinForms

Partial Class BrowserApplication
Inherits UserControl

    Private Async Sub WebControl_BeforeBrowse(sender As Object, e As BeforeBrowseEventArgs)
        OnBeforeDirectoryLoad()
    End Sub

    Private Async Sub WebControl_LoadingStateChanged(sender As Object, e As LoadingStateChangedEventArgs)
        'This event is raised when loading starts and again when it stops; only act once loading is complete
        If Not e.IsLoading Then
            OnBeforeDirectoryLoad()
        End If
    End Sub
End Class
