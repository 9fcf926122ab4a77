Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports CefSharp
Imports CefSharp.WinForms
Imports FastColoredTextBoxNS

Partial Public Class BrowserApplication

    ''' <summary>
    ''' The browser control that every handler in this class is attached to; the constructor creates
    ''' it from the address passed in and docks it so it fills the form.
    ''' </summary>
    Public WithEvents WebControl As ChromiumWebBrowser 'Web browsing control
    Public associatedTab As Tab 'Tab associated with this BrowserApplication
    Public Sub New(search As String)
        InitializeComponent()

        ' The form itself is given as the download, menu, lifespan, JS dialog, keyboard and
        ' geolocation handler, so the Implements members in the other part of this class decide
        ' those behaviours, and file URLs are denied universal access.
        WebControl = New ChromiumWebBrowser(search) With {
            .Dock = DockStyle.Fill,
            .BackColor = Color.LavenderBlush,
            .DownloadHandler = Me,
            .MenuHandler = Me,
            .LifeSpanHandler = Me,
            .RequestHandler = New RequestHandlerold,
            .JsDialogHandler = Me,
            .KeyboardHandler = Me,
            .GeolocationHandler = Me,
            .BrowserSettings = New BrowserSettings() With {.DefaultEncoding = "UTF-8", .UniversalAccessFromFileUrlsAllowed = CefState.Disabled}
        }
        Me.Controls.Add(WebControl)

        ' Load-state and navigation events are routed to this form's handlers before loadInstance
        ' runs.
        AddHandler WebControl.LoadingStateChanged, AddressOf WebControl_LoadingStateChanged
        AddHandler WebControl.BeforeBrowse, AddressOf WebControl_BeforeBrowse
        loadInstance()

        ToolStripDropDown1.BackColor = Color.FromArgb(44, 47, 51)
        ToolStripDropDown1.ImageScalingSize = New Size(16, 16)

        ' Pending window messages are processed here, so the new controls can paint before the
        ' constructor returns.
        Application.DoEvents()
    End Sub

    Private Sub InitializeLifespanHandler(chromeBrowser As CefSharp.WinForms.ChromiumWebBrowser, tabBut As Tab, ByVal url As String)


    End Sub

End Class
