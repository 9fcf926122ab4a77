' Stands in for the FastColoredTextBox code editor control (namespace FastColoredTextBoxNS): a small working
' replacement on a RichTextBox with only what Document_Explorer calls: Text, ClearStylesBuffer and
' Range.ClearStyle(StyleIndex.All), which put the text back in the box's own font and colours.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FastColoredTextBoxNS
    <Flags>
    Public Enum StyleIndex
        None = 0
        All = &HFFFF
    End Enum

    Public Class FastColoredTextBox
        Inherits RichTextBox

        Public Sub New()
            Font = New Font(FontFamily.GenericMonospace, 9.75!)
            WordWrap = False
        End Sub

        ''' <summary>The whole text.</summary>
        Public ReadOnly Property Range As Range
            Get
                Return New Range(Me, 0, TextLength)
            End Get
        End Property

        ''' <summary>Drops every style the text was painted with.</summary>
        Public Sub ClearStylesBuffer()
            Range.ClearStyle(StyleIndex.All)
        End Sub

        Friend Sub Restyle(start As Integer, length As Integer)
            Dim s = SelectionStart, l = SelectionLength
            [Select](start, length)
            SelectionFont = Font : SelectionColor = ForeColor : SelectionBackColor = BackColor
            [Select](s, l)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly tb As FastColoredTextBox
        Public ReadOnly Start, Length As Integer

        Public Sub New(tb As FastColoredTextBox, start As Integer, length As Integer)
            Me.tb = tb : Me.Start = start : Me.Length = length
        End Sub

        Public Sub ClearStyle(styles As StyleIndex)
            If styles <> StyleIndex.None Then tb.Restyle(Start, Length)
        End Sub
    End Class
End Namespace
