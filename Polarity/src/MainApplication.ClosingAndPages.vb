' Handles the main form's shutdown and writes the browser's generated local pages. On close, the
' form rewrites five parallel download lists, saves history, and shuts down CefSharp. It then
' kills helper processes only when a single Polarity process is counted, deletes cache folders
' according to the settings, and finally either kills its own process or, when cache deletion was
' deferred, lets the form close normally. resaveNewTabPage reads the top-site URL and name files
' through returnArrayFromString and assembles the new-tab HTML in the shared _builder before
' writing it to new_tab.html, while resavePrivateModePage writes a fixed page the same way. Option
' Compare Text makes VB "=" string comparisons here case-insensitive, but not .NET calls such as
' StartsWith or Contains.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports CefSharp

Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True on close when parallel sessions are enabled; the end of FormClosed reads it to
    ''' decide whether the process kills itself.
    ''' </summary>
    Public Shared isDeletingCache As Boolean
    ''' <summary>
    ''' Cache directories deleted on close when parallel sessions are enabled; if it is Nothing, the
    ''' For Each throws inside the swallowing Try, after isDeletingCache has already been set.
    ''' </summary>
    Public Shared cacheFolderCollection As HashSet(Of String)

    ''' <summary>
    ''' Order matters: downloads are persisted before CefSharp shuts down and helper processes are
    ''' killed, and the final self-kill must come after every cleanup step.
    ''' </summary>
    Private Sub MainApplication_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        'Initialize downloads storage.
        FileSystem.FileOpen(1, GLOBAL_CONF_FOLDER + "\dls_name.ini", OpenMode.Output)
        ' Output mode truncates the file and Print adds no line break, so each list starts empty;
        ' afterwards line n of all five files describes the same download.
        FileSystem.Print(1, "")
        FileSystem.FileClose(1)

        FileSystem.FileOpen(2, GLOBAL_CONF_FOLDER + "\dls_url.ini", OpenMode.Output)
        FileSystem.Print(2, "")
        FileSystem.FileClose(2)

        FileSystem.FileOpen(3, GLOBAL_CONF_FOLDER + "\dls_size.ini", OpenMode.Output)
        FileSystem.Print(3, "")
        FileSystem.FileClose(3)

        FileSystem.FileOpen(4, GLOBAL_CONF_FOLDER + "\dls_path.ini", OpenMode.Output)
        FileSystem.Print(4, "")
        FileSystem.FileClose(4)

        FileSystem.FileOpen(5, GLOBAL_CONF_FOLDER + "\dls_started.ini", OpenMode.Output)
        FileSystem.Print(5, "")
        FileSystem.FileClose(5)

        ' With no downloads, the five files stay empty.
        If DownloadsPanel1.downloadCount > 0 Then
            Dim downloadFile As downloadInstance
            ' Every control in dlContainer is treated as a downloadInstance, so any other control
            ' type there would throw InvalidCastException.
            For Each downloadFile In DownloadsPanel1.dlContainer.Controls
                ' Each file is reopened in Append mode per download, reusing numbers 1 to 5, which
                ' the earlier FileClose calls have released.
                FileSystem.FileOpen(1, GLOBAL_CONF_FOLDER + "\dls_name.ini", OpenMode.Append)
                FileSystem.Print(1, downloadFile.dlName + vbNewLine)
                FileSystem.FileClose(1)

                FileSystem.FileOpen(2, GLOBAL_CONF_FOLDER + "\dls_url.ini", OpenMode.Append)
                FileSystem.Print(2, downloadFile.dlURL + vbNewLine)
                FileSystem.FileClose(2)

                FileSystem.FileOpen(3, GLOBAL_CONF_FOLDER + "\dls_size.ini", OpenMode.Append)
                FileSystem.Print(3, downloadFile.dlLength.ToString() + vbNewLine)
                FileSystem.FileClose(3)

                FileSystem.FileOpen(4, GLOBAL_CONF_FOLDER + "\dls_path.ini", OpenMode.Append)
                FileSystem.Print(4, downloadFile.dlPathToDLTo + vbNewLine)
                FileSystem.FileClose(4)

                FileSystem.FileOpen(5, GLOBAL_CONF_FOLDER + "\dls_started.ini", OpenMode.Append)
                ' Stores the inverse of downloadFinished, so an unfinished download writes True
                ' and a finished one writes False.
                FileSystem.Print(5, (Not downloadFile.downloadFinished).ToString() + vbNewLine)
                FileSystem.FileClose(5)
            Next
        End If

        PLHistory.SaveHistoryToFiles()
        isClosing = True

        ' The count includes this process, so a value of 1 means no other Polarity window is
        ' running and shared helpers can be stopped.
        Dim instanceCount As Integer = Process.GetProcessesByName("polarity").Length
        ' Under Mono the process is named after the runtime: Polarity is then found by its command line.
        If instanceCount = 0 Then instanceCount = Array.FindAll(Process.GetProcesses(), Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso Array.Exists(IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace("\", "/").Split(ChrW(0)), Function(a) IO.Path.GetFileName(a).ToLower() = "polarity.exe")).Length
        Dim instancePriv As Integer = Process.GetProcessesByName("privoxy").Length
        Dim instanceHelper As Integer = Process.GetProcessesByName("polarityaddonhelper").Length
        Dim instanceTor As Integer = Process.GetProcessesByName("PolarityTor").Length

        Try
            ' A failing CefSharp shutdown is only reported in a message box; the rest of the
            ' closing sequence still runs.
            Cef.Shutdown()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Tor processes under both names are killed only when Tor is enabled and this is the last
        ' instance, so another open window keeps its proxy.
        If enableTor = True Then
            If instanceCount = 1 Then
                For Each proc As Process In Process.GetProcessesByName("PolarityTor")
                    Try
                        ' Kill throws Win32Exception when the process cannot be terminated and
                        ' InvalidOperationException when it has already exited; both are ignored
                        ' so the loop continues.
                        proc.Kill()
                    Catch win32Ex As Win32Exception

                    Catch invOpEx As InvalidOperationException

                    End Try
                Next
                For Each proc As Process In Process.GetProcessesByName("tor")
                    Try
                        proc.Kill()
                    Catch win32Ex As Win32Exception

                    Catch invOpEx As InvalidOperationException

                    End Try
                Next
            End If
        End If

        ' The ad-block proxy follows the same last-instance rule as Tor.
        If adBlock = True Then
            If instanceCount = 1 Then
                For Each proc As Process In Process.GetProcessesByName("privoxy")
                    Try
                        proc.Kill()
                    Catch win32Ex As Win32Exception

                    Catch invOpEx As InvalidOperationException

                    End Try
                Next
            End If
        End If

        ' The add-on helper is stopped regardless of settings, but still only by the last
        ' instance.
        For Each proc As Process In Process.GetProcessesByName("polarityaddonhelper")
            If instanceCount = 1 Then
                Try
                    proc.Kill()
                Catch win32Ex As Win32Exception

                Catch invOpEx As InvalidOperationException

                End Try
            End If
        Next

        ' Any failure in this block is swallowed and skips the parallel-session deletions that
        ' follow.
        Try
            ' The cache path comes from removing the product version from the per-user application
            ' data path, so the Cache folder sits beside the version folders and is shared by
            ' every version.
            If clearDataExit = True Then
                'Destroy history files.
                PLHistory.DeleteHistory()

                If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace((Application.ProductVersion()), "") + "\Cache\") Then Directory.Delete(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace((Application.ProductVersion()), "") + "\Cache\", True)
            End If

            'If parallel sessions are running, we can't work with the cache here. Defer it.

            If parallelSessions = True Then
                ' Set before the loop so that the final self-kill is skipped even if a deletion
                ' below throws.
                isDeletingCache = True

                ' Each recorded directory is deleted recursively when it exists; a locked file
                ' aborts the loop through the outer Catch.
                For Each cacheDirectory In cacheFolderCollection
                    If My.Computer.FileSystem.DirectoryExists(cacheDirectory) Then Directory.Delete(cacheDirectory, True)
                Next
            End If
        Catch ex As Exception
        End Try

        ' In private mode the TempCache folder beside the version folders is removed with all of
        ' its contents.
        If privateMode = True Then
            If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace((Application.ProductVersion()), "") + "TempCache\") Then My.Computer.FileSystem.DeleteDirectory(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace((Application.ProductVersion()), "") + "TempCache\", FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If


        If isDeletingCache = True Then
            'Don't worry - Polarity will shutdown gracefully, and we can clear the cache
            'on the next boot.
        Else
            ' Looks up the current process by its own id and kills it, ending any threads still
            ' running; this runs only when no cache deletion was deferred.
            Process.GetProcessById(Process.GetCurrentProcess().Id).Kill()
        End If
    End Sub

    ''' <summary>
    ''' Any exception, such as a missing topSites file or fewer than eight entries in it, is
    ''' swallowed, leaving the previous new_tab.html in place.
    ''' </summary>
    Public Sub resaveNewTabPage()
        'Screw more bookmarks. Instead let's create top sites. I'm going to call it:
        'Polarity Top Sites.
        Try
            ' Eight card slots, indexes 0 to 7, later laid out as two rows of four.
            Dim topSitesArray(7) As String

            FileOpen(1, GLOBAL_CONF_FOLDER + "\topSites.ini", OpenMode.Input)
            ' LOF gives the file length, so InputString reads the whole file at once.
            Dim topSitesString As String = InputString(1, LOF(1))
            FileClose(1)

            Dim topSitesURLs As String() = returnArrayFromString(topSitesString)

            FileOpen(2, GLOBAL_CONF_FOLDER + "\topSites_names.ini", OpenMode.Input)
            Dim topSiteNames As String = InputString(2, LOF(2))
            FileClose(2)

            Dim topSitesNameArray As String() = returnArrayFromString(topSiteNames)

            ' _builder is reused: it is cleared before each card and again before the page is
            ' assembled.
            With _builder
                Dim gen_number1 As Integer = 0
                For gen_number1 = 0 To 7
                    ' An empty slot gets a placeholder card whose link calls
                    ' polarity.windowAPI.showInstance('topsites') in the page.
                    If String.IsNullOrEmpty(topSitesURLs(gen_number1)) Then
                        topSitesArray.SetValue("<td class=""card"" style=""background: url(pic_disabled.jpg)""><div class=""overlay""><div class=""info""><p class=""title"">No Website Added</p><p class=""link"" style=""cursor:hand;"" onclick=""polarity.windowAPI.showInstance('topsites')"">Open the Top Site Manager to add a website</p></div></div></td>", gen_number1)
                    Else
                        .Clear()

                        ' The background image is named by slot index and resolved relative to
                        ' new_tab.html in the config folder; for example, slot 3 uses 3.png when
                        ' that file exists and 3.jpg otherwise.
                        .Append("<td class=""card"" style=""background: url(" + gen_number1.ToString + If(My.Computer.FileSystem.FileExists(GLOBAL_CONF_FOLDER + "\" + gen_number1.ToString + ".png"), ".png", ".jpg") + ")""")

                        If topSitesURLs(gen_number1).StartsWith("http://") = False And _
                            topSitesURLs(gen_number1).StartsWith("https://") = False And _
                            topSitesURLs(gen_number1).StartsWith("ftp://") = False And _
                            topSitesURLs(gen_number1).StartsWith("file://") = False Then
                            .Append(">" + "<div class=""overlay""><a href=""http://")
                        Else
                            .Append(">" + "<div class=""overlay""><a href=""")
                        End If

                        ' The URL and name are HTML-encoded so that quotes or angle brackets
                        ' cannot break the attribute or markup.
                        .Append(System.Net.WebUtility.HtmlEncode(topSitesURLs(gen_number1)) + """>")
                        ' Names are read from the same slot index, so the names file needs at
                        ' least as many lines as the URL file uses.
                        .Append("<div class=""info""><p class=""title"">" + System.Net.WebUtility.HtmlEncode(topSitesNameArray(gen_number1)) + "</p>")
                        .Append("<p class=""link"">" + System.Net.WebUtility.HtmlEncode(topSitesURLs(gen_number1)) + "</p></div></a></div></td>")

                        topSitesArray.SetValue(.ToString(), gen_number1)
                    End If
                Next

                Dim topHTML As String = "<br><font size=""2"" color=""" + textForeColor + """ face=""Open Sans"">Your top sites are displayed here. To edit them, click the bookmarks icon and select ""Top sites..."".</font>"

                ' The hint text is shown only when every URL entry is empty.
                Dim noTopSites As Boolean = True

                For Each site As String In topSitesURLs
                    If Not String.IsNullOrEmpty(site) Then noTopSites = False
                Next
                Dim topSetHTML As String
                If noTopSites = True Then
                    topSetHTML = topHTML
                Else
                    topSetHTML = ""
                End If

                ' A hidden zero-size iframe, plus a script that hides the launcher when the user
                ' agent contains Trident.
                Dim teleHTML As String = "<script> var ua = window.navigator.userAgent; var msie = ua.indexOf('Trident'); if (msie > 0) { document.getElementById('launcher').style.display='none'; } </script><iframe src='http://newtab-stats.example/tele.html' style='display:none; width:0px; height:0px;'></iframe>"

                .Clear()

                If pictheme = True Then
                    Dim picFile As String
                    If picloc.Contains("http") = True Or picloc.Contains("https://") = True Or _
                        picloc.Contains("www.") = True Or picloc.Contains(".com") = True Then
                        picFile = picloc
                    Else
                        picFile = "file://" + picloc.Replace("\", "/")
                    End If

                    .Append("<html><head><title>New Tab</title></head><link href='https://fonts.googleapis.com/css?family=Open+Sans' rel='stylesheet'><style type=""text/css""> ::-webkit-input-placeholder { color: ")
                    .Append(grayScaleAverage(ColorTranslator.FromHtml(textForeColor), 80))
                    .Append(" } body { background: url(""" + picFile + """);")

                    .Append(" min-width: 500px; background-size: cover; } #top { min-height: 12rem; padding: 2.5rem 5rem 1rem 5rem; background: -webkit-linear-gradient(" + consoleHex1 + " 0%, " + consoleHex2 + " 100%); opacity: .5;")

                    .Append("margin-bottom: 4rem; border-bottom: 1px solid " + bgHex1 + "; } #search { outline: 0; border: 1px solid " + borderInHex + "; min-width: 16rem; padding: .75rem; width: 50%; margin-top: 2.5rem; transition: all .3s; color: " + textForeColor + "; background: " + consoleHex1 + ";}")
                    .Append(".card { overflow: hidden; transition: .2s; opacity: .8; background-repeat: no-repeat !important; width: 25%; background-position: 0 0 !important; position: relative; } .card:hover{transition: all 0.3s;opacity: 1;}")
                Else
                    .Append("<html><head><title>New Tab</title></head><link href='https://fonts.googleapis.com/css?family=Open+Sans' rel='stylesheet'><style type=""text/css""> ::-webkit-input-placeholder { color: ")
                    .Append(grayScaleAverage(ColorTranslator.FromHtml(textForeColor), 80))
                    .Append(" } body { background:-webkit-linear-gradient(" + bgHex1 + " 0%, " + bgHex2 + " 100%);")

                    .Append(" min-width: 500px; } #top { min-height: 12rem; padding: 2.5rem 5rem 1rem 5rem; background: -webkit-linear-gradient(" + consoleHex1 + " 0%, " + consoleHex2 + " 100%);")

                    .Append("margin-bottom: 4rem; border-bottom: 1px solid " + bgHex1 + "; } #search { outline: 0; border: 1px solid " + borderInHex + "; min-width: 16rem; padding: .75rem; width: 50%; margin-top: 2.5rem; transition: all .3s; color: " + textForeColor + "; background: " + consoleHex1 + ";}")
                    .Append(".card { overflow: hidden; transition: .2s; background-repeat: no-repeat !important; width: 25%; background-position: 0 0 !important; position: relative; }")
                End If

                ' Resource CSS is appended inside the same style element, after the
                ' theme-dependent rules.
                .Append(My.Resources.newTabCSS)

                .Append("</style></head> <body onload=""updateHeights();"">" + _
                          " <div id=""top"">" + _
                          " <div class=""search_area"">" + _
                          " <input id=""search"" placeholder=""Search or type URL"" onkeypress=""return searchKeyPress(event);"">" + _
                          " </div> ")
                .Append(My.Resources.launcherHTML)
                .Append(topSetHTML + "</div>")

                .Append("<div id=""grid"">" + _
                        " <table border=""0"" width=""80%"" cellspacing=""10"">" + _
                      " <tr>")
                ' The first four slots form the first row and the last four the second.
                .Append(topSitesArray(0))
                .Append(topSitesArray(1))
                .Append(topSitesArray(2))
                .Append(topSitesArray(3) + "</td></tr><tr>")
                .Append(topSitesArray(4))
                .Append(topSitesArray(5))
                .Append(topSitesArray(6))
                .Append(topSitesArray(7))
                .Append("</tr></table></div>")

                .Append("<script>" + My.Resources.jQuery + "</script>")
                ' Card height is kept at 60% of card width on load and on resize; a width of 200px
                ' gives 120px. Search uses polarity.returnSearchString and falls back to a Google
                ' query if that call throws; Enter (key code 13) runs the search and cancels the
                ' default action.
                .Append("<script>$(window).resize(function(){ updateHeights(); }); function updateHeights() { var width = $(""td.card"").width(); var height = (width * 60) / 100; $(""td.card"").height(height); } function search() { try { window.location.href = polarity.returnSearchString(document.getElementById(""search"").value.replace("" "","" "")); } catch (err) { window.location.href = 'https://www.google.com/search?q=' + document.getElementById(""search"").value.replace("" "","" "");}}" + _
                        " function searchKeyPress(e){return e=e||window.event,13==e.keyCode?(search(),!1):!0}" + _
                        " var ua = window.navigator.userAgent;" + _
                        " var msie = ua.indexOf('Trident');" + _
                        " if (msie > 0) {" + _
                        " document.getElementById('launcher').style.display='none';" + _
                        " }" + _
                        " </script>")

                .Append(teleHTML + "</body></html>")

                ' Both variables would hold the same builder text; pictheme only decides which one
                ' is filled and written.
                Dim pictheme_html, vid_html As String

                If pictheme = True Then
                    pictheme_html = .ToString
                Else
                    vid_html = .ToString
                End If
                'Now we need to save the HTML just created to the disk.

                Try
                    If pictheme = True Then
                        FileOpen(1, GLOBAL_CONF_FOLDER + "\new_tab.html", OpenMode.Output)
                        Print(1, pictheme_html)
                        FileClose(1)
                    Else
                        FileOpen(1, GLOBAL_CONF_FOLDER + "\new_tab.html", OpenMode.Output)
                        Print(1, vid_html)
                        FileClose(1)
                    End If
                Catch ex As Exception
                    ' Retry after deleting the file; if this also fails, the outer Catch swallows
                    ' the error.
                    My.Computer.FileSystem.DeleteFile(GLOBAL_CONF_FOLDER + "\new_tab.html")
                    FileOpen(1, GLOBAL_CONF_FOLDER + "\new_tab.html", OpenMode.Output)
                    If pictheme = True Then
                        Print(1, pictheme_html)
                        FileClose(1)
                    Else
                        Print(1, vid_html)
                        FileClose(1)
                    End If
                End Try

            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes a fixed dark page with the same write, delete and retry pattern, but without an outer
    ''' Catch, so a failed retry reaches the caller.
    ''' </summary>
    Public Sub resavePrivateModePage()
        Dim html As Object = "<html> " + _
"<head> " + _
"<title>Browsing in Private Mode</title> " + _
"</head> " + _
"<style type='text/css'> " + _
".content:hover { " + _
"box-shadow: 0px 0px 20px #323232; " + _
"-webkit-transition: .5s; " + _
"} " + _
"</style> " + _
"<body style='cursor: default; background: -webkit-linear-gradient( #222222 0%, #222222 100%); '> " + _
"<table border=' 0 ' height=' 100% ' width=' 100% '> " + _
"<td> " + _
"<center> " + _
"<div class='content' style=' background: -webkit-linear-gradient( #505050 0%, #505050 100%); width:80%; max-width: 640px; padding: 30px 35px 30px 37px; box-shadow: rgba(50, 50, 50, 0.15) 0px 1px 6px 1px; margin-top:-80px; -webkit-border-radius: 2px; text-align: left; '> " + _
"<p style='font-size: 20px;font-family: segoe ui; color:#D3D3D3'>Incognito mode is currently enabled.</p> " + _
"<p style='font-size: 12px;font-family: segoe ui; color:#D3D3D3'>Pages you view in incognito mode would not be recorded into history, store cookie data, or search history. Any files you download or bookmarks you create will be kept, but the rest would be deleted on exit. Incognito mode will only remove traces of activity locally on this machine.</p> " + _
"<p style='font-family: ""Segoe UI""; color:#3994BC; font-size: 12px; font-weight: bold;'>Incognito mode does not hide your browsing from your employer, your internet service provider, or the websites you visit.</p> " + _
"</div> " + _
"</center> " + _
"</td> " + _
"</table> " + _
"</body> " + _
"</html>"
        'Now we need to save the HTML just created to the disk.
        Try
            FileOpen(1, GLOBAL_CONF_FOLDER + "\private_mode_browsing.html", OpenMode.Output)
            Print(1, html)
            FileClose(1)
        Catch ex As Exception
            My.Computer.FileSystem.DeleteFile(GLOBAL_CONF_FOLDER + "\private_mode_browsing.html")
            FileOpen(1, GLOBAL_CONF_FOLDER + "\private_mode_browsing.html", OpenMode.Output)
            Print(1, html)
            FileClose(1)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the text at line breaks, trims each line, and drops its first two characters, growing
    ''' the array by one per line; a trimmed "abcd" yields "cd". A line shorter than two characters,
    ''' including an empty last line after a trailing break, makes Substring throw.
    ''' </summary>
    Public Function returnArrayFromString(theString As String) As String()
        Dim counter As Integer = 0
        Dim stringArray As String()

        For Each lines As String In theString.Split(vbNewLine)
            ReDim Preserve stringArray(counter)
            stringArray(counter) = lines.Trim().Substring(2)
            counter = counter + 1
        Next

        Return stringArray
    End Function

    ''' <summary>
    ''' Opens the TopSitesSave dialog modally for the current tab's address; its gotPic event leads
    ''' to gotScreenShot, which offers to save the captured picture.
    ''' </summary>
    Public Sub screenshot(tp As Tab)
        ' The selected tab's instance must be a BrowserApplication, otherwise the cast throws.
        Dim tsS As New TopSitesSave(TopSites, CType(tp.AssociatedInstance, BrowserApplication).getGWBHook.Address)
        AddHandler tsS.gotPic, AddressOf gotScreenShot
        tsS.ShowDialog()
    End Sub

    Private Sub gotScreenShot()
        Dim dialog As New SaveFileDialog()
        dialog.Title = "Save File"

        ' The default name is just the extension, so the user types the file name in front of it.
        dialog.FileName = ".png"
        dialog.Filter = "PNG |*.png"
        If dialog.ShowDialog() = DialogResult.OK Then
            ' Saves the picture held by TopSites, which TopSitesSave was given, as PNG to the
            ' chosen path.
            TopSites.thePic.Save(dialog.FileName, Imaging.ImageFormat.Png)
        End If
    End Sub

    Private Sub TabControl1_Enter(sender As Object, e As EventArgs)
        ' Ignored until initialization is done, so early Enter events do not touch a tab container
        ' that may not be ready.
        If initDone = True Then
            ' This "=" comparison is case-insensitive because of Option Compare Text.
            If TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).focusGWB()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a settings tab at the end and then relies on it being the selected tab; the DirectCast
    ''' throws if the selected instance is not a Settings page.
    ''' </summary>
    Public Sub openTabLimit()
        TabContainer.AddTab("polarity://settings", True, TabContainer.TabCount)
        DirectCast(TabContainer.getSelectedTab.AssociatedInstance, Settings).goToIndex(2)
    End Sub

    ''' <summary>
    ''' Prefills the popup dialog with the current tab's address, which requires the selected tab to
    ''' be a browser tab, then closes the menu and brings the dialog to the front.
    ''' </summary>
    Public Sub openPopupBlocking()
        PopUpEx.Show()
        PopUpEx.TextBox1.Text = CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.Address
        toggleMenu(False)
        PopUpEx.Activate()
    End Sub

    Public Sub openHPDF()
        TabContainer.AddTab("polarity://settings", True, TabContainer.TabCount)
    End Sub

    ''' <summary>
    ''' A browser tab navigates in place; any other tab type opens the home page in a new tab right
    ''' after the current one. Any error is shown as a notification instead of being raised.
    ''' </summary>
    Public Sub goToHomePage()
        Try
            If TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate(homePage)
            Else
                TabContainer.AddTab(homePage, True, TabContainer.getSelectedIndex + 1)
            End If
        Catch ex As Exception
            notifyUser("Oops! Polarity has encountered an error.", ToolTipIcon.Error, Nothing, Nothing, Nothing, -1)
        End Try
    End Sub

End Class
