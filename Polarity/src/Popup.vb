' Hides the popup's side menu, restores its 160-pixel width for its next showing, and returns
' focus to WebControl.
Imports CefSharp
Partial Public Class Popup
    Inherits System.Windows.Forms.Form
    Implements IDownloadHandler
    Implements IRequestHandler
    Implements IJsDialogHandler
    Implements IGeolocationHandler
    Implements IKeyboardHandler
    Implements IMenuHandler
    Implements ILifeSpanHandler

    Private Async Sub HideSideMenu()
        SideMenu.Width = 80
        ' Starting at 80, four steps of 20 land exactly on zero, so the loop ends.
        While SideMenu.Width <> 0
            SideMenu.Width -= 20
        End While
        SideMenu.Visible = False
        SideMenu.Width = 160
        WebControl.Focus()
    End Sub

End Class
