Imports System.Drawing.Imaging
Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Shared actions and conversions used by the browser window, the menus, the JavaScript APIs and
''' UserSettings.
''' </summary>
Module Functions

    ''' <summary>
    ''' Search addresses by the srchEngine code kept in UserSettings. An unknown code uses Ecosia,
    ''' the default engine; "cst" uses the address typed as UserSettings.customSearch, and "url"
    ''' (Url Prediction) opens the address the words lead to, the engine's first result.
    ''' </summary>
    Private ReadOnly searchEngines As New Dictionary(Of String, String) From {
        {"eco", "https://www.ecosia.org/search?q="},
        {"ggl", "https://www.google.com/search?q="},
        {"bng", "https://www.bing.com/search?q="},
        {"ddg", "https://duckduckgo.com/?q="},
        {"yah", "https://search.yahoo.com/search?p="},
        {"ydx", "https://yandex.com/search/?text="},
        {"stp", "https://www.startpage.com/do/search?query="},
        {"ask", "https://www.ask.com/web?q="},
        {"amz", "https://www.amazon.com/s?k="},
        {"eby", "https://www.ebay.com/sch/i.html?_nkw="},
        {"bdu", "https://www.baidu.com/s?wd="},
        {"blk", "https://blekko.com/ws/?q="},
        {"aol", "https://search.aol.com/aol/search?q="},
        {"ytb", "https://www.youtube.com/results?search_query="},
        {"twt", "https://twitter.com/search?q="},
        {"wik", "https://en.wikipedia.org/w/index.php?search="},
        {"dic", "https://www.dictionary.com/browse/"},
        {"fbk", "https://www.facebook.com/search/top/?q="},
        {"msf", "https://www.microsoft.com/en-us/search?q="},
        {"apl", "https://www.apple.com/us/search/"},
        {"dsc", "https://search.disconnect.me/searchTerms/search?query="},
        {"wlf", "https://www.wolframalpha.com/input/?i="},
        {"url", "https://www.google.com/search?btnI=1&q="}}

    ''' <summary>
    ''' Returns the address to open for what was typed or spoken. An address (a dot and no spaces,
    ''' or a first word holding ":/" or ":\", as the omnibar decides) is returned as an address; any
    ''' other text becomes a search on the chosen engine.
    ''' </summary>
    Public Function returnSearchStr(text As String) As String
        text = text.Trim()
        If isAddress(text) Then Return If(text.Contains(":/") Or text.Contains(":\"), text, "http://" & text)
        Dim engine As String = If(UserSettings.srchEngine = "cst", UserSettings.customSearch, Nothing)
        If engine = "" AndAlso Not searchEngines.TryGetValue(UserSettings.srchEngine.ToLower(), engine) Then engine = searchEngines("eco")
        Return engine & Uri.EscapeDataString(text)
    End Function

    'Text that looks like an address (a dot and no spaces, or ":/" or ":\" in the first word) is opened; anything else is searched
    Public Function isAddress(text As String) As Boolean
        Dim words As String() = text.Split(" "c)
        Return text.Contains(".") And Not text.Contains(" ") Or words(0).Contains(":/") Or words(0).Contains(":\")
    End Function

    ''' <summary>
    ''' "True"/"False" in any case gives that value; any other text keeps current.
    ''' </summary>
    Public Function tryParseBool(text As String, current As Boolean) As Boolean
        Dim result As Boolean
        If Boolean.TryParse(If(text, "").Trim(), result) Then Return result
        Return current
    End Function

    ''' <summary>
    ''' "14:05:09" (DateAndTime.TimeString) gives "2:05 PM". Text that is no time is returned as is.
    ''' </summary>
    Public Function return12HrTime(time As String) As String
        Dim t As DateTime
        If DateTime.TryParse(time, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, t) Then
            Return t.ToString("h:mm tt", Globalization.CultureInfo.InvariantCulture)
        End If
        Return time
    End Function

    ''' <summary>Scales a 96-DPI length by the DPI factor measured when the window loaded.</summary>
    Public Function toDpiX(v As Integer) As Integer
        Return If(MainApplication.dpiX > 0, CInt(v * MainApplication.dpiX), v)
    End Function

    Public Function toDpiY(v As Integer) As Integer
        Return If(MainApplication.dpiY > 0, CInt(v * MainApplication.dpiY), v)
    End Function

    ''' <summary>A copy of img drawn at the given opacity (0 to 1).</summary>
    Public Function ChangeOpacity(img As Image, opacity As Single) As Image
        If img Is Nothing Then Return Nothing
        Dim bmp As New Bitmap(img.Width, img.Height)
        Using g As Graphics = Graphics.FromImage(bmp), attr As New ImageAttributes()
            attr.SetColorMatrix(New ColorMatrix() With {.Matrix33 = opacity}, ColorMatrixFlag.Default, ColorAdjustType.Bitmap)
            g.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attr)
        End Using
        Return bmp
    End Function

    Public Function SetImgOpacity(img As Image, opacity As Single) As Image
        Return ChangeOpacity(img, opacity)
    End Function

    ''' <summary>
    ''' The centre of a theme picture cut to the screen's proportions, so it covers the window
    ''' without being squeezed.
    ''' </summary>
    Public Function bgCrop(img As Image) As Image
        If img Is Nothing Then Return Nothing
        Dim screen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim ratio As Double = screen.Width / Math.Max(1, screen.Height)
        Dim w As Integer = img.Width, h As Integer = img.Height
        If w / h > ratio Then w = CInt(h * ratio) Else h = CInt(w / ratio)
        Dim bmp As New Bitmap(Math.Max(1, w), Math.Max(1, h))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), New Rectangle((img.Width - w) \ 2, (img.Height - h) \ 2, w, h), GraphicsUnit.Pixel)
        End Using
        Return bmp
    End Function

    ''' <summary>Starts folder\exeName in its own folder; a failure is thrown to the caller.</summary>
    Public Sub runProgram(folder As String, exeName As String)
        Launch(New ProcessStartInfo(Path.Combine(folder, exeName)) With {.WorkingDirectory = folder})
    End Sub

    ''' <summary>Starts a program from a path or a ProcessStartInfo; a failure is told to the user.</summary>
    Public Sub startProcess(info As Object)
        Try
            Launch(If(TryCast(info, ProcessStartInfo), New ProcessStartInfo(CStr(info))))
        Catch ex As Exception
            MainApplication.notifyUser("Unable to start " & If(TryCast(info, ProcessStartInfo)?.FileName, CStr(info)) & ": " & ex.Message, ToolTipIcon.Error)
        End Try
    End Sub

    Private Sub Launch(info As ProcessStartInfo)
        info.FileName = info.FileName.Replace("\"c, Path.DirectorySeparatorChar)
        If Not String.IsNullOrEmpty(info.WorkingDirectory) Then info.WorkingDirectory = info.WorkingDirectory.Replace("\"c, Path.DirectorySeparatorChar)
        ' A program is started directly, not through the shell (an .exe is then also run under Mono).
        If info.FileName.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then info.UseShellExecute = False
        Process.Start(info)
    End Sub

    ''' <summary>Puts the default theme colours back into UserSettings.</summary>
    Public Sub setDefaultTheme()
        UserSettings.bgHex1 = "#DDDCDC" : UserSettings.bgHex2 = "#DDDCDC"
        UserSettings.bgNonFocusedHex1 = "#BFBFBF" : UserSettings.bgNonFocusedHex2 = "#BFBFBF"
        UserSettings.bgTabHex1 = "#E6E6E6" : UserSettings.bgTabHex2 = "#E6E6E6"
        UserSettings.tabHex1 = "#F5F5F5" : UserSettings.tabHex2 = "#FFFFFF"
        UserSettings.consoleHex1 = "#FFFFFF" : UserSettings.consoleHex2 = "#FFFFFF"
        UserSettings.windowHex1 = "#FFFFFF" : UserSettings.windowHex2 = "#FFFFFF"
        UserSettings.borderInHex = "#DFDFDF" : UserSettings.borderOutHex = "#C5C5C5"
        UserSettings.textForeColor = "#303942"
        UserSettings.pictheme = False
    End Sub

    ''' <summary>Repaints the menu panel and every open window in the current theme.</summary>
    Public Sub invalidateControls()
        My.Forms.MainApplication._0_MainMenu1.updatePanelTheme()
        For Each f As Form In Application.OpenForms
            f.Invalidate(True)
        Next
    End Sub

    ''' <summary>Shows or hides the bookmarks bar of every browser tab and keeps the choice.</summary>
    Public Sub toggleBookmarksBar(Optional show As Boolean = True)
        UserSettings.showBookmarksBar = show
        For Each t As Tab In MainApplication.TabContainer.TabCollection
            If t.TpName = "BrowserApplication" Then DirectCast(t.AssociatedInstance, BrowserApplication).favoritesBar.Visible = show
        Next
    End Sub

    ''' <summary>Enters or leaves full screen, as the menu's full screen button does.</summary>
    Public Sub toggleFullScreen()
        Dim m As MainApplication = My.Forms.MainApplication
        MainApplication.isFullScreenOn = Not MainApplication.isFullScreenOn
        m.Panel5.Visible = Not MainApplication.isFullScreenOn
        m.Panel6.Visible = Not MainApplication.isFullScreenOn
        If MainApplication.isFullScreenOn Then
            m.notifyUser("You have entered fullscreen. You can exit fullscreen by tapping F11 or by using Preferences\Actions > Actions > View... > Polarity normally.", ToolTipIcon.Info, Nothing, Nothing, Nothing, -1)
        End If
        ' Normal then Maximized makes the window recalculate its bounds for the new mode.
        m.WindowState = FormWindowState.Normal
        m.WindowState = FormWindowState.Maximized
        m.setMaxBounds()
    End Sub

    ''' <summary>Turns battery saver on or off; the browser restarts to apply it.</summary>
    Public Sub toggleBatterySaver(enable As Boolean)
        UserSettings.batterySaver = enable
        UserSettings.Save()
        restartTWBP(My.Forms.MainApplication)
    End Sub

    ''' <summary>
    ''' Restarts the browser: the window closes as usual (the session is kept as closeMode says)
    ''' and a new Polarity starts once it has closed.
    ''' </summary>
    Public Sub restartTWBP(owner As Form)
        MainApplication.canclose = True
        AddHandler owner.FormClosing, Sub(sender As Object, e As FormClosingEventArgs) If Not e.Cancel Then startProcess(Application.ExecutablePath)
        owner.Close()
    End Sub

    ''' <summary>Takes a picture of the current page (the top-sites screenshot) and offers to save it.</summary>
    Public Sub openPolarShot()
        Dim t As Tab = MainApplication.TabContainer.getSelectedTab
        If t IsNot Nothing AndAlso t.TpName = "BrowserApplication" Then My.Forms.MainApplication.screenshot(t)
    End Sub

    ''' <summary>
    ''' The PolarPass vault file mpf.ppef holds the master password as Base64 of a 16-byte IV and the
    ''' AES-CBC cipher text, keyed to this user on this machine. Encrypt writes it, Decrypt reads it
    ''' back; unreadable text gives "".
    ''' </summary>
    Public Function Encrypt(text As String) As String
        Using aes As Aes = VaultAes()
            aes.GenerateIV()
            Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
            Dim cipher As Byte() = aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)
            Dim raw(15 + cipher.Length) As Byte
            aes.IV.CopyTo(raw, 0)
            cipher.CopyTo(raw, 16)
            Return Convert.ToBase64String(raw)
        End Using
    End Function

    Public Function Decrypt(text As String) As String
        Try
            Dim raw As Byte() = Convert.FromBase64String(text.Trim())
            Dim iv(15) As Byte
            Array.Copy(raw, iv, 16)
            Using aes As Aes = VaultAes()
                aes.IV = iv
                Return System.Text.Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(raw, 16, raw.Length - 16))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function VaultAes() As Aes
        Dim aes As Aes = Aes.Create()
        Using kdf As New Rfc2898DeriveBytes(Environment.UserName & "@" & Environment.MachineName, System.Text.Encoding.UTF8.GetBytes("mpf.ppef"), 10000)
            aes.Key = kdf.GetBytes(32)
        End Using
        Return aes
    End Function
End Module
