' Keeps every browser preference in public module fields, loads them from preferences.ini in the
' global configuration folder and writes them back. Load reads the whole file, splits it into
' lines and hands each line to ExamineLine, which matches a fixed "key=" prefix and assigns,
' checks or ignores the value. Save buffers a header and one "key=value" line per field into the
' shared prefs builder through WriteLine, then writes the buffer to the file in one step and
' clears it. The keys in Save must match ExamineLine's prefixes exactly, or a saved value is
' thrown out on the next load. Option Compare Text makes the = and <> string comparisons
' case-insensitive, but it does not affect StartsWith.
Option Compare Text

Module UserSettings

    ''' <summary>
    ''' These initializers are the defaults; Load only overwrites a field when its key appears in
    ''' the file, so a missing key keeps the value set here.
    ''' </summary>
    Public homePage As String = "https://www.ecosia.org/"
    Public maxTabs As Boolean = False
    Public maxTabsNum As Integer = 10
    Public srchEngine As String = "eco"
    Public customSearch As String = ""
    Public blockPopups As Boolean = True
    ''' <summary>
    ''' ExamineLine accepts only never, startup, weekly or monthly for this field, in any letter
    ''' case, and keeps the spelling found in the file.
    ''' </summary>
    Public checkForUpdatesOnStart As String = "startup"
    ''' <summary>
    ''' Stored and reloaded as free text with no format check.
    ''' </summary>
    Public lastUpdCheck As String = "never"
    Public autoDlUpd As Boolean = True
    Public favicons As Boolean = True
    Public images As Boolean = True
    Public javascript As Boolean = True
    Public flashAndJava As Boolean = True
    Public smoothscroll As Boolean = True
    Public webgl As Boolean = True
    Public websec As Boolean = False
    Public webaudio As Boolean = True
    Public localstore As Boolean = True
    Public gpu As Boolean = True
    Public wfilter As Boolean = True
    ''' <summary>
    ''' Computed once, when the module is first initialized: the parent of the Documents folder plus
    ''' "\Downloads". For example, C:\Users\name\Documents gives C:\Users\name\Downloads.
    ''' </summary>
    Public defaultDownloadFolder As String = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Downloads"
    Public privateMode As Boolean = False
    Public downloadsNeedConfirmation As Boolean = True
    ''' <summary>
    ''' ExamineLine accepts only alwaysDiscard, alwaysSave or askMe here, so any other saved text
    ''' leaves this default.
    ''' </summary>
    Public closeMode As String = "askMe"
    Public debugMode As Boolean = False
    Public savedTabPos As Integer = 0
    Public autoComplete As Boolean = True
    Public savedDLNum As Integer = 0

    Public bgHex1 As String = "#DDDCDC"
    Public bgHex2 As String = "#DDDCDC"
    Public bgNonFocusedHex1 As String = "#BFBFBF"
    Public bgNonFocusedHex2 As String = "#BFBFBF"
    Public bgTabHex1 As String = "#E6E6E6"
    Public bgTabHex2 As String = "#E6E6E6"
    Public tabHex1 As String = "#F5F5F5"
    Public tabHex2 As String = "#FFFFFF"
    Public consoleHex1 As String = "#FFFFFF"
    Public consoleHex2 As String = "#FFFFFF"
    Public windowHex1 As String = "#FFFFFF"
    Public windowHex2 As String = "#FFFFFF"
    Public borderInHex As String = "#DFDFDF"
    Public borderOutHex As String = "#C5C5C5"
    Public textForeColor As String = "#303942"
    Public pictheme As Boolean = False
    Public picloc As String = ""
    ''' <summary>
    ''' At load time only tile, stretch or zoom replace this value.
    ''' </summary>
    Public picmode As String = "stretch"
    ''' <summary>
    ''' Kept as text, both when saved and when loaded, with no numeric check.
    ''' </summary>
    Public picOp As String = "1.0"
    Public useCustomDownloadPath As Boolean = False
    Public animateTabs As Boolean = True
    Public parallelSessions As Boolean = False
    Public runAllScripts As Boolean = False
    Public proxyString As String = "none"
    Public adBlock As Boolean = False
    Public memFlush As Boolean = True
    Public homepageNewTab As Boolean = False
    Public doNotTrack As Boolean = False
    Public wallShuffle As Boolean = False
    Public useCustomFont As Boolean = False
    Public customFont As String = "Segoe UI"
    ''' <summary>
    ''' The integer literal 12 is converted to the string "12", and Save concatenates it as text.
    ''' </summary>
    Public customFontSize As String = 12
    ''' <summary>
    ''' Save writes this with ToString and ExamineLine converts the text back, and both use the
    ''' current culture.
    ''' </summary>
    Public zoomLevel As Double = 0.0
    Public allowAPI As String = "ask"
    Public usePolarPass As Boolean = True
    Public minTabs As Boolean = True
    Public clearDataExit As Boolean = False
    Public language As String = "en-US"
    Public showBookmarksBar As Boolean = True
    Public highlightFind As Boolean = True
    Public translator As String = "Google"
    Public showAppsBar As Boolean = False
    Public useManager As Boolean = True
    Public adBlockLite As Boolean = False
    Public mouseGestures As Boolean = False
    Public nightMode As Boolean = False
    Public directWrite As Boolean = True
    Public pBlock As Boolean = False
    Public tabSleeper As Boolean = False
    Public tabSleeperMin As Integer = 5
    Public clicktoPlay As Boolean = False
    Public disableCertificate As Boolean = False
    Public noHeaders As Boolean = False
    Public hasChangedSearch As Boolean = False
    Public colorMode As Boolean = False
    Public tridentDefault As Boolean = False
    Public scrollSpeed As Integer = 0
    Public nightModeTimer As Boolean = False
    ''' <summary>
    ''' ParseExact with only a time fills in the current date, so this is 18:00 on the day the
    ''' module initializes; only the hour and minute are saved.
    ''' </summary>
    Public nightModeStart As DateTime = DateTime.ParseExact("1800", "HHmm", Nothing)
    Public nightModeEnd As DateTime = DateTime.ParseExact("0600", "HHmm", Nothing)
    Public webLight As Boolean = False
    Public windowBorderWidth As Integer = 0
    Public unPauseOnClick As Boolean = False
    Public adList As String = "standard"
    Public useSystemLanguage As Boolean = True
    Public hideGifs As Boolean = False
    Public locationRequest As String = "ask"
    Public transparentBgTabs As Boolean = True
    Public proxyUser As String = ""
    Public proxyPass As String = ""
    Public batterySaver As Boolean = False
    ''' <summary>
    ''' ExamineLine reads this and browserHeight with a bare CInt, so a non-numeric value aborts the
    ''' rest of the load.
    ''' </summary>
    Public browserWidth As Integer = 800
    Public browserHeight As Integer = 600
    Public separateZooms As Boolean = False
    Public bookmarksBarDisplay As String = "iconwithtext"
    Public saveBatteryLow As Boolean = False
    Public batterySaverWarn As Integer = 25
    Public openTabsInBack As Boolean = False
    Public spellCheckLang As String = "en-US.pak"
    Public themeAutoCorrect As Boolean = True
    Public polarPassFillUser As Boolean = True
    Public polarPassFillPass As Boolean = True
    Public searchSuggSrc As String = "ggl"
    Public blockIFrames As Boolean = False
    Public useNewFileExplorer As Boolean = True
    Public mouseWheelTabScroll As Boolean = False
    Public autoHideOmnibar As Boolean = False
    Public dataSaver As Boolean = False
    Public blockMixedSSL As Boolean = False
    ''' <summary>
    ''' Saved and loaded under the key "maskProtected", not under the field's name.
    ''' </summary>
    Public blockRequests As Boolean = False
    Public blockScripts As Boolean = False
    Public blockDirectIP As Boolean = False
    Public blockPorts As Boolean = False
    Public usePhishingFilter As Boolean = True
    Public compressBlockCSS As Boolean = False
    Public compressBlockJS As Boolean = False
    ''' <summary>
    ''' Saved and loaded under the key "enableVPN".
    ''' </summary>
    Public enableTor As Boolean = False
    Public vpnLocation As String = "Frankfurt, DE"

    ''' <summary>
    ''' Filled by Save through WriteLine and written out in a single write.
    ''' </summary>
    Private prefs As New System.Text.StringBuilder

    ''' <summary>
    ''' Loads the values from the configuration file preferences.ini into the UserSettings module.
    ''' </summary>
    ''' <returns>True if the preferences were successfully loaded, false otherwise.</returns>
    Public Function Load() As Boolean
        ' Any exception from reading or from ExamineLine lands in the single catch below, so the
        ' lines already examined keep their new values and the later lines are skipped.
        Try

            If My.Computer.FileSystem.FileExists(Constants.GLOBAL_CONF_FOLDER + "\preferences.ini") = False Then
                'preferences file does not exist, use default settings.
                Return False
            End If

            ' The path is built from the global configuration folder, the same one Save writes to.
            Dim reader As New IO.StreamReader(Constants.GLOBAL_CONF_FOLDER + "\preferences.ini")
            ' fileText starts as Nothing. An empty file leaves it Nothing, Split then throws, and
            ' the catch reports a load failure instead of returning with defaults.
            Dim fileText As String
            While reader.EndOfStream = False
                ' Lines are joined with a line feed here and split again below. ReadLine never
                ' returns a line feed, so every value comes back whole.
                fileText &= (reader.ReadLine & ControlChars.Lf)
            End While
            ' The whole file is read and the reader closed before any line is examined.
            reader.Close()

            'Start checking for saved values
            Dim lines() As String = fileText.Split(ControlChars.Lf)
            ' Lines are applied in file order, so if a key appears twice the later line wins for
            ' most keys.
            For i As Integer = 0 To lines.Length - 1
                ' Lines are examined as written, so "homePage = x" matches no key. Leading and
                ' trailing spaces inside any value, a proxy password included, are kept.
                ExamineLine(lines(i))
            Next i

            ' True means the loop reached the end; a missing file returns False before any
            ' reading.
            Return True

        Catch ex As Exception
            ' The catch has no Return, so Load gives Boolean's default of False, the same result
            ' as a missing file, after notifying the user.
            MainApplication.notifyUser("Unable to load settings. Try deleting preferences.ini and restating the browser.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
    End Function

    ''' <summary>
    ''' Saves the values from the UserSettings module into the configuration file preferences.ini.
    ''' </summary>
    Public Sub Save()
        Try

            ' In safe mode nothing is buffered or written, and the file on disk stays as it was.
            If MainApplication.originalSafeMode Then
                Return
            End If

            ' The header is appended to whatever prefs already holds; after a completed Save the
            ' buffer is empty because of the Clear below.
            prefs.Append("' Polarity preferences file" & vbCrLf & "' It is not recommended that you manually edit this file." & vbCrLf & vbCrLf & "[Preferences]" & vbCrLf)

            ' These calls only buffer text into prefs. Nothing reaches the file until the write
            ' below.
            WriteLine("homePage=" + homePage)
            ' Boolean.ToString produces "True" or "False", the form read back through
            ' tryParseBool.
            WriteLine("maxTabs=" + maxTabs.ToString)
            WriteLine("maxTabsNum=" + maxTabsNum.ToString)
            WriteLine("srchEngine=" + srchEngine)
            WriteLine("customSearch=" + customSearch)
            WriteLine("blockPopups=" + blockPopups.ToString)
            ' This field is already a String, so ToString returns it unchanged.
            WriteLine("checkForUpdatesOnStart=" + checkForUpdatesOnStart.ToString)
            WriteLine("favicons=" + favicons.ToString)
            WriteLine("images=" + images.ToString)
            WriteLine("javascript=" + javascript.ToString)
            WriteLine("flashAndJava=" + flashAndJava.ToString)
            WriteLine("smoothscroll=" + smoothscroll.ToString)
            WriteLine("webgl=" + webgl.ToString)
            ' Several keys differ from their field names: websecurity, localstorage and
            ' gpuacceleration here, and later clickToPlay, maskProtected and enableVPN. Each must
            ' match the prefix in ExamineLine.
            WriteLine("websecurity=" + websec.ToString)
            WriteLine("webaudio=" + webaudio.ToString)
            WriteLine("wfilter=" + wfilter.ToString)
            WriteLine("localstorage=" + localstore.ToString)
            WriteLine("gpuacceleration=" + gpu.ToString)
            WriteLine("defaultDownloadFolder=" + defaultDownloadFolder)
            WriteLine("privateMode=" + privateMode.ToString)
            WriteLine("downloadsNeedConfirmation=" + downloadsNeedConfirmation.ToString)
            WriteLine("closeMode=" + closeMode)
            WriteLine("debugMode=" + debugMode.ToString)
            WriteLine("savedTabPos=" + savedTabPos.ToString)
            WriteLine("autoComplete=" + autoComplete.ToString)
            WriteLine("savedDLNum=" + savedDLNum.ToString)
            WriteLine("lastUpdCheck=" + lastUpdCheck)
            WriteLine("autoDlUpd=" + autoDlUpd.ToString)
            WriteLine("bgHex1=" + bgHex1)
            WriteLine("bgHex2=" + bgHex2)
            WriteLine("bgNonFocusedHex1=" + bgNonFocusedHex1)
            WriteLine("bgNonFocusedHex2=" + bgNonFocusedHex2)
            WriteLine("bgTabHex1=" + bgTabHex1)
            WriteLine("bgTabHex2=" + bgTabHex2)
            WriteLine("tabHex1=" + tabHex1)
            WriteLine("tabHex2=" + tabHex2)
            WriteLine("consoleHex1=" + consoleHex1)
            WriteLine("consoleHex2=" + consoleHex2)
            WriteLine("windowHex1=" + windowHex1)
            WriteLine("windowHex2=" + windowHex2)
            WriteLine("borderInHex=" + borderInHex)
            WriteLine("borderOutHex=" + borderOutHex)
            WriteLine("textForeColor=" + textForeColor)
            WriteLine("pictheme=" + pictheme.ToString)
            WriteLine("picloc=" + picloc)
            WriteLine("picmode=" + picmode)
            WriteLine("picOp=" + picOp)
            WriteLine("useCustomDownloadPath=" + useCustomDownloadPath.ToString)
            WriteLine("animateTabs=" + animateTabs.ToString)
            WriteLine("parallelSessions=" + parallelSessions.ToString)
            WriteLine("runAllScripts=" + runAllScripts.ToString)
            WriteLine("proxyString=" + proxyString)
            WriteLine("adBlock=" + adBlock.ToString)
            WriteLine("memFlush=" + memFlush.ToString)
            WriteLine("homepageNewTab=" + homepageNewTab.ToString)
            WriteLine("doNotTrack=" + doNotTrack.ToString)
            WriteLine("wallShuffle=" + wallShuffle.ToString)
            WriteLine("useCustomFont=" + useCustomFont.ToString)
            WriteLine("customFont=" + customFont)
            ' customFontSize is a String, so this is plain concatenation, for example
            ' "customFontSize=12".
            WriteLine("customFontSize=" + customFontSize)
            ' Double.ToString uses the current culture's decimal separator, and the load uses the
            ' same conversion rules.
            WriteLine("zoomLevel=" + zoomLevel.ToString)
            WriteLine("allowAPI=" + allowAPI)
            WriteLine("usePolarPass=" + usePolarPass.ToString)
            WriteLine("minTabs=" + minTabs.ToString)
            WriteLine("clearDataExit=" + clearDataExit.ToString)
            WriteLine("language=" + language)
            WriteLine("showBookmarksBar=" + showBookmarksBar.ToString)
            WriteLine("highlightFind=" + highlightFind.ToString)
            WriteLine("translator=" + translator)
            WriteLine("showAppsBar=" + showAppsBar.ToString)
            WriteLine("useManager=" + useManager.ToString)
            WriteLine("adBlockLite=" + adBlockLite.ToString)
            WriteLine("mouseGestures=" + mouseGestures.ToString)
            WriteLine("nightMode=" + nightMode.ToString)
            WriteLine("directWrite=" + directWrite.ToString)
            WriteLine("pBlock=" + pBlock.ToString)
            WriteLine("tabSleeper=" + tabSleeper.ToString)
            WriteLine("tabSleeperMin=" + tabSleeperMin.ToString)
            WriteLine("clickToPlay=" + clicktoPlay.ToString)
            WriteLine("disableCertificate=" + disableCertificate.ToString)
            WriteLine("noHeaders=" + noHeaders.ToString)
            WriteLine("hasChangedSearch=" + hasChangedSearch.ToString)
            WriteLine("colorMode=" + colorMode.ToString)
            WriteLine("tridentDefault=" + tridentDefault.ToString)
            WriteLine("scrollSpeed=" + scrollSpeed.ToString)
            WriteLine("nightModeTimer=" + nightModeTimer.ToString)
            ' Only hour and minute are written, for example 18:00 becomes "1800", which is the
            ' exact format ExamineLine parses back.
            WriteLine("nightModeStart=" + nightModeStart.ToString("HHmm"))
            WriteLine("nightModeEnd=" + nightModeEnd.ToString("HHmm"))
            WriteLine("webLight=" + webLight.ToString)
            WriteLine("windowBorderWidth=" + windowBorderWidth.ToString)
            WriteLine("unPauseOnClick=" + unPauseOnClick.ToString)
            WriteLine("adList=" + adList)
            WriteLine("useSystemLanguage=" + useSystemLanguage.ToString)
            WriteLine("hideGifs=" + hideGifs.ToString)
            WriteLine("locationRequest=" + locationRequest)
            WriteLine("transparentBgTabs=" + transparentBgTabs.ToString)
            WriteLine("proxyUser=" + proxyUser.ToString)
            WriteLine("proxyPass=" + proxyPass.ToString)
            WriteLine("batterySaver=" + batterySaver.ToString)
            WriteLine("browserWidth=" + browserWidth.ToString)
            WriteLine("browserHeight=" + browserHeight.ToString)
            WriteLine("separateZooms=" + separateZooms.ToString)
            WriteLine("bookmarksBarDisplay=" + bookmarksBarDisplay)
            WriteLine("saveBatteryLow=" + saveBatteryLow.ToString)
            WriteLine("batterySaverWarn=" + batterySaverWarn.ToString)
            WriteLine("openTabsInBack=" + openTabsInBack.ToString)
            WriteLine("spellCheckLang=" + spellCheckLang.ToString)
            WriteLine("themeAutoCorrect=" + themeAutoCorrect.ToString)
            WriteLine("polarPassFillUser=" + polarPassFillUser.ToString)
            WriteLine("polarPassFillPass=" + polarPassFillPass.ToString)
            WriteLine("searchSuggSrc=" + searchSuggSrc)
            WriteLine("useNewFileExplorer=" + useNewFileExplorer.ToString)
            WriteLine("mouseWheelTabScroll=" + mouseWheelTabScroll.ToString)
            WriteLine("autoHideOmnibar=" + autoHideOmnibar.ToString)
            WriteLine("dataSaver=" + dataSaver.ToString)
            WriteLine("blockIFrames=" + blockIFrames.ToString)
            WriteLine("blockMixedSSL=" + blockMixedSSL.ToString)
            ' The value of blockRequests is written under the key maskProtected, the same key
            ' ExamineLine maps back to blockRequests.
            WriteLine("maskProtected=" + blockRequests.ToString)
            WriteLine("blockScripts=" + blockScripts.ToString)
            WriteLine("blockDirectIP=" + blockDirectIP.ToString)
            WriteLine("blockPorts=" + blockPorts.ToString)
            WriteLine("usePhishingFilter=" + usePhishingFilter.ToString)
            WriteLine("compressBlockCSS=" + compressBlockCSS.ToString)
            WriteLine("compressBlockJS=" + compressBlockJS.ToString)
            ' The value of enableTor is written under enableVPN and read back from that key.
            WriteLine("enableVPN=" + enableTor.ToString)
            WriteLine("vpnLocation=" + vpnLocation)

            ' File number 1 is fixed, and FileOpen throws if that number is already open
            ' elsewhere; the catch then only logs to the developer console. Output mode empties
            ' the file only once it is open, and the header and settings go in one Print.
            FileOpen(1, Constants.GLOBAL_CONF_FOLDER + "\preferences.ini", OpenMode.Output)
            ' Print adds no line ending of its own; every setting already ends with the line break
            ' added by AppendLine.
            Print(1, prefs.ToString)
            FileClose(1)
            ' Clearing only after the file is closed leaves the buffer empty for the next Save.
            prefs.Clear()

        Catch ex As Exception
            ' Save failures are only reported to the developer console, and the user is not
            ' notified.
            DevConsole.AddMessageToConsole("Unable to save preferences ex: " + ex.Message, Color.Red)
        End Try
    End Sub

    ''' <summary>
    ''' Appends line to the StringBuilder prefs to be written into the configuration file.
    ''' </summary>
    ''' <param name="line">Line to be appended to prefs.</param>
    Private Sub WriteLine(ByVal line As String)
        ' AppendLine ends each entry with Environment.NewLine, which ReadLine in Load strips
        ' again.
        prefs.AppendLine(line)
    End Sub

    ''' <summary>
    ''' Examines line, sanity checking preferences values and assigning preference values to the module variables.
    ''' <remarks>
    ''' This function is almost a dictionary that maps preferences names to their corresponding module variable.
    ''' </remarks>
    ''' </summary>
    ''' <param name="line">Line to be parsed for a preference file.</param>
    Private Sub ExamineLine(ByVal line As String)

        ' Every prefix ends with "=", so no key is a prefix of another: "maxTabsNum=5" does not
        ' match "maxTabs=" and the order of branches does not matter. Each Substring index equals
        ' its prefix length, for example "homePage=" has 9 characters. StartsWith is
        ' case-sensitive here, so "HomePage=x" falls through to the final Else.
        If line.StartsWith("homePage=") = True Then
            ' A blank value arrives as "" or " ". An empty value keeps the current
            ' home page.
            If line.Substring(9) <> "" And line.Substring(9) <> " " Then
                homePage = line.Substring(9)
            End If

        ElseIf line.StartsWith("maxTabs=") = True Then
            ' Each Boolean key passes its field's current value to tryParseBool as the second
            ' argument and assigns the result back to the same field.
            maxTabs = Functions.tryParseBool(line.Substring(8), maxTabs)
        ElseIf line.StartsWith("maxTabsNum=") = True Then
            ' -1 marks a failed conversion, so a stored "-1" is indistinguishable from bad text
            ' and also leaves maxTabsNum unchanged. The same pattern is used for savedTabPos,
            ' savedDLNum, tabSleeperMin, scrollSpeed and windowBorderWidth.
            Dim parsed As Integer = -1
            Try
                ' CInt rounds text that holds a fraction, so "3.7" gives 4, while non-numeric text
                ' throws and is caught below.
                parsed = CInt(line.Substring(11))
            Catch ex As Exception
                parsed = -1
            End Try
            If parsed <> -1 Then
                maxTabsNum = parsed
            End If
        ElseIf line.StartsWith("srchEngine=") = True Then
            ' Stored as written, with no check against known engine names.
            srchEngine = line.Substring(11)
        ElseIf line.StartsWith("customSearch=") = True Then
            customSearch = line.Substring(13)
        ElseIf line.StartsWith("blockPopups=") = True Then
            blockPopups = Functions.tryParseBool(line.Substring(12), blockPopups)
        ElseIf line.StartsWith("checkForUpdatesOnStart=") = True Then
            ' Because the values are lowercased before comparing, "Weekly" is accepted and kept as
            ' "Weekly".
            If line.Substring(23).ToLower = "never" Or line.Substring(23).ToLower = "startup" Or line.Substring(23).ToLower = "weekly" Or line.Substring(23).ToLower = "monthly" Then
                checkForUpdatesOnStart = line.Substring(23)
            End If
        ElseIf line.StartsWith("favicons=") = True Then
            favicons = Functions.tryParseBool(line.Substring(9), favicons)
        ElseIf line.StartsWith("images=") = True Then
            images = Functions.tryParseBool(line.Substring(7), images)
        ElseIf line.StartsWith("javascript=") = True Then
            javascript = Functions.tryParseBool(line.Substring(11), javascript)
        ElseIf line.StartsWith("flashAndJava=") = True Then
            flashAndJava = Functions.tryParseBool(line.Substring(13), flashAndJava)
        ElseIf line.StartsWith("smoothscroll=") = True Then
            smoothscroll = Functions.tryParseBool(line.Substring(13), smoothscroll)
        ElseIf line.StartsWith("webgl=") = True Then
            webgl = Functions.tryParseBool(line.Substring(6), webgl)
        ElseIf line.StartsWith("websecurity=") = True Then
            websec = Functions.tryParseBool(line.Substring(12), websec)
        ElseIf line.StartsWith("webaudio=") = True Then
            webaudio = Functions.tryParseBool(line.Substring(9), webaudio)
        ElseIf line.StartsWith("localstorage=") = True Then
            localstore = Functions.tryParseBool(line.Substring(13), localstore)
        ElseIf line.StartsWith("gpuacceleration=") = True Then
            gpu = Functions.tryParseBool(line.Substring(16), gpu)
        ElseIf line.StartsWith("wfilter=") = True Then
            wfilter = Functions.tryParseBool(line.Substring(8), wfilter)
        ElseIf line.StartsWith("defaultDownloadFolder=") = True Then
            ' The saved folder is used only if it is non-empty and still exists; otherwise a
            ' default is recomputed here instead of keeping the initializer's value.
            If My.Computer.FileSystem.DirectoryExists(line.Substring(22)) = True And Len(line.Substring(22)) > 0 Then
                defaultDownloadFolder = line.Substring(22)
            Else
                ' On Windows major version 6 and later the folder is the Downloads folder next to
                ' Documents; on earlier versions it falls back to the desktop.
                If System.Environment.OSVersion.Version.Major >= 6 Then
                    defaultDownloadFolder = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Downloads"
                Else
                    defaultDownloadFolder = My.Computer.FileSystem.SpecialDirectories.Desktop
                End If

            End If
        ElseIf line.StartsWith("privateMode=") = True Then
            privateMode = Functions.tryParseBool(line.Substring(12), privateMode)
        ElseIf line.StartsWith("downloadsNeedConfirmation=") = True Then
            downloadsNeedConfirmation = Functions.tryParseBool(line.Substring(26), downloadsNeedConfirmation)
        ElseIf line.StartsWith("closeMode=") = True Then
            ' Under Option Compare Text these comparisons ignore case, so "ALWAYSSAVE" is accepted
            ' and stored in that spelling.
            If line.Substring(10) = "alwaysDiscard" Or line.Substring(10) = "alwaysSave" Or line.Substring(10) = "askMe" Then
                closeMode = line.Substring(10)
            End If
        ElseIf line.StartsWith("debugMode=") = True Then
            debugMode = Functions.tryParseBool(line.Substring(10), debugMode)
        ElseIf line.StartsWith("savedTabPos=") = True Then
            Dim parsed As Integer = -1
            Try
                parsed = CInt(line.Substring(12))
            Catch ex As Exception
                parsed = -1
            End Try

            If parsed <> -1 Then
                savedTabPos = parsed
            End If
        ElseIf line.StartsWith("autoComplete=") = True Then
            autoComplete = Functions.tryParseBool(line.Substring(13), autoComplete)
        ElseIf line.StartsWith("savedDLNum=") = True Then
            Dim parsed As Integer = -1
            Try
                parsed = CInt(line.Substring(11))
            Catch ex As Exception
                parsed = -1
            End Try
            If parsed <> -1 Then
                savedDLNum = parsed
            End If
        ElseIf line.StartsWith("lastUpdCheck=") = True Then
            ' Stored as written; Save writes it back unchanged.
            lastUpdCheck = line.Substring(13)
        ElseIf line.StartsWith("autoDlUpd=") = True Then
            autoDlUpd = Functions.tryParseBool(line.Substring(10), autoDlUpd)
        ElseIf line.StartsWith("bgHex1=") = True Then
            ' The color values from here through textForeColor are copied as text with no check
            ' that they are valid hex colors.
            bgHex1 = line.Substring(7)
        ElseIf line.StartsWith("bgHex2=") = True Then
            bgHex2 = line.Substring(7)
        ElseIf line.StartsWith("bgNonFocusedHex1=") = True Then
            bgNonFocusedHex1 = line.Substring(17)
        ElseIf line.StartsWith("bgNonFocusedHex2=") = True Then
            bgNonFocusedHex2 = line.Substring(17)
        ElseIf line.StartsWith("bgTabHex1=") = True Then
            bgTabHex1 = line.Substring(10)
        ElseIf line.StartsWith("bgTabHex2=") = True Then
            bgTabHex2 = line.Substring(10)
        ElseIf line.StartsWith("tabHex1=") = True Then
            tabHex1 = line.Substring(8)
        ElseIf line.StartsWith("tabHex2=") = True Then
            tabHex2 = line.Substring(8)
        ElseIf line.StartsWith("consoleHex1=") = True Then
            consoleHex1 = line.Substring(12)
        ElseIf line.StartsWith("consoleHex2=") = True Then
            consoleHex2 = line.Substring(12)
        ElseIf line.StartsWith("windowHex1=") = True Then
            windowHex1 = line.Substring(11)
        ElseIf line.StartsWith("windowHex2=") = True Then
            windowHex2 = line.Substring(11)
        ElseIf line.StartsWith("borderInHex=") = True Then
            borderInHex = line.Substring(12)
        ElseIf line.StartsWith("borderOutHex=") = True Then
            borderOutHex = line.Substring(13)
        ElseIf line.StartsWith("textForeColor=") = True Then
            textForeColor = line.Substring(14)
        ElseIf line.StartsWith("pictheme=") = True Then
            pictheme = Functions.tryParseBool(line.Substring(9), pictheme)
        ElseIf line.StartsWith("picloc=") = True Then
            ' The same blank check as homePage: an empty value or a single space keeps the current
            ' picture location.
            If line.Substring(7) <> "" And line.Substring(7) <> " " Then
                picloc = line.Substring(7)
            End If
        ElseIf line.StartsWith("picmode=") = True Then
            ' Any value other than tile, stretch or zoom, compared without regard to case, keeps
            ' the current mode.
            If line.Substring(8) = "tile" Or line.Substring(8) = "stretch" Or line.Substring(8) = "zoom" Then
                picmode = line.Substring(8)
            End If
        ElseIf line.StartsWith("picOp=") = True Then
            ' Copied as text, so a non-numeric opacity passes through unchanged.
            picOp = line.Substring(6)
        ElseIf line.StartsWith("useCustomDownloadPath=") = True Then
            useCustomDownloadPath = Functions.tryParseBool(line.Substring(22), useCustomDownloadPath)
        ElseIf line.StartsWith("animateTabs=") = True Then
            animateTabs = Functions.tryParseBool(line.Substring(12), animateTabs)
        ElseIf line.StartsWith("parallelSessions=") = True Then
            parallelSessions = Functions.tryParseBool(line.Substring(17), parallelSessions)
        ElseIf line.StartsWith("runAllScripts=") = True Then
            runAllScripts = Functions.tryParseBool(line.Substring(14), runAllScripts)
        ElseIf line.StartsWith("ytDownload=") = True Then
        ElseIf line.StartsWith("proxyString=") = True Then
            ' Proxy settings are copied verbatim; "none" is only the default text and is not
            ' checked here.
            proxyString = line.Substring(12)
        ElseIf line.StartsWith("adBlock=") = True Then
            adBlock = Functions.tryParseBool(line.Substring(8), adBlock)
        ElseIf line.StartsWith("memFlush=") = True Then
            memFlush = Functions.tryParseBool(line.Substring(9), memFlush)
        ElseIf line.StartsWith("homepageNewTab=") = True Then
            homepageNewTab = Functions.tryParseBool(line.Substring(15), homepageNewTab)
        ElseIf line.StartsWith("doNotTrack=") = True Then
            doNotTrack = Functions.tryParseBool(line.Substring(11), doNotTrack)
        ElseIf line.StartsWith("wallShuffle=") = True Then
            wallShuffle = Functions.tryParseBool(line.Substring(12), wallShuffle)
        ElseIf line.StartsWith("useCustomFont=") = True Then
            useCustomFont = Functions.tryParseBool(line.Substring(14), useCustomFont)
        ElseIf line.StartsWith("customFont=") = True Then
            customFont = line.Substring(11)
        ElseIf line.StartsWith("customFontSize=") = True Then
            ' Assigned as a string, so any text, numeric or not, is accepted.
            customFontSize = line.Substring(15)
        ElseIf line.StartsWith("zoomLevel=") = True Then
            ' Implicit conversion from text to Double: text that does not convert throws, which
            ' ends the load in Load's catch.
            zoomLevel = line.Substring(10)
        ElseIf line.StartsWith("allowAPI=") = True Then
            allowAPI = line.Substring(9)
        ElseIf line.StartsWith("usePolarPass=") = True Then
            usePolarPass = Functions.tryParseBool(line.Substring(13), usePolarPass)
        ElseIf line.StartsWith("minTabs=") = True Then
            minTabs = Functions.tryParseBool(line.Substring(8), minTabs)
        ElseIf line.StartsWith("clearDataExit=") = True Then
            clearDataExit = Functions.tryParseBool(line.Substring(14), clearDataExit)
        ElseIf line.StartsWith("language=") = True Then
            language = line.Substring(9)
        ElseIf line.StartsWith("showBookmarksBar=") = True Then
            showBookmarksBar = Functions.tryParseBool(line.Substring(17), showBookmarksBar)
        ElseIf line.StartsWith("highlightFind=") = True Then
            highlightFind = Functions.tryParseBool(line.Substring(14), highlightFind)
        ElseIf line.StartsWith("translator=") = True Then
            translator = line.Substring(11)
        ElseIf line.StartsWith("showAppsBar=") = True Then
            showAppsBar = Functions.tryParseBool(line.Substring(12), showAppsBar)
        ElseIf line.StartsWith("useManager=") = True Then
            useManager = Functions.tryParseBool(line.Substring(11), useManager)
        ElseIf line.StartsWith("adBlockLite=") = True Then
            adBlockLite = Functions.tryParseBool(line.Substring(12), adBlockLite)
        ElseIf line.StartsWith("mouseGestures=") = True Then
            mouseGestures = Functions.tryParseBool(line.Substring(14), mouseGestures)
        ElseIf line.StartsWith("nightMode=") = True Then
            nightMode = Functions.tryParseBool(line.Substring(10), nightMode)
        ElseIf line.StartsWith("directWrite=") = True Then
            directWrite = Functions.tryParseBool(line.Substring(12), directWrite)
        ElseIf line.StartsWith("pBlock=") = True Then
            pBlock = Functions.tryParseBool(line.Substring(7), pBlock)
        ElseIf line.StartsWith("tabSleeper=") = True Then
            tabSleeper = Functions.tryParseBool(line.Substring(11), tabSleeper)
        ElseIf line.StartsWith("tabSleeperMin=") = True Then
            Dim parsed As Integer = -1
            Try
                parsed = CInt(line.Substring(14))
            Catch ex As Exception
                parsed = -1
            End Try
            If parsed <> -1 Then
                tabSleeperMin = parsed
            End If
        ElseIf line.StartsWith("clickToPlay=") = True Then
            clicktoPlay = Functions.tryParseBool(line.Substring(12), clicktoPlay)
        ElseIf line.StartsWith("disableCertificate=") = True Then
            disableCertificate = Functions.tryParseBool(line.Substring(19), disableCertificate)
        ElseIf line.StartsWith("noHeaders=") = True Then
            noHeaders = Functions.tryParseBool(line.Substring(10), noHeaders)
        ElseIf line.StartsWith("hasChangedSearch=") = True Then
            hasChangedSearch = Functions.tryParseBool(line.Substring(17), hasChangedSearch)
        ElseIf line.StartsWith("colorMode=") = True Then
            colorMode = Functions.tryParseBool(line.Substring(10), colorMode)
        ElseIf line.StartsWith("tridentDefault=") = True Then
            tridentDefault = Functions.tryParseBool(line.Substring(15), tridentDefault)
        ElseIf line.StartsWith("scrollSpeed=") = True Then
            Dim parsed As Integer = -1
            Try
                parsed = CInt(line.Substring(12))
            Catch ex As Exception
                parsed = -1
            End Try
            If parsed <> -1 Then
                scrollSpeed = parsed
            End If
        ElseIf line.StartsWith("nightModeTimer=") = True Then
            nightModeTimer = Functions.tryParseBool(line.Substring(15), nightModeTimer)
        ElseIf line.StartsWith("nightModeStart=") = True Then
            ' The initial value is always replaced, either by the parsed time or by Nothing in the
            ' catch.
            Dim parsed As DateTime = DateTime.ParseExact("1800", "HHmm", Nothing)
            Try
                parsed = DateTime.ParseExact(line.Substring(15), "HHmm", Nothing)
            Catch ex As Exception
                parsed = Nothing
            End Try
            ' A failed parse sets parsed to Nothing, which for DateTime is DateTime.MinValue. A
            ' parsed "HHmm" value carries the current date, so it never equals MinValue and only
            ' failures are skipped. Example: "2230" gives 22:30 today, while "25" keeps the
            ' previous start.
            If parsed <> Nothing Then
                nightModeStart = parsed
            End If
        ElseIf line.StartsWith("nightModeEnd=") = True Then
            ' Mirrors nightModeStart: only a value that parses in "HHmm" form replaces the end
            ' time.
            Dim parsed As DateTime = DateTime.ParseExact("0600", "HHmm", Nothing)
            Try
                parsed = DateTime.ParseExact(line.Substring(13), "HHmm", Nothing)
            Catch ex As Exception
                parsed = Nothing
            End Try
            If parsed <> Nothing Then
                nightModeEnd = parsed
            End If
        ElseIf line.StartsWith("webLight=") = True Then
            webLight = Functions.tryParseBool(line.Substring(9), webLight)
        ElseIf line.StartsWith("windowBorderWidth=") = True Then
            Dim parsed As Integer = -1
            Try
                parsed = CInt(line.Substring(18))
            Catch ex As Exception
                parsed = -1
            End Try
            If parsed <> -1 Then
                windowBorderWidth = parsed
            End If
        ElseIf line.StartsWith("unPauseOnClick=") = True Then
            unPauseOnClick = Functions.tryParseBool(line.Substring(15), unPauseOnClick)
        ElseIf line.StartsWith("adList=") = True Then
            adList = line.Substring(7)
        ElseIf line.StartsWith("useSystemLanguage=") = True Then
            useSystemLanguage = Functions.tryParseBool(line.Substring(18), useSystemLanguage)
        ElseIf line.StartsWith("hideGifs=") = True Then
            hideGifs = Functions.tryParseBool(line.Substring(9), hideGifs)
        ElseIf line.StartsWith("locationRequest=") = True Then
            ' Only always, ask or never, in any letter case, replace the current location policy.
            If line.Substring(16) = "always" Or line.Substring(16) = "ask" Or line.Substring(16) = "never" Then
                locationRequest = line.Substring(16)
            End If

        ElseIf line.StartsWith("transparentBgTabs=") = True Then
            transparentBgTabs = Functions.tryParseBool(line.Substring(18), transparentBgTabs)
        ElseIf line.StartsWith("proxyUser=") = True Then
            ' Proxy user and password are copied verbatim, including any surrounding spaces.
            proxyUser = line.Substring(10)
        ElseIf line.StartsWith("proxyPass=") = True Then
            proxyPass = line.Substring(10)
        ElseIf line.StartsWith("batterySaver=") = True Then
            batterySaver = Functions.tryParseBool(line.Substring(13), batterySaver)
        ElseIf line.StartsWith("browserWidth=") = True Then
            ' Unlike the guarded integer keys, CInt is called without a Try here, so
            ' "browserWidth=wide" throws. Load then stops, the remaining lines keep their
            ' defaults, and Load returns False.
            browserWidth = CInt(line.Substring(13))
        ElseIf line.StartsWith("browserHeight=") = True Then
            browserHeight = CInt(line.Substring(14))
        ElseIf line.StartsWith("separateZooms=") = True Then
            separateZooms = Functions.tryParseBool(line.Substring(14), separateZooms)
        ElseIf line.StartsWith("bookmarksBarDisplay=") = True Then
            ' Only iconwithtext, iconsonly or textonly change the bookmarks bar display.
            If line.Substring(20) = "iconwithtext" Or line.Substring(20) = "iconsonly" Or line.Substring(20) = "textonly" Then
                bookmarksBarDisplay = line.Substring(20)
            End If
        ElseIf line.StartsWith("saveBatteryLow=") = True Then
            saveBatteryLow = Functions.tryParseBool(line.Substring(15), saveBatteryLow)
        ElseIf line.StartsWith("batterySaverWarn=") = True Then
            ' An unguarded CInt: a non-numeric value throws into Load's catch, just as for
            ' browserWidth.
            batterySaverWarn = CInt(line.Substring(17))
        ElseIf line.StartsWith("openTabsInBack=") = True Then
            openTabsInBack = Functions.tryParseBool(line.Substring(15), openTabsInBack)
        ElseIf line.StartsWith("spellCheckLang=") = True Then
            spellCheckLang = line.Substring(15)
        ElseIf line.StartsWith("themeAutoCorrect=") = True Then
            themeAutoCorrect = Functions.tryParseBool(line.Substring(17), themeAutoCorrect)
        ElseIf line.StartsWith("polarPassFillUser=") = True Then
            polarPassFillUser = Functions.tryParseBool(line.Substring(18), polarPassFillUser)
        ElseIf line.StartsWith("polarPassFillPass=") = True Then
            polarPassFillPass = Functions.tryParseBool(line.Substring(18), polarPassFillPass)
        ElseIf line.StartsWith("searchSuggSrc=") = True Then
            searchSuggSrc = line.Substring(14)
        ElseIf line.StartsWith("useNewFileExplorer=") = True Then
            useNewFileExplorer = Functions.tryParseBool(line.Substring(19), useNewFileExplorer)
        ElseIf line.StartsWith("mouseWheelTabScroll=") = True Then
            mouseWheelTabScroll = Functions.tryParseBool(line.Substring(20), mouseWheelTabScroll)
        ElseIf line.StartsWith("dataSaver=") = True Then
            dataSaver = Functions.tryParseBool(line.Substring(10), dataSaver)
        ElseIf line.StartsWith("blockIFrames=") = True Then
            blockIFrames = Functions.tryParseBool(line.Substring(13), blockIFrames)
        ElseIf line.StartsWith("blockMixedSSL=") = True Then
            blockMixedSSL = Functions.tryParseBool(line.Substring(14), blockMixedSSL)
        ElseIf line.StartsWith("maskProtected=") = True Then
            ' The key maskProtected fills the blockRequests field, matching what Save writes.
            blockRequests = Functions.tryParseBool(line.Substring(14), blockRequests)
        ElseIf line.StartsWith("blockScripts=") = True Then
            blockScripts = Functions.tryParseBool(line.Substring(13), blockScripts)
        ElseIf line.StartsWith("blockDirectIP=") = True Then
            blockDirectIP = Functions.tryParseBool(line.Substring(14), blockDirectIP)
        ElseIf line.StartsWith("blockPorts=") = True Then
            blockPorts = Functions.tryParseBool(line.Substring(11), blockPorts)
        ElseIf line.StartsWith("usePhishingFilter=") = True Then
            usePhishingFilter = Functions.tryParseBool(line.Substring(18), usePhishingFilter)
        ElseIf line.StartsWith("compressBlockCSS=") = True Then
            compressBlockCSS = Functions.tryParseBool(line.Substring(17), compressBlockCSS)
        ElseIf line.StartsWith("compressBlockJS=") = True Then
            compressBlockJS = Functions.tryParseBool(line.Substring(16), compressBlockJS)
        ElseIf line.StartsWith("autoHideOmnibar=") = True Then
            autoHideOmnibar = Functions.tryParseBool(line.Substring(16), autoHideOmnibar)
        ElseIf line.StartsWith("enableVPN=") = True Then
            ' The key enableVPN fills the enableTor field, matching the name used in Save.
            enableTor = Functions.tryParseBool(line.Substring(10), enableTor)
        ElseIf line.StartsWith("vpnLocation=") = True Then
            vpnLocation = line.Substring(12)
        Else
            ' Besides unknown keys, this also receives Save's own header on every load: the "'"
            ' comment lines, the blank line and "[Preferences]". It also receives the empty piece
            ' after the final line feed.
            DevConsole.AddMessageToConsole("threw out line """ + line + """ from prefs file", Color.White)
        End If
    End Sub
End Module
