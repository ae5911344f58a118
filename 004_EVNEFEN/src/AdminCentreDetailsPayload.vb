''' <summary>
''' Carries a centre's kiosk and support licence details, payment gateway identifiers and
''' online-booking flag; the expiry dates are nullable, so an unset date stays Nothing.
''' </summary>
Public Class AdminCentreDetailsPayload
    Public Property KioskType As String
    Public Property KMKioskKey As String
    Public Property SupportExpiryDate As Nullable(Of Date)
    Public Property KioskExpiryDate As Nullable(Of Date)
    Public Property KMVersion As String
    Public Property PaymentGatewayCustomerId As String
    Public Property PaymentGatewayReference As String
    Public Property KioskExpiryDateWithGracePeriod As Nullable(Of Date)
    Public Property OnlineBookingsEnabled As Boolean
End Class
