Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation

Partial Public Class MainApplication

    Public Enum FormStateType
        Normal
        Maximized
    End Enum

    'The config folder under its third name (Constants.GLOBAL_CONF_FOLDER holds the value)
    Public Shared ReadOnly Property globalConfigFolder As String
        Get
            Return Constants.GLOBAL_CONF_FOLDER
        End Get
    End Property

    ''' <summary>
    ''' Shared, so every window in the process reads and writes the same flags and blacklist.
    ''' </summary>
    Public Shared isFavThreadRunning As Boolean
    Public Shared needToUpdateFav As Boolean
    Public Shared isFullScreenOn As Boolean
    Public Shared blackListedHosts As String()
    Public Shared blackListedHostsCount As Integer

    Public Delegate Sub refreshIcon()
    Public Delegate Sub NewMessageDelegate(message As String)

    ''' <summary>
    ''' Returns an HRESULT, zero on success. attrSize is the byte size of attrValue, which is 4 for
    ''' an Integer.
    ''' </summary>
    <DllImport("dwmapi.dll")> _
    Public Shared Function DwmSetWindowAttribute(hwnd As IntPtr, attr As Integer, ByRef attrValue As Integer, attrSize As Integer) As Integer
    End Function
    <DllImport("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(hWnd As IntPtr, ByRef pMarInset As MARGINS) As Integer
    End Function

    ''' <summary>
    ''' Runs once, before the class is first used, so scriptArray already exists when any instance
    ''' reads it.
    ''' </summary>
    Shared Sub New()
        scriptArray = New List(Of String)
    End Sub

    'The apps bar lives in the menu panel
    Friend ReadOnly Property TaskBar As FlowLayoutPanel
        Get
            Return _0_MainMenu1.TaskBar
        End Get
    End Property

    Private Sub _0_MainMenu1_Paint(sender As Object, e As PaintEventArgs) Handles _0_MainMenu1.Paint
        drawElementBorder(e.Graphics, _0_MainMenu1, True, True, False, True)
    End Sub

    'The picture theme: the picture at picloc, at picOp opacity, cropped as the title area's background
    Private Sub loadPic()
        Try
            Dim src As Image
            ' A "://" in the location marks it as remote, and it is then downloaded synchronously
            ' on the calling thread. Any failure, such as a missing file or an unreachable host,
            ' is swallowed and leaves the background as it was.
            If UserSettings.picloc.Contains("://") Then
                src = New Bitmap(New MemoryStream(New Net.WebClient().DownloadData(UserSettings.picloc)))
            Else
                src = Image.FromFile(UserSettings.picloc)
            End If
            ' Opacity is applied first, and the faded image is then cropped to the panel.
            Panel3.BackgroundImage = Functions.bgCrop(Functions.SetImgOpacity(src, UserSettings.picOp))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NetworkChange_NetworkAvailabilityChanged(sender As Object, e As NetworkAvailabilityEventArgs)
        ' Handlers run on whatever thread NetworkChange raised the event on, which need not be the
        ' UI thread.
        RaiseEvent NetworkAvailabilityChanged(Me, New Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs(e.IsAvailable))
    End Sub

    'Puts back the downloads that Form closing wrote to dls_*.ini
    Public Sub UpdateDownloads()
        Try
            ' The five files are parallel: line i of each describes one download. Val turns a
            ' non-numeric size into 0. A bad started value, or a file shorter than the name file,
            ' throws. That ends the restore silently, and the downloads already added stay.
            Dim f As String = GLOBAL_CONF_FOLDER & "\dls_"
            Dim names As String() = File.ReadAllLines(f & "name.ini"), urls As String() = File.ReadAllLines(f & "url.ini")
            Dim sizes As String() = File.ReadAllLines(f & "size.ini"), paths As String() = File.ReadAllLines(f & "path.ini"), started As String() = File.ReadAllLines(f & "started.ini")
            For i As Integer = 0 To names.Length - 1
                If names(i).Trim.Length > 0 Then DownloadsPanel1.addDownload(names(i), urls(i), CLng(Val(sizes(i))), paths(i), True, CBool(started(i)), False)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FlushMemory(sender As Object, e As System.Timers.ElapsedEventArgs)
        ' Waiting for finalizers lets objects that they release be reclaimed by the next
        ' collection.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    'A maximised borderless window keeps to the working area of its screen
    Public Sub setMaxBounds()
        ' The screen is chosen by the window's centre. MaximizedBounds is relative to that
        ' screen's origin, so a screen at X=1920 whose 40-pixel taskbar sits at the top gives X=0
        ' and Y=40.
        Dim s As Screen = Screen.FromPoint(New Point(Left + Width \ 2, Top + Height \ 2))
        MaximizedBounds = New Rectangle(s.WorkingArea.X - s.Bounds.X, s.WorkingArea.Y - s.Bounds.Y, s.WorkingArea.Width, s.WorkingArea.Height)
    End Sub

    Public Sub toggleMenu(show As Boolean)
        ' Brought to the front before it becomes visible, so it appears above its siblings.
        If show Then Panel1.BringToFront()
        Panel1.Visible = show
    End Sub

    Public Sub printPage()
        Try
            ' If the selected tab is not a browser tab, the cast throws and printing is skipped.
            CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).getGWBHook.GetBrowser.GetHost.Print()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub refreshIcons()
        CallTaskBar()
    End Sub

End Class
