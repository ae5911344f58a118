''' <summary>
''' Pairs one centre's details with its list of yearly hourly rate caps.
''' </summary>
Public Class AdminCentreDetailsResponse
    Public Property Centre As AdminCentreDetailsPayload
    Public Property CCSHourlyRateCap As List(Of AdminCCSHourlyRateCap)
End Class
