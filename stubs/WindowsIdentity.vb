' Stand-in for the Windows account: Windows names it "COMPUTER\user", Mono only "user".
' These classes take the place of System.Security.Principal's and give the Windows form.
Namespace Global.System.Security.Principal

    Public Class WindowsIdentity
        Public ReadOnly Property Name As String = Environment.MachineName & "\" & Environment.UserName

        Public Shared Function GetCurrent() As WindowsIdentity
            Return New WindowsIdentity
        End Function
    End Class

    Public Class WindowsPrincipal
        Public ReadOnly Property Identity As WindowsIdentity

        Public Sub New(ByVal ntIdentity As WindowsIdentity)
            Identity = ntIdentity
        End Sub
    End Class

End Namespace
