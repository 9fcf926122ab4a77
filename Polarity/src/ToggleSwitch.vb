Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace PolarSwitch
    ''' <summary>
    ''' An on/off switch: a track showing OnText (checked) or OffText (unchecked) in their fonts and
    ''' colours, and a knob (ToggleSwitchButton) that PLAnimationBase.ToggleTransition slides to the
    ''' right when checked and back when unchecked. Clicking the switch or its knob toggles Checked.
    ''' IOS, Style1 and Style2 are drawn round, the other styles square.
    ''' </summary>
    <DefaultEvent("CheckedChanged")>
    Public Class ToggleSwitch
        Inherits Control

        Public Enum ToggleSwitchStyle
            Winform
            IOS
            OnOffTextBased
            Style1
            Style2
            VistaMediaCenter
        End Enum

        Public Event CheckedChanged As EventHandler
        Private ReadOnly knob As New ToggleSwitchButton
        Private m_Checked As Boolean, m_Style As ToggleSwitchStyle

        Public Property OnText As String = ""
        Public Property OffText As String = ""
        Public Property OnFont As Font = DefaultFont
        Public Property OffFont As Font = DefaultFont
        Public Property OnForeColor As Color = Color.White
        Public Property OffForeColor As Color = Color.Gray

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            Cursor = Cursors.Hand
            ' Clicks on the knob do not reach the switch's OnClick, so the knob toggles Checked
            ' itself.
            AddHandler knob.Click, Sub() Checked = Not Checked
            Controls.Add(knob)
            Size = New Size(50, 19)
        End Sub

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                ' Setting the current value does nothing, so CheckedChanged fires only on a real
                ' change.
                If value = m_Checked Then Return
                m_Checked = value
                ' The knob slides only while the switch is shown; otherwise it is placed at once.
                If IsHandleCreated AndAlso Visible Then ToggleTransition(knob, KnobPlace, 4, 1) Else knob.Location = KnobPlace
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Style As ToggleSwitchStyle
            Get
                Return m_Style
            End Get
            Set(value As ToggleSwitchStyle)
                m_Style = value
                ' Running OnResize again reshapes the knob for the new style.
                OnResize(EventArgs.Empty)
            End Set
        End Property

        Friend ReadOnly Property Round As Boolean
            Get
                Return m_Style = ToggleSwitchStyle.IOS OrElse m_Style = ToggleSwitchStyle.Style1 OrElse m_Style = ToggleSwitchStyle.Style2
            End Get
        End Property

        Private ReadOnly Property KnobPlace As Point
            Get
                ' The knob sits 2 pixels in from the left edge when off and 2 from the right edge
                ' when on. For example, at width 50 with a 15-wide knob, the on position is x =
                ' 33.
                Return New Point(If(m_Checked, Width - knob.Width - 2, 2), 2)
            End Get
        End Property

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ' A round knob is a square of Height - 4; a square-style knob is a third of the width,
            ' at least 6 pixels. For a 50 by 19 switch that gives 15 by 15 round, or 16 by 15
            ' otherwise.
            knob.Size = New Size(If(Round, Math.Max(Height - 4, 1), Math.Max(Width \ 3, 6)), Math.Max(Height - 4, 1))
            knob.Location = KnobPlace
            Invalidate() : knob.Invalidate()
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, r As New Rectangle(0, 0, Width - 1, Height - 1)
            ' Nothing is drawn when the control has no room for a path.
            If r.Width < 1 OrElse r.Height < 1 Then Return
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim fill = If(Not Enabled, Color.Gainsboro, If(m_Checked, Color.FromArgb(0, 102, 255), Color.White))
            ' The round track's corner radius is half the height. When checked, the outline uses
            ' the fill colour, so no separate edge shows.
            Using p = ExButton.RoundRect(r, If(Round, Height \ 2, 0)), b As New SolidBrush(fill), pen As New Pen(If(m_Checked, fill, Color.FromArgb(196, 192, 189)))
                g.FillPath(b, p) : g.DrawPath(pen, p)
            End Using
            ' The text sits in the part of the track the knob leaves free.
            Dim free = If(m_Checked, New Rectangle(0, 0, KnobPlace.X, Height), New Rectangle(KnobPlace.X + knob.Width, 0, Width - KnobPlace.X - knob.Width, Height))
            ' Example: a 50 by 19 switch, unchecked, with a 15-wide knob at x = 2, centres the off
            ' text in (17, 0, 33, 19).
            TextRenderer.DrawText(g, If(m_Checked, OnText, OffText), If(m_Checked, OnFont, OffFont), free, If(m_Checked, OnForeColor, OffForeColor), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
