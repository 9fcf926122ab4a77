' Stand-in for the host's account store (System.DirectoryServices.AccountManagement, which Mono does
' not have), with only what Polarity's PolarPass (MainApplication.openPolarPass) calls: a machine
' context that checks this user's account password. The password is the one the environment variable
' POLARITY_ACCOUNT_PASSWORD on this machine names; unset or empty, every password is refused.
Namespace System.DirectoryServices.AccountManagement
    Public Enum ContextType
        Machine
    End Enum

    Public Class PrincipalContext
        Implements IDisposable

        Public Sub New(contextType As ContextType)
        End Sub

        ''' <summary>True for this machine's user (Environment.UserName) with the account password.</summary>
        Public Function ValidateCredentials(userName As String, password As String) As Boolean
            Dim accountPassword As String = Environment.GetEnvironmentVariable("POLARITY_ACCOUNT_PASSWORD")
            Return Not String.IsNullOrEmpty(accountPassword) AndAlso userName = Environment.UserName AndAlso password = accountPassword
        End Function

        ''' <summary>Nothing is held open.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
