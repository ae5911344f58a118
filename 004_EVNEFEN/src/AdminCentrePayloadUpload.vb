''' <summary>
''' Plain container of public fields, mostly strings plus one Date and one Integer, with no methods,
''' so callers set and read every field directly and unset fields keep the language defaults
''' (Nothing, the zero Date, 0).
''' </summary>
Public Class AdminCentrePayloadUpload
    Public Id As String
    Public Name As String
    Public Street As String
    Public Suburb As String
    Public State As String
    Public PostCode As String
    Public Phone As String
    Public ACN As String
    Public ABN As String
    Public Email As String
    Public TypeOfCentre As String
    Public KMExpiryDate As Date
    Public ProviderID As String
    Public VersionNo As String
    Public OpeningTime As String
    Public ClosingTime As String
    Public MaxNumberOfChildren As Integer
    Public BillingEmailAddress As String
    Public CentreBundle As String
    Public ServiceId As String
End Class
