' Makes the borderless form resizable by answering the window's non-client hit-test message
' itself. When the cursor is within 8 pixels of the form's border, it reports that edge or corner,
' and it leaves all other points to default handling. A separate check asks the desktop window
' manager whether composition is on, and calls the native function only on Windows versions that
' have it. The remaining members hold the form's child controls and declare a network-availability
' event.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports CefSharp
Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Win32 hit-test codes placed in m.Result, so Windows treats the cursor position as that
    ''' resize border or corner.
    ''' </summary>
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMRIGHT As Integer = 17
    Private Const WM_NCHITTEST As Integer = &H84
    Public Shared X As Integer
    Public Shared Y As Integer
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Hit tests arrive on every mouse move, and On Error Resume Next makes any error in this
        ' handler skip to the next statement instead of being thrown.
        On Error Resume Next
        If m.Msg = WM_NCHITTEST Then
            ' While maximized, no resize zones are offered and the message gets default hit testing.
            If Me.WindowState = FormWindowState.Maximized Then
                MyBase.WndProc(m)
                Return
            End If

            ' LParam packs the cursor's screen position, and this Point constructor takes X from
            ' its low 16 bits and Y from its high 16 bits. The next line converts it to client
            ' coordinates.
            Dim pos As Point = New Point(m.LParam.ToInt32())
            pos = Me.PointToClient(pos)

            ' Corners are tested before plain edges so that a point near two borders gets the
            ' diagonal code. For example, with Width 800, the point (795, 3) fails this test and
            ' matches top-right rather than top.
            If pos.X < 8 AndAlso pos.Y < 8 Then
                m.Result = New IntPtr(HTTOPLEFT)
            ElseIf pos.X > Me.Width - 8 AndAlso pos.Y < 8 Then
                m.Result = New IntPtr(HTTOPRIGHT)
            ElseIf pos.Y < 8 Then
                m.Result = New IntPtr(HTTOP)
            ElseIf pos.X < 8 AndAlso pos.Y > Me.Height - 8 Then
                ' The bottom-left corner returns the literal 16, which is the Win32 value for that
                ' corner.
                m.Result = New IntPtr(16)
            ElseIf pos.X > Me.Width - 8 AndAlso pos.Y > Me.Height - 8 Then
                m.Result = New IntPtr(HTBOTTOMRIGHT)
            ElseIf pos.Y > Me.Height - 8 Then
                m.Result = New IntPtr(HTBOTTOM)
            ElseIf pos.X < 8 Then
                m.Result = New IntPtr(HTLEFT)
            ElseIf pos.X > Me.Width - 8 Then
                m.Result = New IntPtr(HTRIGHT)
            Else
                ' Points outside the 8-pixel band fall through to default handling, so the form's
                ' content area behaves normally.
                MyBase.WndProc(m)
            End If
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    <DllImport("dwmapi.dll", EntryPoint:="DwmIsCompositionEnabled", CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function DwmIsCompositionEnabled(ByRef pfEnabled As Boolean) As Boolean
    End Function
    'check if aero enabled
    Public Function checkAeroEnabled() As Boolean
        ' dwmapi.dll exists only on Windows from major version 6, so other systems return False
        ' without calling it.
        If Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version.Major >= 6 Then
            Dim enabled As Boolean
            ' The native function's own return value is ignored, and the answer comes back through
            ' the ByRef argument.
            DwmIsCompositionEnabled(enabled)
            Return enabled
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Find1 As Polarity.Find
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TabContainer As Polarity.TabBar
    Friend WithEvents _0_MainMenu1 As Polarity.MenuPanel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents favsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents forwardLoading As System.Windows.Forms.ImageList
    Friend WithEvents backwardLoading As System.Windows.Forms.ImageList
    Friend WithEvents Panel8 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Uses the delegate type of My.Computer.Network's availability event, so handlers receive a
    ''' sender and NetworkAvailableEventArgs.
    ''' </summary>
    Public Event NetworkAvailabilityChanged As Microsoft.VisualBasic.Devices.NetworkAvailableEventHandler
End Class
