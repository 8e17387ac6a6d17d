' Stand-in for the maker's base library (CKRBASELIBRARY): the connection strings come from
' the environment variables GALNEVIA_CONNECTION_KYU (payroll data) and GALNEVIA_CONNECTION_COM (common data).
Public NotInheritable Class ELREZOConnectionInfo

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property ConnectionStringKyu As String
        Get
            Return Environment.GetEnvironmentVariable("GALNEVIA_CONNECTION_KYU")
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionStringCom As String
        Get
            Return Environment.GetEnvironmentVariable("GALNEVIA_CONNECTION_COM")
        End Get
    End Property

End Class
