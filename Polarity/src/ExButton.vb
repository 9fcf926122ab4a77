Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' The project's button. ButtonScheme sets its colours (Primary follows the theme in UserSettings,
''' the others are fixed); the designers may set each colour after it. With UserPainted the button
''' draws itself: a gradient from Color1 to Color2 of the state it is in (normal, hover, mouse down,
''' or checked), a border, rounded corners, the image placed by CenterImage (scaled down to fit with
''' ScaleImageDown) and the text placed by TextCentered. Otherwise the Button paints itself as any
''' Button does. Load is raised once, when the button is first created.
''' </summary>
<DefaultEvent("Click")>
Public Class ExButton
    Inherits Button

    Public Enum ButtonType
        Primary
        AppletPrimary
        Dialog
        Delete
    End Enum

    Public Enum ImageCenterType
        None
        Center
        CenterTop
        Left
    End Enum

    Public Enum TextAlignType
        Bottom
        Center
        Right
    End Enum

    ''' <summary>Raised once, when the button is first created (a Button has no Load of its own).</summary>
    Public Event Load As EventHandler

    Private m_Scheme As ButtonType, m_UserPainted, m_Checked, loaded As Boolean
    Private state As Integer ' 0 normal, 1 hover, 2 mouse down

    Public Property NormalColor1 As Color
    Public Property NormalColor2 As Color
    Public Property NormalBorder As Color
    Public Property HoverColor1 As Color
    Public Property HoverColor2 As Color
    Public Property HoverBorder As Color
    Public Property MouseDownColor1 As Color
    Public Property MouseDownColor2 As Color
    Public Property MouseDownBorder As Color
    Public Property CornerRadius As Integer
    Public Property CenterImage As ImageCenterType
    Public Property TextCentered As TextAlignType
    Public Property ScaleImageDown As Boolean
    ''' <summary>Marks a button that stands for an extension.</summary>
    Public Property IsExtension As Boolean

    Public Sub New()
        ButtonScheme = ButtonType.Primary
        TextCentered = TextAlignType.Center
    End Sub

    ''' <summary>A checked button stays drawn in its mouse down colours.</summary>
    Public Property IsChecked As Boolean
        Get
            Return m_Checked
        End Get
        Set(value As Boolean)
            m_Checked = value : Invalidate()
        End Set
    End Property

    Public Property UserPainted As Boolean
        Get
            Return m_UserPainted
        End Get
        Set(value As Boolean)
            m_UserPainted = value : Invalidate()
        End Set
    End Property

    Public Property ButtonScheme As ButtonType
        Get
            Return m_Scheme
        End Get
        Set(value As ButtonType)
            m_Scheme = value
            Dim n As Color = Color.White, f As Color = Color.FromArgb(48, 57, 66)
            Select Case value
                Case ButtonType.Primary : n = ColorTranslator.FromHtml(UserSettings.consoleHex1) : f = ColorTranslator.FromHtml(UserSettings.textForeColor)
                Case ButtonType.Dialog : f = Color.DimGray
                Case ButtonType.Delete : n = Color.FromArgb(217, 65, 65) : f = Color.White
            End Select
            Dim h = Shade(n, 20), d = Shade(n, 40)
            Dim b = If(value = ButtonType.Dialog, Color.LightGray, If(value = ButtonType.Delete, d, Color.Transparent))
            NormalColor1 = n : NormalColor2 = n : NormalBorder = b
            HoverColor1 = h : HoverColor2 = h : HoverBorder = If(value = ButtonType.Dialog, h, b)
            MouseDownColor1 = d : MouseDownColor2 = d : MouseDownBorder = If(value = ButtonType.Dialog, d, b)
            ForeColor = f
            Invalidate()
        End Set
    End Property

    ''' <summary>The colour k steps darker (or lighter, for a dark colour).</summary>
    Friend Shared Function Shade(c As Color, k As Integer) As Color
        If c.GetBrightness < 0.3 Then k = -k
        Return Color.FromArgb(c.A, Math.Max(0, Math.Min(255, c.R - k)), Math.Max(0, Math.Min(255, c.G - k)), Math.Max(0, Math.Min(255, c.B - k)))
    End Function

    ''' <summary>A rectangle with corners of the given radius (square corners for 0).</summary>
    Friend Shared Function RoundRect(r As Rectangle, radius As Integer) As GraphicsPath
        Dim p As New GraphicsPath, d = Math.Min(radius * 2, Math.Min(r.Width, r.Height))
        If d <= 0 Then p.AddRectangle(r) : Return p
        p.AddArc(r.X, r.Y, d, d, 180, 90)
        p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        p.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        p.CloseFigure()
        Return p
    End Function

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If loaded Then Return
        loaded = True
        RaiseEvent Load(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        state = 1 : MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        state = 0 : MyBase.OnMouseLeave(e) : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        state = 2 : MyBase.OnMouseDown(e) : Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        state = If(ClientRectangle.Contains(e.Location), 1, 0) : MyBase.OnMouseUp(e) : Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        If Not UserPainted Then MyBase.OnPaint(e) : Return
        Dim g = e.Graphics, r As New Rectangle(0, 0, Width - 1, Height - 1)
        Dim c1 = NormalColor1, c2 = NormalColor2, bc = NormalBorder
        If state = 2 OrElse IsChecked Then
            c1 = MouseDownColor1 : c2 = MouseDownColor2 : bc = MouseDownBorder
        ElseIf state = 1 Then
            c1 = HoverColor1 : c2 = HoverColor2 : bc = HoverBorder
        End If
        g.Clear(If(Parent IsNot Nothing, Parent.BackColor, BackColor))
        g.SmoothingMode = SmoothingMode.AntiAlias
        If Width > 1 AndAlso Height > 1 Then
            Using p = RoundRect(r, CornerRadius), br As New LinearGradientBrush(r, c1, c2, LinearGradientMode.Vertical), pen As New Pen(bc)
                g.FillPath(br, p) : g.DrawPath(pen, p)
            End Using
        End If
        ' The image: None follows ImageAlign, the others centre it, put it at the top or at the left.
        Dim tr As Rectangle = ClientRectangle, img = Image
        If img IsNot Nothing Then
            Dim w = img.Width, h = img.Height, pad = 4
            If ScaleImageDown AndAlso (w > Width - 2 * pad OrElse h > Height - 2 * pad) Then
                Dim f = Math.Min((Width - 2 * pad) / w, (Height - 2 * pad) / h)
                w = Math.Max(1, CInt(w * f)) : h = Math.Max(1, CInt(h * f))
            End If
            Dim a = CInt(ImageAlign), col = If((a And &H111) <> 0, 0, If((a And &H222) <> 0, 1, 2)), row = If(a < 16, 0, If(a < 256, 1, 2))
            If CenterImage = ImageCenterType.Center Then col = 1 : row = 1
            If CenterImage = ImageCenterType.CenterTop Then col = 1 : row = 0
            If CenterImage = ImageCenterType.Left Then col = 0 : row = 1
            Dim ir As New Rectangle(pad + (Width - 2 * pad - w) * col \ 2, pad + (Height - 2 * pad - h) * row \ 2, w, h)
            g.DrawImage(img, ir)
            If TextCentered = TextAlignType.Right Then tr = New Rectangle(ir.Right + pad, 0, Math.Max(0, Width - ir.Right - 2 * pad), Height)
        End If
        Dim flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis
        Select Case TextCentered
            Case TextAlignType.Bottom : flags = flags Or TextFormatFlags.Bottom : tr.Inflate(0, -3)
            Case TextAlignType.Center : flags = flags Or TextFormatFlags.VerticalCenter
            Case TextAlignType.Right : flags = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
        End Select
        TextRenderer.DrawText(g, Text, Font, tr, If(Enabled, ForeColor, SystemColors.GrayText), flags)
        If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(ClientRectangle, -3, -3))
    End Sub
End Class
