Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Entities.SessionReports.Responses

Public Class clsSessionAttendances

    ''' <summary>
    '''     Used to compare the improved session report(withdrawn/changed)
    ''' </summary>
    Private PropertiesToExclude As String() = New String() {
        "addressStreetLine1",
        "addressStreetLine2",
        "addressSuburb",
        "addressState",
        "addressPostcode",
        "IsPreSchoolProgram"
    }

    ''' <summary>
    '''     Builds up SessionReport list from transactions
    ''' </summary>
    ''' <param name="dtTransactions"></param>
    ''' <returns></returns>
    Public Function BuildSessionReportListFromTransactions(dtTransactions As IEnumerable(Of DataRow)) _
        As List(Of SessionReport)
        Dim lstSessionReports As New List(Of SessionReport)

        'Loop through all attendances grouped by Enrolment & Yearweek
        For Each groupedSessionAtt As IGrouping(Of String, DataRow) In _
            dtTransactions.GroupBy(Function(row) $"{row("EnrolmentId")}@{row("YearWeek")}")

            ' The group key joins EnrolmentId and YearWeek with "@", so neither value may contain
            ' "@" or the split returns wrong parts.
            Dim enrolmentId As String = groupedSessionAtt.Key.Split("@"c)(0)
            Dim yw As String = groupedSessionAtt.Key.Split("@"c)(1)

            'Init Session report & add to list
            Dim sessionReport = New SessionReport()
            sessionReport.EnrolmentId = enrolmentId
            ' The report is keyed by enrolment and this Monday. The delta check matches server
            ' reports on the same pair.
            sessionReport.SessionReportStartDate = clsYearWeekDates.GetMondayDateFromYW(yw)
            sessionReport.Action = "INIT"
            sessionReport.ServiceId = clsCentreDetails.CCSServiceID

            'Loop through each transaction
            For Each sessionAttRow As DataRow In groupedSessionAtt

                Dim sessionOfCare As New SessionReportCareDate()

                'Get Date without time
                Dim sessionDate As Date
                ' If parsing fails, sessionDate stays at Date.MinValue rather than raising an
                ' error.
                Date.TryParse($"{sessionAttRow("TransDate")}", sessionDate)

                sessionOfCare.SessionFeeDescription = FormatSessionNameForSubmit($"{sessionAttRow("SessionName")}", $"{sessionAttRow("EntryGuid")}")

                sessionOfCare.Date = sessionDate

                sessionOfCare.StartTime = CCSHelpers.ParseHours($"{sessionAttRow("SessionTimeIn")}")
                sessionOfCare.EndTime = CCSHelpers.ParseHours($"{sessionAttRow("SessionTimeOut")}")

                'Set third party Amount
                Dim thirdPartyAmount As Decimal = 0
                ' An unparsable or non-positive amount adds no other subsidy but is still
                ' subtracted below.
                Decimal.TryParse($"{sessionAttRow("ThirdPartyAmount")}", thirdPartyAmount)

                If thirdPartyAmount > 0 Then
                    sessionOfCare.IsOtherSubsidyApplied = True
                    sessionOfCare.OtherSubsidies.Add(New OtherSubsidy() _
                                                    With {.AmountCharged = Decimal.Round(thirdPartyAmount, 2),
                                                    .Name = $"{sessionAttRow("ThirdPartyName")}"})
                End If


                ' Any failed parse leaves 0. For example, a session of 100, excursion 10,
                ' additional fee 5 and third party 30 gives AmountCharged 85.
                Dim sessionAmount As Decimal
                Decimal.TryParse($"{sessionAttRow("SessionAmount")}", sessionAmount)

                Dim additionalFeeAmount As Decimal
                Decimal.TryParse($"{sessionAttRow("AdditionalFeeAmount")}", additionalFeeAmount)

                Dim preSchoolHours As Decimal
                Decimal.TryParse($"{sessionAttRow("PreSchoolHours")}", preSchoolHours)

                Dim excursionCost As Decimal
                Decimal.TryParse($"{sessionAttRow("ExcursionCost")}", excursionCost)

                'This amount does not take RebatedAmount which is used for payroll tax scenario
                sessionOfCare.AmountCharged = Decimal.Round(sessionAmount + excursionCost + additionalFeeAmount - thirdPartyAmount, 2)

                'Determine if unit of measure is per hour or per session
                sessionOfCare.SessionUnitOfMeasure = If("True".Equals($"{sessionAttRow("IsSessionCostPerHour")}"), "HOUR", "SESSIO")

                'Pre school program or not
                If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
                    ' For other centre types the flag keeps its default.
                    sessionOfCare.IsPreSchoolProgram = preSchoolHours > 0
                End If

                'Transportation related support is not required
                sessionOfCare.TransportOnlySession = False

                'Set absences
                sessionOfCare.IsChildAbsent = "True".Equals($"{sessionAttRow("Absent")}")

                If sessionOfCare.IsChildAbsent Then
                    sessionOfCare.AbsenceReason = $"{sessionAttRow("AbsenceReason")}"
                    sessionOfCare.AbsenceDocumentHeld = "True".Equals($"{sessionAttRow("AbsenceDocumentHeld")}")
                End If

                'Add attendance if present
                Dim attendance As AttendanceTime = Me.GetAttendance(sessionAttRow)
                ' An absent child, or a missing signed time in or out, leaves this session of care
                ' with no attendance.
                If Not attendance Is Nothing Then sessionOfCare.Attendances.Add(attendance)

                'Set centre address - Mobile scenario problem (PO Box case)
                sessionOfCare.AddressPostcode = $"{clsCentreDetails.PostCode}".Trim()
                ' These address fields are excluded from the change comparison.
                sessionOfCare.AddressState = $"{clsCentreDetails.State}".Trim()
                sessionOfCare.AddressStreetLine1 = $"{CCSHelpers.RemoveSpecialCharactersForAddresses(clsCentreDetails.Street)}".Trim()
                sessionOfCare.AddressSuburb = $"{CCSHelpers.RemoveSpecialCharactersForAddresses(clsCentreDetails.Suburb)}".Trim()

                'Add session ops to Session
                sessionReport.SessionOfCares.Add(sessionOfCare)

            Next

            lstSessionReports.Add(sessionReport)
        Next

        Return lstSessionReports
    End Function

    ''' <summary>
    '''     Return attendance if present
    ''' </summary>
    ''' <param name="sessionAttendanceRow"></param>
    ''' <returns></returns>
    Private Function GetAttendance(sessionAttendanceRow As DataRow) As AttendanceTime

        'No attendances if absent
        If "True".Equals($"{sessionAttendanceRow("Absent")}") Then Return Nothing

        ' Interpolating DBNull gives an empty string, so null columns count as missing.
        Dim strSignedTimeIn As String = $"{sessionAttendanceRow("SignedTimeIn")}"
        Dim strSignedTimeOut As String = $"{sessionAttendanceRow("SignedTimeOut")}"

        'Make sure both singed TimeIn/TimeOut exist
        If String.IsNullOrEmpty(strSignedTimeIn) OrElse String.IsNullOrEmpty(strSignedTimeOut) Then Return Nothing

        Return New AttendanceTime _
            With {
                .TimeIn = CCSHelpers.ParseHours(strSignedTimeIn),
                .TimeOut = CCSHelpers.ParseHours(strSignedTimeOut)
            }
    End Function


    ''' <summary>
    '''     Format Session Name for submitting consistently
    '''     example: 5th Nov@123121-123123
    ''' </summary>
    ''' <param name="sessionName"></param>
    ''' <param name="sessionGuid"></param>
    ''' <returns></returns>
    Public Overloads Function FormatSessionNameForSubmit(sessionName As String, sessionGuid As String) As String

        'Include Entry guid otherwise it will be an issue when pulling back the report
        'It will be like 25th Nov@21e911eb-8c5b-4b3e-98c1-b939545ad917-21e911eb-8c5b-4b3e-98c1-b939545ad917
        'The request is to try to have same format everytime they need to submit attendance/fee anything. 

        Dim strSessionNumber As String = ""

        'Keep the same format for pandemic support
        If sessionName.Contains("COVID-19 service update") Or sessionName.Contains("COVID-19 last day of care") Then
            strSessionNumber = $"{sessionName?.Substring(0, Math.Min(sessionName.Length, 120))}"
        Else
            strSessionNumber = $"{sessionName?.Substring(0, Math.Min(sessionName.Length, 120))}@{sessionGuid}"
        End If

        Return strSessionNumber
    End Function

    ''' <summary>
    ''' This marks the given transaction rows and that child's AccountSummary row for the report
    ''' week as uploaded, stamped with the report's initial submitted time.
    ''' </summary>
    Public Sub UpdateTransactionsRecords(sessionReport As SubmitSessionReportResult, sessionReportTransactionsRows As List(Of DataRow))

        'Widely used in this class for getting YW
        Dim strYearWeek As String = clsYearWeekDates.GetYWFromDate(sessionReport.ReportStartDate)

        '1. UPDATE TRANSACTIONS records
        Dim lstTransactionsGuids As IEnumerable(Of String) =
            sessionReportTransactionsRows.Select(Function(row) $"{row("AccountTransactionsGuid")}")

        ' Only the first row's ChildGuid is used, so all rows must belong to one child.
        Dim strTransactionsChildGuid As String = $"{(sessionReportTransactionsRows.FirstOrDefault())?("ChildGuid")}"

        'Update Transactions table with latest SessionName
        Dim latestModified As String = Format(sessionReport.InitialSubmittedDate.ToLocalTime().DateTime, "yyyy/MM/dd HH:mm:ss")

        Dim strSql As String = $"Update AccountTransactions 
                                            Set LatestAttendanceUploadToGovDate = DATE_FORMAT('{latestModified}','%y-%m-%d %H:%i:%s')
                                            Where AccountTransactionsGuid In ('{String.Join("','", lstTransactionsGuids.Select(Function(guid) MySqlHelper.EscapeString(guid)))}')"

        gblDBConnector.ExecuteNonQuery(strSql)

        '2. UPDATE AccountSummary
        Dim dtAccountSummary As DataTable =
            gblDBConnector.GetDataTable($"Select * From AccountSummary Where ChildGuid = '{MySqlHelper.EscapeString(strTransactionsChildGuid)}' And YearWeek = '{MySqlHelper.EscapeString(strYearWeek)}'")

        Dim objRowBookingForSession As DataRow = dtAccountSummary.AsEnumerable.FirstOrDefault()

        ' An existing status is never overwritten. Only the first matching summary row is
        ' considered.
        If Not objRowBookingForSession Is Nothing AndAlso String.IsNullOrEmpty($"{objRowBookingForSession("CCSAttendancesStatus")}") Then
            objRowBookingForSession("CCSAttendancesStatus") = "AttendancesUploaded"
        End If

        ' When no summary row exists, the table is written back unchanged.
        DatabaseUtils.UpdateTableData(dtAccountSummary, "AccountSummary", Nothing)

    End Sub

    ''' <summary>
    '''     Generate DeltaBetween Sessions
    '''     Make sure the each session report has at least one attendance/session rate record.
    ''' </summary>
    ''' <param name="lstLocalSessions"></param>
    ''' <param name="lstServerSessions"></param>
    ''' <param name="onlyModified">if only return modified sessions</param>
    Public Iterator Function GenerateDeltaBetweenSessionsList(lstLocalSessions As List(Of SessionReport),
                                                        lstServerSessions As List(Of SessionReport),
                                                        Optional onlyModified As Boolean = False) As IEnumerable(Of SessionReport)


        '1. Yield missing enrolment id in Server
        '2. Return sessions which is contained only in Local Session report but not in Server one
        For Each lclSession In lstLocalSessions

            'Find local session in server sessions list
            Dim serverSession = lstServerSessions.FirstOrDefault(Function(s) s.EnrolmentId = lclSession.EnrolmentId AndAlso s.SessionReportStartDate = lclSession.SessionReportStartDate)

            'Yield its local record as its a new record.
            If serverSession Is Nothing OrElse CCSConstants.SessionReport.Rules.WasSessionReportWithdrawn(serverSession.Statuses) Then


                ' With onlyModified, reports that are new or withdrawn on the server are skipped
                ' entirely.
                If onlyModified Then Continue For

                ' The report is yielded with its Action as built, which is INIT when it comes from
                ' BuildSessionReportListFromTransactions.
                Yield lclSession

                Continue For
            End If

            'Check whether session has changed
            Dim isChanged As Boolean = False

            'First check whether session count changed
            If lclSession.SessionOfCares.Count <> serverSession.SessionOfCares.Count Then
                ' A different count of sessions of care is enough to send the whole report,
                ' without comparing fields.
                isChanged = True
            Else

                'Then check whether any session of cares has changed
                For Each lclSessionDetail As SessionReportCareDate In lclSession.SessionOfCares

                    'Find associate local session of care in server list
                    Dim serverSessionDetail = serverSession.SessionOfCares.FirstOrDefault(
                        Function(s) (String.Compare($"{s.Date}@{s.SessionFeeDescription}", $"{lclSessionDetail.Date}@{lclSessionDetail.SessionFeeDescription}", StringComparison.OrdinalIgnoreCase)) = 0)

                    'Server doesn't have similar record then mark as updated
                    If serverSessionDetail Is Nothing Then
                        ' The match ignores case. A renamed session, or a different entry guid,
                        ' finds no server match and so marks the whole report as changed.
                        isChanged = True
                        Exit For
                    End If


                    'Check if sessions are equal
                    '<Note> serverSession IS ALWAYS GOING GET at least one attendance record as transaction table always has unsigned record for base session.
                    '       It only happens a special case(when child is withdrawn).
                    If Not ComparerUtils.IsObjectsEquals(lclSessionDetail, serverSessionDetail, PropertiesToExclude) Then

                        ' Address fields and IsPreSchoolProgram are left out of this comparison,
                        ' so centre address edits alone never cause a VARY.
                        isChanged = True
                        Exit For
                    End If
                Next
            End If

            If Not isChanged Then Continue For

            'Make sure action is changed to VARY to be sent for updating
            lclSession.Action = "VARY"

            ' The Action is changed on the caller's own object, and only when the sequence is
            ' enumerated. Unchanged reports are never yielded.
            Yield lclSession
        Next
    End Function

End Class
