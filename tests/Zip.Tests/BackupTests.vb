' The two jobs of PolarSync through Backup's own Zip and UnZip. The settings folder sits beside My
' Documents (HOME under Mono): run with HOME in a temp dir (tests/run.sh does), else the tests refuse.
<TestFixture>
Public Class BackupTests
    Private conf, work, oldDir As String
    Private installed As New List(Of String)

    <SetUp>
    Public Sub SetUp()
        conf = Path.Combine(Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.Personal).TrimEnd("/"c)), "Polarity_Config")
        Assert.That(conf.StartsWith(Path.GetTempPath()), "HOME must be a temp dir: " & conf)
        If Directory.Exists(conf) Then Directory.Delete(conf, True)
        work = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(work)
        ' Polarity's build (bin/ of the checkout) is installed beside the running program (Application.StartupPath) for
        ' the restart after each job; the working folder holds none of it.
        Dim bin = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../../bin"))
        For Each f In Directory.GetFiles(bin)
            Dim target = Path.Combine(Application.StartupPath, Path.GetFileName(f))
            If Not File.Exists(target) Then File.Copy(f, target) : installed.Add(target)
        Next
        oldDir = Environment.CurrentDirectory
        Environment.CurrentDirectory = work
    End Sub

    <TearDown>
    Public Sub TearDown()
        Environment.CurrentDirectory = oldDir
        Directory.Delete(work, True)
        installed.ForEach(AddressOf File.Delete)
        installed.Clear()
        If Directory.Exists(conf) Then Directory.Delete(conf, True)
    End Sub

    ' Runs a job, closing its "Polarity will now restart." box as a user would.
    Private Sub RunJob(job As Action(Of Zip.Backup))
        Dim closer As New Timer With {.Interval = 200}
        Dim boxes = 0
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If Not TypeOf f Is Zip.Backup Then boxes += 1 : f.Close()
                                    Next
                                End Sub
        closer.Start()
        Using b As New Zip.Backup
            job(b)
        End Using
        closer.Dispose()
        Assert.That(boxes, [Is].EqualTo(1), "restart message shown once")
        ' The restarted Polarity runs from PolarSync's folder and is still up 5 s on (a mono process whose command line names it).
        Threading.Thread.Sleep(5000)
        Dim exe = Path.Combine(Application.StartupPath, "Polarity.exe")
        Dim pid = Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).FirstOrDefault(Function(n) IsNumeric(n) AndAlso File.Exists("/proc/" & n & "/cmdline") AndAlso File.ReadAllText("/proc/" & n & "/cmdline").Contains(exe))
        Assert.That(pid, [Is].Not.Null, "Polarity restarted and stayed up")
        Using p = Diagnostics.Process.GetProcessById(CInt(pid))
            p.Kill() : p.WaitForExit()
        End Using
    End Sub

    <Test>
    Public Sub MakeBackup_WritesEveryConfigFileIntoTheZip()
        Directory.CreateDirectory(Path.Combine(conf, "Extensions"))
        File.WriteAllText(Path.Combine(conf, "history.txt"), "a")
        File.WriteAllText(Path.Combine(conf, "Extensions", "x.json"), "b")
        RunJob(Sub(b) b.Zip(work))
        Using z = ZipFile.OpenRead(Path.Combine(work, "Polarity_Config.Zip"))
            Assert.That(z.Entries.Select(Function(en) en.FullName), [Is].EquivalentTo({"history.txt", "Extensions/x.json"}))
            Assert.That(New StreamReader(z.GetEntry("Extensions/x.json").Open()).ReadToEnd(), [Is].EqualTo("b"))
        End Using
    End Sub

    <Test>
    Public Sub RestoreBackup_ReplacesTheConfigFolderWithTheArchive()
        Directory.CreateDirectory(conf)
        File.WriteAllText(Path.Combine(conf, "stale.txt"), "old")
        Dim zipPath = Path.Combine(work, "saved.zip")
        Using z = ZipFile.Open(zipPath, ZipArchiveMode.Create)
            Using w As New StreamWriter(z.CreateEntry("Settings/user.ini").Open()) : w.Write("c") : End Using
        End Using
        RunJob(Sub(b) b.UnZip(zipPath))
        Assert.That(File.Exists(Path.Combine(conf, "stale.txt")), [Is].False)
        Assert.That(File.ReadAllText(Path.Combine(conf, "Settings", "user.ini")), [Is].EqualTo("c"))
    End Sub

    ' Restore Backup with a file that is no archive: the settings folder keeps its files and the user is told.
    <Test>
    Public Sub RestoreOfAFileThatIsNoArchiveKeepsTheConfigFolderAndSaysSo()
        Directory.CreateDirectory(conf)
        File.WriteAllText(Path.Combine(conf, "prefs.ini"), "keep")
        Dim notes = Path.Combine(work, "notes.txt")
        File.WriteAllText(notes, "not a zip")
        Dim boxes = 0
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                                    If f Is Nothing Then Return
                                    Dim name = All(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                                    If name Is Nothing Then boxes += 1 : f.Close() : Return
                                    name.Text = notes
                                    All(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                                End Sub
        answer.Start()
        Using b As New Zip.Backup
            b.Show()
            b.Button2.PerformClick()
        End Using
        answer.Dispose()
        Assert.That(boxes, [Is].EqualTo(1), "the failure is shown")
        Assert.That(File.ReadAllText(Path.Combine(conf, "prefs.ini")), [Is].EqualTo("keep"))
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function
End Class
