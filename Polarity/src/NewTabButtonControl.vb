''' <summary>
''' The "+" button at the end of the TabBar; it opens a new tab (the home page when
''' homepageNewTab is set, otherwise the new tab page).
''' </summary>
Public Class NewTabButtonControl
    Inherits Control

    Private ReadOnly bar As TabBar
    Private active As Boolean = True
    Private hovered As Boolean

    Public Sub New(owner As TabBar)
        bar = owner
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
        Size = New Size(28, 24)
    End Sub

    'Drawn in the focused (True) or unfocused (False) window colours
    Public Sub ToggleButton(b As Boolean)
        active = b
        Invalidate()
    End Sub

    Public Sub NewTabButton_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        hovered = False
        Invalidate()
    End Sub
    Private Sub NewTabButton_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        hovered = True
        Invalidate()
    End Sub

    Private Sub NewTabButton_Click(sender As Object, e As EventArgs) Handles Me.Click
        bar.AddTab(If(UserSettings.homepageNewTab, UserSettings.homePage, Constants.GLOBAL_CONF_FOLDER & "\new_tab.html"), True, bar.TabCount)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim fore As Color = ColorTranslator.FromHtml(If(UserSettings.privateMode, "#FFFFFF", UserSettings.textForeColor))
        If Not active Then fore = Color.FromArgb(140, fore)
        If hovered Then
            Using b As New SolidBrush(Color.FromArgb(40, fore))
                e.Graphics.FillRectangle(b, 0, 0, Width, Height)
            End Using
        End If
        Using p As New Pen(fore, 2)
            e.Graphics.DrawLine(p, Width \ 2, 6, Width \ 2, Height - 6)
            e.Graphics.DrawLine(p, Width \ 2 - (Height - 12) \ 2, Height \ 2, Width \ 2 + (Height - 12) \ 2, Height \ 2)
        End Using
    End Sub
End Class
