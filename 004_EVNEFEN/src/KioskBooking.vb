''' <summary>
''' A booking as the kiosk server sends it (JSON keys id, date, studentName, classId, sessionId).
''' SessionId is Nothing for a booking made at the kiosk without a session.
''' </summary>
Public Class KioskBooking
    Public Property Id As Guid
    Public Property [Date] As Date
    Public Property StudentName As String
    Public Property ClassId As Guid
    Public Property SessionId As Guid?
End Class
