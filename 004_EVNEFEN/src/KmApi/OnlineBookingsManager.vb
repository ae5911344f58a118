' Reads visible families, children, bookings and classes from the local database, shapes them into
' JSON and posts them to the online bookings service, which it also uses to upload or clear the
' centre logo and to fetch and update booking requests. The family id given at construction is
' shared state: it narrows the family, child and booking queries to one family, while classes are
' always sent in full. Sync assembles one payload from the four query helpers and posts it to
' either the verify or the sync endpoint. Booking requests fetched with GetBookingRequests can be
' sent back through UpdateBookingRequest, which can also roll confirmed or unavailable requests
' back to Pending.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.Linq
Imports System.Net.Http
Imports System.Threading.Tasks
Imports DordaNia.Services
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace KmApi
Public Class OnlineBookingsManager
    ''' <summary>
    ''' Chosen instead of API_BASE_URL when the kiosk training-mode setting is on.
    ''' </summary>
    Const API_TRAINING_URL = "https://online-bookings-dev.example/api/app"
    Const APP_TOKEN_KEY = "YOUR_APP_TOKEN_KEY"
    Const API_BASE_URL = "https://onlinebookings.example/api/app"
    ''' <summary>
    ''' When Nothing, the family, child and booking queries cover every visible record. When set,
    ''' each of those queries adds a filter on this family's GUID. GetClasses ignores it.
    ''' </summary>
    Private ReadOnly familyId As String
    Public ReadOnly Property http As Http
    ''' <summary>
    ''' Shared by every object built here, so null-valued properties are left out of the JSON rather
    ''' than sent as null.
    ''' </summary>
    Public Shared ReadOnly DefaultSerializer As JsonSerializer = New JsonSerializer() With {
        .NullValueHandling = NullValueHandling.Ignore
    }

    Public Sub New(Optional familyId As String = Nothing)
        Me.familyId = familyId
        ' The setting is read only here, so switching training mode later does not change the
        ' endpoint of an existing instance.
        Dim baseUrl As String = If(My.Settings.KM_KioskTrainingModeActivated, API_TRAINING_URL, API_BASE_URL)
        Me.http = New Http(baseUrl, APP_TOKEN_KEY)
    End Sub

    Sub UpdateCentreLogo(img As Image)
        ' Only the resized copy is uploaded. The content type below is still read from the
        ' original image's format.
        Dim logo = ImageUtils.ResizeImageConstrained(img, 150, 150)
        Dim payload As New JObject()
        Dim c As New ImageConverter()
        Dim imgInBytes As Byte() = CType(c.ConvertTo(logo, GetType(Byte())), Byte())
        ' Defaults to 1 when the centre setting is absent, and the resulting year-week's Sunday
        ' becomes the centre's syncedToDate in the logo payload.
        Dim WeeksToUpload As Integer = CInt(CentreSettingsManager.GetAll(False).GetOrDefault("WeeksToUploadOnlineBookings", 1))
        Dim currentWeekYearString As String = clsYearWeekDates.getYearWeekNumber(Date.Now, WeeksToUpload)
        payload.Add("centre", JObject.FromObject(New With {.id = clsCentreDetails.CentreGUID,
            .name = clsCentreDetails.CentreName,
            .email = clsCentreDetails.EmailAddress,
            .syncedToDate = clsYearWeekDates.GetSundayDateFromYW(currentWeekYearString)}, DefaultSerializer))
        payload.Add("logo", imgInBytes)
        payload.Add("contentType", GetImageFormat(img))
        ' Running the async send on the thread pool and reading Result makes this method block
        ' until the post finishes. The response itself is not used.
        Dim t = Task.Run(Async Function() Await http.SendAsync(HttpMethod.Post, "centre/UpdateLogo", payload))
        Dim response = t.Result
    End Sub

    Sub ClearCentreLogo()
        Dim payload As New JObject()
        payload.Add("id", CType(clsCentreDetails.CentreGUID, JToken))
        ' Blocks on the result in the same way as UpdateCentreLogo, sending only the centre id.
        Dim t = Task.Run(Async Function() Await http.SendAsync(HttpMethod.Post, "centre/ClearLogo", payload))
        Dim response = t.Result
    End Sub

    ''' <summary>
    ''' Maps the image's raw format to a short name for the JPEG, BMP, PNG, GIF and TIFF formats. No
    ''' other format is matched.
    ''' </summary>
    Function GetImageFormat(img As Image) As String
        Dim contentType As String
        If img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Jpeg) Then
            contentType = "jpeg"
        ElseIf img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Bmp) Then
            contentType = "bmp"
        ElseIf img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Png) Then
            contentType = "png"
        ElseIf img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Gif) Then
            contentType = "gif"
        ElseIf img.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Tiff) Then
            contentType = "tif"
        End If
        Return contentType
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien. Nothing is passed through as Nothing.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return Nothing
        Return value.Replace("'", "''")
    End Function

    Private Function GetBookings(fromWeek As String, toWeek As String) As JArray
        ' BETWEEN is inclusive and compares the YearWeek strings as text. Children and families
        ' are LEFT JOINed, but the WHERE clause requires c.Visible and f.Visible to equal 1. A
        ' transaction whose child or family row is missing therefore still drops out. Only
        ' EntryType 2 transactions that join to a session and its class are returned.
        Dim sSQL = $" 
            Select t.AccountTransactionsGuid, t.YearWeek, t.TransDate, t.ChildGUID, ch.ClassificationsGUID
            FROM (AccountTransactions AS t  
            left join Children c on c.ChildrenGuid = t.ChildGUID
            LEFT JOIN Families f on f.FamilyGuid = t.FamilyGuid
            INNER JOIN Sessions AS s ON t.EntryGuid = s.SessionsGUID)
            INNER JOIN Classifications AS ch ON s.ClassGUID = ch.ClassificationsGUID
            WHERE t.YearWeek Between '{EscapeSql(fromWeek)}' and '{EscapeSql(toWeek)}' AND t.EntryType=2 AND c.Visible = 1 AND ch.Visible = 1 AND f.Visible = 1 
            {iif(familyId IsNot Nothing, $" AND t.FamilyGuid = '{EscapeSql(familyId)}';", ";")}"
        Dim dt = gblDBConnector.GetDataTable(sSQL)
        Dim bookings As New JArray
        For Each child As DataRow In dt.Rows
            ' Each row becomes one booking. centreId is the same for every row because it comes
            ' from the current centre, not the query.
            bookings.Add(JObject.FromObject(New With {.id = child.Item("AccountTransactionsGuid"),
                .bookingDate = child.Item("TransDate"),
                .yearWeek = child.Item("YearWeek"),
                .studentId = child.Item("ChildGUID"),
                .classId = child.Item("ClassificationsGUID"),
                .centreId = clsCentreDetails.CentreGUID}, DefaultSerializer))
        Next
        Return bookings
    End Function

    Private Function GetChildren() As JArray
        ' Only visible children are returned, optionally narrowed to the instance's family.
        Dim query = $"SELECT 
                                            c.ChildrenGuid, c.Surname, c.FirstName, c.Gender, c.FamilyGuid, c.DOB, c.CRN
                                        FROM Children c 
                                        where c.visible = True
                                        {iif(familyId IsNot Nothing, $" AND c.FamilyGuid = '{EscapeSql(familyId)}';", ";")}"
        Dim dt = gblDBConnector.GetDataTable(query)
        Dim children As New JArray
        For Each child As DataRow In dt.Rows
            children.Add(JObject.FromObject(New With {.id = child.Item("ChildrenGuid"),
                .firstName = child.Item("FirstName"),
                .lastName = child.Item("Surname"),
                .dob = child.Item("DOB"),
                .crn = child.Item("CRN"),
                .gender = child.Item("Gender"),
                .familyId = child.Item("FamilyGuid")}, DefaultSerializer))
        Next
        Return children
    End Function

    Private Function GetFamilies() As JArray
        ' The family filter, when present, is placed before the terminating semicolon that both
        ' branches supply.
        Dim query = $"SELECT f.FamilyGUID, f.CentreGuid, f.GuardiansFirstName, f.GuardiansSurname, f.GuardiansHomePhone, f.GuardiansMobilePhone, f.EMail, f.Email2
                                        FROM Families f 
                                        where f.visible = True {iif(familyId IsNot Nothing, $" AND f.FamilyGUID = '{EscapeSql(familyId)}';", ";")}"
        Dim dt = gblDBConnector.GetDataTable(query)
        Dim children As New JArray
        For Each family As DataRow In dt.Rows
            ' The guardian's name and contact fields become the family object's own name, phone
            ' and email properties.
            children.Add(JObject.FromObject(New With {.id = family.Item("FamilyGUID"),
                .firstName = family.Item("GuardiansFirstName"),
                .lastName = family.Item("GuardiansSurname"),
                .phone = family.Item("GuardiansHomePhone"),
                .mobile = family.Item("GuardiansMobilePhone"),
                .email = family.Item("EMail"),
                .email2 = family.Item("Email2")}, DefaultSerializer))
        Next
        Return children
    End Function

    Private Function GetClasses() As JArray
        ' This query is not filtered by family, so even a single-family sync sends every visible
        ' class with TypeID 1.
        Dim query = $"
                    SELECT c.ClassificationsGUID, c.Name, c.Maximum, c.CentreGuid, c.Comments
                    FROM Classifications AS c
                    WHERE c.TypeID = 1 and c.Visible = True"
        Dim dt = gblDBConnector.GetDataTable(query)
        Dim classes As New JArray
        For Each row As DataRow In dt.Rows
            classes.Add(JObject.FromObject(New With {.id = row.Item("ClassificationsGUID"),
                .name = row.Item("Name"),
                .classMaximum = row.Item("Maximum"),
                .comments = row.Item("Comments")}, DefaultSerializer))
        Next
        Return classes
    End Function

    ''' <summary>
    ''' All four database queries run synchronously before the single await. syncedToDate is the
    ''' Sunday of toWeek. The verify flag both selects the endpoint and is included in the payload.
    ''' </summary>
    Public Async Function Sync(fromWeek As String, toWeek As String, Optional verify As Boolean = False) As Task
        Dim payload As New JObject
        payload.Add("centre", JObject.FromObject(New With {.id = clsCentreDetails.CentreGUID,
           .name = clsCentreDetails.CentreName,
           .email = clsCentreDetails.EmailAddress,
           .syncedToDate = clsYearWeekDates.GetSundayDateFromYW(toWeek)}, DefaultSerializer))
        payload.Add("families", GetFamilies())
        payload.Add("bookings", GetBookings(fromWeek, toWeek))
        payload.Add("students", GetChildren())
        payload.Add("classes", GetClasses())
        payload.Add("verify", verify)

        Await http.SendAsync(HttpMethod.Post, If(verify, "centre/verify", "centre/sync"), payload)
    End Function

    ''' <summary>
    ''' The service response is deserialized straight into a list of BookingDto.
    ''' </summary>
    Public Async Function GetBookingRequests() As Task(Of List(Of BookingDto))
        Dim payload As New JObject
        payload.Add("centreId", CType(clsCentreDetails.CentreGUID, JToken))
        Dim response = Await http.SendAsync(Of List(Of BookingDto))(HttpMethod.Post, "centre/BookingRequests", payload)
        Return response
    End Function

    ''' <summary>
    ''' Returns the service's response as a string without inspecting it.
    ''' </summary>
    Public Async Function ClearCentreData() As Task(Of String)
        Dim payload As New JObject
        payload.Add("id", CType(clsCentreDetails.CentreGUID, JToken))
        Dim response = Await http.SendAsync(HttpMethod.Post, "centre/ClearCentre", payload)
        Return response
    End Function

    ''' <summary>
    ''' With rollback, only bookings whose status is Confirmed or Unavailable are sent, each reset
    ''' to Pending, and all others are omitted. For example, Confirmed, Pending and Unavailable
    ''' bookings yield two items, both Pending. Without rollback, every booking is sent with its
    ''' current status.
    ''' </summary>
    Public Async Function UpdateBookingRequest(bookings As List(Of BookingDto), Optional rollback As Boolean = False) As Task(Of List(Of BookingDto))
        Dim payload As New JObject
        Dim cartItems As New JArray
        If rollback Then
            For Each b In bookings.Where(Function(t) t.Status = "Confirmed" Or t.Status = "Unavailable")
                cartItems.Add(JObject.FromObject(New With {
                    .Id = b.Id,
                    .Status = "Pending"}, DefaultSerializer))
            Next
        Else
            For Each b In bookings
                cartItems.Add(JObject.FromObject(New With {
                    .Id = b.Id,
                    .Status = b.Status}, DefaultSerializer))
            Next
        End If

        payload.Add("centreId", CType(clsCentreDetails.CentreGUID, JToken))
        payload.Add("bookings", cartItems)
        ' The service's reply is deserialized as the updated list of BookingDto and returned to
        ' the caller.
        Dim response = Await http.SendAsync(Of List(Of BookingDto))(HttpMethod.Post, "centre/updateRequest", payload)
        Return response
    End Function
End Class
End Namespace
