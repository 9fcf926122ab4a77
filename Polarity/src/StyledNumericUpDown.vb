''' <summary>The settings page's number box: EnabledCalc is Enabled under the name the designers set.</summary>
Public Class StyledNumericUpDown
    Inherits NumericUpDown

    Public Property EnabledCalc As Boolean
        Get
            Return Enabled
        End Get
        Set(value As Boolean)
            Enabled = value
        End Set
    End Property
End Class
