' Stands in for the ShellLink sample's ShellShortcut, a wrapper over the Windows shell's IShellLink COM
' object. This small working replacement reads and writes the .lnk file itself, in the documented
' MS-SHLLINK layout: the 76-byte header (LinkFlags, ShowCommand), the optional LinkTargetIDList and
' LinkInfo (kept as read), StringData (NAME_STRING, RELATIVE_PATH, WORKING_DIR, COMMAND_LINE_ARGUMENTS,
' ICON_LOCATION) and the ExtraData blocks (kept as read). Only the members Polarity calls are here.
Imports System.Diagnostics
Imports System.IO
Imports System.Text

Namespace MSjogren.Samples.ShellLink.VB
    Public Class ShellShortcut
        Implements IDisposable
        Private ReadOnly m_Path As String
        Private ReadOnly m_Header(75) As Byte
        Private m_Target As Byte() = {}            ' LinkTargetIDList + LinkInfo
        Private m_Extra As Byte() = {0, 0, 0, 0}   ' ExtraData, ending with the terminal block
        ' StringData in file order: NAME_STRING, RELATIVE_PATH, WORKING_DIR, COMMAND_LINE_ARGUMENTS, ICON_LOCATION
        Private ReadOnly m_Str() As String = {"", "", "", "", ""}

        ''' <summary>Opens the shortcut at linkPath, or starts a new one there if no file exists yet.</summary>
        Public Sub New(linkPath As String)
            m_Path = linkPath
            BitConverter.GetBytes(&H4C).CopyTo(m_Header, 0)
            Call New Guid("00021401-0000-0000-C000-000000000046").ToByteArray().CopyTo(m_Header, 4)
            BitConverter.GetBytes(1).CopyTo(m_Header, 60)
            If File.Exists(linkPath) Then Load(File.ReadAllBytes(linkPath))
        End Sub

        Private Sub Load(b As Byte())
            If b.Length < 76 OrElse BitConverter.ToInt32(b, 0) <> &H4C Then Throw New InvalidDataException("Not a shell link: " & m_Path)
            Array.Copy(b, m_Header, 76)
            Dim flags = BitConverter.ToInt32(b, 20), p = 76
            If (flags And 1) <> 0 Then p += 2 + BitConverter.ToUInt16(b, p)   ' HasLinkTargetIDList
            If (flags And 2) <> 0 Then p += BitConverter.ToInt32(b, p)        ' HasLinkInfo
            m_Target = New Byte(p - 77) {}
            Array.Copy(b, 76, m_Target, 0, m_Target.Length)
            Dim enc As Encoding = If((flags And &H80) <> 0, Encoding.Unicode, Encoding.Default)  ' IsUnicode
            For i = 0 To 4
                If (flags And (4 << i)) <> 0 Then                               ' HasName .. HasIconLocation
                    Dim n = BitConverter.ToUInt16(b, p) * If((flags And &H80) <> 0, 2, 1)
                    m_Str(i) = enc.GetString(b, p + 2, n)
                    p += 2 + n
                End If
            Next
            m_Extra = New Byte(b.Length - p - 1) {}
            Array.Copy(b, p, m_Extra, 0, m_Extra.Length)
        End Sub

        ''' <summary>Writes the shortcut back to its file, its strings in Unicode.</summary>
        Public Sub Save()
            Dim flags = (BitConverter.ToInt32(m_Header, 20) And Not &HFC) Or &H80
            For i = 0 To 4
                If m_Str(i) <> "" Then flags = flags Or (4 << i)
            Next
            BitConverter.GetBytes(flags).CopyTo(m_Header, 20)
            Using w As New BinaryWriter(File.Create(m_Path))
                w.Write(m_Header) : w.Write(m_Target)
                For Each s In m_Str
                    If s <> "" Then w.Write(CUShort(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
                Next
                w.Write(m_Extra)
            End Using
        End Sub

        Public Property Description As String
            Get
                Return m_Str(0)
            End Get
            Set(value As String)
                m_Str(0) = If(value, "")
            End Set
        End Property

        Public Property Arguments As String
            Get
                Return m_Str(3)
            End Get
            Set(value As String)
                m_Str(3) = If(value, "")
            End Set
        End Property

        Public Property IconPath As String
            Get
                Return m_Str(4)
            End Get
            Set(value As String)
                m_Str(4) = If(value, "")
            End Set
        End Property

        ''' <summary>The header's ShowCommand: 1 normal, 3 maximized, 7 minimized (no other value is valid there).</summary>
        Public Property WindowStyle As ProcessWindowStyle
            Get
                Select Case BitConverter.ToInt32(m_Header, 60)
                    Case 3 : Return ProcessWindowStyle.Maximized
                    Case 7 : Return ProcessWindowStyle.Minimized
                    Case Else : Return ProcessWindowStyle.Normal
                End Select
            End Get
            Set(value As ProcessWindowStyle)
                BitConverter.GetBytes(If(value = ProcessWindowStyle.Maximized, 3, If(value = ProcessWindowStyle.Minimized, 7, 1))).CopyTo(m_Header, 60)
            End Set
        End Property

        ''' <summary>The file is read whole when opened and written whole on Save, so nothing is held open.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace Polarity.RenveRel.Samples.ShellLink.VB
    ''' <summary>The same shortcut under the name MainApplication.ClearTabsAndTaskBar.vb imports (a subclass, so it can be
    ''' handed on wherever TaskBarItem takes the sample's ShellShortcut).</summary>
    Public Class ShellShortcut
        Inherits Global.MSjogren.Samples.ShellLink.VB.ShellShortcut
        Public Sub New(linkPath As String)
            MyBase.New(linkPath)
        End Sub
    End Class
End Namespace
