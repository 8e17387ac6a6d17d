' Stand-in for the maker's base library (CKRBASELIBRARY): the constants class that KyShahoChk imports.
' None of its members is used here, so it holds none.
Public NotInheritable Class ElrezoConst

    Private Sub New()
    End Sub

End Class
