' Backs up and restores a settings folder beside the user's Documents folder, using late-bound
' Shell.Application calls to treat a zip file as a folder. When the form loads, it ends any
' running Polarity processes. One button zips the settings folder into a chosen directory. The
' other replaces the folder with an archive's contents. Both paths then wait, announce a restart,
' launch Polarity.exe from the startup folder and close the form.
Imports System.IO
Public Class Backup
    Public restoreMode As Boolean = False
    ''' <summary>
    ''' One Shell.Application object is created with the form and serves both Zip and UnZip; its
    ''' NameSpace calls return folder objects whose CopyHere does the packing and unpacking.
    ''' </summary>
    Private shObj As Object = CreateObject("Shell.Application")

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            Dim brw As New FolderBrowserDialog
            If brw.ShowDialog() = DialogResult.OK Then
                Dim d As String = brw.SelectedPath
                Zip(d)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Zip(dir As String)
        ' The archive file has to exist before NameSpace can open it as a copy target, so 22 bytes
        ' are written first; append False replaces any earlier backup of the same name in that
        ' folder.
        Dim zipHeader As Byte() = New Byte(21) {}
        zipHeader(0) = 80
        zipHeader(1) = 75
        zipHeader(2) = 5
        zipHeader(3) = 6
        FileIO.FileSystem.WriteAllBytes(dir + "\Polarity_Config.Zip", zipHeader, False)

        Dim NSrc As Object
        Dim NDst As Object

        NSrc = shObj.NameSpace(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Polarity_Config")
        NDst = shObj.NameSpace((dir + "\Polarity_Config.Zip"))
        NDst.CopyHere(NSrc.Items, 4)
        ' CopyHere can return before the copy ends, so the wait gives it time before Polarity
        ' restarts and the form closes.
        Threading.Thread.Sleep(3000)
        MsgBox("Polarity will now restart.")
        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "Polarity.exe"))
        Me.Close()
    End Sub
    Public Sub UnZip(inputZip As String)
        ' Set first, so it stays True even when a later step throws.
        restoreMode = True
        Dim NSrc As Object
        Dim NDst As Object
        ' The archive is opened before the settings folder is cleared: a file that is no archive
        ' then fails here and leaves the settings as they were.
        NSrc = shObj.NameSpace(inputZip)
        Dim items As Object = NSrc.Items
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Polarity_Config") Then
            Dim pathToDelete = My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Polarity_Config"
            ' Deleting and recreating the folder makes the restore replace the old settings
            ' instead of merging with them.
            IO.Directory.Delete(pathToDelete, True)
        End If
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Polarity_Config")
        NDst = shObj.NameSpace(My.Computer.FileSystem.GetParentPath(My.Computer.FileSystem.SpecialDirectories.MyDocuments) + "\Polarity_Config")
        NDst.CopyHere(items, 4)
        Threading.Thread.Sleep(3000)
        MsgBox("Polarity will now restart.")
        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "Polarity.exe"))
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try
            Dim ofd As New OpenFileDialog
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim file As String = ofd.FileName
                UnZip(file)
            End If
        Catch ex As Exception
            MsgBox("Unable to restore the backup: " & ex.Message)
        End Try
    End Sub

    Private Sub Backup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim processList As Process() = Process.GetProcessesByName("polarity")
            ' Mono names the processes it runs mono-sgen: there Polarity is found by the file on its command line.
            If processList.Length = 0 Then processList = Array.FindAll(Process.GetProcesses(), Function(p) File.Exists("/proc/" & p.Id & "/cmdline") AndAlso Array.Exists(File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace("\", "/").Split(ChrW(0)), Function(a) Path.GetFileName(a).ToLower() = "polarity.exe"))
            'note- processList can contain 0 to several processes
            For Each oneProcess As Process In processList
                ' Each kill has its own Try, so a process that cannot be ended does not stop the
                ' rest.
                Try
                    oneProcess.Kill()
                Catch winException As System.ComponentModel.Win32Exception
                    'win32Exception thrown because the process could not be terminated
                Catch inPlaceException As InvalidOperationException
                    'InvalidOperationException thrown because the process is already exited
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
