Imports System.IO
Imports CefSharp
Imports CefSharp.WinForms

Partial Public Class BrowserApplication

    Friend WithEvents Panel1 As Panel
    Friend WithEvents ExButton1 As ExButton
    Friend WithEvents ExButton2 As ExButton
    Friend WithEvents ExButton5 As ExButton
    Friend WithEvents ExButton6 As ExButton
    ''' <summary>
    ''' The omnibar: its KeyDown, TextChanged and Leave handlers drive navigation and the suggestion
    ''' list.
    ''' </summary>
    Friend WithEvents WaterMarkTextBox1 As TextBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    ''' <summary>
    ''' The suggestion list; TextChanged places it just under the omnibar and gives it the omnibar's
    ''' width.
    ''' </summary>
    Friend WithEvents AcPanel1 As ACPanel
    Friend WithEvents ToolStripDropDown1 As ToolStripDropDown

    ''' <summary>
    ''' While histItems is still Nothing, TextChanged builds no suggestions.
    ''' </summary>
    Private histItems, favItems, aliasItems As List(Of String)
    Private histACs, favACs, aliasACs, searches As List(Of AutoCompleteItem)
    Private aliasArr As String() = {}
    Private favDB As New List(Of String)
    ''' <summary>
    ''' favURLsArray and favNamesArray are paired by index; rebuildFavsMenu shows the address when
    ''' the names array is shorter.
    ''' </summary>
    Public favURLsArray As String() = {}
    Public favNamesArray As String() = {}

    ''' <summary>
    ''' A one-shot flag: the next Navigate call is dropped and the flag is cleared, so exactly one
    ''' navigation is skipped.
    ''' </summary>
    Public CancelNavOnce As Boolean
    ''' <summary>
    ''' Decides whether ExButton5 reloads or stops; WebControl_LoadingState keeps it in step with
    ''' the page.
    ''' </summary>
    Public IsButtonInRefreshMode As Boolean = True
    Public HasOpenedDocExplorer As Boolean
    Public certerrors As Boolean
    Public PageDetails As New Dictionary(Of String, PageDetail)
    Public Delegate Sub refreshFavsDelegate()

    Private Sub InitializeComponent()
        Me.Panel1 = New Panel()
        Me.ExButton1 = New ExButton()
        Me.ExButton2 = New ExButton()
        Me.ExButton5 = New ExButton()
        Me.ExButton6 = New ExButton()
        Me.WaterMarkTextBox1 = New TextBox()
        Me.PictureBox5 = New PictureBox()
        Me.PictureBox7 = New PictureBox()
        Me.FlowLayoutPanel1 = New FlowLayoutPanel()
        Me.AcPanel1 = New ACPanel()
        Me.ToolStripDropDown1 = New ToolStripDropDown()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Dim buttons As ExButton() = {ExButton1, ExButton2, ExButton5}
        Dim captions As String() = {"<", ">", "R"}
        For i As Integer = 0 To 2
            buttons(i).Location = New Point(4 + i * 30, 5)
            buttons(i).Size = New Size(28, 26)
            buttons(i).Text = captions(i)
            buttons(i).Name = "ExButton" & {1, 2, 5}(i)
        Next
        Me.ExButton6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.ExButton6.Location = New Point(566, 5)
        Me.ExButton6.Size = New Size(30, 26)
        Me.ExButton6.Text = "="
        Me.ExButton6.Name = "ExButton6"
        Me.PictureBox5.Location = New Point(96, 9)
        Me.PictureBox5.Size = New Size(18, 18)
        Me.PictureBox5.BackgroundImageLayout = ImageLayout.Zoom
        Me.PictureBox5.Name = "PictureBox5"
        Me.WaterMarkTextBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.WaterMarkTextBox1.BorderStyle = BorderStyle.FixedSingle
        Me.WaterMarkTextBox1.Font = New Font("Segoe UI", 10)
        Me.WaterMarkTextBox1.Location = New Point(118, 6)
        Me.WaterMarkTextBox1.Size = New Size(420, 24)
        Me.WaterMarkTextBox1.Name = "WaterMarkTextBox1"
        Me.PictureBox7.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.PictureBox7.Location = New Point(542, 9)
        Me.PictureBox7.Size = New Size(18, 18)
        Me.PictureBox7.Visible = False
        Me.PictureBox7.Name = "PictureBox7"
        Me.Panel1.Size = New Size(600, 36)
        Me.Panel1.Controls.AddRange(New Control() {ExButton1, ExButton2, ExButton5, PictureBox5, WaterMarkTextBox1, PictureBox7, ExButton6})
        Me.Panel1.Dock = DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.FlowLayoutPanel1.Dock = DockStyle.Top
        Me.FlowLayoutPanel1.Height = 28
        Me.FlowLayoutPanel1.WrapContents = False
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.AcPanel1.Visible = False
        Me.AcPanel1.Name = "AcPanel1"
        Me.Size = New Size(600, 400)
        Me.Controls.Add(Me.AcPanel1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "BrowserApplication"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    'Registers the page's objects on the browser (the names a page calls) and puts the page below the bars
    Private Sub loadInstance()
        ' The names and objects are paired by index, so both arrays must keep the same length and
        ' order; each object is registered as "polarity." plus its name.
        Dim names As String() = {"keyboardAPI", "windowAPI", "developerAPI", "extensionAPI", "favAPI", "histAPI"}
        Dim apis As Object() = {New KeyBoardAPI(Me), New WindowAPI(Me), New DeveloperAPI(Me), New ExtensionAPI(Me), New FavAPI(Me), New HistAPI(Me)}
        For i As Integer = 0 To names.Length - 1
            WebControl.RegisterJsObject("polarity." & names(i), apis(i))
        Next
        WebControl.BringToFront()
        AddHandler WebControl.LoadingStateChanged, AddressOf WebControl_LoadingState
    End Sub

    Private _main As MainApplication
    Public Property MainApplication As MainApplication
        Get
            ' When no window was set, the default form instance is used.
            Return If(_main, My.Forms.MainApplication)
        End Get
        Set(value As MainApplication)
            _main = value
        End Set
    End Property

    Public ReadOnly Property favoritesBar As FlowLayoutPanel
        Get
            Return FlowLayoutPanel1
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            ' While the page has no title yet, its address stands in.
            Return If(String.IsNullOrEmpty(WebControl.Title), WebControl.Address, WebControl.Title)
        End Get
    End Property

    'The page's text is its tab's text
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            MyBase.Text = value
            ' associatedTab can be Nothing. The window caption follows only the selected tab.
            If associatedTab IsNot Nothing Then
                associatedTab.Text = value
                If associatedTab.Selected Then MainApplication.Text = value
            End If
        End Set
    End Property

    Public Function getGWBHook() As ChromiumWebBrowser
        Return WebControl
    End Function

    Public Sub focusGWB()
        WebControl.Focus()
    End Sub

    Public Sub getInfo()
        ' Passing Title through the Text setter also updates the tab and, when the tab is
        ' selected, the window caption.
        Text = Title
    End Sub

    'The site icon before the address opens the site information popup
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        SecurityInfo.Show()
    End Sub

    'An address without a scheme: a local path becomes file:///, anything else goes through the search rule
    Public Shared Function toAddress(url As String) As String
        url = url.Trim()
        If url.StartsWith("/") OrElse (url.Length > 2 AndAlso url(1) = ":"c AndAlso url(2) = "\"c) Then Return New Uri(url.Replace("\", "/")).AbsoluteUri
        ' Text with no colon at all, such as "cats" or "example.com", goes to returnSearchStr;
        ' text with a colon, such as "localhost:8080", is returned unchanged.
        If Not url.Contains(":") Then Return Functions.returnSearchStr(url)
        Return url
    End Function

    Public Sub Navigate(url As String)
        If CancelNavOnce Then
            CancelNavOnce = False
            Exit Sub
        End If
        ' Every load passes through toAddress, so callers may pass bare paths or words.
        WebControl.Load(toAddress(url))
    End Sub

    Public Sub omnibarGo(text As String)
        text = text.Trim()
        ' The list is hidden even when the text is empty and nothing is opened.
        AcPanel1.Visible = False
        If text.Length = 0 Then Exit Sub
        If text.StartsWith("polarity://") Then
            ' Internal pages open in a new tab placed right after this one instead of replacing
            ' the current page.
            MainApplication.TabContainer.AddTab(text, True, associatedTab.Index + 1)
        ElseIf Functions.isAddress(text) Then
            Navigate(text)
        Else
            ' Search terms are not recorded in history in private mode.
            If UserSettings.privateMode = False Then PLHistory.AddHistoryItem(New PolarityAppletItem(text, "Search term: " & text, PLHistory.ReturnTimeString))
            Navigate(Functions.returnSearchStr(text))
        End If
    End Sub

    Private Sub WaterMarkTextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles WaterMarkTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps the Enter from reaching the text box itself.
            e.SuppressKeyPress = True
            omnibarGo(WaterMarkTextBox1.Text)
            focusGWB()
        ElseIf e.KeyCode = Keys.Escape Then
            AcPanel1.Visible = False
            ' Escape hides the list and puts the current page address back, dropping whatever was
            ' typed.
            WaterMarkTextBox1.Text = WebControl.Address
        End If
    End Sub

    Private Sub WaterMarkTextBox1_TextChanged(sender As Object, e As EventArgs) Handles WaterMarkTextBox1.TextChanged
        ' Only typing by the user rebuilds suggestions; an address written into the box while it
        ' is unfocused is ignored.
        If Not WaterMarkTextBox1.Focused OrElse histItems Is Nothing Then Exit Sub
        AcPanel1.PanelEx1.Controls.Clear()
        If WaterMarkTextBox1.Text.Length = 0 Or Not UserSettings.autoComplete Then
            AcPanel1.Visible = False
            Exit Sub
        End If
        WatermarkBoxUpdate()
        ' The height is derived from the rows: 5 suggestions give 5 × 28 + 2 = 142, where the 2
        ' covers ACPanel's 1-pixel padding on each side.
        AcPanel1.Bounds = New Rectangle(WaterMarkTextBox1.Left, Panel1.Bottom, WaterMarkTextBox1.Width, AcPanel1.PanelEx1.Controls.Count * 28 + 2)
        AcPanel1.Visible = True
        ' Brought to the front so the list draws over the page, which loadInstance also brought to
        ' the front.
        AcPanel1.BringToFront()
    End Sub

    Private Sub WaterMarkTextBox1_Leave(sender As Object, e As EventArgs) Handles WaterMarkTextBox1.Leave
        AcPanel1.Visible = False
    End Sub

    Private Sub ExButton1_Click(sender As Object, e As EventArgs) Handles ExButton1.Click
        WebControl.GetBrowser.GoBack()
    End Sub
    Private Sub ExButton2_Click(sender As Object, e As EventArgs) Handles ExButton2.Click
        WebControl.GetBrowser.GoForward()
    End Sub
    Public Sub ExButton5_Click(sender As Object, e As EventArgs) Handles ExButton5.Click
        ' One button has two roles: it reloads while idle and stops while loading.
        If IsButtonInRefreshMode Then WebControl.GetBrowser.Reload(False) Else WebControl.GetBrowser.StopLoad()
    End Sub
    Private Sub ExButton6_Click(sender As Object, e As EventArgs) Handles ExButton6.Click
        ' Opens the menu panel when it is hidden and closes it when it shows.
        MainApplication.toggleMenu(Not MainApplication.Panel1.Visible)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        ' The full name reaches the type MainApplication rather than this class's MainApplication
        ' property.
        Global.Polarity.MainApplication.drawGradient(e.Graphics, Panel1, ColorTranslator.FromHtml(UserSettings.consoleHex1), ColorTranslator.FromHtml(UserSettings.consoleHex2))
    End Sub

    Private Sub BrowserApplication_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadItems()
        'The first tab's load builds the bar once (loadItems); every other tab fills its own bar, and the menu if it is empty
        If FlowLayoutPanel1.Controls.Count = 0 Then rebuildFavoritesMenu()
        If MainApplication.favsMenu.Items.Count = 0 Then rebuildFavsMenu()
    End Sub

    'Added after the ctor's own handler, so it runs after OnBeforeDirectoryLoad has marked the tab
    Private Sub WebControl_LoadingState(sender As Object, e As LoadingStateChangedEventArgs)
        ' The browser can raise this event off the UI thread; the call is re-run through
        ' BeginInvoke before any control is touched.
        If InvokeRequired Then
            BeginInvoke(New Action(Sub() WebControl_LoadingState(sender, e)))
            Exit Sub
        End If
        IsButtonInRefreshMode = Not e.IsLoading
        ExButton5.Text = If(e.IsLoading, "X", "R")
        ' The address is not overwritten while the user is typing in the omnibar.
        If Not WaterMarkTextBox1.Focused Then WaterMarkTextBox1.Text = WebControl.Address
        If Not e.IsLoading Then pageLoaded()
    End Sub

    'The finished page's title goes on its tab and, outside private mode, into history; a folder listing keeps its address
    Private Sub pageLoaded()
        Try
            ' Any failure while reading the address as a path is swallowed, and the page then gets
            ' its title as usual.
            If WebControl.Address.StartsWith("file:") AndAlso Directory.Exists(New Uri(WebControl.Address).LocalPath) Then Exit Sub
        Catch ex As Exception
        End Try
        Text = Title
        ' The old icon is cleared first so it does not linger while the new one is fetched or when
        ' none is fetched.
        If associatedTab IsNot Nothing Then associatedTab.TabIcon = Nothing
        If UserSettings.favicons AndAlso WebControl.Address.StartsWith("http") AndAlso associatedTab IsNot Nothing Then
            ' The tab and address are captured so that the late result is applied only if the page
            ' still shows that address; an icon for a page already left is dropped.
            Dim tabNow As Tab = associatedTab, address As String = WebControl.Address
            Task.Run(Function() FaviconService.GetFavicon(address)).ContinueWith(Sub(icon) If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(New Action(Sub() If WebControl.Address = address Then tabNow.TabIcon = icon.Result)))
        End If
        ' Internal polarity: pages are never written to history.
        If UserSettings.privateMode = False AndAlso Not WebControl.Address.StartsWith("polarity:") Then PLHistory.AddHistoryItem(New PolarityAppletItem(WebControl.Address, Title, PLHistory.ReturnTimeString))
    End Sub

    ' Reading mode hides the omnibar row but its menu button, from which Reader Mode leaves it again.
    Public isReading As Boolean
    Public Sub toggleReadingMode(b As Boolean)
        isReading = b
        For Each c As Control In Panel1.Controls
            If c IsNot ExButton6 Then c.Visible = Not b
        Next
        ' The bookmarks bar comes back only if its setting is on.
        FlowLayoutPanel1.Visible = Not b AndAlso UserSettings.showBookmarksBar
    End Sub

#Region "Bookmarks"
    'Titles go to favorites.ini and addresses to favURLs.ini, one "|"-separated line each
    Public Sub addBookmark(showDialog As Boolean)
        ' One file number serves both files, since the first file is closed before the second is
        ' opened.
        Dim n As Integer = FreeFile()
        FileOpen(n, MainApplication.globalConfigFolder & "\favorites.ini", OpenMode.Append)
        ' Pipes are stripped so that a title or address cannot split into two entries.
        Print(n, Title.Replace("|", "") & "|")
        FileClose(n)
        FileOpen(n, MainApplication.globalConfigFolder & "\favURLs.ini", OpenMode.Append)
        Print(n, WebControl.Address.Replace("|", "") & "|")
        FileClose(n)
        ' With no path given, only the config folder's files are compacted, once for each tab's
        ' bar.
        reconstructData()
        If showDialog Then MainApplication.notifyUser("A new bookmark was added.", ToolTipIcon.Info, "Edit bookmarks", New Action(AddressOf EditBookmarksShow))
    End Sub

    Public Sub EditBookmarksShow()
        MainApplication.TabContainer.AddTab("polarity://bookmarks", True, MainApplication.TabContainer.TabCount)
    End Sub

    'Rewrites the files of path (a bookmark folder) and of the config folder as "|a|b|", without
    'empty entries, so that bookmark i sits at place i + 1 as the remove code expects; then the
    'favourites menu and every tab's bar are built again
    Public Sub reconstructData(Optional path As String = Nothing)
        If Not String.IsNullOrEmpty(path) AndAlso Directory.Exists(path) Then compactFavorites(path)
        MainApplication.needToUpdateFav = True
        ' This page comes first, then every other tab holding a BrowserApplication, so each open
        ' bar is rebuilt.
        Dim bars As New List(Of BrowserApplication) From {Me}
        For Each t As Tab In MainApplication.TabContainer.TabCollection
            If TypeOf t.AssociatedInstance Is BrowserApplication AndAlso t.AssociatedInstance IsNot Me Then bars.Add(t.AssociatedInstance)
        Next
        For Each b In bars
            b.refreshFavoritesBar()
        Next
        ' The menu is rebuilt once, after all the bars.
        rebuildFavsMenu()
    End Sub

    Public Shared Sub compactFavorites(folder As String)
        ' The two files are paired by position: entry i of favURLs.ini names its address and entry
        ' i of favorites.ini its title.
        Dim urls As String() = readFavLine(folder & "\favURLs.ini"), names As String() = readFavLine(folder & "\favorites.ini")
        Dim u As String = "|", t As String = "|"
        For i As Integer = 0 To urls.Length - 1
            'A folder whose directory was deleted with its last bookmark is dropped too
            If urls(i).Trim <> "" AndAlso (urls(i).Contains("://") OrElse Not IO.Path.IsPathRooted(urls(i)) OrElse Directory.Exists(urls(i)) OrElse File.Exists(urls(i))) Then
                u &= urls(i) & "|"
                ' A missing or blank title is replaced by the address itself.
                t &= If(i < names.Length AndAlso names(i).Trim <> "", names(i), urls(i)) & "|"
            End If
        Next
        File.WriteAllText(folder & "\favURLs.ini", u)
        File.WriteAllText(folder & "\favorites.ini", t)
    End Sub

    Private Shared Function readFavLine(file As String) As String()
        If Not IO.File.Exists(file) Then Return {}
        Dim lines As String() = IO.File.ReadAllLines(file)
        ' Only the first line is read; a file that is absent or empty gives an empty array.
        Return If(lines.Length = 0, {}, lines(0).Trim.Split("|"c))
    End Function

    Public Sub refreshFavoritesBar()
        compactFavorites(MainApplication.globalConfigFolder)
        rebuildFavoritesMenu()
    End Sub

    'The window's favourites menu: a FavoritesToolStripItem for each bookmark, a FolderToolStripItem for each folder
    Private Sub rebuildFavsMenu()
        Dim menu As ContextMenuStrip = MainApplication.favsMenu
        menu.Items.Clear()
        Dim i As Integer = 0
        ' x indexes the file arrays while i counts only the non-blank entries, so i is the entry's
        ' place among the kept entries; folders advance i too.
        For x As Integer = 0 To favURLsArray.Length - 1
            If favURLsArray(x).Trim = "" Then Continue For
            Dim name As String = If(x < favNamesArray.Length, favNamesArray(x), favURLsArray(x))
            If isFolderEntry(favURLsArray(x)) Then
                menu.Items.Add(New FolderToolStripItem(favURLsArray(x), name))
            Else
                Dim item As New FavoritesToolStripItem(favURLsArray(x) & "@" & name, i)
                ' Favicons are fetched in the background only for http(s) addresses, and only when
                ' the setting is on.
                If favURLsArray(x).StartsWith("http") AndAlso UserSettings.favicons Then item.faviconLoader.RunWorkerAsync(favURLsArray(x))
                menu.Items.Add(item)
            End If
            i += 1
        Next
    End Sub

    'A folder of bookmarks is an entry whose address is the folder's directory
    Public Shared Function isFolderEntry(url As String) As Boolean
        ' An address containing "://" is never a folder, even if a directory of that name exists.
        Return Not url.Contains("://") AndAlso Directory.Exists(url)
    End Function

    Private Function barItemFor(entry As String, i As Integer) As Control
        ' The entry is "address@name"; the part before the first "@" is tested as a folder and the
        ' part after it is the name.
        If isFolderEntry(entry.Split("@")(0)) Then Return New FolderBarItem(entry.Split("@")(0), entry.Split("@")(1))
        Return New FavoritesBarItem(entry, Me, i)
    End Function

    'Bar buttons take their place in the files: bookmarks and folders both count
    Public Sub reAssignBarIndex()
        Dim i As Integer = 0
        ' Folders advance the counter without receiving an index: bookmark, folder, bookmark get
        ' indexes 0 and 2; other controls advance nothing.
        For Each item As Control In FlowLayoutPanel1.Controls
            If TypeOf item Is FavoritesBarItem Then CType(item, FavoritesBarItem).index = i
            If TypeOf item Is FavoritesBarItem Or TypeOf item Is FolderBarItem Then i += 1
        Next
    End Sub
#End Region

End Class
