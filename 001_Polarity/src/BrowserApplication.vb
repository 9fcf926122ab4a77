Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports CefSharp
Imports CefSharp.WinForms
Imports FastColoredTextBoxNS

Partial Public Class BrowserApplication

    Public WithEvents WebControl As ChromiumWebBrowser 'Web browsing control
    Public associatedTab As BrowserTab 'Tab associated with this BrowserApplication
    Public Sub New(search As String)
        InitializeComponent()

        WebControl = New ChromiumWebBrowser(search) With {
            .Dock = DockStyle.Fill,
            .BackColor = Color.LavenderBlush,
            .DownloadHandler = Me,
            .MenuHandler = Me,
            .LifeSpanHandler = Me,
            .RequestHandler = Me,
            .JsDialogHandler = Me,
            .KeyboardHandler = Me,
            .GeolocationHandler = Me,
            .BrowserSettings = New BrowserSettings() With {.DefaultEncoding = "UTF-8", .UniversalAccessFromFileUrlsAllowed = CefState.Enabled}
        }
        Me.Controls.Add(WebControl)

        AddHandler WebControl.LoadingStateChanged, AddressOf WebControl_LoadingStateChanged
        AddHandler WebControl.BeforeBrowse, AddressOf WebControl_BeforeBrowse

        ToolStripDropDown1.BackColor = Color.FromArgb(44, 47, 51)
        ToolStripDropDown1.ImageScalingSize = New Size(16, 16)

        Application.DoEvents()
    End Sub

    Private Sub InitializeLifespanHandler(chromeBrowser As CefSharp.WinForms.ChromiumWebBrowser, tabBut As BrowserTab, ByVal url As String) Implements ILifeSpanHandler.DoClose, ILifeSpanHandler.OnAfterCreated, ILifeSpanHandler.OnBeforeClose


    End Sub

End Class
