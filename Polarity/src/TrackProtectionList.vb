' Keeps a tracking-protection rule file on disk and answers whether a host, IP address,
' reverse-lookup name or URL is blocked, allowed or protected. LoadData parses the file into five
' dictionaries, one per rule prefix ("-d " block, "+d " allow, "+p " protect, "-r " reverse-name
' block, "- " URL pattern). IsBlocked, IsAllow and IsProtected query them through RuleResults,
' which reloads the file when the data is more than 30 minutes old. The Add and Remove functions
' edit only the file, by appending rules or commenting lines out with "#", and then reload it.
' FileName keeps the file's path in the current user's registry and falls back to a copy in the
' global configuration folder.
Option Compare Text

#Region "Imports"

Imports System.IO
Imports Microsoft.Win32

#End Region

Public Module TrackProtectionList

#Region "Variables"

    ''' <summary>
    ''' This flag is tested and set under LoadLock. It only lets LoadData and RuleResults skip or
    ''' wait for a load already in progress.
    ''' </summary>
    Private LoadingData As Boolean = False

    ''' <summary>
    ''' Only the read-and-set of LoadingData in LoadData runs under this lock; the parsing itself
    ''' runs outside it.
    ''' </summary>
    Private ReadOnly LoadLock As New Object

    ''' <summary>
    ''' Nothing until the first FileName read fills it from the registry; later reads reuse it
    ''' unless the file stops existing.
    ''' </summary>
    Private M_FileName As String = Nothing

    ''' <summary>
    ''' Lets FileName copy the user-chosen rule file over the configuration-folder copy only once
    ''' per process run.
    ''' </summary>
    Private CanCopyTPL As Boolean = True

    ''' <summary>
    ''' Keys are the domain or IP-prefix token that follows the rule prefix, and values hold any
    ''' words merged from repeated lines for that key. TrackUrls is keyed by its pattern's
    ''' comma-joined words instead.
    ''' </summary>
    Private TrackBlock As New Dictionary(Of String, TPLDomain)
    Private TrackBlockReverse As New Dictionary(Of String, TPLDomain)
    Private TrackAllow As New Dictionary(Of String, TPLDomain)
    Private TrackProtected As New Dictionary(Of String, TPLDomain)
    Private TrackUrls As New Dictionary(Of String, TPLUrl)

#End Region

#Region "Public"

    ReadOnly Property FileName() As String
        Get
            Dim FileDefault As String
            Dim FileName2 As String
            ' Default content written when the configuration-folder file is missing: comment
            ' lines, then one sample rule each for a URL pattern, a block with a word, an allow
            ' with a word and a protected site.
            FileDefault = "Name: Fanboy Tracking List" & vbNewLine & _
              "Address: http://www.fanboy.co.nz/adblock/ie/fanboy-tracking.tpl" & vbNewLine & _
              "#Make your own list or get a list from the above Url" & vbNewLine & vbNewLine
            FileDefault = FileDefault & "- -adtracking." & vbNewLine & _
               "-d google-analytics.com /siteopt.js?" & vbNewLine & _
               "+d about-australia.com /clickheat.js" & vbNewLine & _
               "+p www.Protected-Site.com"

            FileName2 = Constants.GLOBAL_CONF_FOLDER & "\trackinglist.txt"
            If Not File.Exists(FileName2) Then
                Try
                    File.WriteAllText(FileName2, FileDefault)
                Catch ex As Exception
                    ' With an empty FileName2, LoadData treats the path as "no file" and loads
                    ' nothing.
                    FileName2 = ""
                End Try
            End If

            If M_FileName Is Nothing Then
                ' The default is a bare file name, so File.Exists below resolves it against the
                ' current directory. LoadSetting also stores this default in the registry when no
                ' value exists.
                M_FileName = LoadSetting("FileName", "trackinglist.txt")
            End If

            Try
                If Not File.Exists(M_FileName) Then
                    M_FileName = FileName2
                ElseIf CanCopyTPL And M_FileName.ToLower <> FileName2 Then
                    CanCopyTPL = False
                    File.Copy(M_FileName, FileName2, True)
                End If
            Catch ex As Exception
                ' Any failure above, including the copy, switches to the configuration-folder path
                ' for the rest of the run and reports it.
                M_FileName = FileName2 'error access folder e.g. no read/write access
                MessageBox.showMessage("Tracking Protection List (TPL) Error", "Cannot access the folder " & M_FileName, MessageBox.MessageBoxState.Fatal, "OK", False, False, Nothing)
            End Try
            ' Each read repeats the existence checks and may write the default file, so callers
            ' that read FileName several times per operation hit the disk each time.
            Return M_FileName
        End Get
    End Property

    Private ReadOnly Property AppPath() As String
        Get
            ' Everything before the last backslash of the executable path, lowercased;
            ' ChangeFileName uses it only as the dialog's starting folder.
            Dim Pos As Integer = Application.ExecutablePath.LastIndexOf("\")
            Return Application.ExecutablePath.Substring(0, Pos).ToLower
        End Get
    End Property

#End Region

#Region "AddRule"

    ''' <summary>
    ''' Adding a rule of one kind first comments out the host's rules of the other two kinds, so
    ''' block, allow and protect stay exclusive for hosts added through these functions.
    ''' </summary>
    Public Function AddBlock(ByVal Host As String) As Boolean
        Return AddNewRule(Host, "-d", "+d", "+p")
    End Function

    Public Function AddAllow(ByVal Host As String) As Boolean
        Return AddNewRule(Host, "+d", "-d", "+p")
    End Function

    Public Function AddProtect(ByVal Host As String) As Boolean
        Return AddNewRule(Host, "+p", "-d", "+d")
    End Function

    Public Function AddReverseLookUp(ByVal ReverseLookup As String) As Boolean
        ' Reverse-lookup rules have no conflicting kinds; the empty prefixes make RuleInFile
        ' return False, so nothing is removed.
        Return AddNewRule(ReverseLookup, "-r", "", "")
    End Function

#End Region

#Region "RemoveRule"

    Public Function RemoveBlock(ByVal Host As String) As Boolean
        ' Each Remove function comments out rules of one kind; RemoveRule decides which lines
        ' count as matching.
        Return RemoveRule(Host, "-d")
    End Function

    Public Function RemoveAllow(ByVal Host As String) As Boolean
        Return RemoveRule(Host, "+d")
    End Function

    Public Function RemoveProtect(ByVal Host As String) As Boolean
        Return RemoveRule(Host, "+p")
    End Function

    Public Function RemoveReverseLookUp(ByVal ReverseLookup As String) As Boolean
        Return RemoveRule(ReverseLookup, "-r")
    End Function

#End Region

#Region "Change FileName"

    Public Sub ChangeFileName()
        ' Reading FileName here can itself create the default file or perform the one-time copy.
        Dim FileDirectBefore As New FileInfo(TrackProtectionList.FileName)
        Dim open As New OpenFileDialog

        If FileDirectBefore.Exists Then
            open.InitialDirectory = FileDirectBefore.DirectoryName
            open.FileName = FileDirectBefore.Name
        Else
            open.InitialDirectory = TrackProtectionList.AppPath
            open.FileName = "TrackingList.txt"
        End If
        open.DefaultExt = ".txt"
        open.Filter = "Text Files(*.txt)|*.txt|Tracking protection list(*.tpl)|*.tpl"
        open.Title = "Tracking List Protection (TLP) Location"
        ' The chosen path is stored in the registry, read back into the cache and loaded at once.
        ' The copy into the configuration folder happens on a later FileName read only if no
        ' earlier read has done it.
        If open.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Call SaveSetting("FileName", open.FileName)
            M_FileName = LoadSetting("FileName", "TrackingList.txt")
            TrackProtectionList.LoadData()
        End If
    End Sub

#End Region

#Region "Load AddAppKey and Delete Key"

    ''' <summary>
    ''' Save Key (FileName Command Line Parameter)
    ''' </summary>
    ''' <param name="Name">Name of the key to be saved</param>
    ''' <param name="Value">Key value to be saved</param>
    Private Sub SaveSetting(ByVal Name As String, ByVal Value As String)
        ' CreateSubKey opens HKCU\TrackingProtection and creates it if it is absent, so the first
        ' save needs no separate setup.
        Using RK As RegistryKey = Registry.CurrentUser.CreateSubKey("TrackingProtection")
            RK.SetValue(Name, Value)
        End Using
    End Sub

    ''' <summary>
    ''' load TrackingProtectionList Filename (Command Line Parameter)
    ''' </summary>
    ''' <param name="Name">Name of the key to be loaded</param>
    ''' <param name="Default">Default Name</param>
    ''' <returns>String; Default value if key dose not exists in registry</returns>
    Private Function LoadSetting(ByVal Name As String, ByVal [Default] As String) As String
        Dim RK As RegistryKey = Registry.CurrentUser.CreateSubKey("TrackingProtection")
        Dim strReturn As String
        Try
            ' GetValue yields Nothing for a missing value, and ToString on it throws; the catch
            ' turns that into "store and return the default", so the first run saves the default
            ' name.
            strReturn = RK.GetValue(Name).ToString
        Catch ex As Exception
            Call SaveSetting(Name, [Default])
            strReturn = [Default]
        End Try
        RK.Close()
        Return strReturn
    End Function

