''' <summary>The renderer of the project's menus: a ToolStripProfessionalRenderer in the theme's colours
''' from UserSettings (background consoleHex1, borders borderOutHex/borderInHex, text textForeColor; the
''' selected item one shade off the background, as ExButton's hover).</summary>
Public Class MenuRenderer
    Inherits ToolStripProfessionalRenderer

    ''' <summary>
    ''' Colours for backgrounds, borders and separators are read once, when ThemeColors is built
    ''' here, so an existing renderer keeps them after the theme changes; only text and arrow
    ''' colours are read again on each render.
    ''' </summary>
    Public Sub New()
        MyBase.New(New ThemeColors)
        ' Turns off the rounded corners the professional renderer would otherwise draw on tool
        ' strips.
        RoundedEdges = False
    End Sub

    Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
        ' Disabled items keep the colour the base renderer gives them, so they still look greyed
        ' out.
        If e.Item.Enabled Then e.TextColor = ColorTranslator.FromHtml(UserSettings.textForeColor)
        MyBase.OnRenderItemText(e)
    End Sub

    Protected Overrides Sub OnRenderArrow(e As ToolStripArrowRenderEventArgs)
        e.ArrowColor = ColorTranslator.FromHtml(UserSettings.textForeColor)
        MyBase.OnRenderArrow(e)
    End Sub

    Private Class ThemeColors
        Inherits ProfessionalColorTable
        ''' <summary>
        ''' VB runs these initializers in declaration order, so back is already set when sel is
        ''' derived from it.
        ''' </summary>
        Private ReadOnly back As Color = ColorTranslator.FromHtml(UserSettings.consoleHex1)
        Private ReadOnly sel As Color = ExButton.Shade(back, 20)
        Private ReadOnly border As Color = ColorTranslator.FromHtml(UserSettings.borderOutHex)
        Private ReadOnly line As Color = ColorTranslator.FromHtml(UserSettings.borderInHex)

        Public Overrides ReadOnly Property ToolStripDropDownBackground As Color
            Get
                Return back
            End Get
        End Property
        ''' <summary>
        ''' All three gradient stops share one colour, so the image margin shows no gradient.
        ''' </summary>
        Public Overrides ReadOnly Property ImageMarginGradientBegin As Color
            Get
                Return back
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientMiddle As Color
            Get
                Return back
            End Get
        End Property
        Public Overrides ReadOnly Property ImageMarginGradientEnd As Color
            Get
                Return back
            End Get
        End Property
        Public Overrides ReadOnly Property MenuBorder As Color
            Get
                Return border
            End Get
        End Property
        ''' <summary>
        ''' This matches the selected fill, so a highlighted item shows no separate outline.
        ''' </summary>
        Public Overrides ReadOnly Property MenuItemBorder As Color
            Get
                Return sel
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelected As Color
            Get
                Return sel
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientBegin As Color
            Get
                Return sel
            End Get
        End Property
        Public Overrides ReadOnly Property MenuItemSelectedGradientEnd As Color
            Get
                Return sel
            End Get
        End Property
        Public Overrides ReadOnly Property SeparatorDark As Color
            Get
                Return line
            End Get
        End Property
        ''' <summary>
        ''' Matching the background hides the light half of each separator, leaving a single line.
        ''' </summary>
        Public Overrides ReadOnly Property SeparatorLight As Color
            Get
                Return back
            End Get
        End Property
    End Class
End Class
