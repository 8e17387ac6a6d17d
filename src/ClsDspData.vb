''' <summary>
''' Plain data holder with two Integer and four String auto-properties and no behavior of its own.
''' </summary>
Public Class ClsDspData
    Public Property SHAINCD As Integer
    Public Property SHAINNM As String
    Public Property NENREI As Integer

    Public Property KOMOKU As String
    Public Property JYOTAI As String
    Public Property TAISHO As String
End Class
