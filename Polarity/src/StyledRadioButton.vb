''' <summary>The settings page's radio button: Bold shows the text in the bold face of its font; EnabledCalc
''' is Enabled under the name the designers set.</summary>
Public Class StyledRadioButton
    Inherits RadioButton

    Private m_Bold As Boolean

    Public Property Bold As Boolean
        Get
            Return m_Bold
        End Get
        Set(value As Boolean)
            m_Bold = value
            If Font.Bold <> value Then Font = New Font(Font, Font.Style Xor FontStyle.Bold)
        End Set
    End Property

    Public Property EnabledCalc As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            Enabled = value
        End Set
    End Property

    Protected Overrides Sub OnFontChanged(e As EventArgs)
        If m_Bold AndAlso Not Font.Bold Then Font = New Font(Font, Font.Style Or FontStyle.Bold) : Return
        MyBase.OnFontChanged(e)
    End Sub
End Class
