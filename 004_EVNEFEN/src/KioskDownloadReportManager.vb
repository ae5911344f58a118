' Records one report entry per call while booking JSON objects are processed. Each named method
' chooses a type, subject and message, and most pass them to AddItem, which copies the booking
' fields out of the JObject. Entries build up in one shared list until Clear is called. Callers
' check HasItems and read a copy through GetItems.
Imports Newtonsoft.Json.Linq

Public Class KioskDownloadReportManager

    ''' <summary>
    ''' Shared by every reporting method. Entries keep insertion order and remain until Clear is
    ''' called.
    ''' </summary>
    Private reportItems As New List(Of KioskDownloadReportItem)

    Public Sub Clear()
        reportItems.Clear()
    End Sub

    ''' <summary>
    ''' A missing key interpolates to an empty string, so a record without names gives StudentName
    ''' ", ". A missing "date" key makes the indexer return Nothing, so ToObject fails.
    ''' </summary>
    Public Sub AddItem(ByVal type As KioskDownloadReportType, ByVal subject As String, ByVal message As String, entityObject As JObject)
        Dim r As New KioskDownloadReportItem
        r.Type = type
        r.Subject = subject
        r.Message = message
        r.BookingId = $"{entityObject("id")}"
        ' Surname comes first: surname Smith and firstname Ann give "Smith, Ann".
        r.StudentName = $"{entityObject("studentSurname")}, {entityObject("studentFirstname")}"
        r.BookingDate = entityObject("date").ToObject(Of Date)
        r.SessionName = $"{entityObject("sessionName")}"
        r.ClassName = $"{entityObject("className")}"
        r.BookingStatus = $"{entityObject("bookingStatus")}"
        r.AttendanceStatus = $"{entityObject("attendanceStatus")}"
        r.Origin = $"{entityObject("origin")}"
        reportItems.Add(r)
    End Sub

    Public Sub BookingUpdatedSuccessfully(entityObject As JObject)
        AddItem(KioskDownloadReportType.Success, "Booking updated", "The booking was successfully updated.", entityObject)
    End Sub

    Public Sub BookingNotFound(entityObject As JObject)
        ' Builds the entry inline instead of calling AddItem, so Origin is left unset on this
        ' entry.
        Dim r As New KioskDownloadReportItem
        r.Type = KioskDownloadReportType.Error
        r.Subject = "Booking not found"
        r.Message = "Booking might be deleted or database restored."
        r.BookingId = $"{entityObject("id")}"
        r.StudentName = $"{entityObject("studentSurname")}, {entityObject("studentFirstname")}"
        r.BookingDate = entityObject("date").ToObject(Of Date)
        r.SessionName = $"{entityObject("sessionName")}"
        r.ClassName = $"{entityObject("className")}"
        r.BookingStatus = $"{entityObject("bookingStatus")}"
        r.AttendanceStatus = $"{entityObject("attendanceStatus")}"
        reportItems.Add(r)
    End Sub

    Public Sub KioskLockEnabled(entityObject As JObject, row As DataRow)
        Dim attendanceStatus = $"{entityObject("attendanceStatus")}"
        ' The times are formatted with HH:mm, for example 14:05, and appear only in the message
        ' text.
        Dim signInDateTime = $"{entityObject("signInDateTime"):HH:mm}"
        Dim signOutDateTime = $"{entityObject("signOutDateTime"):HH:mm}"
        AddItem(KioskDownloadReportType.Warn, "Kiosk Lock Enabled", $"The booking will not be changed. Attendance: {attendanceStatus}, Sign In/Out: {signInDateTime} - {signOutDateTime}", entityObject)
    End Sub

    Public Sub SessionDifferent(entityObject As JObject, row As DataRow)
        Dim attendanceStatus = entityObject("attendanceStatus")
        ' Sets the absence flag stored in the row against the attendance in the JObject, so the
        ' message shows the old value beside the new one.
        Dim absent = BoolCheck(row("Absent"))
        AddItem(KioskDownloadReportType.Warn, "Session Different", $"The session type was updated. Actual Attendance: {If(absent, "absent", "present")} | New Attendance: {attendanceStatus} ", entityObject)
    End Sub

    Public Sub AttendanceSubmittedGovernment(entityObject As JObject)
        AddItem(KioskDownloadReportType.Warn, "Attendance Submitted Government", "The attendance was uploaded to the Government.", entityObject)
    End Sub

    Public Sub GenericError(errorMessage As String, entityObject As JObject)
        AddItem(KioskDownloadReportType.Error, "Generic Error", errorMessage, entityObject)
    End Sub

    Public Sub BookingIdChanged(entityObject As JObject, row As DataRow)
        ' The message pairs the row's AccountTransactionsGuid, the previous ID, with the JObject's
        ' id, the new ID.
        AddItem(KioskDownloadReportType.Warn, "Booking Id Modified", $"The Booking ID was modified since latest download. The ID will be updated on DordaNia from {row("AccountTransactionsGuid")} to {entityObject("id")}", entityObject)
    End Sub

    Public Function HasItems() As Boolean
        Return reportItems.Count > 0
    End Function

    Public Function GetItems() As IList(Of KioskDownloadReportItem)
        ' Returns a new list, so callers cannot add or remove the manager's entries. The item
        ' objects themselves are shared.
        Return reportItems.ToList()
    End Function

End Class
