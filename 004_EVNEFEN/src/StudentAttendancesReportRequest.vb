''' <summary>
''' Requests a student's attendance report across a year-week range, sent to a list of emails that
''' starts empty rather than Nothing.
''' </summary>
Public Class StudentAttendancesReportRequest
    Public Property StudentId As Guid
    Public Property FromYearWeek As String
    Public Property ToYearWeek As String
    Public Property SendToEmails As IList(Of String) = New List(Of String)
End Class
