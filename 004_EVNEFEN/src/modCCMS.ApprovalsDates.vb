' Resolves which person counts as authorised for an approval ID, maps between numeric approval
' codes, per-service approval IDs and short prefixes, and supplies date helpers for week Mondays,
' ages and database date literals. The approval functions share state through clsCentreDetails:
' its login name fields drive the user lookup, and the Authorised fields it fills are read
' elsewhere. GetCCBAprovalID and GetCCBApprovalValue map the same six code and ID pairs in
' opposite directions, so they only agree once the service approval ID fields are loaded.
' FormatDateForDBEntry depends on the configured database type, so the same date yields different
' literals per backend.
Option Explicit On

Partial Module modCCMS

    ''' <summary>
    ''' Looks up the login user's row for this approval. It tries current rows first and then falls
    ''' back to any row. It returns the resulting authorised first name and sets AuthorisedWarning
    ''' when the login user is used in place of a qualifying row.
    ''' </summary>
    Public Function SetAuthorisedPersonDetails(ByVal inCCBApprovalID As String, Optional ByRef AuthorisedWarning As String = Nothing) As String

        Dim objAuth As New DataTable

        ' Each single quote in the values is doubled so that an apostrophe in a name does not end
        ' the SQL string literal early.
        Dim strSQL As String = "Select * from Approvals_Users where CCBApprovalID = '" & Replace(inCCBApprovalID, "'", "''") & "' and Lastname = '" & Replace(clsCentreDetails.KMLoginLastName, "'", "''") & "' and Firstname = '" & Replace(clsCentreDetails.KMLoginFirstName, "'", "''") & "' and IsCurrent = True "

        Vars.gblDBConnector.FillDataTable(objAuth, strSQL)
        objAuth.TableName = "FindUser"

        ' Only the first current row is checked here. If there are several current rows, any later
        ' ones are ignored.
        If objAuth.Rows.Count > 0 Then
            Dim dr As DataRow = objAuth.Rows.Item(0)
            ' The two flags are combined before conversion, so either flag is enough. The status
            ' must also equal "Authorised" exactly, and the row's ID must match the argument as an
            ' exact string.
            If CBool(dr("IsAuthorisedPerson") Or dr("IsKeyPersonnel")) = True AndAlso dr("AuthorisationStatus").ToString = "Authorised" AndAlso dr("CCBApprovalID").ToString = inCCBApprovalID Then
                clsCentreDetails.AuthorisedPersonnelFirstName = dr("Firstname").ToString
                clsCentreDetails.AuthorisedPersonnelLastName = dr("Lastname").ToString
                clsCentreDetails.AuthorisedPersonnelID = dr("SPPersonnelId").ToString
                clsCentreDetails.AuthorisedIsAuthorised = CBool(dr("IsAuthorisedPerson"))
                clsCentreDetails.AuthorisationStatus = dr("AuthorisationStatus")
                clsCentreDetails.AuthorisedIsKeyPersonnel = CBool(dr("IsKeyPersonnel"))
            Else
                ' The row does not qualify, so the login name stands in and a warning is returned.
                ' The personnel ID still comes from the row, and AuthorisationStatus and
                ' AuthorisedIsKeyPersonnel keep whatever values they held before.
                clsCentreDetails.AuthorisedPersonnelFirstName = clsCentreDetails.KMLoginFirstName
                clsCentreDetails.AuthorisedPersonnelLastName = clsCentreDetails.KMLoginLastName
                clsCentreDetails.AuthorisedPersonnelID = dr("SPPersonnelId").ToString
                AuthorisedWarning = "Current User not Authorised Yet"
                clsCentreDetails.AuthorisedIsAuthorised = False
            End If
        Else
            ' The same lookup without the IsCurrent filter, so rows that are not current for this
            ' user and approval are also considered.
            strSQL = "Select * from Approvals_Users where CCBApprovalID = '" & Replace(inCCBApprovalID, "'", "''") & "' and Lastname = '" & Replace(clsCentreDetails.KMLoginLastName, "'", "''") & "' and Firstname = '" & Replace(clsCentreDetails.KMLoginFirstName, "'", "''") & "'"
            ' The table is emptied before refilling, so only rows from the second query are
            ' scanned.
            objAuth.Clear()

            Vars.gblDBConnector.FillDataTable(objAuth, strSQL)
            objAuth.TableName = "FindUser"

            ' Every qualifying row overwrites the fields, so the last qualifying row wins.
            ' AuthorisedIsKeyPersonnel is not updated in this path.
            For Each dr As DataRow In objAuth.Rows
                If CBool(dr("IsAuthorisedPerson") Or dr("IsKeyPersonnel")) = True AndAlso dr("AuthorisationStatus").ToString = "Authorised" AndAlso dr("CCBApprovalID").ToString = inCCBApprovalID Then
                    clsCentreDetails.AuthorisedPersonnelFirstName = dr("Firstname").ToString
                    clsCentreDetails.AuthorisedPersonnelLastName = dr("Lastname").ToString
                    clsCentreDetails.AuthorisedPersonnelID = dr("SPPersonnelId").ToString
                    clsCentreDetails.AuthorisedIsAuthorised = CBool(dr("IsAuthorisedPerson"))
                    clsCentreDetails.AuthorisationStatus = dr("AuthorisationStatus")
                End If
            Next

            ' If rows exist but none qualifies, nothing is assigned and no warning is set. The
            ' fields keep the values from any earlier call.
            If objAuth.Rows.Count = 0 Then
                clsCentreDetails.AuthorisedPersonnelFirstName = clsCentreDetails.KMLoginFirstName
                clsCentreDetails.AuthorisedPersonnelLastName = clsCentreDetails.KMLoginLastName
                clsCentreDetails.AuthorisedPersonnelID = clsCentreDetails.AuthorisedPersonnelID
                clsCentreDetails.AuthorisedIsAuthorised = False
                AuthorisedWarning = "Current User not Authorised Yet"
            End If
        End If

        ' The result is the first name set above, or the one left from an earlier call when
        ' nothing was assigned.
        Return clsCentreDetails.AuthorisedPersonnelFirstName

    End Function

    ''' <summary>
    ''' Maps a numeric code to the service's stored approval ID. Codes without a case, such as 8 and
    ''' 9, return an empty string.
    ''' </summary>
    Public Function GetCCBAprovalID(ByVal CCBApprovalValue As Integer) As String

        Dim RetVal As String = ""
        Select Case CCBApprovalValue
            Case 2
                RetVal = clsCentreDetails.ServiceCCBApprovalIDASC
            Case 1
                RetVal = clsCentreDetails.ServiceCCBApprovalIDBSC

            Case 0
                RetVal = clsCentreDetails.ServiceCCBApprovalIDLDC

            Case 5
                RetVal = clsCentreDetails.ServiceCCBApprovalIDOCC

            Case 7
                RetVal = clsCentreDetails.ServiceCCBApprovalIDPS

            Case 3
                RetVal = clsCentreDetails.ServiceCCBApprovalIDVAC

        End Select

        Return RetVal

    End Function

    ''' <summary>
    ''' The inverse of GetCCBAprovalID. Cases are tested in order and the first field equal to the
    ''' argument wins, so if two fields held the same ID the earlier case's code would be returned.
    ''' An ID with no match returns -1.
    ''' </summary>
    Public Function GetCCBApprovalValue(ByVal CCBApprovalID As String) As Integer

        Dim RetVal As Integer = -1

        Select Case CCBApprovalID
            Case clsCentreDetails.ServiceCCBApprovalIDASC
                RetVal = 2
            Case clsCentreDetails.ServiceCCBApprovalIDBSC
                RetVal = 1

            Case clsCentreDetails.ServiceCCBApprovalIDLDC
                RetVal = 0

            Case clsCentreDetails.ServiceCCBApprovalIDOCC
                RetVal = 5

            Case clsCentreDetails.ServiceCCBApprovalIDPS
                RetVal = 7

            Case clsCentreDetails.ServiceCCBApprovalIDVAC
                RetVal = 3

        End Select

        Return RetVal

    End Function

    ''' <summary>
    ''' Covers every code handled by the functions above, plus 8 and 9, which have no stored ID. Any
    ''' other code returns an empty string.
    ''' </summary>
    Public Function GetCCBAprovalPreFix(ByVal CCBApprovalValue As Integer) As String

        Dim RetVal As String = ""
        Select Case CCBApprovalValue
            Case 2
                RetVal = "ASC"
            Case 1
                RetVal = "BSC"
            Case 8
                RetVal = "FDC"
            Case 0
                RetVal = "LDC"
            Case 9
                RetVal = "NAN"
            Case 5
                RetVal = "OCC"
            Case 7
                RetVal = "PS"
            Case 3
                RetVal = "VAC"
        End Select

        Return RetVal

    End Function

