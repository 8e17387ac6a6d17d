' Stand-in for the maker's base library (CKRBASELIBRARY): the message boxes write to standard error.
Public NotInheritable Class ElrezoMessage

    Private Sub New()
    End Sub

    Public Shared Sub ShowErrorMessage(ByVal ex As Exception, ByVal text As String)
        Console.Error.WriteLine("ERROR: {0} {1}", text, ex)
    End Sub

    Public Shared Sub ShowInfomation(ByVal text As String)
        Console.Error.WriteLine("INFO: {0}", text)
    End Sub

End Class
