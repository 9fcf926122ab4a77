Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Reflection
Imports System.Threading

' Downloads from a server on 127.0.0.1 (x.bin: a file of 300000 bytes, answering ranges with 206;
' slow/x.bin: the same, its second half held back until a test opens the gate; anything else: 404) into the
' main window's downloads bar.
<TestFixture>
Public Class DownloadsTests
    Inherits WindowFixture
    ''' <summary>
    ''' 300000 bytes of i*7 Mod 251; the values repeat every 251 bytes and 4096 is not a multiple of
    ''' 251, so a chunk written at the wrong offset fails the byte comparisons.
    ''' </summary>
    Private Shared ReadOnly data As Byte() = Enumerable.Range(0, 300000).Select(Function(i) CByte(i * 7 Mod 251)).ToArray()
    ''' <summary>
    ''' Holds back the second half of every slow response. SetUp resets it, and tests or TearDown
    ''' set it to let the responses finish.
    ''' </summary>
    Private ReadOnly gate As New ManualResetEvent(False)
    Private server As HttpListener
    ''' <summary>
    ''' site is the server's base address, assigned only through StartServer; the tests append paths
    ''' to it. lastRange is the last Range header received, and asked and proposed are filled in by
    ''' AnswerDialog.
    ''' </summary>
    Private site, oldCwd, lastRange, asked, proposed As String

    <OneTimeSetUp>
    Public Sub StartSite()
        ' Starts listening and waits for the first request, and Serve waits for each later one.
        server = WindowHelpers.StartServer(site)
        server.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        server.Close()
    End Sub

    Private Sub Serve(ar As IAsyncResult)
        Dim c As HttpListenerContext, from = 0
        Try
            c = server.EndGetContext(ar)
            ' The next request is accepted before this one is answered, so a slow response held on
            ' the gate does not block a second download.
            server.BeginGetContext(AddressOf Serve, Nothing)
            ' Paths not ending in .bin get 404, which is how missing.txt fails.
            If Not c.Request.Url.AbsolutePath.EndsWith(".bin") Then c.Response.StatusCode = 404 : c.Response.Close() : Return
            lastRange = c.Request.Headers("Range")
            If lastRange IsNot Nothing Then
                ' A header such as "bytes=150000-" splits on '=' and '-' into "bytes", "150000"
                ' and "", so from is 150000 and Content-Range is "bytes 150000-299999/300000".
                from = CInt(lastRange.Split("="c, "-"c)(1))
                c.Response.StatusCode = 206
                c.Response.AddHeader("Content-Range", "bytes " & from & "-" & (data.Length - 1) & "/" & data.Length)
            End If
            ' Only the bytes from the range start onward are sent; for example 150000 for the
            ' range above.
            c.Response.ContentLength64 = data.Length - from
            ' The data goes out in 4096-byte chunks; from 0, the last chunk starts at 299008 and
            ' is 992 bytes.
            For i = from To data.Length - 1 Step 4096
                c.Response.OutputStream.Write(data, i, Math.Min(4096, data.Length - i))
                ' From 0, the first chunk at or past 150000 starts at 151552, so 155648 bytes are
                ' sent before the slow path waits up to 30 seconds for the gate.
                If c.Request.Url.AbsolutePath.StartsWith("/slow/") AndAlso i >= data.Length \ 2 Then gate.WaitOne(30000)
            Next
            c.Response.Close()
        Catch
        End Try
    End Sub

    <SetUp>
    Public Sub OpenDownloads()
        ' A file dialog opens in the current folder; one without images spares Mono's thumbnail thread.
        oldCwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        ' Touching Handle creates the main window's handle before any download is added. The gate
        ' is reset so slow files hold back again.
        main.Handle.ToInt32()
        gate.Reset()
    End Sub

    <TearDown>
    Public Sub StopDownloads()
        ' Opening the gate lets held responses finish, then each running item is closed and the
        ' test waits until none is still running.
        gate.Set()
        For Each d In Bar()
            If d.isRunning Then Click(d.CloseButton)
        Next
        Pump(Function() Not Bar().Any(Function(d) d.isRunning))
        Environment.CurrentDirectory = oldCwd
    End Sub

    Private Function Bar() As downloadInstance()
        ' Items are in the order they were added, so the last one is the newest.
        Return main.DownloadsPanel1.dlContainer.Controls.Cast(Of downloadInstance).ToArray()
    End Function
    Private Function Add(url As String) As downloadInstance
        ' The file name is the last segment of the address and the length is given as -1; the file
        ' is saved into the fixture's folder.
        main.DownloadsPanel1.addDownload(Path.GetFileName(url), url, -1, dir, False, False, False)
        Return Bar().Last()
    End Function
    Private Function Saved(d As downloadInstance) As Byte()
        Return File.ReadAllBytes(Path.Combine(dir, d.dlName))
    End Function

    ' Answers the next modal dialog from inside its loop: a file dialog saves as savePath (its proposed name is
    ' kept in proposed), any other dialog is cancelled. Its title is kept in asked.
    Private Sub AnswerDialog(savePath As String)
        asked = Nothing
        ' A Windows Forms timer keeps ticking while a modal dialog runs its own message loop, so
        ' it can answer the dialog from inside that loop.
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If f Is Nothing Then Return
                               ' A save dialog is recognised by a plain ComboBox, matched on its
                               ' exact type, with DropDown style: the file name box. Without one,
                               ' the dialog is cancelled.
                               Dim name = All(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                               Dim button = All(f).OfType(Of Button).FirstOrDefault(Function(b) b.CanSelect AndAlso b.Text = If(name Is Nothing, "Cancel", "Save"))
                               If button Is Nothing Then Return
                               ' The timer is disposed before the click so it answers only one
                               ' dialog.
                               t.Dispose()
                               asked = f.Text
                               If name IsNot Nothing Then proposed = name.Text : name.Text = savePath
                               button.PerformClick()
                           End Sub
        t.Start()
    End Sub

    <Test>
    Public Sub BrowserDownloadAsksWhereWithTheSuggestedNameAndFetchesTheFile()
        main.TabContainer.AddTab(Url("a"), True, 0)
        AnswerDialog(Path.Combine(dir, "saved.bin"))
        ' The dialog proposes the last segment of the address as the file name; the file is then
        ' fetched into the path the test chose.
        Dim fetch = Page(0).getGWBHook.StartDownload(site & "report.bin").Fetch
        Assert.AreEqual("report.bin", proposed)
        Assert.IsTrue(Pump(Function() fetch.IsCompleted))
        Assert.AreEqual(data, File.ReadAllBytes(Path.Combine(dir, "saved.bin")))
    End Sub

    <Test>
    Public Sub SaveTargetAndSaveImageAsDownloadIntoTheBar()
        ' saveTarget and saveImageAs read these shared addresses. The second save has no title
        ' check, and the two items may finish in any order, so their names are sorted before
        ' comparing.
        MainApplication.theURL = site & "page.bin"
        MainApplication.theSRC = site & "image.bin"
        AnswerDialog(Path.Combine(dir, "target.bin"))
        main.saveTarget()
        Assert.AreEqual("Save Target As", asked)
        AnswerDialog(Path.Combine(dir, "picture.bin"))
        main.saveImageAs()
        Assert.IsTrue(Pump(Function() Bar().Length = 2 AndAlso Bar().All(Function(d) d.downloadFinished)))
        Assert.AreEqual({"picture.bin", "target.bin"}, Bar().Select(Function(d) d.dlName).OrderBy(Function(n) n).ToArray())
        Assert.AreEqual(data, File.ReadAllBytes(Path.Combine(dir, "target.bin")))
        Assert.AreEqual(data, File.ReadAllBytes(Path.Combine(dir, "picture.bin")))
    End Sub

    <Test>
    Public Sub TwoDownloadsRunAtOnce()
        ' Both are slow files, so each has shown progress and is still running before the gate
        ' opens; this needs the server to answer two requests at once.
        Dim a = Add(site & "slow/one.bin"), b = Add(site & "slow/two.bin")
        Assert.IsTrue(Pump(Function() a.ProgressBar1.Value > 0 AndAlso b.ProgressBar1.Value > 0))
        Assert.IsTrue(a.isRunning AndAlso b.isRunning)
        gate.Set()
        Assert.IsTrue(Pump(Function() a.downloadFinished AndAlso b.downloadFinished))
        Assert.AreEqual(data, Saved(a))
        Assert.AreEqual(data, Saved(b))
    End Sub

    <Test>
    Public Sub TheBarOpensShowsSizeAndProgressScrollsWhenFullAndCloses()
        Dim panel = main.DownloadsPanel1
        Dim d = Add(site & "slow/big.bin")
        Assert.IsTrue(Pump(Function() panel.Height >= 60 AndAlso d.ProgressBar1.Value > 0))
        ' 300000 bytes / 1024 = 292.96875, shown as 292.97 KB.
        StringAssert.Contains(" of 292.97 KB, ", d.StatusLabel.Text)
        StringAssert.EndsWith(" left", d.StatusLabel.Text)
        gate.Set()
        Assert.IsTrue(Pump(Function() d.downloadFinished))
        Assert.AreEqual("Done, 292.97 KB", d.StatusLabel.Text)
        Assert.AreEqual(100, d.ProgressBar1.Value)
        ' With only one item the scroll bar stays off; four more items turn it on.
        Assert.IsFalse(main.HScrollBar1.Enabled)
        For i = 1 To 4
            Add(site & i & ".bin")
        Next
        Assert.IsTrue(main.HScrollBar1.Enabled)
        Assert.AreEqual(205 * 6 + 5 - panel.dlContainer.Width, main.HScrollBar1.Maximum)
        main.HScrollBar1.Value = 205
        ' Setting Value from code does not raise Scroll, so OnScroll is invoked directly; after a
        ' scroll of 205, the first item's left margin is expected to be -200.
        main.HScrollBar1.GetType().GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.HScrollBar1, {New ScrollEventArgs(ScrollEventType.LargeIncrement, 205)})
        Assert.AreEqual(-200, d.Margin.Left)
        Click(panel.CloseButton)
        ' Closing the bar shrinks it to height 0 and stops Timer3.
        Assert.IsTrue(Pump(Function() panel.Height = 0 AndAlso Not main.Timer3.Enabled))
    End Sub

    <Test>
    Public Sub CancellingStopsTheDownloadAndAClickResumesItFromThePartialFile()
        Dim d = Add(site & "slow/c.bin")
        Assert.IsTrue(Pump(Function() d.ProgressBar1.Value > 0))
        ' Closing a running item cancels it; the gate is opened so the server's write loop can
        ' finish.
        Click(d.CloseButton)
        gate.Set()
        Assert.IsTrue(Pump(Function() Not d.isRunning))
        Assert.AreEqual("Cancelled - click to resume", d.StatusLabel.Text)
        Dim part = Saved(d).Length
        Assert.IsTrue(part > 0 AndAlso part < data.Length, part.ToString())
        ' Clicking the status label resumes, asking for the bytes from the partial file's length
        ' onward, and the joined file must equal the whole data.
        Click(d.StatusLabel)
        Assert.IsTrue(Pump(Function() d.downloadFinished))
        Assert.AreEqual("bytes=" & part & "-", lastRange)
        Assert.AreEqual(data, Saved(d))
        Click(d.CloseButton)
        ' Closing a finished item removes it, leaving no downloads.
        Assert.AreEqual(0, main.DownloadsPanel1.downloadCount)
    End Sub

    <Test>
    Public Sub AFailingAddressShowsTheError()
        Dim d = Add(site & "missing.txt")
        Assert.IsTrue(Pump(Function() Not d.isRunning))
        StringAssert.StartsWith("Failed: ", d.StatusLabel.Text)
        StringAssert.Contains("404", d.StatusLabel.Text)
        Assert.IsFalse(d.downloadFinished)
    End Sub

    <Test>
    Public Sub ClosingWhileADownloadRunsAsksFirst()
        Add(site & "slow/run.bin")
        ' Nothing as the path means the warning dialog is cancelled; the handler then sets Cancel,
        ' so the window stays open.
        AnswerDialog(Nothing)
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        GetType(MainApplication).GetMethod("Form1_FormClosing", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, e})
        Assert.AreEqual("Download Warning", asked)
        Assert.IsTrue(e.Cancel)
    End Sub

    <Test>
    Public Sub TheDownloadsListIsWrittenOnCloseAndComesBackAtTheNextStart()
        Dim done = Add(site & "done.bin")
        ' An item added with a length of 300000 and not finished, to check that an unfinished
        ' entry also comes back.
        main.DownloadsPanel1.addDownload("part.bin", site & "part.bin", 300000, dir, True, True, False)
        Assert.IsTrue(Pump(Function() done.downloadFinished))
        ' isDeletingCache is turned on for the close handler and is always turned off again, even
        ' if the handler throws.
        MainApplication.isDeletingCache = True
        Try
            GetType(MainApplication).GetMethod("MainApplication_FormClosed", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main, New FormClosedEventArgs(CloseReason.UserClosing)})
        Finally
            MainApplication.isDeletingCache = False
        End Try
        main.Dispose()
        main = New MainApplication()
        ' A new window reads the list back: both entries, their addresses, a length of 300000,
        ' only done.bin finished, and the fixture's folder as the target for each.
        main.UpdateDownloads()
        Assert.AreEqual(2, main.DownloadsPanel1.downloadCount)
        Assert.AreEqual({"done.bin|" & site & "done.bin|300000|True", "part.bin|" & site & "part.bin|300000|False"},
                        Bar().Select(Function(d) d.dlName & "|" & d.dlURL & "|" & d.dlLength & "|" & d.downloadFinished).ToArray())
        Assert.IsTrue(Bar().All(Function(d) d.dlPathToDLTo = dir))
    End Sub

    <Test>
    Public Sub SizesAndTimesGoToTheNextUnitAtTheirEdges()
        Dim old = Thread.CurrentThread.CurrentCulture
        ' The invariant culture fixes the thousands separator and decimal point in the expected
        ' strings.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' Each step up is taken at 1000 of the next unit: 1024 gives 1.00 KB, 1024000 /
            ' 1048576 = 0.9765625 gives 0.98 MB, 1023999 stays at 1,000.00 KB, and from
            ' 10240000000 the result is " ERROR".
            Assert.AreEqual({"-5 bytes", "1023 bytes", "1.00 KB", "1,000.00 KB", "0.98 MB", "976.56 MB", "0.95 GB", "9.54 GB", " ERROR"},
                {-5L, 1023L, 1024L, 1023999L, 1024000L, 1023999999L, 1024000000L, 10239999999L, 10240000000L}.Select(Function(n) main.convertToHigherUnits(n)).ToArray())
            Assert.AreEqual("1.50", main.convertToHigherUnits(1536, False))
        Finally
            Thread.CurrentThread.CurrentCulture = old
        End Try
        ' Times are split into hours, minutes and seconds: 3725 gives 1 hour, 2 minutes and 5
        ' seconds, and 60 gives 1 minute, 0 seconds.
        Assert.AreEqual({"0 second(s)", "59 second(s)", "1 minute(s), 0 second(s)", "59 minute(s), 59 second(s)", "1 hour(s), 0 minute(s), 0 second(s)", "1 hour(s), 2 minute(s), 5 second(s)"},
            {0, 59, 60, 3599, 3600, 3725}.Select(Function(s) main.convertToHigherTimes(s)).ToArray())
    End Sub

    ' A caller's token comes back with the download's end, so the caller knows which one ended.
    <Test>
    Public Sub ADownloadsTokenComesBackWithItsEnd()
        Dim d As New FileDownloader, token As Object = Nothing, done = False
        AddHandler d.DownloadCompleted, Sub(s, e)
                                            token = e.userToken : done = True
                                        End Sub
        ' The last argument, "mine", is the token that DownloadCompleted must hand back.
        d.DownloadFileAsync(site & "x.bin", Path.Combine(dir, "x.bin"), False, "mine")
        Assert.IsTrue(Pump(Function() done))
        Assert.AreEqual("mine", token)
    End Sub
End Class
