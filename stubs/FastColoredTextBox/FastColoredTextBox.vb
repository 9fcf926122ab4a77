' Stands in for the FastColoredTextBox code editor control (namespace FastColoredTextBoxNS): a small working
' replacement on a multi-line, wrapping TextBox with only what Document_Explorer calls: Text, ClearStylesBuffer
' and Range.ClearStyle(StyleIndex.All). A TextBox shows all its text in its own font and colours, so no style
' is ever left to clear. (Mono lays out a long unwrapped line, or a restyled RichTextBox, for minutes.)
Imports System.Drawing
Imports System.Windows.Forms

Namespace FastColoredTextBoxNS
    <Flags>
    Public Enum StyleIndex
        None = 0
        All = &HFFFF
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox

        Public Sub New()
            Font = New Font(FontFamily.GenericMonospace, 9.75!)
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub

        ''' <summary>The whole text.</summary>
        Public ReadOnly Property Range As Range
            Get
                Return New Range()
            End Get
        End Property

        ''' <summary>Drops every style the text was painted with: a TextBox holds none.</summary>
        Public Sub ClearStylesBuffer()
        End Sub
    End Class

    Public Class Range
        ''' <summary>The text is always in the box's own font and colours: nothing is left to clear.</summary>
        Public Sub ClearStyle(styles As StyleIndex)
        End Sub
    End Class
End Namespace
