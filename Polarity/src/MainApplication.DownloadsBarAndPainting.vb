' Drives the downloads bar and the custom-drawn window chrome of the main form. Opening or closing
' the bar sets dlPanelShown, recomputes the scroll range with calcDLBarSize, then starts a timer
' whose ticks slide DownloadsPanel1, Panel8 and HScrollBar1 a few pixels at a time until a height
' limit is met. The title-bar buttons keep their look in state strings that mouse handlers set and
' Paint handlers read back to recolour resource icons. The form and several panels share
' drawGradient and drawElementBorder, and focus changes swap the colours the form's Paint handler
' uses. Option Compare Text makes every string comparison here case-insensitive.
Option Compare Text

Imports System.Net
Imports System.Threading
Imports CefSharp
Imports System.Windows.Forms.VisualStyles

Partial Public Class MainApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticks call openDB, which grows the downloads bar one step per tick until it reaches its open
    ''' height.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Ticks call closeDB, which shrinks the downloads bar one step per tick until its height
    ''' reaches zero.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Scrolls the download items sideways once they no longer fit; calcDLBarSize sets its range.
    ''' </summary>
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar

    ''' <summary>
    ''' Picks a unit by comparing Size/1024, a floating division, with fixed limits. For example,
    ''' 1536 gives 1.5, which is below 1000, so the result is "1.50 KB". 5,242,880 gives 5120 KB,
    ''' which is past the KB limit, so the result is "5.00 MB". includeExt only drops the KB/MB/GB
    ''' suffix; byte counts always end in " bytes". Sizes beyond the GB limit return " ERROR", and
    ''' any exception returns the plain number.
    ''' </summary>
    Public Function convertToHigherUnits(Size As Long, Optional includeExt As Boolean = True) As String
        Try
            Dim Kilobyte As Long = 1024
            Dim Megabyte As Long = Kilobyte * Kilobyte
            If Size < Kilobyte Then
                Return Size.ToString("D") & " bytes"
            ElseIf Size / Kilobyte < 1000 Then
                Return (Size / Kilobyte).ToString("N") & IIf(includeExt, " KB", "")
            ElseIf Size / Kilobyte < 1000000 Then
                Return (Size / Megabyte).ToString("N") & IIf(includeExt, " MB", "")
            ElseIf Size / Kilobyte < 10000000 Then
                Return ((Size / Megabyte) / Kilobyte).ToString("N") & IIf(includeExt, " GB", "")
            Else
                Return " ERROR"
            End If
        Catch ex As Exception
            Return Size.ToString
        End Try
    End Function
    ''' <summary>
    ''' Splits a second count into hours, minutes and leftover seconds, and leaves out the leading
    ''' units that are zero. For example, 3725 gives hours 1, minutes Int(62.08)-60 = 2 and seconds
    ''' 5, so the result is "1 hour(s), 2 minute(s), 5 second(s)".
    ''' </summary>
    Public Function convertToHigherTimes(TimeInSeconds As Long) As String
        Dim time As Long = TimeInSeconds
        Dim hours As Long = Int(time / (60 * 60))
        Dim minutes As Long = (Int(time / 60) - hours * 60)
        time = Int(time Mod 60)

        If time = 60 Then
            minutes += 1
            time = 0
        End If

        If minutes = 60 Then
            minutes = 0
            hours += 1
        End If

        If hours > 0 Then
            Return hours.ToString + " hour(s), " + minutes.ToString + " minute(s), " + time.ToString + " second(s)"
        ElseIf minutes > 0 Then
            Return minutes.ToString + " minute(s), " + time.ToString + " second(s)"
        Else
            Return time.ToString + " second(s)"
        End If
    End Function
    Delegate Sub openDownloadsBarDel()
    ''' <summary>
    ''' Calls from other threads are re-run on the UI thread through Invoke, because the code
    ''' touches controls and starts a WinForms timer.
    ''' </summary>
    Public Sub openDownloadsBar()
        If Me.InvokeRequired Then
            Me.Invoke(New openDownloadsBarDel(AddressOf openDownloadsBar))
        Else
            dlPanelShown = True
            Call calcDLBarSize()
            ' Panel8 gives up 5 scaled pixels at once, and each later Timer2 tick takes 6 more
            ' through openDB.
            Panel8.Height -= toDpiY(5)
            Timer2.Start()
        End If
    End Sub
    Delegate Sub closeDownloadsBarDel()
    ''' <summary>
    ''' Mirrors openDownloadsBar: it hands Panel8's 5 pixels back and starts Timer3 so closeDB
    ''' shrinks the bar.
    ''' </summary>
    Public Sub closeDownloadsBar()
        If Me.InvokeRequired Then
            Me.Invoke(New closeDownloadsBarDel(AddressOf closeDownloadsBar))
        Else
            dlPanelShown = False
            Call calcDLBarSize()
            Panel8.Height += toDpiY(5)
            Timer3.Start()
        End If
    End Sub
    Delegate Sub openDBDel()
    Public Sub openDB()
        If Me.InvokeRequired Then
            Me.Invoke(New openDBDel(AddressOf openDB))
        Else
            ' Each step moves the panel up by the same amount it grows, so its bottom edge stays
            ' put while it opens upward. The scroll bar rises 1 pixel and grows 2 pixels per step
            ' to follow it.
            If DownloadsPanel1.Height < toDpiY(60) Then
                Panel8.Height -= toDpiY(6)
                HScrollBar1.Location = New Point(HScrollBar1.Location.X, HScrollBar1.Location.Y - toDpiY(1))
                DownloadsPanel1.Location = New Point(DownloadsPanel1.Location.X, DownloadsPanel1.Location.Y - toDpiY(6))
                DownloadsPanel1.Height += toDpiY(6)
                HScrollBar1.Height += toDpiY(2)
            Else
                ' Once the height reaches the limit, the timer stops and the gradient is redrawn
                ' for the final size.
                Timer2.Stop()
                DownloadsPanel1.redrawGradient()
            End If
        End If
    End Sub
    Delegate Sub closeDBDel()
    Public Sub closeDB()
        If Me.InvokeRequired Then
            Me.Invoke(New closeDBDel(AddressOf closeDB))
        Else
            ' The exact reverse of one openDB step. It runs until the panel height is no longer
            ' positive, then stops Timer3.
            If DownloadsPanel1.Height > 0 Then
                Panel8.Height += toDpiY(6)
                HScrollBar1.Location = New Point(HScrollBar1.Location.X, HScrollBar1.Location.Y + toDpiY(1))
                DownloadsPanel1.Location = New Point(DownloadsPanel1.Location.X, DownloadsPanel1.Location.Y + toDpiY(6))
                DownloadsPanel1.Height -= toDpiY(6)
                HScrollBar1.Height -= toDpiY(2)
            Else
                Timer3.Stop()
                DownloadsPanel1.redrawGradient()
            End If
        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs)
        openDB()
    End Sub
    Private Sub Timer3_Tick(sender As Object, e As EventArgs)
        closeDB()
    End Sub
    ''' <summary>
    ''' Each download takes a 205-pixel slot. The total adds one spare slot and a 5-pixel margin.
    ''' For example, with 3 downloads dlPixels = 205*4+5 = 825, and 825-205 = 620 is compared with
    ''' the container width. With width 800 everything fits, so scrolling is reset, disabled and the
    ''' items realigned. With width 500 the Maximum becomes 325, and one LargeChange moves one slot.
    ''' </summary>
    Public Sub calcDLBarSize()
        dlPixels = 205 * (DownloadsPanel1.downloadCount + 1) + 5

        If dlPixels - 205 < DownloadsPanel1.dlContainer.Width Then
            HScrollBar1.Value = 0
            HScrollBar1.Enabled = False
            DownloadsPanel1.realignAllDLs()
        Else
            HScrollBar1.Enabled = True
            HScrollBar1.Minimum = 0
            HScrollBar1.Maximum = dlPixels - DownloadsPanel1.dlContainer.Width
            HScrollBar1.LargeChange = 205
            HScrollBar1.SmallChange = 1
        End If
    End Sub
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs)
        ' ScrollDLs runs only for values strictly between Minimum and Maximum, so landing exactly
        ' on either end does not move the items.
        If HScrollBar1.Value > HScrollBar1.Minimum And HScrollBar1.Value < HScrollBar1.Maximum Then
            DownloadsPanel1.ScrollDLs()
        End If
    End Sub

    Private Sub MainApplication_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps the form at least 20x20 pixels.
        If Me.Width < 20 Then Me.Width = 20
        If Me.Height < 20 Then Me.Height = 20

        Panel3.Width = Me.Width


        ' The layout changes below run only when WindowState has actually changed. So the Size and
        ' Location set for Normal, which raise Resize again, do not re-enter this block.
        If oldFormWindowState <> Me.WindowState Then
            oldFormWindowState = Me.WindowState
            If Me.WindowState = FormWindowState.Maximized Then
                ' maximizeButton_normal False makes Panel5_Paint draw the restore icon instead of
                ' the maximize icon.
                maximizeButton_normal = False
                maximizeButton_state = "out"
                Panel5.Refresh()
                Panel2.Location = New Point(Me.Width - toDpiX(109), toDpiY(4))
            End If
            If Me.WindowState = FormWindowState.Normal Then
                maximizeButton_normal = True
                maximizeButton_state = "out"
                Panel5.Refresh()
                Panel2.Location = New Point(Me.Width - toDpiX(108), toDpiY(1))
                ' Puts back the size and location last saved while the form was in Normal state.
                Me.Size = BTS_Size
                Me.Location = BTS_Loc
            End If
        End If

        ' Re-applies the download scroll offset after the form width changes, using the same
        ' interior-only rule as the scroll handler.
        If HScrollBar1.Value > HScrollBar1.Minimum And HScrollBar1.Value < HScrollBar1.Maximum Then
            DownloadsPanel1.ScrollDLs()
        End If

        Me.Update()
    End Sub
    Private Sub MainApplication_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        setMaxBounds()

        ' Saves the location only in Normal state, so a maximize does not overwrite the position
        ' that Resize later restores.
        If Me.WindowState = FormWindowState.Normal Then BTS_Loc = Me.Location

        ' Any move of the window closes the security info popup.
        isSecInfoShown = False
        SecurityInfo.Close()
    End Sub
    ''' <summary>
    ''' Fills the whole control with a vertical gradient from topColour to bottomColour. The brush
    ''' and rectangle live in shared fields, and the previous brush is disposed before a new one
    ''' replaces it. On Error Resume Next swallows failures, such as a zero-sized control rejected
    ''' by the brush constructor.
    ''' </summary>
    Public Shared Sub drawGradient(g As Graphics, ctrl As Control, topColour As Color, bottomColour As Color)
        On Error Resume Next

        bgRect = New Rectangle(New Point(0, 0), New Size(ctrl.Width, ctrl.Height))
        If bgTexture IsNot Nothing Then bgTexture.Dispose()
        bgTexture = New Drawing2D.LinearGradientBrush(bgRect, topColour, bottomColour, Drawing2D.LinearGradientMode.Vertical)
        bgTexture.Blend = New Drawing2D.Blend

        g.FillRectangle(bgTexture, bgRect)
    End Sub
    Public Shared Sub drawElementBorder(g As Graphics, ctrl As Control, doLeft As Boolean, doRight As Boolean, doTop As Boolean, doBottom As Boolean)
        ' The left and right lines run the full height. The top and bottom lines are inset one
        ' pixel at each end, so corner pixels are drawn only once.
        Using borderPen As New Pen(ColorTranslator.FromHtml(UserSettings.borderInHex), 1)
            If doLeft Then g.DrawLine(borderPen, 0, 0, 0, ctrl.Height - 1)
            If doRight Then g.DrawLine(borderPen, ctrl.Width - 1, 0, ctrl.Width - 1, ctrl.Height - 1)
            If doTop Then g.DrawLine(borderPen, 1, 0, ctrl.Width - 2, 0)
            If doBottom Then g.DrawLine(borderPen, 1, ctrl.Height - 1, ctrl.Width - 2, ctrl.Height - 1)
        End Using
    End Sub
    ''' <summary>
    ''' Same edge rules as the shared overload, but with a caller-chosen colour instead of
    ''' UserSettings.borderInHex.
    ''' </summary>
    Public Sub drawElementBorder(g As Graphics, c As Color, ctrl As Control, doLeft As Boolean, doRight As Boolean, doTop As Boolean, doBottom As Boolean)
        Using borderPen As New Pen(c, 1)
            If doLeft Then g.DrawLine(borderPen, 0, 0, 0, ctrl.Height - 1)
            If doRight Then g.DrawLine(borderPen, ctrl.Width - 1, 0, ctrl.Width - 1, ctrl.Height - 1)
            If doTop Then g.DrawLine(borderPen, 1, 0, ctrl.Width - 2, 0)
            If doBottom Then g.DrawLine(borderPen, 1, ctrl.Height - 1, ctrl.Width - 2, ctrl.Height - 1)
        End Using
    End Sub
    Public Sub MainApplication_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            ' memoryColour1 and memoryColour2 hold the current gradient colours; Deactivate
            ' switches them to the unfocused ones.
            If Not UserSettings.pictheme Then
                drawGradient(e.Graphics, Me, ColorTranslator.FromHtml(memoryColour1), ColorTranslator.FromHtml(memoryColour2))
            End If

            ' Without Aero, a white highlight is drawn one pixel inside the outer border.
            If checkAeroEnabled() = False Then
                e.Graphics.DrawLine(Pens.White, 1, 1, Me.Width - 3, 1)
                e.Graphics.DrawLine(Pens.White, 1, 1, 1, Me.Height - 2)
                e.Graphics.DrawLine(Pens.White, Me.Width - 2, 1, Me.Width - 2, Me.Height - 2)
                e.Graphics.DrawLine(Pens.White, 2, Me.Height - 2, Me.Width - 3, Me.Height - 2)
            End If

            ' The outer border goes on the outermost pixel row and column, drawn last so it sits
            ' over the gradient and highlight.
            Using borderPen As New Pen(ColorTranslator.FromHtml(UserSettings.borderOutHex), 1)
                e.Graphics.DrawLine(borderPen, 0, 0, 0, Me.Height - 1)
                e.Graphics.DrawLine(borderPen, Me.Width - 1, 0, Me.Width - 1, Me.Height - 1)
                e.Graphics.DrawLine(borderPen, 1, Me.Height - 1, Me.Width - 2, Me.Height - 1)
                e.Graphics.DrawLine(borderPen, 1, 0, Me.Width - 1, 0)
            End Using
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared by every drawGradient call, so only one gradient brush exists at a time across all
    ''' controls.
    ''' </summary>
    Shared bgTexture As Drawing2D.LinearGradientBrush
    Shared bgRect As Rectangle
    Private Sub MainApplication_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Only while ASF is not showing: picks the unfocused colours, or a fixed colour in private
        ' mode, then Refresh repaints the form with them.
        If Not ASF.IsShowing Then
            If Not UserSettings.privateMode Then
                memoryColour1 = UserSettings.bgNonFocusedHex1
                memoryColour2 = UserSettings.bgNonFocusedHex2
            Else
                memoryColour1 = "#222222"
                memoryColour2 = "#222222"
            End If

            TabContainer.NewTabButton.ToggleButton(False)
            Refresh()
            TabContainer.NewTabButton.NewTabButton_MouseLeave(Me, New System.EventArgs)
        End If
        If isSecInfoShown = True Then
            SecurityInfo.Close()
            isSecInfoShown = False
        End If
    End Sub

    Private Sub MainApplication_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub

    Private Sub TabInstanceContainer_Enter(sender As Object, e As EventArgs)
        Try
            ' After initialisation, entering the tab area forwards focus to the selected tab's
            ' browser when that tab is a BrowserApplication. Any exception, such as no selected
            ' tab, is ignored.
            If initDone Then
                If TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                    CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).focusGWB()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MainApplication_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Forwards the form's mouse events to the tab bar handlers. The coordinates are passed
        ' unchanged, so they stay relative to the form.
        TabContainer.TabBar_MouseDown(TabContainer, New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
    End Sub
    Private Sub MainApplication_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        TabContainer.TabBar_MouseMove(TabContainer, New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
    End Sub
    Private Sub MainApplication_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        TabContainer.TabBar_MouseUp(TabContainer, New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta))
    End Sub

    Public Property amountOfMessages() As Integer
        Get
            Return _amountOfMessages
        End Get
        Set(ByVal value As Integer)
            _amountOfMessages = value
        End Set
    End Property

    Private Sub Panel4_Click(sender As Object, e As EventArgs) Handles Panel4.Click
        Me.Close()
    End Sub

    Private Sub Panel5_Click(sender As Object, e As EventArgs) Handles Panel5.Click
        If Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub Panel6_Click(sender As Object, e As EventArgs) Handles Panel6.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Panel4_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel4.MouseDown
        ' skipCloseButtonShadingOnce makes whichever of the four Panel4 mouse handlers runs next
        ' leave the shading alone and clear the flag.
        If Not skipCloseButtonShadingOnce Then
            closeButton_state = "pressed"
            Panel4.Refresh()
        Else
            skipCloseButtonShadingOnce = False
        End If
    End Sub
    ''' <summary>
    ''' One of "over", "pressed" or "out", read by Panel4_Paint. Before any mouse event it is
    ''' Nothing, matches no case, and the icon is drawn without recolouring.
    ''' </summary>
    Public Shared closeButton_state As String
    Public Shared skipCloseButtonShadingOnce As Boolean
    Private Sub Panel4_MouseEnter(sender As Object, e As EventArgs) Handles Panel4.MouseEnter
        If Not skipCloseButtonShadingOnce Then
            closeButton_state = "over"
            Panel4.Refresh()
        Else
            skipCloseButtonShadingOnce = False
        End If
    End Sub

    Private Sub Panel4_MouseLeave(sender As Object, e As EventArgs) Handles Panel4.MouseLeave
        If Not skipCloseButtonShadingOnce Then
            closeButton_state = "out"
            Panel4.Refresh()
        Else
            skipCloseButtonShadingOnce = False
        End If
    End Sub

    Private Sub Panel4_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel4.MouseUp

        If Not skipCloseButtonShadingOnce Then
            closeButton_state = "over"
            Panel4.Refresh()
        Else
            skipCloseButtonShadingOnce = False
        End If
    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint
        Try
            ' The resource image is loaded fresh on each paint and disposed at the end. The
            ' recoloured copy from SetPixels is disposed separately when it is a different object.
            Dim closeSrc As Image = My.Resources.close
            Dim img As Image = closeSrc
            If closeButton_state = "over" Then
                Panel4.BackColor = ColorTranslator.FromHtml("#E81025")
                img = SetPixels(Color.White, img)
            End If
            If closeButton_state = "pressed" Then
                Panel4.BackColor = ColorTranslator.FromHtml("#F56E7C")
                img = SetPixels(Color.White, img)
            End If
            If closeButton_state = "out" Then
                If Not UserSettings.privateMode Then
                    img = SetPixels(ColorTranslator.FromHtml(UserSettings.textForeColor), img)
                Else
                    img = SetPixels(Color.White, img)
                End If
                Panel4.BackColor = Color.Transparent
            End If
            ' The icon's position and size come from HTTOP and HTTOPRIGHT passed through the DPI
            ' helpers.
            e.Graphics.DrawImage(img, toDpiX(HTTOP), toDpiY(6), toDpiX(HTTOPRIGHT), toDpiY(HTTOPRIGHT))
            If img IsNot closeSrc Then img.Dispose()
            closeSrc.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel5_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel5.MouseDown
        maximizeButton_state = "pressed"
        Panel5.Refresh()
    End Sub

    Private Sub Panel5_MouseEnter(sender As Object, e As EventArgs) Handles Panel5.MouseEnter
        maximizeButton_state = "over"
        Panel5.Refresh()
    End Sub

    Private Sub Panel5_MouseLeave(sender As Object, e As EventArgs) Handles Panel5.MouseLeave
        maximizeButton_state = "out"
        Panel5.Refresh()
    End Sub

    Private Sub Panel5_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel5.MouseUp
        maximizeButton_state = "out"
        Panel5.Refresh()
    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint
        Try
            Dim maximizeSrc As Image = My.Resources.maximize
            Dim restoreSrc As Image = My.Resources.restore
            Dim maximizeIMG As Image = maximizeSrc
            Dim restoreIMG As Image = restoreSrc
            If maximizeButton_state = "over" Then
                If Not UserSettings.privateMode Then
                    ' Hover lightens the theme background by an offset of 30, and press uses -30.
                    ' Private mode starts from a fixed colour instead.
                    Panel5.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.bgHex1), 30)
                Else
                    Panel5.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml("#505050"), 30)
                End If
            End If
            If maximizeButton_state = "pressed" Then
                If Not UserSettings.privateMode Then
                    Panel5.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.bgHex1), -30)
                Else
                    Panel5.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml("#505050"), -30)
                End If
            End If
            If maximizeButton_state = "out" Then
                Panel5.BackColor = Color.Transparent
            End If
            ' Both icons are recoloured on every paint, and maximizeButton_normal, set in the
            ' Resize handler, picks which one is drawn.
            If Not UserSettings.privateMode Then
                maximizeIMG = SetPixels(ColorTranslator.FromHtml(UserSettings.textForeColor), maximizeIMG)
                restoreIMG = SetPixels(ColorTranslator.FromHtml(UserSettings.textForeColor), restoreIMG)
            Else
                maximizeIMG = SetPixels(Color.White, maximizeIMG)
                restoreIMG = SetPixels(Color.White, restoreIMG)
            End If
            If maximizeButton_normal Then
                e.Graphics.DrawImage(maximizeIMG, toDpiX(HTRIGHT), toDpiY(7), toDpiX(HTTOP), toDpiY(HTTOP))
            Else
                e.Graphics.DrawImage(restoreIMG, toDpiX(HTRIGHT), toDpiY(7), toDpiX(HTTOP), toDpiY(HTTOP))
            End If
            If maximizeIMG IsNot maximizeSrc Then maximizeIMG.Dispose()
            If restoreIMG IsNot restoreSrc Then restoreIMG.Dispose()
            maximizeSrc.Dispose()
            restoreSrc.Dispose()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Panel6_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel6.MouseDown
        minimizeButton_state = "pressed"
        Panel6.Refresh()
    End Sub

    Private Sub Panel6_MouseEnter(sender As Object, e As EventArgs) Handles Panel6.MouseEnter
        minimizeButton_state = "over"
        Panel6.Refresh()
    End Sub

    Private Sub Panel6_Paint(sender As Object, e As PaintEventArgs) Handles Panel6.Paint
        Try
            ' Same state scheme as Panel5, but the background is set before the icon is loaded and
            ' recoloured.
            If minimizeButton_state = "over" Then
                If Not UserSettings.privateMode Then
                    Panel6.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.bgHex1), 30)
                Else
                    Panel6.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml("#505050"), 30)
                End If
            End If
            If minimizeButton_state = "pressed" Then
                If Not UserSettings.privateMode Then
                    Panel6.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml(UserSettings.bgHex1), -30)
                Else
                    Panel6.BackColor = ColorFromRGBOffsetUp(ColorTranslator.FromHtml("#505050"), -30)
                End If
            End If
            If minimizeButton_state = "out" Then
                Panel6.BackColor = Color.Transparent
            End If

            Dim minimizeSrc As Image = My.Resources.minimize
            Dim minimizeIMG As Image
            If Not UserSettings.privateMode Then
                minimizeIMG = SetPixels(ColorTranslator.FromHtml(UserSettings.textForeColor), minimizeSrc)
            Else
                minimizeIMG = SetPixels(Color.White, minimizeSrc)
            End If
            e.Graphics.DrawImage(minimizeIMG, toDpiX(HTLEFT), toDpiY(8), toDpiX(HTTOP), toDpiY(HTTOP))
            If minimizeIMG IsNot minimizeSrc Then minimizeIMG.Dispose()
            minimizeSrc.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel6_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel6.MouseUp
        minimizeButton_state = "out"
        Panel6.Refresh()
    End Sub

    Private Sub Panel6_MouseLeave(sender As Object, e As EventArgs) Handles Panel6.MouseLeave
        minimizeButton_state = "out"
        Panel6.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles the find panel and puts the caret in its text box only when opening it.
    ''' </summary>
    Public Sub showFind()
        If Not Panel7.Visible Then
            Panel7.Visible = True
            Find1.TextBox1.Focus()
        Else
            Panel7.Visible = False
        End If
    End Sub
    Private Sub Find1_Paint(sender As Object, e As PaintEventArgs) Handles Find1.Paint
        ' Both gradient stops use consoleHex2, so the fill is solid. The border leaves out the top
        ' edge.
        drawGradient(e.Graphics, Find1, ColorTranslator.FromHtml(UserSettings.consoleHex2), ColorTranslator.FromHtml(UserSettings.consoleHex2))
        drawElementBorder(e.Graphics, Find1, True, True, False, True)
    End Sub

    Private Sub Panel1_VisibleChanged_1(sender As Object, e As EventArgs) Handles Panel1.VisibleChanged
        Try
            If Panel1.Visible = True Then
                ' BeginInvoke defers the zoom label update until after the current message. A
                ' zoomLevel of 1.25 gives "125%".
                Me.BeginInvoke(Sub()
                                   _0_MainMenu1.Button20.Text = Math.Round(UserSettings.zoomLevel * 100).ToString + "%"
                               End Sub)
                _0_MainMenu1.Focus()
            Else
                CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).focusGWB()
            End If
            ' Hiding the menu returns focus to the browser of the selected tab. Any failure is
            ' swallowed by the Catch.
            If Not Panel1.Visible AndAlso TabContainer.getSelectedTab.TpName = "BrowserApplication" Then
                CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).focusGWB()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Tweet()
        ' Opens a share page in a new tab at the end of the tab strip, with selectionText appended
        ' to the query as the post text.
        TabContainer.AddTab("http://twitter.com/intent/tweet?source=webclient&text=" + selectionText, True, TabContainer.TabCount)
    End Sub

    Public Sub shareFb()
        ' Runs a javascript: address in the current browser tab. In the page, it loads an external
        ' sharing widget script once and then opens its share dialog.
        CType(TabContainer.getSelectedTab.AssociatedInstance, BrowserApplication).Navigate("javascript:void((function(svc) {var d=document,w=window,p=0,b=function(){if(!p){p=1;if(_atc.xol)_adr.onReady();if(w.addthis_sendto)addthis_sendto(svc||'bkmore',{product:'bmt-'+_atc.ver})}else{p=0;if(_atw)_atw.clb()}};if(!w._atc){var ol=w.addthis_onload||[],o=d.createElement('script');w.addthis_product = 'bmt-250';o.src='//s7.addthis.com/js/250/addthis_widget.js#domready=1&username=bookmarklet';ol.push(b);w.addthis_onload=ol;d.getElementsByTagName('body')[0].appendChild(o)}else b()})())")
    End Sub

    ''' <summary>
    ''' True while the SecurityInfo popup is open. LocationChanged and Deactivate clear it when they
    ''' close the popup.
    ''' </summary>
    Public Shared isSecInfoShown As Boolean
End Class
