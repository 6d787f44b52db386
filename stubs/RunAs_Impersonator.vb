' Stand-in for RunAs_Impersonator, which wraps a Windows logon that these machines do not have.
' It impersonates nobody: the caller goes on under the service's own account.
Public Class RunAs_Impersonator

    Public Sub ImpersonateStart(ByVal domain As String, ByVal username As String, ByVal password As String)
    End Sub

    Public Sub ImpersonateStop()
    End Sub

End Class
