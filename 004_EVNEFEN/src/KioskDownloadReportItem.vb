''' <summary>
''' Holds one report entry: its severity type, subject and message, plus booking details copied from
''' a JSON booking record. BookingDate is nullable, unlike the text fields.
''' </summary>
Public Class KioskDownloadReportItem

    Public Property Type As KioskDownloadReportType
    Public Property Subject As String
    Public Property Message As String
    Public Property BookingId As String
    Public Property StudentName As String
    Public Property BookingDate As Date?
    Public Property SessionName As String
    Public Property ClassName As String
    Public Property BookingStatus As String
    Public Property AttendanceStatus As String
    Public Property Origin As String

End Class
