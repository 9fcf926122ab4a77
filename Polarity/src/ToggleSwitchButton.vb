Imports System.Drawing.Drawing2D

''' <summary>The knob of a PolarSwitch.ToggleSwitch, moved by PLAnimationBase.ToggleTransition: round for
''' the round switch styles, square otherwise.</summary>
Public Class ToggleSwitchButton
    Inherits Control

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        Cursor = Cursors.Hand
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Nothing is drawn below 2 pixels in either direction.
        If Width < 2 OrElse Height < 2 Then Return
        ' The parent switch's Round decides the corner radius: half the height when round, 1 pixel
        ' otherwise. A knob that is not inside a ToggleSwitch is drawn square.
        Dim sw = TryCast(Parent, PolarSwitch.ToggleSwitch)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using p = ExButton.RoundRect(New Rectangle(0, 0, Width - 1, Height - 1), If(sw IsNot Nothing AndAlso sw.Round, Height \ 2, 1)), b As New SolidBrush(If(Enabled, Color.White, Color.WhiteSmoke)), pen As New Pen(Color.FromArgb(196, 192, 189))
            e.Graphics.FillPath(b, p) : e.Graphics.DrawPath(pen, p)
        End Using
    End Sub
End Class
