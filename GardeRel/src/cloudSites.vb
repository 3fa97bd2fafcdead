''' <summary>
''' Plain data holder for a site: an integer id plus string fields for name, two address lines,
''' town, postcode, and a contact's name, number and email.
''' </summary>
Public Class cloudSites
    Public Property id As Integer
    Public Property siteName As String
    Public Property addressLine1 As String
    Public Property addressLine2 As String
    Public Property town As String
    Public Property postcode As String
    Public Property contactName As String
    Public Property contactNumber As String
    Public Property contactEmail As String
End Class
