''' <summary>
''' One notification of MainApplication.notifyUser. Up to three are stacked in the top right
''' corner of the window, slot 0 first; MainApplication.messagePanels holds them by slot.
''' </summary>
Public Class MessagePanel
    ''' <summary>
    ''' The window whose ClientSize places the panel and whose amountOfMessages closeThisPanel
    ''' lowers by one.
    ''' </summary>
    Private ReadOnly owner As MainApplication
    ''' <summary>
    ''' Run by the extra button (Button1); how many of subParam and subParamInt it gets depends on
    ''' how many parameters its method takes.
    ''' </summary>
    Private ReadOnly extraFunc As [Delegate]
    Private ReadOnly subParam As String
    Private ReadOnly subParamInt As Integer
    ''' <summary>
    ''' The slot (0 to 2) this panel fills in MainApplication.messagePanels; moveTo keeps the two in
    ''' step and dismiss reads it to know which slots to shift.
    ''' </summary>
    Public Index As Integer

    Public Sub New(message As String, icon As ToolTipIcon, index As Integer, extraButtonText As String, extraButtonFunc As [Delegate], subParam As String, subParamInt As Integer, owner As MainApplication)
        InitializeComponent()
        ' ReDim with an upper bound of 2 makes the three slots, 0 to 2, when the first panel is
        ' built.
        If MainApplication.messagePanels Is Nothing Then ReDim MainApplication.messagePanels(2)
        Me.owner = owner
        Me.extraFunc = extraButtonFunc
        Me.subParam = subParam
        Me.subParamInt = subParamInt
        Label1.Text = message
        Select Case icon
            Case ToolTipIcon.Error : PictureBox1.Image = SystemIcons.Error.ToBitmap
            Case ToolTipIcon.Warning : PictureBox1.Image = SystemIcons.Warning.ToBitmap
            Case ToolTipIcon.Info : PictureBox1.Image = SystemIcons.Information.ToBitmap
        End Select
        ' The extra button shows only with both a text and a delegate; without it the label is
        ' widened to end 4 pixels left of the close button.
        Dim hasExtra As Boolean = Not String.IsNullOrEmpty(extraButtonText) AndAlso extraButtonFunc IsNot Nothing
        Button1.Visible = hasExtra
        Button1.Text = extraButtonText
        If Not hasExtra Then Label1.Width = Button2.Left - Label1.Left - 4
        ' ColorTranslator.FromHtml throws on a colour it cannot read; the panel then keeps its
        ' designer colours.
        Try
            BackColor = ColorTranslator.FromHtml(UserSettings.consoleHex1)
            ForeColor = ColorTranslator.FromHtml(UserSettings.textForeColor)
        Catch ex As Exception
        End Try
        ' The panel takes its slot before the timer starts; each Timer1 tick runs Button2_Click,
        ' so the timer closes the panel.
        moveTo(index)
        Timer1.Start()
    End Sub

    ''' <summary>Places the panel in the given slot, right-aligned under the title bar.</summary>
    Private Sub moveTo(slot As Integer)
        Index = slot
        If MainApplication.messagePanels IsNot Nothing Then MainApplication.messagePanels(slot) = Me
        ' Rows stack down from y = 90, one panel height plus 6 pixels apart: with a height of 60,
        ' slot 1 sits at 90 + 1 * 66 = 156.
        Location = New Point(owner.ClientSize.Width - Width - 12, 90 + slot * (Height + 6))
    End Sub

    Public Sub moveThisPanelToFirst()
        moveTo(0)
    End Sub

    Public Sub moveThisPanelToSecond()
        moveTo(1)
    End Sub

    ''' <summary>Removes the panel; the caller moves the remaining panels.</summary>
    Public Sub closeThisPanel()
        Timer1.Stop()
        If Parent IsNot Nothing Then Parent.Controls.Remove(Me)
        ' The check keeps the count from going below zero.
        If owner.amountOfMessages > 0 Then owner.amountOfMessages -= 1
        Dispose()
    End Sub

    ''' <summary>Closed by the user or the timer: the panels below it move up one slot.</summary>
    Private Sub dismiss()
        ' A click and a timer tick can both arrive; once the panel is disposed the second one does
        ' nothing.
        If IsDisposed Then Exit Sub
        Dim slot = Index
        closeThisPanel()
        Dim panels = MainApplication.messagePanels
        ' Slots shift only when the array still holds this panel at its slot.
        If panels Is Nothing OrElse panels(slot) IsNot Me Then Exit Sub
        ' Closing slot 0 of three: slot 0 takes slot 1's panel, slot 1 takes slot 2's, each is
        ' moved to its new row, and slot 2 is emptied.
        For i = slot To panels.Length - 2
            panels(i) = panels(i + 1)
            If panels(i) IsNot Nothing AndAlso Not panels(i).IsDisposed Then panels(i).moveTo(i)
        Next
        panels(panels.Length - 1) = Nothing
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' One parameter gets subParam, or subParamInt when subParam is Nothing; two or more get
        ' both.
        Select Case extraFunc.Method.GetParameters().Length
            Case 0 : extraFunc.DynamicInvoke()
            Case 1 : extraFunc.DynamicInvoke(If(subParam IsNot Nothing, CObj(subParam), subParamInt))
            Case Else : extraFunc.DynamicInvoke(subParam, subParamInt)
        End Select
        ' The panel closes only after the delegate returns; if DynamicInvoke throws, it stays
        ' open.
        dismiss()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click, Timer1.Tick
        dismiss()
    End Sub

    Private Sub MessagePanel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawRectangle(New Pen(ColorTranslator.FromHtml(UserSettings.borderOutHex)), 0, 0, Width - 1, Height - 1)
    End Sub
End Class
