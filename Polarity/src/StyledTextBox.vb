''' <summary>The settings page's text box: EnabledCalc is Enabled under the name the designers set.</summary>
Public Class StyledTextBox
    Inherits TextBox

    Public Property EnabledCalc As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            Enabled = value
        End Set
    End Property
End Class
