''' <summary>
''' Plain data holder pairing an integer id with model, name and telephone-number strings.
''' </summary>
Public Class cloudGSMs
    Public Property id As Integer
    Public Property model As String
    Public Property gsmName As String
    Public Property telephoneNum As String
End Class
