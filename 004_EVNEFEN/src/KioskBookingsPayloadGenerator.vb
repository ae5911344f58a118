' Builds the JSON payloads a kiosk receives for a set of bookings, and a second payload that marks
' given bookings as deleted. The constructor stores one SQL filter clause and its parameters.
' Generate runs four queries that share that clause, keeps the results as named tables in one
' DataSet, and turns each table into a JSON array under the centre's id. Families and classes are
' derived by grouping the children and sessions tables; they have no queries of their own.
' Generate must run before any GetJson method, because those methods read the DataSet it fills,
' and Dispose releases that DataSet.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class KioskBookingsPayloadGenerator
    Implements IDisposable

    ''' <summary>
    ''' The clause is appended as-is after the joins of every query, so it must supply its own WHERE
    ''' keyword and may reference t, Children, Sessions and Classifications. The contacts query's
    ''' filtering subquery joins no Families table, so a clause that names Families fails there.
    ''' </summary>
    Private Property WhereStatement As String

    ''' <summary>
    ''' The clause's values, as the name/value pairs that ParamSql takes.
    ''' </summary>
    Private Property WhereParameters As Object()

    ''' <summary>
    ''' Holds the bookings, children, contacts and sessions tables, each named so the GetJson
    ''' methods can find it; it stays Nothing until LoadBookings runs.
    ''' </summary>
    Private dsBookings As DataSet

    ''' <summary>
    ''' Every JObject.FromObject call here uses this serializer so that properties whose value is
    ''' Nothing are left out of the JSON; NullIfEmptyString relies on this to drop blank fields.
    ''' </summary>
    Public Shared ReadOnly DefaultSerializer As New JsonSerializer() With {.NullValueHandling = NullValueHandling.Ignore}

    ''' <summary>
    ''' Rejects a clause that is Nothing or empty, though whitespace still passes. The parameters
    ''' are stored untouched and passed to each of the four queries.
    ''' </summary>
    Public Sub New(whereStatement As String, ParamArray whereParameters() As Object)
        If String.IsNullOrEmpty(whereStatement) Then
            Throw New ArgumentNullException(NameOf(whereStatement))
        End If
        Me.WhereStatement = whereStatement
        Me.WhereParameters = whereParameters
    End Sub


    ''' <summary>
    ''' Reloads all four tables on every call, then builds one object holding the centre id and six
    ''' arrays, all drawn from the tables just loaded.
    ''' </summary>
    Public Function Generate() As JObject

        LoadBookings()

        Dim jPayload As New JObject From {
            {"centreId", clsCentreDetails.CentreGUID},
            {"bookings", GetJsonBookings()},
            {"students", GetJsonStudents()},
            {"families", GetJsonFamilies()},
            {"contacts", GetJsonContacts()},
            {"classes", GetJsonClasses()},
            {"sessions", GetJsonSessions()}
        }

        Return jPayload

    End Function

    ''' <summary>
    ''' Needs no database access. Each entry of the given array keeps only its id and yearWeek and
    ''' gains deleted = True, which tells the receiver to remove it. An empty array yields an empty
    ''' bookings list.
    ''' </summary>
    Public Function GenerateDeleteBookingsPayload(bookings As JArray) As JObject

        Dim jPayload As New JObject From {
            {"centreId", clsCentreDetails.CentreGUID}
        }
        ' The query is deferred and runs only when the JArray constructor below enumerates it.
        Dim jBookings = From b In bookings Select JObject.FromObject(New With {
            .id = b("id"),
            .yearWeek = b("yearWeek"),
            .deleted = True
        }, DefaultSerializer)

        jPayload.Add("bookings", New JArray(jBookings))

        Return jPayload

    End Function

    ''' <summary>
    ''' Replaces any earlier DataSet and runs the four queries in turn. A failing query stops the
    ''' load and leaves the set partly filled.
    ''' </summary>
    Private Sub LoadBookings()
        dsBookings = New DataSet()
        dsBookings.Tables.Add(GenerateBookingsDataTable())
        dsBookings.Tables.Add(GenerateChildrenDataTable())
        dsBookings.Tables.Add(GenerateContactsDataTable())
        dsBookings.Tables.Add(GenerateSessionsDataTable())
    End Sub

    ''' <summary>
    ''' Turns any value into its text. Nothing, DBNull, and blank or whitespace text all become
    ''' Nothing, which DefaultSerializer then omits. Example: "  " gives Nothing, so that phone
    ''' field disappears from the contact, while " 0412" is returned unchanged with its space.
    ''' </summary>
    Private Function NullIfEmptyString(content As Object)
        Dim text As String = $"{content}"
        If String.IsNullOrWhiteSpace(text) Then
            Return Nothing
        End If
        Return text
    End Function

    ''' <summary>
    ''' Adds one entry per bookings row, and deleted is always False here, unlike in
    ''' GenerateDeleteBookingsPayload. DataRow column lookup falls back to a case-insensitive match,
    ''' so "id" finds the query's Id column.
    ''' </summary>
    Private Function GetJsonBookings() As JArray
        Dim jBookings As New JArray()
        For Each dr As DataRow In dsBookings.Tables("bookings").Rows
            jBookings.Add(JObject.FromObject(New With {
                .id = dr("id"),
                .yearWeek = dr("YearWeek"),
                .[date] = dr("Date"),
                .studentId = dr("ChildId"),
                .classId = dr("ClassId"),
                .sessionId = dr("SessionId"),
                .isAbsent = modLibrary.BoolCheck(dr("Absent")),
                .deleted = False
            }, DefaultSerializer))
        Next
        Return jBookings
    End Function

    ''' <summary>
    ''' Skips contacts whose name is blank, which covers partner and emergency slots that a family
    ''' left empty, because concat_ws of two missing names yields an empty string. Blank phone
    ''' numbers are omitted rather than sent as empty text.
    ''' </summary>
    Private Function GetJsonContacts() As JArray
        Dim jContacts As New JArray()
        For Each dr As DataRow In dsBookings.Tables("contacts").Rows
            If Not String.IsNullOrWhiteSpace($"{dr("Name")}") Then
                jContacts.Add(JObject.FromObject(New With {
                    .id = dr("ContactId"),
                    .familyId = dr("FamilyId"),
                    .name = dr("Name"),
                    .phoneNumber = NullIfEmptyString(dr("HomePhone")),
                    .mobileNumber = NullIfEmptyString(dr("MobilePhone")),
                    .isVisible = modLibrary.BoolCheck(dr("IsVisible"))
                }, DefaultSerializer))
            End If
        Next
        Return jContacts
    End Function

    ''' <summary>
    ''' The sessions table has one row per session and repeats its class's columns. Grouping by
    ''' ClassId keeps one class per id, taking the name and comments from the group's first row.
    ''' Example: class C with sessions S1 and S2 gives two rows but only one class entry.
    ''' </summary>
    Private Function GetJsonClasses() As JArray
        Dim jClasses As New JArray()
        For Each grp In dsBookings.Tables("sessions").AsEnumerable().GroupBy(Function(r) r("ClassId"))
            Dim dr As DataRow = grp.First
            jClasses.Add(JObject.FromObject(New With {
                .id = dr("ClassId"),
                .name = dr("ClassName"),
                .comments = NullIfEmptyString(dr("ClassComments"))
            }, DefaultSerializer))
        Next
        Return jClasses
    End Function

    ''' <summary>
    ''' Adds one entry per sessions row. The sessions query has already formatted the times as hours
    ''' and minutes, e.g. 09:30.
    ''' </summary>
    Private Function GetJsonSessions() As JArray
        Dim jSessions As New JArray()
        For Each dr In dsBookings.Tables("sessions").Rows
            jSessions.Add(JObject.FromObject(New With {
                .id = dr("SessionId"),
                .classId = dr("ClassId"),
                .name = dr("SessionName"),
                .startTime = dr("SessionStartTime"),
                .finishTime = dr("SessionFinishTime")
            }, DefaultSerializer))
        Next
        Return jSessions
    End Function
    ''' <summary>
    ''' Groups the children rows by FamilyId, so a family with two booked children appears only
    ''' once, with guardian names taken from the first child's row. "FamilyFirstName" matches the
    ''' query's FamilyFirstname alias through the case-insensitive column lookup.
    ''' </summary>
    Private Function GetJsonFamilies() As JArray
        Dim jFamilies As New JArray()
        For Each grp In dsBookings.Tables("children").AsEnumerable().GroupBy(Function(r) r("FamilyId"))
            Dim dr As DataRow = grp.First
            jFamilies.Add(JObject.FromObject(New With {
                .id = dr("FamilyId"),
                .firstName = dr("FamilyFirstName"),
                .lastName = dr("FamilySurname")
            }, DefaultSerializer))
        Next
        Return jFamilies
    End Function

    ''' <summary>
    ''' Adds one entry per distinct child, and familyId links each student to an entry built by
    ''' GetJsonFamilies.
    ''' </summary>
    Private Function GetJsonStudents() As JArray
        Dim jStudents As New JArray()
        For Each dr In dsBookings.Tables("children").Rows
            jStudents.Add(JObject.FromObject(New With {
                .id = dr("ChildId"),
                .firstName = dr("ChildFirstName"),
                .lastName = dr("ChildLastName"),
                .gender = dr("ChildGender"),
                .familyId = dr("FamilyId")
            }, DefaultSerializer))
        Next
        Return jStudents
    End Function

    ''' <summary>
    ''' Returns one row per matching transaction, carrying the child, class and session ids that tie
    ''' it to the other tables.
    ''' </summary>
    Private Function GenerateBookingsDataTable() As DataTable
        Dim q As String = $"Select t.AccountTransactionsGuid as Id
	                                    ,t.YearWeek
	                                    ,t.TransDate As Date
	                                    ,t.Absent
	                                    ,Children.ChildrenGuid As ChildId
	                                    ,Children.FamilyGuid As FamilyId
	                                    ,Classifications.ClassificationsGuid As ClassId
	                                    ,Sessions.SessionsGuid as SessionId
	                                    ,concat(t.ChildGuid, '@', t.EntryGuid, '@', DATE_FORMAT(t.TransDate, '%Y-%m-%d')) as UniqueId
                                    FROM (
	                                    Children INNER JOIN (
		                                    (
			                                    AccountTransactions as t INNER JOIN Sessions On t.EntryGuid = Sessions.SessionsGuid
			                                    ) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid
		                                    ) On Children.ChildrenGuid = t.ChildGuid
	                                    )
                                    INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid {WhereStatement}"
        ' ParamSql.Table receives the stored parameters for the clause's placeholders. The table
        ' must be named bookings for GetJsonBookings to find it.
        Dim result = ParamSql.Table(q, WhereParameters)
        result.TableName = "bookings"
        If clsCentreDetails.IsIxririoPassword = True Then
            MsgBox(q)
            Clipboard.SetText(q)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Uses Distinct over the same joins and clause, so each booked child appears once however many
    ''' bookings it has. Gender maps M to boy, F to girl, and anything else, including NULL, to B.
    ''' </summary>
    Private Function GenerateChildrenDataTable() As DataTable
        Dim q As String = $"Select Distinct
	                                    Children.ChildrenGuid As ChildId
	                                    ,Children.Surname As ChildLastName
	                                    ,Children.FirstName As ChildFirstName
	                                    ,IF(Children.Gender = 'M', 'boy', IF(Children.Gender = 'F','girl','B')) AS ChildGender
	                                    ,Families.FamilyGuid as FamilyId
	                                    ,Families.GuardiansSurname As FamilySurname
	                                    ,Families.GuardiansFirstname As FamilyFirstname
                                    FROM (
	                                    Children INNER JOIN (
		                                    (
			                                    AccountTransactions as t INNER JOIN Sessions On t.EntryGuid = Sessions.SessionsGuid
			                                    ) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid
		                                    ) On Children.ChildrenGuid = t.ChildGuid
	                                    )
                                    INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid {WhereStatement}"
        Dim result = ParamSql.Table(q, WhereParameters)
        result.TableName = "children"
        Return result
    End Function

    Private Function GenerateContactsDataTable() As DataTable
        Dim children = $"Select c.* From (
                                        Select
                                               concat(f.FamilyGuid, '@1') as ContactId,
                                               f.FamilyGuid as FamilyId,
	                                           concat_ws(' ',f.GuardiansFirstName, f.GuardiansSurname) as Name,
	                                           f.GuardiansHomePhone as HomePhone,
	                                           f.GuardiansMobilePhone as MobilePhone,
                                               True as IsVisible
                                        From Families as f
                                        UNION
                                        Select concat(f.FamilyGuid,'@2') as ContactId,
                                               f.FamilyGuid as FamilyId,
	                                           concat_ws(' ',f.PartnersFirstName, f.PartnersSurname) as Name,
	                                           f.PartnersHomePhone as HomePhone,
	                                           f.PartnersMobilePhone as MobilePhone,
                                               f.IsPartnerContactKioskVisible as IsVisible
                                        From Families as f
                                        UNION
                                        Select concat(f.FamilyGuid, '@3') as ContactId,
                                               f.FamilyGuid as FamilyId,
	                                           f.EmergenceyContact1 as Name,
	                                           f.EmergenceyPhone1 as HomePhone,
	                                           f.EmergenceyMobile1 as MobilePhone,
                                               f.IsEmergencyContact1KioskVisible as IsVisible
                                        From Families as f
                                        UNION
                                        Select concat(f.FamilyGuid, '@4') as ContactId,
                                               f.FamilyGuid as FamilyId,
	                                           f.EmergenceyContact2 as Name,
	                                           f.EmergenceyPhone2 as HomePhone,
	                                           f.EmergenceyMobile2 as MobilePhone,
                                               f.IsEmergencyContact2KioskVisible as IsVisible
                                        From Families as f
                                        UNION
                                        Select concat(f.FamilyGuid, '@5') as ContactId,
                                               f.FamilyGuid as FamilyId,
	                                           f.EmergenceyContact3 as Name,
	                                           f.EmergenceyPhone3 as HomePhone,
	                                           f.EmergenceyMobile3 as MobilePhone,
                                               f.IsEmergencyContact3KioskVisible as IsVisible
                                        From Families as f) as c
                                Where c.FamilyId In (
                                Select distinct t.FamilyGuid
                                From (((AccountTransactions as t
	                                Inner Join Sessions On t.EntryGuid = Sessions.SessionsGuid)
	                                Inner Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid)
	                                Inner Join Children On t.ChildGuid = Children.ChildrenGuid)
                                {WhereStatement}) Order By ContactId"
        Dim result = ParamSql.Table(children, WhereParameters)
        result.TableName = "contacts"
        Return result
    End Function

    ''' <summary>
    ''' Returns distinct session rows with their class columns repeated, and GetJsonClasses derives
    ''' the classes from this same table. %H:%i keeps 24-hour hours and minutes, so a 14:05:00 start
    ''' becomes 14:05.
    ''' </summary>
    Private Function GenerateSessionsDataTable() As DataTable

        Dim q As String = $"Select Distinct
	                                     Sessions.SessionsGuid As SessionId
	                                    ,Sessions.ClassGuid as ClassId
	                                    ,Sessions.Name as SessionName
	                                    ,DATE_Format(Sessions.Start, '%H:%i') as SessionStartTime
	                                    ,DATE_Format(Sessions.Finish, '%H:%i') as SessionFinishTime
	                                    ,Classifications.Name as ClassName
	                                    ,Classifications.Comments as ClassComments
                                    FROM (
	                                    Children INNER JOIN (
		                                    (
			                                    AccountTransactions as t INNER JOIN Sessions On t.EntryGuid = Sessions.SessionsGuid
			                                    ) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid
		                                    ) On Children.ChildrenGuid = t.ChildGuid
	                                    )
                                    INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid {WhereStatement}"
        Dim result = ParamSql.Table(q, WhereParameters)
        result.TableName = "sessions"
        Return result
    End Function

    ''' <summary>
    ''' Does nothing if Generate never ran; otherwise it empties and disposes the DataSet.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If dsBookings IsNot Nothing Then
            dsBookings.Clear()
            dsBookings.Dispose()
        End If
    End Sub
End Class
