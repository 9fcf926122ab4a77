''' <summary>
''' Every setter removes "|" so no stored value can contain the separator.
''' </summary>
Public Class PLHistoryItem
    Private _URL As String = ""
    Private _Name As String = ""
    Private _Time As String = ""

    Public Property URL As String
        Get
            Return _URL
        End Get
        Set(value As String)
            ' A Nothing value throws here, because Replace is called on it.
            _URL = value.Replace("|", "")
        End Set
    End Property

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value.Replace("|", "")
        End Set
    End Property

    Public Property Time As String
        Get
            Return _Time
        End Get
        Set(value As String)
            _Time = value.Replace("|", "")
        End Set
    End Property

    ''' <summary>Creates a new PLHistoryItem instance.</summary>
    ''' <param name="URLArg">The url of the page being visited.</param>
    ''' <param name="nameArg">The name of the page being visited.</param>
    ''' <param name="timeArg">The time the page was visited.</param>
    Public Sub New(ByVal URLArg As String, ByVal nameArg As String, ByVal timeArg As String)
        ' Assigning through the properties means constructor arguments are also stripped of "|".
        URL = URLArg
        Name = nameArg
        Time = timeArg
    End Sub

End Class
