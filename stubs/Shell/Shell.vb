' Stand-in for the Windows Shell's "Shell.Application" COM object (Shell32), with only what PolarSync's
' Backup calls: NameSpace(path) gives a folder (a directory or a .zip file) whose Items can be
' handed to another folder's CopyHere, which really copies the files into or out of the .zip.
Imports System.Collections.Generic
Imports System.IO
Imports System.IO.Compression
Imports System.Linq
Imports System.Runtime.InteropServices

Namespace Shell32
    ''' <summary>
    ''' Wraps an existing directory or .zip path in a Folder; another Folder's CopyHere reads each
    ''' item's files through ForEachFile and writes them into its own directory or archive.
    ''' </summary>
    <ComVisible(True), ProgId("Shell.Application")>
    Public Class Shell
        Public Function [NameSpace](vDir As Object) As Folder
            Dim p As String = CStr(vDir).Replace("\"c, Path.DirectorySeparatorChar)
            If Not Directory.Exists(p) AndAlso Not File.Exists(p) Then Return Nothing
            Return New Folder(p)
        End Function
    End Class

    Public Class Folder
        Private ReadOnly dirPath As String
        Private ReadOnly isZip As Boolean

        Friend Sub New(p As String)
            dirPath = p
            isZip = File.Exists(p)
        End Sub

        Public Function Items() As FolderItems
            Dim names As IEnumerable(Of String)
            If isZip Then
                Using z = ZipFile.OpenRead(dirPath)
                    names = z.Entries.Select(Function(en) en.FullName.Split("/"c)(0)).Distinct().ToList()
                End Using
            Else
                names = Directory.GetFileSystemEntries(dirPath).Select(Function(f) Path.GetFileName(f))
            End If
            Dim r As New FolderItems
            r.AddRange(names.Select(Function(n) New FolderItem(Me, n)))
            Return r
        End Function

        ' vOptions (the Shell's dialog flags) change nothing here: no dialog is ever shown.
        Public Sub CopyHere(vItem As Object, Optional vOptions As Object = Nothing)
            Dim list As IEnumerable = If(TypeOf vItem Is FolderItem, New Object() {vItem}, vItem)
            ' The copy is finished before CopyHere returns, unlike the Shell, whose copy into a
            ' .zip goes on after the call.
            Dim dest As ZipArchive = If(isZip, ZipFile.Open(dirPath, ZipArchiveMode.Update), Nothing)
            Try
                For Each it As FolderItem In list
                    it.Parent.ForEachFile(it.Name, Sub(rel, src)
                                                       If dest IsNot Nothing Then
                                                           Dim old = dest.GetEntry(rel)
                                                           ' An entry already there is replaced without asking,
                                                           ' where the Shell asks unless its options say
                                                           ' otherwise.
                                                           If old IsNot Nothing Then old.Delete()
                                                           Using d = dest.CreateEntry(rel).Open() : src.CopyTo(d) : End Using
                                                       Else
                                                           Dim f = Path.Combine(dirPath, rel.Replace("/"c, Path.DirectorySeparatorChar))
                                                           Directory.CreateDirectory(Path.GetDirectoryName(f))
                                                           Using d = File.Create(f) : src.CopyTo(d) : End Using
                                                       End If
                                                   End Sub)
                Next
            Finally
                If dest IsNot Nothing Then dest.Dispose()
            End Try
        End Sub

        ' Calls act(name inside the archive, contents) for every file under the top-level item name.
        Friend Sub ForEachFile(name As String, act As Action(Of String, Stream))
            If isZip Then
                Using z = ZipFile.OpenRead(dirPath)
                    For Each en In z.Entries
                        If (en.FullName = name OrElse en.FullName.StartsWith(name & "/")) AndAlso Not en.FullName.EndsWith("/") Then
                            Using s = en.Open() : act(en.FullName, s) : End Using
                        End If
                    Next
                End Using
            Else
                Dim full = Path.Combine(dirPath, name)
                Dim files = If(File.Exists(full), {full}, Directory.GetFiles(full, "*", SearchOption.AllDirectories))
                For Each f In files
                    Using s = File.OpenRead(f)
                        act(f.Substring(dirPath.Length).TrimStart(Path.DirectorySeparatorChar).Replace(Path.DirectorySeparatorChar, "/"c), s)
                    End Using
                Next
            End If
        End Sub
    End Class

    Public Class FolderItems
        Inherits List(Of FolderItem)
    End Class

    Public Class FolderItem
        Public ReadOnly Parent As Folder
        Public ReadOnly Name As String

        Friend Sub New(p As Folder, n As String)
            Parent = p
            Name = n
        End Sub
    End Class
End Namespace
