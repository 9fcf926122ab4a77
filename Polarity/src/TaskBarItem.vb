Option Compare Text

Imports System.Drawing.Text
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Each item is a button that launches one app shortcut. A left click picks an action from the
''' prefix or suffix of args, a right click opens a menu listing Delete, Open in New Tab and any
''' open popup windows, and a background thread loads the icon.
''' </summary>
Public Class TaskBarItem
    Inherits ExButton

    'For added / modified shortcuts
    Public args As String = ""
    Public tempArgs As String = ""
    ''' <summary>
    ''' tempLoc is the shortcut file path. When it is empty, a left click opens args as a tab and a
    ''' right click shows no menu.
    ''' </summary>
    Public tempLoc As String
    Public tempDesc As String
    ''' <summary>
    ''' tempimgLoc decides where refreshImg gets the icon: empty means the built-in resource, a path
    ''' starting with C:\ is read from disk, and anything else is downloaded and cached under
    ''' AppIcon.
    ''' </summary>
    Public tempimgLoc As String

    Private WithEvents MainMenu As ContextMenuStrip
    Private WithEvents newTab As ToolStripMenuItem
    Private WithEvents delete As ToolStripMenuItem

    Dim m_Shortcut As MSjogren.Samples.ShellLink.VB.ShellShortcut
    ''' <summary>
    ''' OpenAppWindow maps this window-style number: 0 or 1 to Normal, 3 to Maximized and 7 to
    ''' Minimized.
    ''' </summary>
    Dim winStyle As Integer

    ''' <summary>
    ''' Marks items whose menu has no Open in New Tab entry; Form_Click uses it to shift the menu
    ''' position.
    ''' </summary>
    Dim isJS As Boolean = False
    Dim tp As New ToolTip() With {
         .InitialDelay = 500,
         .ReshowDelay = 500,
         .AutomaticDelay = 500,
         .AutoPopDelay = 3000
        }

    ''' <summary>
    ''' Holds the popups opened by OpenAppWindow; its count sets the menu offset and the highlight
    ''' colour.
    ''' </summary>
    Public openWindowCollection As New List(Of Popup)
    Public isLocal As Boolean = False

    ''' <summary>
    ''' Unlike the shortcut constructor, this one creates no context menu and leaves m_Shortcut
    ''' unset.
    ''' </summary>
    Public Sub New(text As String, img As Image, loc As String, desc As String, imgloc As String, windowConfig As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        args = text
        tempLoc = loc
        tempDesc = desc
        tempimgLoc = imgloc
        winStyle = windowConfig
        tp.Tag = desc

        Me.UserPainted = False
        Me.ButtonScheme = ButtonType.Primary
        ' MouseUp supplies MouseEventArgs, which Form_Click reads to tell the left button from the
        ' right.
        AddHandler Me.MouseUp, AddressOf Form_Click
        ' The icon loads on its own thread so a slow download in refreshImg does not hold up
        ' construction; IsBackground lets the process exit while the load is still running.
        Dim invoker = New Threading.Thread(AddressOf refreshImg) With {
                    .Priority = System.Threading.ThreadPriority.Highest,
                    .IsBackground = True
                }
        invoker.Start()
    End Sub

    ''' <summary>
    ''' Builds the item from a saved shortcut at loc, copying its arguments, description, icon path
    ''' and window style.
    ''' </summary>
    Public Sub New(s As MSjogren.Samples.ShellLink.VB.ShellShortcut, loc As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_Shortcut = s
        args = s.Arguments
        tempLoc = loc
        tempDesc = s.Description
        tempimgLoc = s.IconPath
        winStyle = s.WindowStyle
        tp.Tag = s.Description
        If args.StartsWith("local://") Then
            m_Shortcut.IconPath = Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\app.ico"
            m_Shortcut.Save()
            tempimgLoc = Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\app.ico"
            isLocal = True
        End If


        newTab = New ToolStripMenuItem("Open in New Tab")
        delete = New ToolStripMenuItem("Delete")
        MainMenu = New ContextMenuStrip
        ' Navigation, script and local items get only Delete; every other item also gets Open in
        ' New Tab.
        If args.StartsWith("nav:") Or args.StartsWith("js:") Or args.EndsWith(".js") Or args.StartsWith("local://") Then
            MainMenu.Items.AddRange(New ToolStripItem() {delete})
            isJS = True
        Else
            MainMenu.Items.AddRange(New ToolStripItem() {newTab, delete})
        End If
        MainMenu.Renderer = New MenuRenderer

        Me.UserPainted = False
        Me.ButtonScheme = ButtonType.Primary
        AddHandler Me.MouseUp, AddressOf Form_Click
        Dim invoker = New Threading.Thread(AddressOf refreshImg) With {
                    .Priority = System.Threading.ThreadPriority.Highest,
                    .IsBackground = True
                }
        invoker.Start()
    End Sub

    ''' <summary>
    ''' Handles both mouse buttons; any exception from a left-click action is swallowed.
    ''' </summary>
    Private Sub Form_Click(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Try
                ' With no shortcut location, args is opened as a new tab at the end of the tab
                ' strip.
                If Len(tempLoc) > 0 Then
                    If args.StartsWith("local://") Then
                        If args.EndsWith("js") Then
                            m_Shortcut.Arguments = "file://" & Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\background.js"
                            args = "file://" & Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\background.js"
                        ElseIf args.EndsWith("html") Then
                            m_Shortcut.Arguments = "file://" & Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\index.html"
                            args = "file://" & Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc & "\index.html"
                        End If
                        runFromFile(args.Substring(7))
                    ElseIf args.StartsWith("file://") Then
                        runFromFile(args.Substring(7))
                    ElseIf args.StartsWith("js:") Then
                        ' For js: the three-character prefix is dropped and the rest runs in the
                        ' selected tab's main frame, while javascript: URLs are passed whole. If
                        ' the selected tab is not a BrowserApplication, DirectCast throws and the
                        ' error is swallowed.
                        DirectCast(MainApplication.TabContainer.getSelectedTab().AssociatedInstance, BrowserApplication).getGWBHook().GetBrowser().MainFrame.ExecuteJavaScriptAsync(args.Substring(3), "about:blank", 1)
                    ElseIf args.StartsWith("javascript:") Then
                        DirectCast(MainApplication.TabContainer.getSelectedTab().AssociatedInstance, BrowserApplication).getGWBHook().GetBrowser().MainFrame.ExecuteJavaScriptAsync(args, "about:blank", 1)
                    ElseIf args.EndsWith(".js") Then
                        ' Any other args ending in .js is fetched with WebClient and its text is
                        ' run in the selected tab.
                        Dim wc As New WebClient
                        Dim sr As New StreamReader(wc.OpenRead(args))
                        DirectCast(MainApplication.TabContainer.getSelectedTab().AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.MainFrame.ExecuteJavaScriptAsync(sr.ReadToEnd, "about:blank", 1)
                    Else
                        OpenAppWindow()
                    End If
                Else
                    MainApplication.TabContainer.AddTab(args, True, MainApplication.TabContainer.TabCount)
                End If
            Catch ex As Exception

            End Try
        End If
        If e.Button = MouseButtons.Right Then
            If Len(tempLoc) > 0 Then
                ' The menu opens above the button. The offset is the button height, plus one item
                ' height per open window, plus 9, or minus 13 for the shorter script menu. For
                ' example, height 40, item height 22 and two windows on a non-script item give
                ' -(40+44+9) = -93.
                MainMenu.Show(Me, 0, (-1) * (Me.Height + (newTab.Height * openWindowCollection.Count) + IIf(isJS, -13, 9)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' .js files are read and run in the selected tab; any other path goes to OpenAppWindow, which
    ''' opens args rather than path.
    ''' </summary>
    Private Sub runFromFile(path As String)
        If path.EndsWith(".js") Then
            Dim reader As System.IO.StreamReader
            Try
                reader = New System.IO.StreamReader(path)
                Using (reader)
                    Dim Line As String = reader.ReadToEnd()
                    DirectCast(MainApplication.TabContainer.getSelectedTab().AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.MainFrame.ExecuteJavaScriptAsync(Line, "about:blank", 1)
                End Using
            Catch ex As Exception
                MainApplication.notifyUser("Error. Unable to run app.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
            End Try
        Else
            OpenAppWindow()
        End If

    End Sub


    ''' <summary>
    ''' Opens args in a new Popup, links it back to this item and gives it a menu entry.
    ''' </summary>
    Private Sub OpenAppWindow()
        ' A winStyle that matches no branch leaves initState at its default,
        ' FormWindowState.Normal.
        Dim initState As FormWindowState
        If winStyle = 1 Or winStyle = 0 Then
            Me.Invoke(Sub()
                          initState = FormWindowState.Normal
                      End Sub)
        ElseIf winStyle = 3 Then
            Me.Invoke(Sub()
                          initState = FormWindowState.Maximized
                      End Sub)
        ElseIf winStyle = 7 Then
            Me.Invoke(Sub()
                          initState = FormWindowState.Minimized
                      End Sub)
        End If
        Dim popup = New Popup(args, True, MainApplication, initState, False, tempDesc)
        Try
            ' The popup icon is built from the button image. If this fails, the popup is not added
            ' to openWindowCollection but is still set up below.
            popup.Icon = Drawing.Icon.FromHandle(New Drawing.Bitmap(Me.Image).GetHicon)
            openWindowCollection.Add(popup)
            ' The menu entry and the two back references let popup code reach this item;
            ' refreshToolStripItems lists these entries.
            Dim newWindowButton As New ToolStripMenuItem(popup.Text, popup.Icon.ToBitmap())
            popup.associatedTaskBarItem = newWindowButton
            popup.associatedAppItem = Me
        Catch e As Exception
            MainApplication.notifyUser("Error initializing app. Please reinstall the app.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
        refreshToolStripItems(False)

        ' In full screen mode popups stay on top, and their float option is shown checked and
        ' highlighted.
        If MainApplication.isFullScreenOn Then
            popup.TopMost = True
            popup.Menu_Float.Checked = True
            popup.Menu_Float.ForeColor = Color.DeepSkyBlue
        Else
            popup.TopMost = False
            popup.Menu_Float.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Unless coloronly is set, rebuilds the menu as Open in New Tab, Delete, then one entry per
    ''' open window. The button is tinted whenever any window is open.
    ''' </summary>
    Public Sub refreshToolStripItems(coloronly As Boolean)
        If Not coloronly Then
            MainMenu.Items.Clear()
            MainMenu.Items.AddRange(New ToolStripItem() {newTab, delete})
            For Each window As Popup In openWindowCollection
                MainMenu.Items.Add(window.associatedTaskBarItem)
            Next
        End If
        If Me.openWindowCollection.Count > 0 Then
            Me.NormalColor1 = ColorTranslator.FromHtml("#FFC15D")
        Else
            Me.NormalColor1 = ColorTranslator.FromHtml(UserSettings.consoleHex1)
        End If
        Me.Refresh()
    End Sub

    Private Sub newTab_Click(sender As Object, e As EventArgs) Handles newTab.Click
        MainApplication.TabContainer.AddTab(args, True, MainApplication.TabContainer.TabCount)
    End Sub

    ''' <summary>
    ''' Deletes the shortcut file and, for local apps, the app's OnApps folder, then refreshes the
    ''' icons.
    ''' </summary>
    Private Sub delete_Click(sender As Object, e As EventArgs) Handles delete.Click
        Try
            If Len(tempArgs) > 0 Then
                m_Shortcut.Dispose()

                If My.Computer.FileSystem.FileExists(tempLoc) And tempLoc <> "" Then
                    My.Computer.FileSystem.DeleteFile(tempLoc)
                End If
                ' IsInsideFolder checks that the folder built from the description still lies
                ' under OnApps before its contents are deleted recursively.
                If isLocal And IsInsideFolder(Constants.GLOBAL_CONF_FOLDER & "\OnApps\", Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc) AndAlso My.Computer.FileSystem.DirectoryExists(Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc) Then
                    My.Computer.FileSystem.DeleteDirectory(Constants.GLOBAL_CONF_FOLDER & "\OnApps\" & tempDesc, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If

                MainApplication.refreshIcons()

                MainApplication.notifyUser("App Successfully Deleted!", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
            End If
        Catch ex As Exception
            MainApplication.notifyUser("Error unable to delete app.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
    End Sub

    Private Sub TaskBarItem_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' sender is this item, reached through late binding on Object, so tempArgs receives args.
        tempArgs = sender.args
        tp.Show(tempDesc, Me, 2000)
    End Sub

    ''' <summary>
    ''' Sets Me.Image from one of three sources, on the thread started by the constructors; any
    ''' failure leaves the image as it was.
    ''' </summary>
    Sub refreshImg()

        Try

            If Len(tempimgLoc) = 0 Then

                Me.Image = New Drawing.Bitmap(My.Resources.addthis.ToBitmap, Me.Width - 10, Me.Height - 10)

            Else
                ' Files at paths starting with C:\ are used at their own size; other sources are
                ' scaled to 10 pixels less than the button in each dimension.
                If tempimgLoc.StartsWith("C:\") Then
                    Using fs As New FileStream(tempimgLoc, FileMode.Open)
                        Me.Image = Drawing.Image.FromStream(fs)
                    End Using
                Else
                    Dim img As Bitmap
                    Try
                        ' The cache folder is the user application data folder with the product
                        ' version text removed from its path.
                        If Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\") Then
                            Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\")
                        End If
                    Catch e As Exception

                    End Try
                    Try
                        ' A cached PNG named after the description is used if it exists and lies
                        ' inside the cache folder, and the download is then skipped.
                        If IsInsideFolder(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\" & tempDesc & ".png") AndAlso File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\" & tempDesc & ".png") Then
                            img = byteArrayToImage(File.ReadAllBytes(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\" & tempDesc & ".png"))
                            Me.Image = New Drawing.Bitmap(img, Me.Width - 10, Me.Height - 10)
                            Return
                        End If
                    Catch ex As Exception

                    End Try

                    ' Otherwise the icon is downloaded and shown, then saved to the cache; errors
                    ' while saving are ignored.
                    img = New Drawing.Bitmap(New MemoryStream(New WebClient().DownloadData(tempimgLoc)))
                    Me.Image = New Drawing.Bitmap(img, Me.Width - 10, Me.Height - 10)
                    Try
                        If IsInsideFolder(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\" & tempDesc & ".png") Then
                            img.Save(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "") & "AppIcon\" & tempDesc & ".png")
                        End If
                    Catch e As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both paths go through GetFullPath, so ".." segments collapse before comparing. The match
    ''' ignores case and must be strictly below the base: "C:\a\" with "C:\a\b" is True, while
    ''' "C:\ab" and "C:\a" itself are False.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseFolder As String, target As String) As Boolean
        Dim root As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim full As String = Path.GetFullPath(target).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)
        Return full.Length > root.Length AndAlso full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
