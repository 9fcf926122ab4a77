Imports System.IO

''' <summary>
''' Colour and image helpers that the windows, menus and pages call by their bare names.
''' </summary>
Module GraphicsHelpers

    ''' <summary>Adds offset to each of R, G and B (negative darkens), kept within 0-255.</summary>
    Public Function ColorFromRGBOffsetUp(c As Color, offset As Integer) As Color
        Return Color.FromArgb(c.A, Clamp(c.R + offset), Clamp(c.G + offset), Clamp(c.B + offset))
    End Function

    Private Function Clamp(v As Integer) As Integer
        Return Math.Max(0, Math.Min(255, v))
    End Function

    ''' <summary>CSS text for a colour: "rgb(48, 57, 66)".</summary>
    Public Function ColorToRGB(c As Color) As String
        Return "rgb(" & c.R & ", " & c.G & ", " & c.B & ")"
    End Function

    ''' <summary>
    ''' The grey of c's average brightness, moved amount steps towards the other end: a light
    ''' colour gives a darker grey, a dark one a lighter grey (a shade that stands out from c).
    ''' </summary>
    Public Function grayScaleAverageColor(c As Color, amount As Integer) As Color
        Dim avg As Integer = (CInt(c.R) + c.G + c.B) \ 3
        Dim g As Integer = Clamp(If(avg > 127, avg - amount, avg + amount))
        Return Color.FromArgb(g, g, g)
    End Function

    Public Function grayScaleAverage(c As Color, amount As Integer) As String
        Return ColorToRGB(grayScaleAverageColor(c, amount))
    End Function

    ''' <summary>A copy of img with every visible pixel painted c, keeping its transparency.</summary>
    Public Function SetPixels(c As Color, img As Image) As Image
        Dim bmp As New Bitmap(img)
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                Dim a As Integer = bmp.GetPixel(x, y).A
                If a > 0 Then bmp.SetPixel(x, y, Color.FromArgb(a, c))
            Next
        Next
        Return bmp
    End Function

    Public Function ImageToBase64String(img As Image) As String
        Using ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    Public Function byteArrayToImage(bytes As Byte()) As Image
        Using ms As New MemoryStream(bytes), img As Image = Image.FromStream(ms)
            Return New Bitmap(img)
        End Using
    End Function

    ''' <summary>
    ''' The most frequent visible colour of an image (colours grouped in steps of 32); a Color is
    ''' returned as is; anything else gives the theme's console colour.
    ''' </summary>
    Public Function getDominantColor(args As Object) As Color
        If TypeOf args Is Color Then Return DirectCast(args, Color)
        Dim img As Image = TryCast(args, Image)
        If img Is Nothing Then Return ColorTranslator.FromHtml(UserSettings.consoleHex1)
        Dim counts As New Dictionary(Of Integer, Integer)
        Dim best As Integer = -1, bestCount As Integer = 0
        Using bmp As New Bitmap(img)
            For y As Integer = 0 To bmp.Height - 1
                For x As Integer = 0 To bmp.Width - 1
                    Dim p As Color = bmp.GetPixel(x, y)
                    If p.A < 128 Then Continue For
                    Dim key As Integer = ((p.R \ 32) << 16) Or ((p.G \ 32) << 8) Or (p.B \ 32)
                    Dim n As Integer = 1
                    If counts.TryGetValue(key, n) Then n += 1 Else n = 1
                    counts(key) = n
                    If n > bestCount Then best = key : bestCount = n
                Next
            Next
        End Using
        If best < 0 Then Return ColorTranslator.FromHtml(UserSettings.consoleHex1)
        Return Color.FromArgb(((best >> 16) And 255) * 32 + 16, ((best >> 8) And 255) * 32 + 16, (best And 255) * 32 + 16)
    End Function

    ''' <summary>Colours a control (and a button's hover and pressed shades) from c.</summary>
    Public Sub refreshColors(ctrl As Control, c As Color)
        ctrl.BackColor = c
        Dim b As Button = TryCast(ctrl, Button)
        If b IsNot Nothing Then
            b.FlatAppearance.MouseOverBackColor = ColorFromRGBOffsetUp(c, 20)
            b.FlatAppearance.MouseDownBackColor = ColorFromRGBOffsetUp(c, -20)
        End If
    End Sub
End Module