End Module

Module modDateRoutines

    ''' <summary>
    ''' The first two characters pick a fixed Monday for that year, and the next two give a week
    ''' number. Each week past 1 adds seven days. For example, "1003" starts at 4 Jan 2010 and steps
    ''' twice to reach 18 Jan 2010.
    ''' </summary>
    Public Function GetMondayDateFromYW(ByVal inYearWeek As String) As Date

        Dim returnDate As Date

        Dim dt As Date
        ' Mid is 1-based, so this takes the first two characters. A year outside 07 to 31 leaves
        ' dt at the default Date value.
        Select Case Mid(inYearWeek, 1, 2)
            Case "07"
                dt = #1/1/2007#
            Case "08"
                dt = #1/7/2008#
            Case "09"
                dt = #1/5/2009#
            Case "10"
                dt = #1/4/2010#
            Case "11"
                dt = #1/3/2011#
            Case "12"
                dt = #1/2/2012#
            Case "13"
                dt = #1/7/2013#
            Case "14"
                dt = #1/6/2014#
            Case "15"
                dt = #1/5/2015#
            Case "16"
                dt = #1/4/2016#
            Case "17"
                dt = #1/2/2017#
            Case "18"
                dt = #1/1/2018#
            Case "19"
                dt = #1/7/2019#
            Case "20"
                dt = #1/6/2020#
            Case "21"
                dt = #1/4/2021#
            Case "22"
                dt = #1/3/2022#
            Case "23"
                dt = #1/2/2023#
            Case "24"
                dt = #1/1/2024#
            Case "25"
                dt = #1/6/2025#
            Case "26"
                dt = #1/5/2026#
            Case "27"
                dt = #1/4/2027#
            Case "28"
                dt = #1/3/2028#
            Case "29"
                dt = #1/1/2029#
            Case "30"
                dt = #1/7/2030#
            Case "31"
                dt = #1/6/2031#
        End Select

        Try
            Dim outWeek As Integer = 1
            ' A trimmed input of three characters or fewer skips the loop and returns the week-1
            ' date. A week of 0 or 1 also returns the base date.
            If inYearWeek.Trim.Length > 3 Then
                Do Until CInt(inYearWeek.Substring(2, 2)) <= outWeek
                    outWeek += 1
                    dt = DateAdd(DateInterval.Day, 7, dt)
                Loop
            End If
        Catch ex As Exception
            dt = Nothing
        End Try

        returnDate = dt
        Return returnDate

    End Function

    Public Function GetMondayDate(ByVal dt As Date) As Date
        'function get the first monday date
        Dim dt1 As Date
        ' DayOfWeek 0 is Sunday, so Sunday goes back six days, which treats weeks as running
        ' Monday to Sunday. Wednesday (3) goes back two days.
        If dt.DayOfWeek = 0 Then
            dt1 = dt.AddDays(-6)
        Else
            dt1 = dt.AddDays(-1 * (dt.DayOfWeek - 1))
        End If
        Return dt1

    End Function

    ''' <summary>
    ''' Age is measured against Now. Output formats other than the three recognised ones return an
    ''' empty string, and any exception returns Nothing.
    ''' </summary>
    Public Function GetAge(ByVal DOB As Date, ByVal DisplayFormat As String, Optional ByVal AsAt As Date = #1/1/1980#) As String

        Dim AgeYears As Integer
        Dim AgeMonths As Integer
        Dim AgeDays As Integer
        Dim BirthDate As Date
        Dim RetVal As String = ""
        Try

            BirthDate = DateSerial(Year(Now), Month(DOB), DateAndTime.Day(DOB))

            ' A Boolean converts to -1 when True. So before this year's birthday the year count
            ' drops by one and the month count gains 12. For DOB 20 Mar 2015 at 10 Jan 2024, years
            ' = 8 and months = 1 - 3 + 12 = 10.
            AgeYears = Year(Now) - Year(DOB) + (BirthDate > Now)
            AgeMonths = Month(Now) - Month(DOB) - 12 * (BirthDate > Now)
            AgeDays = Microsoft.VisualBasic.Day(Now) - Microsoft.VisualBasic.Day(DOB)
            ' A negative day count borrows a month. Continuing the example, days = 10 - 20 = -10,
            ' so months become 9 and days become 31 - 10 = 21.
            If AgeDays < 0 Then
                AgeMonths = AgeMonths - 1
                ' DateSerial with day 0 gives the last day of the previous month, which supplies
                ' that month's length.
                AgeDays = DateAndTime.Day(DateSerial(Year(Now), Month(Now), 0)) + AgeDays
            End If

            If DisplayFormat = "YM" Then RetVal = CStr(AgeYears) & "y" & CStr(AgeMonths) & "m"
            If DisplayFormat = "YearMonthDay" Then RetVal = CStr(AgeYears) & "yrs " & CStr(AgeMonths) & "mth " & CStr(AgeDays) & "days"
            If DisplayFormat = "YearMonth" Then RetVal = CStr(AgeYears) & "yrs " & CStr(AgeMonths) & "mth"

            Return RetVal

        Catch ex As Exception

            Return Nothing

        End Try


    End Function

    ''' <summary>
    ''' Builds a date literal ready to concatenate into SQL. An empty value becomes the unquoted
    ''' keyword NULL.
    ''' </summary>
    Public Function FormatDateForDBEntry(ByVal Value As String) As String

        Dim inVal As Date
        Dim outVal As String

        If Len(Value) = 0 Then
            FormatDateForDBEntry = "NULL"
            Exit Function
        End If
        ' CDate parses using the current culture and is not guarded, so an unparseable string
        ' throws to the caller.
        inVal = CDate(Value)
        If Vars.gblXMLDB.DatabaseType = "ACCDB" Then
            'make sure that we have the USA date format mm/dd/yyyy
            outVal = Month(inVal) & "/" & Microsoft.VisualBasic.Day(inVal) & "/" & Year(inVal)
            outVal = "#" & outVal & "#"
            FormatDateForDBEntry = outVal
            Exit Function
        End If

        'for sql any other databases
        outVal = Year(inVal) & "-" & Month(inVal) & "-" & Microsoft.VisualBasic.Day(inVal)
        outVal = "'" & outVal & "'"
        FormatDateForDBEntry = outVal

    End Function

    Public Function CalcAge(ByVal inDOBofChild As Date, ByVal inReportDate As Date) As String

        Dim str_Age As String
        Dim TEMP_AGE As Integer
        Dim AgeYear As Integer
        Dim AgeMonth As Integer

        If IsDate(inDOBofChild) = True And IsDate(inReportDate) = True Then

            ' This counts completed months: the month boundaries crossed, less one while the
            ' report date's day is before the birth day. 31 Jan to 1 Feb counts as 0.
            TEMP_AGE = DateDiff(DateInterval.Month, inDOBofChild, inReportDate)
            If Microsoft.VisualBasic.Day(inReportDate) < Microsoft.VisualBasic.Day(inDOBofChild) Then TEMP_AGE = TEMP_AGE - 1
            ' Splits completed months into years and months. For example, 29 months gives "2Y 5M".
            AgeYear = Int(TEMP_AGE / 12)
            AgeMonth = TEMP_AGE Mod 12
            str_Age = AgeYear & "Y " & AgeMonth & "M"

        Else
            str_Age = ""
        End If
        Return str_Age

    End Function

End Module
