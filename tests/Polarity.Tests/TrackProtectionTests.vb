Imports System.IO
Imports CefSharp

' TrackProtectionList's rules, pBlock in the page's request handling and its panel.
<TestFixture>
Public Class TrackProtectionTests
    Inherits ConfigFolderFixture

    <SetUp>
    Public Sub SwitchBlockingOn()
        ' The request handler blocks only while both switches are on (see the last checks of the
        ' request handler test).
        UserSettings.pBlock = True : UserSettings.blockRequests = True
    End Sub

    <TearDown>
    Public Sub SwitchBlockingOff()
        UserSettings.pBlock = False : UserSettings.blockRequests = False : UserSettings.blockDirectIP = False : UserSettings.blockPorts = False
    End Sub

    Private Sub WriteList(ParamArray rules As String())
        ' The rules are written one per line, and LoadData reloads them into TrackProtectionList.
        File.WriteAllText(Path.Combine(dir, "trackinglist.txt"), String.Join(vbCrLf, rules))
        TrackProtectionList.LoadData()
    End Sub

    ''' <summary>The block message for a host, its IP and an address, or Nothing when not blocked.</summary>
    Private Shared Function Blocked(host As String, ip As String, Optional url As String = "http://x/") As String
        ' IsBlocked fills msg and reverse by reference; only msg is returned.
        Dim msg As String = Nothing, reverse As Boolean
        Return If(TrackProtectionList.IsBlocked(host, ip, "", url, msg, reverse), msg, Nothing)
    End Function

    ''' <summary>
    ''' A request with only a URL and a header collection, passed to the handler in place of a
    ''' browser's request.
    ''' </summary>
    Private Class Req
        Implements IRequest
        Public Sub New(url As String)
            Me.Url = url
        End Sub
        Public ReadOnly Property Url As String Implements IRequest.Url
        Public Property Headers As New Specialized.NameValueCollection Implements IRequest.Headers
    End Class

    Private Shared Function Cancels(url As String) As Boolean
        Dim r As New Req(url)
        ' The handler is called with no browser. The DNT header must be set to "1" on every
        ' request, whether it is cancelled or not.
        Dim result = New RequestHandlerold().OnBeforeResourceLoad(Nothing, r, True)
        Assert.AreEqual("1", r.Headers("DNT"))
        Return result = CefReturnValue.Cancel
    End Function

    <Test>
    Public Sub DefaultListIsWrittenAndItsWordAndUrlRulesMatch()
        Dim msg As String = ""
        ' With no list file in the config folder, LoadData writes the default list.
        TrackProtectionList.LoadData()
        Assert.IsTrue(File.Exists(Path.Combine(dir, "trackinglist.txt")))
        ' The default rule for google-analytics.com lists words, and "/siteopt.js?" is one of
        ' them; ga.js has none of them and passes.
        StringAssert.Contains("/siteopt.js?", Blocked("google-analytics.com", "", "http://google-analytics.com/siteopt.js?v=1"))
        Assert.IsNull(Blocked("google-analytics.com", "", "http://google-analytics.com/ga.js"), "a domain with words needs one of them")
        ' A word rule matches anywhere in the URL, whatever the host.
        Assert.AreEqual("Blocked URL with -adtracking.", Blocked("cdn.example", "", "http://cdn.example/js-adtracking.js"))
        Assert.AreEqual("Blocked URL with -adtracking.", Blocked("cdn.example", "", "http://cdn.example/JS-AdTracking.js"), "rules match whatever the case")
        Assert.IsTrue(TrackProtectionList.IsAllow("about-australia.com", "", "http://about-australia.com/clickheat.js", msg))
        Assert.IsTrue(TrackProtectionList.IsProtected("www.protected-site.com", "", "http://www.protected-site.com/", msg))
    End Sub

    <Test>
    Public Sub BlockAllowAndProtectRulesReplaceEachOtherInTheFile()
        Dim msg As String = ""
        WriteList("# rules")
        ' AddBlock returns True only when the list changes. The host is stored in lower case, as
        ' the block message shows.
        Assert.IsTrue(TrackProtectionList.AddBlock("Ads.Example"))
        Assert.IsFalse(TrackProtectionList.AddBlock("ads.example"), "the same rule again changes nothing")
        Assert.AreEqual("Blocked ads.example domain", Blocked("ads.example", ""))
        ' Each add replaces the rule before it for the same host, so allow ends the block and
        ' protect ends the allow.
        Assert.IsTrue(TrackProtectionList.AddAllow("ads.example"))
        Assert.IsNull(Blocked("ads.example", ""))
        Assert.IsTrue(TrackProtectionList.IsAllow("ads.example", "", "http://ads.example/", msg))
        Assert.IsTrue(TrackProtectionList.AddProtect("ads.example"))
        Assert.IsFalse(TrackProtectionList.IsAllow("ads.example", "", "http://ads.example/", msg))
        Assert.IsTrue(TrackProtectionList.IsProtected("ads.example", "", "http://ads.example/", msg))
        Assert.IsTrue(TrackProtectionList.RemoveProtect("ads.example"))
        Assert.IsFalse(TrackProtectionList.IsProtected("ads.example", "", "http://ads.example/", msg))
        ' Each rule that was replaced or removed stays in the file behind a leading '#'.
        CollectionAssert.IsSubsetOf({"#-d ads.example", "#+d ads.example", "#+p ads.example"}, File.ReadAllLines(Path.Combine(dir, "trackinglist.txt")))
    End Sub

    <Test>
    Public Sub FullIpComesBeforeItsRangesAndExactHostBeforePartDomains()
        WriteList("-d 10.1", "-d 10.1.2", "-d 10.1.2.3", "-d ads.com", "-d x.ads.com /pixel", "-d 9.9.9")
        StringAssert.EndsWith("by IP-Address 10.1.2.3", Blocked("", "10.1.2.3"))
        StringAssert.EndsWith("with range 10.1.2.X", Blocked("", "10.1.2.9"))
        StringAssert.EndsWith("with range 10.1.X.X", Blocked("", "10.1.7.9"))
        Assert.IsNull(Blocked("", "10.2.0.1"))
        ' The /pixel rule for x.ads.com matches pixel.gif. Its other page falls to the ads.com
        ' rule, which myads.com also contains.
        StringAssert.EndsWith("domain with /pixel", Blocked("x.ads.com", "", "http://x.ads.com/pixel.gif"))
        StringAssert.EndsWith("part domain 'ads.com'", Blocked("x.ads.com", "", "http://x.ads.com/page"))
        StringAssert.EndsWith("part domain 'ads.com'", Blocked("myads.com", ""))
        Assert.IsNull(Blocked("10.9.9.9", ""), "an IP as host is no part domain")
        ' The 9.9.9 range is matched through the ip argument, not the host.
        StringAssert.EndsWith("with range 9.9.9.X", Blocked("10.9.9.9", "9.9.9.1"))
    End Sub

    <Test>
    Public Sub RequestHandlerLetsAllowedAddressesPassAndBlocksIpsPortsAndListedHostsAsSet()
        ' The rules are: allow one IP, block its /24-style range, protect safe.example, and block
        ' tracker.example with one allowed subdomain.
        WriteList("+d 10.2.3.4", "-d 10.2.3", "+p safe.example", "-d tracker.example", "+d ok.tracker.example")
        UserSettings.blockDirectIP = True : UserSettings.blockPorts = True
        ' The allowed IP passes even with direct IPs and ports blocked, since it is checked before
        ' either.
        Assert.IsFalse(Cancels("http://10.2.3.4:8080/"), "allowed before IP and port blocks")
        Assert.IsTrue(Cancels("http://10.7.0.1/"), "direct IP")
        ' Port 8080 is blocked, but https on 443 is not.
        Assert.IsTrue(Cancels("http://site.example:8080/"), "port")
        Assert.IsFalse(Cancels("https://site.example:443/"))
        Assert.IsTrue(Cancels("http://www.tracker.example/"))
        Assert.IsFalse(Cancels("http://ok.tracker.example/"))
        Assert.IsTrue(Cancels("http://safe.example/"), "protected")
        UserSettings.blockDirectIP = False : UserSettings.blockPorts = False
        ' With the IP and port switches off, the list's 10.2.3 range still blocks, and a direct IP
        ' on 8080 passes.
        Assert.IsTrue(Cancels("http://10.2.3.9/"), "the list's IP range")
        Assert.IsFalse(Cancels("http://10.7.0.1:8080/"))
        ' Turning off either blockRequests or pBlock lets listed hosts through.
        UserSettings.blockRequests = False
        Assert.IsFalse(Cancels("http://www.tracker.example/"))
        UserSettings.blockRequests = True : UserSettings.pBlock = False
        Assert.IsFalse(Cancels("http://www.tracker.example/"))
    End Sub

    ' The job: pBlock switched on in the menu panel, the list reloaded from file, a page's blocked
    ' request listed in the pBlock panel; the next page starts an empty list.
    <Test>
    Public Sub BlockedRequestOfThePageIsListedInThePBlockPanel()
        UserSettings.useManager = False
        UserSettings.pBlock = False
        WriteList("-d other.example")
        ' The file is rewritten after the load, so only a reload from file can know
        ' tracker.example.
        File.WriteAllText(Path.Combine(dir, "trackinglist.txt"), "-d tracker.example")
        File.WriteAllText(Path.Combine(dir, "a.html"), "<title>A</title>")
        ' Clearing the default instance makes the next read build a new main window.
        Global.Polarity.My.MyProject.Forms.MainApplication = Nothing
        Dim main As MainApplication = Global.Polarity.My.MyProject.Forms.MainApplication
        Try
            Dim menu = main._0_MainMenu1
            ' The switch is set False first so that setting it True is a change, which saves
            ' pBlock=True and reloads the list.
            menu.ToggleSwitch28.Checked = False : menu.ToggleSwitch28.Checked = True
            StringAssert.Contains("pBlock=True", File.ReadAllText(Path.Combine(dir, "preferences.ini")))
            Click(menu.ExButton5)
            main.TabContainer.AddTab(New Uri(Path.Combine(dir, "a.html")).AbsoluteUri, True, 0)
            Dim page = CType(main.TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication)
            page.Navigate("http://tracker.example/pixel")
            ' A cancelled navigation shows the browser's ERR_BLOCKED_BY_CLIENT error page.
            StringAssert.Contains("ERR_BLOCKED_BY_CLIENT", page.getGWBHook.PageText)

            ' ExButton1 fills FlowLayoutPanel1 with one BlockItem per blocked request of the page.
            Click(menu.ExButton1)
            Assert.AreEqual(1, menu.FlowLayoutPanel1.Controls.Count)
            Dim item As BlockItem = menu.FlowLayoutPanel1.Controls(0)
            Assert.AreEqual("tracker.example", item.Text)
            StringAssert.Contains("Blocked tracker.example domain", item.BlockMessage)

            ' A new page starts with no recorded details.
            page.Navigate(New Uri(Path.Combine(dir, "a.html")).AbsoluteUri)
            Assert.AreEqual(0, page.PageDetails.Count)
        Finally
            ' The default instance is cleared again in Finally, so later tests build their own
            ' window.
            Global.Polarity.My.MyProject.Forms.MainApplication = Nothing
            UserSettings.useManager = True
        End Try
    End Sub
End Class
