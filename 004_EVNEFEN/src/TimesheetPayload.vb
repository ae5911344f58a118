''' <summary>
''' Holds one day's timesheet, with its in and out times kept as strings.
''' </summary>
Public Class TimesheetPayload
    Public Property timeIn As String
    Public Property timeOut As String
    Public Property tsDate As Date
End Class
