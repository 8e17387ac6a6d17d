' Stand-in for the maker's base library (CKRBASELIBRARY): value conversions that fall back to a default.
Public NotInheritable Class ElrezoFunc

    Private Sub New()
    End Sub

    ''' <summary>CInt of the value, or the default for Nothing, DBNull or a value that does not convert.</summary>
    Public Shared Function CnvCInt(ByVal value As Object, ByVal defaultValue As Integer) As Integer
        Return Convert(value, defaultValue, Function(v) CInt(v))
    End Function

    Public Shared Function CnvCLng(ByVal value As Object, ByVal defaultValue As Long) As Long
        Return Convert(value, defaultValue, Function(v) CLng(v))
    End Function

    Public Shared Function CnvCDec(ByVal value As Object, ByVal defaultValue As Decimal) As Decimal
        Return Convert(value, defaultValue, Function(v) CDec(v))
    End Function

    Public Shared Function CnvCStr(ByVal value As Object, ByVal defaultValue As String) As String
        Return Convert(value, defaultValue, Function(v) CStr(v))
    End Function

    Private Shared Function Convert(Of T)(ByVal value As Object, ByVal defaultValue As T, ByVal conversion As Func(Of Object, T)) As T
        If value Is Nothing OrElse TypeOf value Is DBNull Then
            Return defaultValue
        End If
        Try
            Return conversion(value)
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
            Return defaultValue
        End Try
    End Function

End Class