#End Region

#Region "Public Sub Clear"

    ''' <summary>
    ''' New instances are used rather than Clear calls, so a RuleResults call already holding an old
    ''' dictionary keeps reading it unchanged while LoadData fills the new ones.
    ''' </summary>
    Public Sub Clear()
        TrackAllow = New Dictionary(Of String, TPLDomain)
        TrackBlock = New Dictionary(Of String, TPLDomain)
        TrackBlockReverse = New Dictionary(Of String, TPLDomain)
        TrackProtected = New Dictionary(Of String, TPLDomain)
        TrackUrls = New Dictionary(Of String, TPLUrl)
    End Sub

#End Region

#Region "Private Sub & Functions"

    ''' <summary>
    ''' Looks for a rule of the given kind whose text mentions Host anywhere, after "#" comments are
    ''' stripped. Lines is read once and shared with the caller, so later checks see the file as
    ''' first read. Perfect is True only for an exact line: with Host "tracker.com", the line "-d
    ''' tracker.com" gives Perfect True, and "-d tracker.com /a.js" is found with Perfect False.
    ''' </summary>
    Private Function RuleInFile(ByVal Host As String, ByVal Digit As String, ByRef Perfect As Boolean, ByRef Lines As String()) As Boolean
        ' An empty prefix marks "no conflicting kind", as passed by AddReverseLookUp.
        If Digit.Length = 0 Then Return False
        If Lines Is Nothing Then
            Lines = File.ReadAllLines(FileName)
        End If
        Dim Line As String
        For Each line1 In Lines
            Line = line1.ChopOffAfter("#").Trim.ToLower
            If Line.StartsWith(Digit & " ") And (Line.IndexOf(Host) > -1) Then
                Perfect = (Line = Digit & " " & Host)
                Return True
            End If
        Next
        Perfect = False
        Return False
    End Function

    ''' <summary>
    ''' Rewrites the whole file and prefixes matching lines with "#", so LoadData and RuleInFile
    ''' ignore them; no line is deleted. A line matches when it starts with the prefix plus Host, or
    ''' when its rule text is contained in Host, so removing "ads.example.com" also disables "-d
    ''' example.com". It always returns True.
    ''' </summary>
    Private Function RemoveRule(ByVal Host As String, ByVal Digit As String) As Boolean
        If Digit.Length = 0 Then Return False
        Host = Host.ToLower
        Dim Lines As String() = File.ReadAllLines(TrackProtectionList.FileName)
        ' Pauses 200 ms between reading and rewriting, and again before reloading.
        System.Threading.Thread.Sleep(200)
        Dim Out As StreamWriter = File.CreateText(FileName)
        Dim White As String
        For Each line In Lines
            ' Replace removes the prefix wherever it occurs, not only at the start. White is then
            ' the rule's remaining text without any trailing comment.
            White = line.Replace(Digit & " ", "")
            White = White.ChopOffAfter("#").Trim.ToLower
            If line.ToLower.StartsWith(Digit & " " & Host) Then
                line = "#" & line
            ElseIf (line.ToLower.StartsWith(Digit & " ")) And (Host.IndexOf(White) > -1) Then
                line = "#" & line
            End If
            Out.WriteLine(line)
        Next
        Out.Close()
        System.Threading.Thread.Sleep(200)
        TrackProtectionList.LoadData()
        Return True
    End Function

    ''' <summary>
    ''' Applies one new rule. Conflicting kinds are commented out first, and an identical existing
    ''' rule makes it return False without writing. A rule of the same kind that only mentions the
    ''' host (for example "-d tracker.com /a.js" when adding "-d tracker.com") is commented out and
    ''' replaced by the bare host line.
    ''' </summary>
    Private Function AddNewRule(ByVal Host As String, ByVal DigitAdd As String, ByVal DigitRemove1 As String, ByVal DigitRemove2 As String) As Boolean
        ' Setting LastLoadTime here postpones the 30-minute reload in RuleResults; LoadData at the
        ' end sets it again.
        LastLoadTime = Date.Now
        Dim Lines As String() = File.ReadAllLines(TrackProtectionList.FileName)
        Dim Perfect As Boolean = False
        Host = Host.ToLower
        ' Lines keeps the snapshot read above, so the later checks in this call do not see
        ' RemoveRule's rewrites.
        If RuleInFile(Host, DigitRemove1, Perfect, Lines) Then
            RemoveRule(Host, DigitRemove1)
        End If

        If RuleInFile(Host, DigitRemove2, Perfect, Lines) Then
            RemoveRule(Host, DigitRemove2)
        End If

        If RuleInFile(Host, DigitAdd, Perfect, Lines) Then
            If Perfect Then
                Return False
            Else
                RemoveRule(Host, DigitAdd)
            End If
        End If
        Dim Out As StreamWriter = File.AppendText(TrackProtectionList.FileName)
        ' The leading line break puts the rule on its own line even when the file does not end
        ' with one; LoadData skips the resulting blank line.
        Out.WriteLine(vbNewLine & DigitAdd & " " & Host)
        Out.Close()
        TrackProtectionList.LoadData()
        Return True
    End Function

    Private Function ShortHostIP(ByVal Digits As Integer, ByVal HostIP As String) As String
        Dim Ips As String() = HostIP.Split(".")
        If Ips.Length <> 4 Then
            Return HostIP
        End If
        Dim IP As String = Ips(0) & "."
        If Digits > 1 Then IP = IP & Ips(1)
        If Digits > 2 Then IP = IP & "." & Ips(2)
        If Digits > 3 Then IP = IP & "." & Ips(3)
        Return IP
    End Function

    ''' <summary>
    ''' Checks one rule kind in stages: the IP as a key, then its first three and first two octets;
    ''' then the exact host key; then, for non-IP hosts, any key contained in the host. IP matches
    ''' ignore the rule's words, while domain matches also need TPLDomain.IsValid on the URL.
    ''' ReturnMessage is set only when True is returned.
    ''' </summary>
    Private Function RuleResults(ByVal Track As Dictionary(Of String, TPLDomain), ByVal Host As String, ByVal HostIP As String, ByVal Url As String, ByVal MsgPrefix As String, ByRef ReturnMessage As String) As Boolean
        If ((Date.Now - LastLoadTime).TotalMinutes) > 30 Then 'Refresh data when > 30 Minutes
            ' If a load is already running, the call waits in one-second steps for it to finish
            ' instead of starting another.
            If LoadingData Then
                While LoadingData
                    System.Threading.Thread.Sleep(1000)
                End While
            Else
                TrackProtectionList.LoadData()
            End If
        End If

        Host = Host.ToLower
        Url = Url.ToLower
        If (HostIP.Length > 5) And Track.ContainsKey(HostIP) Then
            ReturnMessage = MsgPrefix & " by IP-Address " & HostIP
            Return True
        ElseIf (HostIP.Length > 5) And Track.ContainsKey(ShortHostIP(3, HostIP)) Then
            ReturnMessage = MsgPrefix & " by IP-Address " & HostIP & " with range " & ShortHostIP(3, HostIP) & ".X"
            Return True
        ElseIf (HostIP.Length > 5) And Track.ContainsKey(ShortHostIP(2, HostIP)) Then
            ReturnMessage = MsgPrefix & " by IP-Address " & HostIP & " with range " & ShortHostIP(2, HostIP) & ".X.X"
            Return True
        End If

        ' With the rule "-d example.com /a.js", host "example.com" matches only when the URL
        ' contains "/a.js".
        If Track.ContainsKey(Host) Then
            Dim domainRule As TPLDomain = Track(Host)
            Dim retWord As String = ""
            If domainRule.IsValid(Url, retWord) Then
                If domainRule.Words.Length > 0 Then
                    ReturnMessage = MsgPrefix & " domain with " & retWord
                Else
                    ReturnMessage = MsgPrefix & domainRule.Domain & " domain"
                End If
                Return True
            End If
        End If

        ' An IP host is covered only by the octet-prefix checks above and never reaches the
        ' substring scan.
        If IsIPAddress(Host) Then
            Return False
            'throw the rest away!
            'Example IP is part of a domain '42.5' and rule exists; 42.5.34.65 is covert by this rule
        End If

        ' This is a substring test against every key, so host "stats.example.com" matches key
        ' "example.com". The first key found in enumeration order supplies the message.
        For Each K As String In Track.Keys
            If Host.IndexOf(K) > -1 Then
                Dim domainRule As TPLDomain = Track(K)
                Dim retWord As String = ""
                If domainRule.IsValid(Url, retWord) Then
                    If domainRule.Words.Length > 0 Then
                        ReturnMessage = MsgPrefix & " part domain '" & K & "' with " & retWord
                    Else
                        ReturnMessage = MsgPrefix & " part domain '" & K & "'"
                    End If
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' True if blocked or protected (called by ProcessHost, FrmAdditional.IsprotectedHost)
    ''' </summary>
    ''' <param name="Host"></param>
    ''' <param name="ProtectedMessage"></param>
    ''' <returns></returns>
    Public Function IsProtected(ByVal Host As String, ByVal HostIP As String, ByVal Url As String, ByRef ProtectedMessage As String) As Boolean
        ' Loading is triggered by an empty block list, so when the file has no "-d " rules, every
        ' call reloads the file.
        If TrackBlock.Count = 0 Then TrackProtectionList.LoadData()
        Return RuleResults(TrackProtected, Host, HostIP, Url, "Protected ", ProtectedMessage)
    End Function

    Public Function IsAllow(ByVal Host As String, ByVal HostIP As String, ByVal Url As String, ByRef ProtectedMessage As String) As Boolean
        If TrackBlock.Count = 0 Then TrackProtectionList.LoadData()
        Return RuleResults(TrackAllow, Host, HostIP, Url, "Allowed ", ProtectedMessage)
    End Function

    ''' <summary>
    ''' True if blocked or protected (called by ProcessHost, FrmAdditional.IsprotectedHost)
    ''' </summary>
    ''' <returns></returns>
    Public Function IsBlocked(ByVal Host As String, ByVal HostIP As String, ByVal ReverseLookup As String, ByVal Url As String, ByRef BlockMessage As String, ByRef BlockReverse As Boolean) As Boolean
        If TrackBlock.Count = 0 Then TrackProtectionList.LoadData()

        ' Reverse-lookup rules are tried first, and their message swaps "domain" for
        ' "reverse-name". BlockReverse is set only to True here, so callers must give it a
        ' starting value.
        If (ReverseLookup.Length > 4) And RuleResults(TrackBlockReverse, ReverseLookup, HostIP, Url, "Block-Reverse Lookup ", BlockMessage) Then
            BlockMessage = BlockMessage.Replace("domain", "reverse-name")
            BlockReverse = True
            Return True
        ElseIf RuleResults(TrackBlock, Host, HostIP, Url, "Blocked ", BlockMessage) Then
            Return True
        End If
        ' URL patterns run only after both domain checks fail and only for a non-empty Url. Each
        ' pattern is tested against host + "/" + url, lowercased because patterns are lowercased
        ' on load.
        If Url.Length = 0 Then Return False
        For Each t As TPLUrl In TrackUrls.Values
            If t.IsValid((Host & "/" & Url).ToLower) Then
                BlockMessage = "Blocked URL with " & t.Words
                Return True
            End If
        Next
        Return False
    End Function

    Private LastLoadTime As Date = Date.Now
    ''' <summary>
    ''' Rebuilds all five dictionaries from the file. A call that finds another load running waits
    ''' one second and returns without loading, and lookups made during a rebuild see partly filled
    ''' dictionaries.
    ''' </summary>
    Public Sub LoadData()
        Try
            Dim AlreadyLoading As Boolean
            SyncLock LoadLock
                AlreadyLoading = LoadingData
                LoadingData = True
            End SyncLock
            If AlreadyLoading Then
                System.Threading.Thread.Sleep(1000)
                Exit Sub
            End If

            TrackProtectionList.Clear()

            Dim AllFiles As String = FileName

            ' FileName returns an empty path only when the configuration-folder file could not be
            ' created and the user's file is missing or inaccessible.
            If AllFiles.Length = 0 Then
                LoadingData = False
                Exit Sub
            End If

            ' Lines end at CRLF or LF (rules appended here end with the system's line break).
            ' Everything is lowercased here, which is why each lookup lowercases its input.
            Dim AllLines As String() = File.ReadAllText(AllFiles).Replace(vbCr, "").ToLower.Split(vbLf)
            Dim Line As String
            Dim Ident As String
            For LI As Integer = 0 To AllLines.Length - 1
                Line = AllLines(LI)
                ' Only lines that begin exactly with a prefix are rules; commented lines, blank
                ' lines and lines with leading spaces are skipped. Inline "#" comments are not
                ' stripped here, but a second token of "#" is too short to become a word.
                If Not Line.StartsWith("#") Then
                    Try
                        If Line.StartsWith("-d ") Then
                            Ident = "-d"
                            Dim Dom As TPLDomain = New TPLDomain(Line)
                            ' A repeated domain merges its word into the existing entry through
                            ' TPLDomain.AddWord instead of replacing it. For block rules, an
                            ' AddWord failure is reported and parsing goes on.
                            If Not TrackBlock.ContainsKey(Dom.Domain) Then
                                TrackBlock.Add(Dom.Domain, Dom)
                            Else
                                Dom = TrackBlock(Dom.Domain)
                                Try
                                    Dom.AddWord(Line)
                                Catch ex As Exception
                                    MsgBox("Error: " & ex.Message)
                                End Try
                            End If
                        ElseIf Line.StartsWith("+d ") Then
                            Ident = "+d"
                            Dim Dom As TPLDomain = New TPLDomain(Line)
                            If Not TrackAllow.ContainsKey(Dom.Domain) Then
                                TrackAllow.Add(Dom.Domain, Dom)
                            Else
                                Dom = TrackAllow(Dom.Domain)
                                Dom.AddWord(Line)
                            End If
                        ElseIf Line.StartsWith("+p ") Then
                            Ident = "+p"
                            Dim Dom As TPLDomain = New TPLDomain(Line)
                            If Not TrackProtected.ContainsKey(Dom.Domain) Then
                                TrackProtected.Add(Dom.Domain, Dom)
                            Else
                                Dom = TrackProtected(Dom.Domain)
                                Dom.AddWord(Line)
                            End If
                        ElseIf Line.StartsWith("-r ") Then
                            Ident = "-r"
                            Dim Dom As TPLDomain = New TPLDomain(Line)
                            ' Only the first line for a reverse-lookup name is kept; words on
                            ' later lines for the same name are dropped.
                            If Not TrackBlockReverse.ContainsKey(Dom.Domain) Then
                                TrackBlockReverse.Add(Dom.Domain, Dom)
                            End If
                        ElseIf Line.StartsWith("- ") Then
                            Ident = "-"
                            Dim Dom As TPLUrl = New TPLUrl(Line)
                            ' Patterns that produced no words are dropped, as are exact duplicates
                            ' of an earlier pattern.
                            If (Dom.Count > 0) And Not TrackUrls.ContainsKey(Dom.Words) Then
                                TrackUrls.Add(Dom.Words, Dom)
                            End If
                        End If
                    Catch ex As Exception
                        ' Any other parse failure is reported and stops reading at that line, but
                        ' the rules read so far are kept and the load still counts as finished.
                        MsgBox("out of bounds" & LI.ToString & " " & Line & " " & Ident)
                        Exit For
                    End Try
                End If
            Next
            LoadingData = False
            ' Restarts the 30-minute window checked by RuleResults.
            LastLoadTime = Date.Now

        Catch ex As Exception
            ' Clearing the flag keeps later loads from being skipped forever after a read failure.
            ' LastLoadTime is not updated, so an overdue refresh is tried again on the next
            ' lookup.
            LoadingData = False
        End Try
    End Sub

#End Region

#Region "Class"

    ''' <summary>
    ''' new class to filter IP/Domain 
    ''' </summary>
    Private Class TPLDomain
        Public Domain As String = ""
        Public Words As String = ""
        Public Count As Integer
        ''' <summary>
        ''' Becomes False once any word contains "*", which turns on the wildcard pass in IsValid.
        ''' </summary>
        Public Simple As Boolean = True
        ''' <summary>
        ''' Parses "&lt;prefix&gt; &lt;domain&gt; [word]". Substring(3) drops the three-character
        ''' prefix and the rest is split on single spaces; the second token becomes the only word if
        ''' it is longer than two characters, and further tokens are ignored. For example, "-d
        ''' example.com /a.js" gives Domain "example.com", Words "/a.js" and Count 1.
        ''' </summary>
        Public Sub New(ByVal line As String)
            Dim TLObjects As String() = line.Substring(3).Split(" ")
            Me.Domain = TLObjects(0)
            If (TLObjects.Length > 1) AndAlso (TLObjects(1).Length > 2) Then
                Me.Words = TLObjects(1)
                Me.Count = 1
            End If
            If (Me.Words.IndexOf("*") > -1) Then Me.Simple = False
        End Sub

        ''' <summary>
        ''' A rule without words matches any URL; otherwise one of its comma-separated words must
        ''' occur in the URL. In the wildcard pass, a word "a*b" matches when both halves occur
        ''' anywhere in the URL, in either order, and words with more than one "*" never match
        ''' there. returnWord receives the word that matched.
        ''' </summary>
        Public Function IsValid(ByVal url As String, ByRef returnWord As String) As Boolean
            If Len(Me.Words) = 0 Then
                Return True
            ElseIf Len(url) = 0 Then
                Return False
            ElseIf (Me.Count = 1) And (url.IndexOf(Me.Words) > -1) Then
                returnWord = Me.Words
                Return True
            Else
                For Each Wo In Me.Words.Split(",")
                    If url.IndexOf(Wo) > -1 Then
                        returnWord = Wo
                        Return True
                    End If
                Next
            End If
            ' Rules without wildcards end here; the first pass has already tried wildcard words
            ' literally, "*" included.
            If Me.Simple Then Return False

            For Each Wo In Me.Words.Split(",")
                If Wo.IndexOf("*") > -1 Then
                    Dim ww As String() = Wo.Split("*")
                    If (ww.Length = 2) And (url.IndexOf(ww(0)) > -1) And (url.IndexOf(ww(1)) > -1) Then
                        returnWord = Wo
                        Return True
                    End If
                End If
            Next
            Return False

        End Function

        ''' <summary>
        ''' A second token longer than two characters is appended unless it already occurs inside
        ''' Words, so "/ad" is not added after "/ads". A domain-only line clears the words, which
        ''' makes the domain match every URL.
        ''' </summary>
        Public Sub AddWord(ByVal Line As String)
            Dim TLObjects As String() = Line.Substring(3).Split(" ")
            If (TLObjects.Length > 1) AndAlso (TLObjects(1).Length > 2) AndAlso (Me.Words.IndexOf(TLObjects(1)) = -1) Then
                Me.Words = Me.Words & "," & TLObjects(1)
                Me.Count += 1
                If (Me.Words.IndexOf("*") > -1) Then Me.Simple = False
            ElseIf (TLObjects.Length = 1) And (Me.Words.Length > 0) Then
                'Delete all rules exept domains only (not wirtten in tpl !)
                Me.Words = ""
            End If

        End Sub
    End Class

    ''' <summary>
    ''' new class to filter URL
    ''' </summary>
    Public Class TPLUrl
        Public Words As String = ""
        Public Count As Integer
        ''' <summary>
        ''' With one word, this is a plain substring test. Otherwise exactly two pieces must both
        ''' occur in the URL, in any order, and patterns with three or more pieces never match.
        ''' </summary>
        Public Function IsValid(ByVal url As String) As Boolean
            If Me.Count = 1 Then
                Return (url.IndexOf(Me.Words) > -1)
            Else
                Dim ww As String() = Me.Words.Split(",")
                Return (ww.Length = 2) And (url.IndexOf(ww(0)) > -1) And (url.IndexOf(ww(1)) > -1)
            End If
        End Function
        ''' <summary>
        ''' Gives "Count-Words", for example "2-ads,.gif".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Count & "-" & Me.Words
        End Function

        ''' <summary>
        ''' Drops the "- " prefix. Without "*", the remainder becomes the only word if it is longer
        ''' than two characters. With "*", each trimmed piece longer than one character is kept,
        ''' comma-joined: "- -adtracking." gives Count 1, and "- ads*.gif" gives Words "ads,.gif"
        ''' with Count 2.
        ''' </summary>
        Public Sub New(ByVal Line As String)
            Dim TLObjects As String() = Line.Substring(2).Trim.Split("*")
            If TLObjects.Length = 1 Then
                If (TLObjects(0).Length > 2) Then
                    Me.Count = 1
                    Me.Words = TLObjects(0)
                End If
            Else
                Dim Comma As String = ""
                For Each TLObject In TLObjects
                    Dim NextObject As String = TLObject.Trim
                    If (NextObject.Length > 1) Then
                        Me.Count += 1
                        Me.Words = Me.Words & Comma & NextObject
                        Comma = ","
                    End If
                Next
            End If
        End Sub
    End Class

#End Region

End Module
