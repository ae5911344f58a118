' Keeps local copies of subsidy data in step with a remote subsidy service and turns them, with
' family, payment and account data, into entitlement statements. Synchronise fetches entitlements,
' weekly session subsidies and session reports through the injected ICCSClient, deletes the stored
' rows they replace in CCSSessionSubsidies and CCSSessionCareSummary, and inserts fresh ones. With
' a centre setting on, it then overwrites matching weeks with zero-amount rows built from
' attendance transactions. GenerateSubsidyEntitlementByChildGuid reads those stored tables, so the
' offline document reflects the last sync, while GenerateReportDocument queries the service live
' per enrolment. Database access goes through the shared gblDBConnector.
Imports System.Threading.Tasks
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Entities.SessionSubsidies
Imports DordaNia.Reports
Imports DordaNia.Reports.Entities
Imports DordaNia.Reports.SubsidyReport
Imports MigraDoc.DocumentObjectModel
Imports System.Linq
Imports Serilog
Imports Microsoft.Extensions.DependencyInjection
Imports MySql.Data.MySqlClient

Public Class CCSReportHelpers
    ''' <summary>
    ''' Expand paths sent with every session report query, in SyncCareSummary and
    ''' GenerateReportDocument. The loops over the returned reports read SessionOfCares and, inside
    ''' them, Attendances and OtherSubsidies, so these paths have to stay in step with what those
    ''' loops touch.
    ''' </summary>
    Private SessionReportExpandOptions As String() = {
        "SessionOfCares/Attendances",
        "SessionOfCares/OtherSubsidies",
        "SessionOfCares",
        "Statuses"
    }

    ''' <summary>
    ''' Resolved once, when the instance is created, from the application-wide service provider.
    ''' GetService returns Nothing when no ICCSClient is registered, and then the first call through
    ''' this field fails rather than the constructor.
    ''' </summary>
    Private ReadOnly _ccsClient As ICCSClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)

    ''' <summary>
    ''' One row per enrolment of a visible child, leaving out enrolments whose IsInactiveInKm flag
    ''' is set; a NULL flag counts as active. The sync methods find a child by EnrolmentId in this
    ''' table, so an enrolment filtered out here is reported as "Could not find child" and skipped.
    ''' </summary>
    Private Function GetChildrenEnrolments() As DataTable
        Return gblDBConnector.GetDataTable(
            "Select e.EnrolmentId, e.ChildGuid, concat_ws(' ',c.Surname, c.FirstName) as ChildName, e.IsInactiveInKm
                    From CCSEnrolments as e
	                    Inner Join Children as c On e.ChildGuid = c.ChildrenGuid
                    Where c.Visible = True And (e.IsInactiveInKm = False or isNull(e.IsInactiveInKm) )")
    End Function

    ''' <summary>
    ''' Escapes each value with MySqlHelper and joins them with "','", so callers wrap the result in
    ''' single quotes inside IN ( ). Example: {"A1", "B'2"} gives A1','B\'2, which becomes IN
    ''' ('A1','B\'2'). A null item becomes an empty string. An empty list gives IN (''), which
    ''' matches only empty values.
    ''' </summary>
    Private Shared Function JoinSqlStrings(values As IEnumerable(Of String)) As String
        Return String.Join("','", values.Select(Function(v) MySqlHelper.EscapeString(If(v, String.Empty))))
    End Function

    ''' <summary>
    ''' The left join keeps visible children that have no CCSEnrolments row; they come back with
    ''' NULL enrolment columns, which later format to empty text. The loop below keeps the first row
    ''' per ChildrenGuid in the descending OccurrenceNumber order.
    ''' </summary>
    Private Function GetChildrenByChildGuid(children As List(Of String)) As DataTable
        Dim result = gblDBConnector.GetDataTable(
        $" Select concat(c.Surname, ', ', c.FirstName) as KMChildName, c.FamilyGuid, c.ChildrenGuid,
        c.CRN, e.EnrolmentId, e.AbsenceCount, e.OccurrenceNumber
 From Children as c
 Left Join CCSEnrolments as e On c.childrenGuid = e.childGuid
 Where c.Visible = True And c.ChildrenGuid in ('{JoinSqlStrings(children)}')
 Order By e.OccurrenceNumber Desc")

        ' Remove duplicate children, in case of there's 2 enrolments.
        ' The query is ordered desc by OccurrenceNumber
        ' The 2nd row of an enrolments always has a bigger Occurrence represent it's latest enrolment
        ' So, we only need the last record of an enrolment
        Dim childGuids As New List(Of String)
        ' Deleting an unchanged row only marks it Deleted and leaves it in Rows, so removing rows
        ' inside this For Each does not change the collection being walked.
        For Each row As DataRow In result.Rows
            ' Interpolation turns DBNull into an empty string, so the Contains check compares
            ' plain text.
            Dim childGuid = $"{row("ChildrenGuid")}"
            If Not childGuids.Contains(childGuid) Then
                childGuids.Add(childGuid)
            Else
                ' Example: a child with rows of OccurrenceNumber 2 and then 1 keeps the 2 row; the
                ' 1 row is marked here.
                row.Delete()
            End If
        Next

        ' AcceptChanges removes the rows marked Deleted. Without it they would stay in Rows, and
        ' reading their fields, as the AsEnumerable projection in the caller does, throws
        ' DeletedRowInaccessibleException.
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>
    ''' Builds a second, Subsidy-typed record from the same transaction row, using the third party's
    ''' amount and name. GetTransactionRecords yields it right after the row's main record when
    ''' ThirdPartyAmount is non-zero. Guid.Parse throws FormatException if ChildGuid is empty.
    ''' </summary>
    Private Function CreateThirdPartyRecord(row As DataRow) As AccountTransactionRecord
        Return New AccountTransactionRecord() With {
            .YearWeek = $"{row("YearWeek")}",
            .Date = DateCheck(row("TransDate")),
            .ChildId = Guid.Parse($"{row("ChildGuid")}"),
            .Description = $"{row("ThirdPartyName")}",
            .Amount = DecCheck(row("ThirdPartyAmount")),
            .Type = AccountTransactionType.Subsidy
        }
    End Function

    ''' <summary>
    ''' Same pattern as CreateThirdPartyRecord, but typed Fee and taking the excursion's name and
    ''' cost. It is yielded after the main record and any third party record when ExcursionCost is
    ''' non-zero.
    ''' </summary>
    Private Function CreateExcursionRecord(row As DataRow) As AccountTransactionRecord
        Return New AccountTransactionRecord() With {
            .YearWeek = $"{row("YearWeek")}",
            .Date = DateCheck(row("TransDate")),
            .ChildId = Guid.Parse($"{row("ChildGuid")}"),
            .Description = $"{row("ExcursionName")}",
            .Amount = DecCheck(row("ExcursionCost")),
            .Type = AccountTransactionType.Fee
        }
    End Function

    ''' <summary>
    ''' Builds the statement only from local tables: Children and CCSEnrolments for the children,
    ''' Families for the guardian, CCSSessionSubsidies and CCSSessionCareSummary for the weekly and
    ''' per-session entitlement figures, and AccountSummary and CCSPayments for year-to-date totals.
    ''' Which sections get filled depends on reportOptions. It throws InvalidOperationException when
    ''' no visible child or no guardian row is found.
    ''' </summary>
    Public Function GenerateSubsidyEntitlementByChildGuid(childGuids As List(Of String), yearWeekStart As String, yearWeekEnd As String, reportOptions As SubsidyReportOptions) As DordaNia.Reports.Entities.SubsidyEntitlement
        Dim startDate = clsYearWeekDates.GetMondayDateFromYW(yearWeekStart)
        ' The period runs from the Monday of yearWeekStart to the Sunday of yearWeekEnd (its
        ' Monday plus 6 days). The session queries below compare their dates inclusively against
        ' both ends.
        Dim endDate = clsYearWeekDates.GetMondayDateFromYW(yearWeekEnd).AddDays(6)
        ' Keeps the text after the first hyphen of the financial-year period string; it is matched
        ' as text against CCSPayments.FiscalYear.
        Dim financialYear = DateTimeUtils.GetFinancialYearPeriodString(startDate).Split("-")(1)

        ' Two year-week values for the financial year containing startDate: index 0 is its first
        ' week and index 1 its last. They bound the year-to-date fee sum.
        Dim financialYearPeriod = clsYearWeekDates.GetFinancialYearPeriodAsYearWeek(startDate)
        Dim enrolments = GetChildrenByChildGuid(childGuids)
        If enrolments.Rows.Count = 0 Then
            Throw New InvalidOperationException("No children found on DordaNia for enrolment(s). It might be deleted.")
        End If

        ' The statement names one guardian, taken from the family of the first enrolment row.
        ' LIMIT 1 keeps a single row when a family has more than one match.
        Dim guardians As DataTable = gblDBConnector.GetDataTable($"Select concat(f.GuardiansSurname,', ', f.GuardiansFirstname) as GuardianName, f.GuardiansStreet,
                    c.Name as Suburb, c.Text1 as State, c.Text2 as PostCode, f.BPayReferenceNumber
                From Families as f
                Left Join Classifications as c On f.GuardiansSuburbGuid = c.ClassificationsGuid
            Where f.FamilyGuid = '{MySqlHelper.EscapeString($"{enrolments.Rows(0)("FamilyGuid")}")}'  LIMIT 1")

        If guardians.Rows.Count = 0 Then
            Throw New InvalidOperationException("No guardian found on DordaNia for enrolment(s). It might be deleted.")
        End If

        Dim report = New DordaNia.Reports.Entities.SubsidyEntitlement()
        With report
            ' An empty SignatoryName is passed on as Nothing rather than as an empty string.
            .Statement = New EntitlementStatement() With {
                .PublishedOn = Date.Today,
                .StartDate = startDate,
                .EndDate = endDate,
                .SignaturePath = clsCentreDetails.SigPath?.Trim(),
                .SignatureName = If(String.IsNullOrEmpty(clsCentreDetails.SignatoryName), Nothing, clsCentreDetails.SignatoryName)
            }


            Dim guardian As DataRow = guardians.Rows(0)
            ' AddressLine2 is suburb, postcode and state joined by spaces. Trim drops the spaces
            ' left by empty outer parts, but an empty middle part leaves a double space.
            .Guardian = New GuardianDetails() With {
                .Name = $"{guardian("GuardianName")}",
                .AddressLine1 = $"{guardian("GuardiansStreet")}",
                .AddressLine2 = $"{guardian("Suburb")} {guardian("PostCode")} {guardian("State")}".Trim(),
                .BPayNumber = $"{guardian("BPayReferenceNumber")}"
            }

            ' One ChildDetails per row left after deduplication, in the query's OccurrenceNumber
            ' order. A child without an enrolment gets an empty EnrolmentId here.
            .Children = enrolments.AsEnumerable.Select(Function(enrolment) New ChildDetails() With {
                                        .Id = Guid.Parse($"{enrolment("ChildrenGuid")}"),
                                        .CRN = $"{enrolment("CRN")}",
                                        .EnrolmentId = $"{enrolment("EnrolmentId")}",
                                        .Name = $"{enrolment("KMChildName")}",
                                        .AbsenceCountYearToDate = CInt(NumCheck(enrolment("AbsenceCount")))
                                    }).ToList
        End With

        ' GetTransactionsFromChildren is an iterator; ToList runs its per-child queries now. The
        ' statement message is set only when one of the two account sections is requested.
        If reportOptions.PrintAccountSummary OrElse reportOptions.PrintAccountTransactions Then
            report.AccountTransactions = GetTransactionsFromChildren(report.Children, report.Statement.StartDate, report.Statement.EndDate).ToList()
            report.AccountTransactionSummary.StatementMessage = clsCentreDetails.StatementMessage
        End If

        ' Nothing in this branch calls the remote service. It reads what SyncSessionSubsidies and
        ' SyncCareSummary stored, so weeks not yet synchronised produce no subsidy or session
        ' lines.
        If reportOptions.PrintStatementOfEntitlement Then
            ' Children with an empty EnrolmentId are dropped from the IN list. If none remain, the
            ' queries search for an empty EnrolmentId.
            Dim enrolmentIds = report.Children.Select(Function(c) c.EnrolmentId).Where(Function(e) Not String.IsNullOrWhiteSpace(e)).ToList()
            Dim sessionSubsidies = gblDBConnector.GetDataTable(
                $"Select * From CCSSessionCareSummary Where EnrolmentId In ('{JoinSqlStrings(enrolmentIds)}') " &
                $"And CareDate >= '{startDate:yyyy-MM-dd}' And CareDate <= '{endDate:yyyy-MM-dd}'")

            ' Weekly rows are selected by ReportStartDate inside the statement period, while care
            ' rows above are selected by CareDate inside the same period.
            Dim sessionSubsidiesSummary = gblDBConnector.GetDataTable(
                $"Select * From CCSSessionSubsidies Where EnrolmentId In ('{JoinSqlStrings(enrolmentIds)}') " &
                $"And ReportStartDate >= '{startDate:yyyy-MM-dd}' And ReportStartDate <= '{endDate:yyyy-MM-dd}'")

            ' Produces one SubsidySummary per stored weekly row, then walks the care rows of the
            ' same enrolment and week. Session lines appear only for weeks that have a stored
            ' weekly row.
            For Each sessionSubsidy As DataRow In sessionSubsidiesSummary.Rows
                Dim enrolmentId = $"{sessionSubsidy("EnrolmentId")}"
                Dim childId = $"{sessionSubsidy("ChildId")}"
                Dim yearWeek = $"{sessionSubsidy("YearWeek")}"
                Dim reportStartDate = DateCheck(sessionSubsidy("ReportStartDate"))
                Dim subsidisedHours = DecCheck(sessionSubsidy("SubsidisedHours"))
                Dim feeChargedByService = DecCheck(sessionSubsidy("FeeChargedByService"))
                Dim hoursInCare = DecCheck(sessionSubsidy("HoursInCare"))
                Dim totalCCAmount = DecCheck(sessionSubsidy("TotalCCSAmount"))
                Dim totalACCSAmount = DecCheck(sessionSubsidy("TotalACCSAmount"))

                Dim subsidy As New SubsidySummary()
                subsidy.WeekStart = reportStartDate
                subsidy.ChildId = Guid.Parse(childId)
                subsidy.SubsidisedHours = subsidisedHours
                subsidy.ActualFeeCharged = feeChargedByService
                subsidy.HoursCharged = hoursInCare
                subsidy.ChildCareSubsidyAmount = Utils.Truncate(totalCCAmount, 2)
                subsidy.AdditionalCCSAmount = Utils.Truncate(totalACCSAmount, 2)
                report.SubsidiesSummary.Add(subsidy)

                ' Matches care rows to the weekly row by EnrolmentId and YearWeek text. Both
                ' tables are written through clsYearWeekDates.GetYWFromDate in the sync methods,
                ' so the two YearWeek values share one format; rows written another way might not
                ' match.
                Dim sessions = sessionSubsidies.Select($"EnrolmentId = '{enrolmentId}' And YearWeek = '{yearWeek}'")
                For Each session As DataRow In sessions
                    Dim careDate = DateCheck(session("CareDate"))
                    Dim sessionHours = DecCheck(session("SessionHours"))
                    Dim usualFee = DecCheck(session("UsualFee"))
                    Dim actualFeeCharged = DecCheck(session("ActualFeeCharged"))
                    Dim isAbsent = BoolCheck(session("IsAbsent"))
                    Dim sessionStart = $"{session("SessionStart")}"
                    Dim sessionEnd = $"{session("SessionEnd")}"
                    Dim timeIn = $"{session("TimeIn")}"
                    Dim timeOut = $"{session("TimeOut")}"
                    Dim ccAmount = DecCheck(session("CCSAmount"))
                    Dim accsAmount = DecCheck(session("ACCSAmount"))
                    Dim sessionDescription = $"{session("SessionDescription")}"

                    Dim sessionSummary = New SessionSummary()
                    ' Keeps the text before the first "@". Example: "Long Day@123" gives "Long
                    ' Day". SyncCareSummary stores the part after the last "@" as SessionId.
                    sessionSummary.Description = sessionDescription.Split("@").FirstOrDefault()
                    sessionSummary.Date = careDate
                    sessionSummary.ChildId = Guid.Parse(childId)
                    sessionSummary.SessionHours = DecCheck(sessionHours)
                    sessionSummary.UsualFee = usualFee
                    sessionSummary.ActualFeeCharged = actualFeeCharged
                    ' Example: a fee of 120 over 10 session hours gives an hourly fee of 12.
                    sessionSummary.HourlySessionFee = sessionSummary.ActualFeeCharged / sessionSummary.SessionHours
                    sessionSummary.ChildCareSubsidyAmount = ccAmount
                    sessionSummary.AdditionalCCSAmount = accsAmount
                    ' Example: fee 120, subsidy amount 80 and additional amount 10 leave 30.
                    sessionSummary.ActualFeeLessSubsidyPaid = sessionSummary.ActualFeeCharged - sessionSummary.ChildCareSubsidyAmount - sessionSummary.AdditionalCCSAmount
                    report.SessionsSummary.Add(sessionSummary)

                    ' Session start and end are stored as text and parsed back into hours here.
                    ' Times in and out are parsed only for sessions not marked absent; absent
                    ' sessions keep the CareSummary defaults.
                    Dim absenceSummary = New CareSummary()
                    absenceSummary.ChildId = Guid.Parse(childId)
                    absenceSummary.Date = sessionSummary.Date
                    absenceSummary.IsAbsent = isAbsent
                    absenceSummary.SessionStart = CCSHelpers.ParseHours(sessionStart)
                    absenceSummary.SessionEnd = CCSHelpers.ParseHours(sessionEnd)
                    If Not isAbsent Then
                        absenceSummary.TimeIn = CCSHelpers.ParseHours(timeIn)
                        absenceSummary.TimeOut = CCSHelpers.ParseHours(timeOut)
                    End If

                    report.CareSummary.Add(absenceSummary)
                Next
            Next

            ' Counts absent care rows per child over the statement period. A child with no care
            ' rows gets no AbsencesSummary entry at all, rather than a zero.
            report.Absences = report.CareSummary.GroupBy(Function(c) c.ChildId).Select(Function(s) New AbsencesSummary() With {
                                     .ChildId = s.Key,
                                     .AbsencesForStatementPeriod = s.Count(Function(ss) ss.IsAbsent)
                                     }).ToList()

            For Each child In report.Children
                Dim subsidiesYearToDate = New SubsidySummaryYearToDate()
                subsidiesYearToDate.ChildId = child.Id

                ' Sums weekly fees from the first week of the financial year containing startDate
                ' up to the earlier (through clsYearWeekDates.Min) of that year's last week and
                ' the year-week seven days before today. For a past financial year the bound is
                ' its own last week.
                Dim q = String.Format("Select Sum(WeeklyFee) as ActualFeesCharged
                                                        From AccountSummary
                                                        Where YearWeek between '{0}' 
                                                            and '{1}'
                                                        And ChildGuid = '{2}'",
                                      financialYearPeriod(0),
                                      clsYearWeekDates.Min(financialYearPeriod(1), clsYearWeekDates.GetYWFromDate(Date.Today.AddDays(-7))),
                                      child.Id)
                ' MySQL SUM over no rows yields NULL, so the value passed to DecCheck can be
                ' DBNull.
                subsidiesYearToDate.ActualFeeCharged = DecCheck(gblDBConnector.GetSQLValue(q))

                ' Totals this enrolment's payments per MainTransactionCode for the fiscal year
                ' taken from the period string.
                Dim payments = gblDBConnector.GetDataTable($"Select MainTransactionCode, Sum(Amount) as Amount
                                                            From CCSPayments
                                                            Where EnrolmentId = '{MySqlHelper.EscapeString(If(child.EnrolmentId, String.Empty))}'
                                                             And FiscalYear = '{financialYear}'
                                                            Group By MainTransactionCode")

                ' Only the two codes below set a paid field. Rows with any other code leave both
                ' CCSPaid and ACCSPaid at their defaults.
                For Each payment As DataRow In payments.Rows
                    Dim transactionCode = $"{payment("MainTransactionCode")}"
                    ' CCS Transaction Code
                    If transactionCode.Equals("Z401") Then
                        subsidiesYearToDate.CCSPaid = DecCheck(payment("Amount"))
                    ElseIf transactionCode.Equals("Z402") Then
                        ' ACCS Transaction Code
                        subsidiesYearToDate.ACCSPaid = DecCheck(payment("Amount"))
                    ElseIf transactionCode.Equals("Z401") Then
                        ' CCS Additional Transaction Code
                    End If
                Next

                report.SubsidiesYearToDate.Add(subsidiesYearToDate)
            Next
        End If

        ' The sections not requested in reportOptions stay at whatever the SubsidyEntitlement
        ' constructor gives them.
        Return report
    End Function

    ''' <summary>
    ''' All the database work runs synchronously on the calling thread before Task.FromResult wraps
    ''' the finished document. An exception for a missing child or guardian therefore propagates
    ''' straight out of this call instead of faulting the returned task.
    ''' </summary>
    Public Function GenerateReportDocumentOffline(children As List(Of String), yearWeekStart As String, yearWeekEnd As String, reportOptions As SubsidyReportOptions) As Task(Of Document)
        Return Task.FromResult(SubsidyEntitlementGenerator.GenerateDocument(
            GenerateSubsidyEntitlementByChildGuid(children, yearWeekStart, yearWeekEnd, reportOptions),
            GetCentreDetails(),
            reportOptions))
    End Function

    ''' <summary>
    ''' Centre fields come from the static clsCentreDetails. ShowStateFunding reads the
    ''' DisplayStateFunding setting, defaulting to False, and converts it with CBool.
    ''' </summary>
    Public Function GetCentreDetails() As CentreDetails
        Dim allSettings = CentreSettingsManager.GetAll(False)

        Return New CentreDetails() With {
                .Name = clsCentreDetails.CentreName,
                .ContactNumber = clsCentreDetails.Phone,
                .LogoFullPath = clsCentreDetails.StatementLogoPath,
                .ProviderId = clsCentreDetails.CCSProviderId,
                .ServiceId = clsCentreDetails.CCSServiceID,
                .ServiceABN = clsCentreDetails.CentreABN,
                .AddressLine1 = clsCentreDetails.Street,
                .AddressLine2 = $"{clsCentreDetails.Suburb} {clsCentreDetails.PostCode} {clsCentreDetails.State}".Trim(),
                .ShowStateFunding = CBool(allSettings.GetOrDefault("DisplayStateFunding", False))
        }
    End Function

    ''' <summary>
    ''' Counts absent attendance transactions (EntryType 2) that have a
    ''' LatestAttendanceUploadToGovDate. The count covers the current fiscal year, capped at the
    ''' week seven days before today in the same way as the year-to-date fee sum.
    ''' </summary>
    Private Function GetAbsenceCountFromTransactions(childGuid As String) As Integer
        Dim currentFiscal = clsYearWeekDates.GetCurrentFiscalYearPeriodAsYearWeek()
        Return CInt(NumCheck(gblDBConnector.GetSQLValue($"Select Count(*) From AccountTransactions 
                Where EntryType = 2 
                 And Absent = True
                 And LatestAttendanceUploadToGovDate Is Not Null
                 And YearWeek between '{currentFiscal(0)}'
                     and '{clsYearWeekDates.Min(currentFiscal(1), clsYearWeekDates.GetYWFromDate(Date.Today.AddDays(-7)))}'
                 And ChildGuid = '{MySqlHelper.EscapeString(If(childGuid, String.Empty))}'")))
    End Function

    ''' <summary>
    ''' Builds a filter string of "and"-joined clauses. The serviceID clause is always present, the
    ''' enrolmentID clause only when an id is given, and the start-date range is inclusive. Example:
    ''' enrolment E1 gives serviceID eq 'S' and enrolmentID eq 'E1' and (sessionReportStartDate ge
    ''' '...' and sessionReportStartDate le '...'). Passing Nothing, as SyncCareSummary does, covers
    ''' every enrolment of the service.
    ''' </summary>
    Private Function GenerateSessionReportFilter(enrolmentId As String, startDate As Date, endDate As Date) As String
        Dim result As New List(Of String)

        result.Add($"serviceID eq '{clsCentreDetails.CCSServiceID}'")

        If Not String.IsNullOrWhiteSpace(enrolmentId) Then
            result.Add($"enrolmentID eq '{enrolmentId}'")
        End If

        result.Add($"(sessionReportStartDate ge '{startDate:yyyy-MM-dd}' and sessionReportStartDate le '{endDate:yyyy-MM-dd}')")

        Return String.Join(" and ", result)
    End Function

    ''' <summary>
    ''' Fetches weekly subsidies for every enrolment (the enrolment argument is Nothing), keeps the
    ''' latest submission per enrolment and week, replaces the matching stored rows and returns the
    ''' kept list. SyncCareSummary uses that list, so it must run after this method.
    ''' </summary>
    Private Async Function SyncSessionSubsidies(dtChildrenEnrolments As DataTable, startDate As Date, endDate As Date,
                                                progressUpdate As Action(Of String)) As Task(Of IList(Of SessionSubsidy))
        progressUpdate("Fetching latest session subsidies")
        ' The upper bound sent is the Monday returned for endDate's week, while the stored rows
        ' replaced below reach up to endDate itself.
        Dim ccsSessionSubsidies = Await _ccsClient.SessionSubsidy.GetSessionSubsidiesAsync(
                Nothing,
                startDate,
                DateTimeUtils.GetMondayFromWeek(endDate),
                Nothing,
                Nothing)

        ' Accidentally there are cases where we will have 2 submissions for same week
        ' The only different date is InitialSubmitted datetime. We need to consider only the last one
        ' as the first one might be a derive or test submission
        ' We apply: order by Initial datetime desc then group by enrolment + report start date
        Dim lastSessionSubsidies = ccsSessionSubsidies.GroupBy(
                Function(s) $"{s.EnrolmentId}#{s.SessionReportStartDate}").Select(
                    Function(ss) ss.OrderByDescending(Function(d) d.InitialSubmittedDateTime).First()).ToList()


        ' Save session subsidies to database
        Dim dtSessionSubsidies = gblDBConnector.GetDataTable(
            $"Select * From CCSSessionSubsidies Where ReportStartDate >= '{startDate:yyyy-MM-dd}' " &
            $"and ReportStartDate <= '{endDate:yyyy-MM-dd}'")
        ' For each kept submission, the stored row for its enrolment and week is deleted before
        ' the child lookup. When the lookup fails, that week's stored row is therefore removed and
        ' not replaced.
        For Each sessionSubsidy In lastSessionSubsidies
            Dim reportStartDate = sessionSubsidy.SessionReportStartDate
            Dim sessionWeek = clsYearWeekDates.GetYWFromDate(reportStartDate)

            ' The week is taken from SessionReportStartDate through GetYWFromDate, the same way
            ' the YearWeek column is written below.
            Dim r = dtSessionSubsidies.Select($"EnrolmentId = '{sessionSubsidy.EnrolmentId}' And YearWeek = '{sessionWeek}'")
            For Each row As DataRow In r
                row.Delete()
            Next

            ' RowId is GUID
            ' Find appropriate child Id
            ' Push the row
            Dim dr1 = dtChildrenEnrolments.Select($"EnrolmentId = '{sessionSubsidy.EnrolmentId}'").FirstOrDefault()
            If dr1 Is Nothing Then
                progressUpdate($"Could not find child for enrolment {sessionSubsidy.EnrolmentId}.")
                Continue For
            End If

            progressUpdate($"Sync session of care for {sessionSubsidy.EnrolmentId} {sessionWeek}")
            ' The row is added before its fields are set. This works because an Added row can
            ' still be edited, and the whole table is saved only at the end.
            Dim dr = dtSessionSubsidies.NewRow()
            dtSessionSubsidies.Rows.Add(dr)
            dr("CCSSessionSubsidiesGuid") = Guid.NewGuid().ToString()
            dr("ChildId") = dr1("ChildGuid")
            dr("EnrolmentId") = sessionSubsidy.EnrolmentId
            dr("YearWeek") = sessionWeek
            dr("ReportStartDate") = reportStartDate
            dr("SubsidisedHours") = sessionSubsidy.WeeklySubsidisedHours
            dr("FeeChargedByService") = sessionSubsidy.WeeklyFeeChargedByService
            dr("HoursInCare") = sessionSubsidy.WeeklyHoursInCare
            ' Sums the CCS-typed entitlements over all sessions of the week, whatever their
            ' recipient; the next line does the same for ACCS. Both are truncated to 2 places by
            ' Utils.Truncate.
            dr("TotalCCSAmount") = Utils.Truncate(sessionSubsidy.SessionOfCares.SelectMany(Function(s) s.Entitlements).Where(Function(e) e.Type = "CCS").Sum(Function(e) e.Amount), 2)
            dr("TotalACCSAmount") = Utils.Truncate(sessionSubsidy.SessionOfCares.SelectMany(Function(s) s.Entitlements).Where(Function(e) e.Type = "ACCS").Sum(Function(e) e.Amount), 2)
            dr("UpdatedOn") = DateTime.Now
        Next

        progressUpdate("Saving changes")
        ' CCSSessionSubsidiesGuid is passed as the key column for writing the deleted and added
        ' rows. The deduplicated list is returned, so the care rows match the same submissions
        ' saved here.
        DatabaseUtils.UpdateTableData(dtSessionSubsidies, "CCSSessionSubsidies", New String() {"CCSSessionSubsidiesGuid"})
        Return lastSessionSubsidies
    End Function

    ''' <summary>
    ''' Groups session reports by enrolment. For each enrolment it deletes the stored care rows in
    ''' the range and inserts one row per session of care, with amounts looked up in the subsidies
    ''' from SyncSessionSubsidies.
    ''' </summary>
    Private Async Function SyncCareSummary(dtChildrenEnrolments As DataTable, sessionSubsidies As IList(Of SessionSubsidy),
                                           startDate As Date, endDate As Date, progressUpdate As Action(Of String)) As Task

        progressUpdate("Fetching latest session reports")

        ' The query bound is the Monday of endDate's week, but the stored rows read and replaced
        ' run to endDate plus 6 days.
        Dim response = Await _ccsClient.SessionReport.GetSessionReportsGenericFilterAsync(
            GenerateSessionReportFilter(Nothing, startDate, DateTimeUtils.GetMondayFromWeek(endDate)),
            Nothing,
            SessionReportExpandOptions,
            Nothing)

        ' The local window extends 6 days past endDate. Example: with endDate a Monday, it reaches
        ' that week's Sunday.
        Dim dtCareSummary = gblDBConnector.GetDataTable(
            $"Select * From CCSSessionCareSummary Where CareDate >= '{startDate:yyyy-MM-dd}' and CareDate <= '{endDate.AddDays(6):yyyy-MM-dd}'")
        ' Grouping puts all weekly reports of one enrolment together, so its stored rows are
        ' deleted once before any of its new rows are added.
        Dim caresPerChild = response.GroupBy(Function(e) e.EnrolmentId)
        For Each child As IGrouping(Of String, SessionReport) In caresPerChild
            Dim enrolmentId = child.Key
            Dim dr1 = dtChildrenEnrolments.Select($"EnrolmentId = '{enrolmentId}'").FirstOrDefault()
            If dr1 Is Nothing Then
                progressUpdate($"Could not find child for enrolment {enrolmentId}.")
                Continue For
            End If

            ' DataTable.Select needs #yyyy-MM-dd# date literals where the SQL above used quoted
            ' strings. Rows are deleted only for enrolments present in the response; enrolments
            ' with no reports keep their stored rows.
            Dim rows = dtCareSummary.Select($"EnrolmentId = '{enrolmentId}' And CareDate >= #{startDate:yyyy-MM-dd}# and CareDate <= #{endDate.AddDays(6):yyyy-MM-dd}#")
            For Each row As DataRow In rows
                row.Delete()
            Next

            Dim sessionsPerChild = sessionSubsidies.Where(Function(s) s.EnrolmentId = enrolmentId).ToList()

            ' Flattens the sessions from all of this enrolment's weekly reports into one sequence.
            For Each session In child.SelectMany(Function(c) c.SessionOfCares)
                Dim caredate = session.Date
                Dim sessionWeek = clsYearWeekDates.GetYWFromDate(caredate)
                ' Rounds the care date back to its week's Monday, which is the value that
                ' SessionReportStartDate must equal for the lookup below to find the week's
                ' subsidy.
                Dim reportStartDate = clsYearWeekDates.GetMondayDateFromYW(sessionWeek)
                Dim dr = dtCareSummary.NewRow()
                progressUpdate($"Sync session of care for {enrolmentId} {sessionWeek} {caredate}")
                ' A session's subsidy is found through the Monday of its care date's week, then by
                ' the same date and start time within that week's SessionOfCares. A session whose
                ' subsidy CCS has not yet given gets no entitlements, so its amounts are 0.
                Dim subsidiesPerSession = sessionsPerChild.Where(Function(s) s.SessionReportStartDate = reportStartDate)
                Dim subsidyPerCareDate = If(subsidiesPerSession.SelectMany(Function(s) s.SessionOfCares).
                    FirstOrDefault(Function(s) s.Date = session.Date AndAlso s.StartTime = session.StartTime), New SessionCareDate())

                dr("CCSSessionCareSummaryGuid") = Guid.NewGuid().ToString()
                dr("ChildId") = dr1("ChildGuid")
                dr("EnrolmentId") = enrolmentId
                dr("YearWeek") = sessionWeek
                dr("CareDate") = caredate
                dr("SessionDescription") = session.SessionFeeDescription
                ' SessionId is the text after the last "@"; with no "@" it is the whole
                ' description. Example: "Long Day@123" gives "123".
                Dim sessionId = session.SessionFeeDescription?.Split("@").LastOrDefault()
                dr("SessionId") = sessionId
                ' TotalHours gives fractional hours, so a session lasting 7 hours 30 minutes
                ' stores 7.5.
                dr("SessionHours") = CCSHelpers.CalculateHours(session.StartTime, session.EndTime).TotalHours
                dr("UsualFee") = session.AmountCharged
                ' UsualFee is the session's own charge, while ActualFeeCharged adds the charges of
                ' its other subsidies. Example: 100 plus other subsidies of 20 gives 120.
                dr("ActualFeeCharged") = session.AmountCharged + session.OtherSubsidies.Sum(Function(o) o.AmountCharged)
                dr("IsAbsent") = session.IsChildAbsent
                dr("SessionStart") = session.StartTime
                dr("SessionEnd") = session.EndTime

                ' Apply new rule: Add both service and individual CCS/ACCS into one column but use 2 columns for separate guardian & service
                ' CCSAmount and ACCSAmount to simplify the logic of calculating the above values from two (2) separate sources into one column
                ' then the TotalCCSAmount and TotalACCSAmount can just be the sum of these two columns.

                '       IN "Sessions of Care", 
                '       ("CCSAmount", "ACCSAmount") = entitlements (ANSWER_STATUS_ENTITLEMENTS in CCS) where "RECIPIENT" = "SERVIC"
                '       sum(("CCSAmountIndividual", "ACCSAmountIndividual")) = entitlements (ANSWER_STATUS_ENTITLEMENTS in CCS) where "RECIPIENT" = "INDIVI"
                Dim CCSAmountService = subsidyPerCareDate.Entitlements.Where(Function(s) s.Type = "CCS" AndAlso s.Recipient = "SERVIC").Sum(Function(s) s.Amount)
                Dim ACCSAmountService = subsidyPerCareDate.Entitlements.Where(Function(s) s.Type = "ACCS" AndAlso s.Recipient = "SERVIC").Sum(Function(s) s.Amount)
                Dim CCSAmountIndividual = subsidyPerCareDate.Entitlements.Where(Function(s) s.Type = "CCS" AndAlso s.Recipient = "INDIVI").Sum(Function(s) s.Amount)
                Dim ACCSAmountIndividual = subsidyPerCareDate.Entitlements.Where(Function(s) s.Type = "ACCS" AndAlso s.Recipient = "INDIVI").Sum(Function(s) s.Amount)
                dr("CCSAmountService") = CCSAmountService
                dr("ACCSAmountService") = ACCSAmountService
                dr("CCSAmountIndividual") = CCSAmountIndividual
                dr("ACCSAmountIndividual") = ACCSAmountIndividual

                ' Example: service CCS of 30 and individual CCS of 5 store a CCSAmount of 35.
                dr("CCSAmount") = CCSAmountService + CCSAmountIndividual
                dr("ACCSAmount") = ACCSAmountService + ACCSAmountIndividual

                ' Only the first attendance gives the times in and out. With no attendance, TimeIn
                ' and TimeOut keep the new row's column defaults.
                If session.Attendances.Any() Then
                    dr("TimeIn") = session.Attendances(0).TimeIn
                    dr("TimeOut") = session.Attendances(0).TimeOut
                End If

                dr("UpdatedOn") = Date.Now
                dtCareSummary.Rows.Add(dr)
            Next
        Next
        progressUpdate("Saving changes.")
        ' CCSSessionCareSummaryGuid is passed as the key column. Deleted and new rows are written
        ' together in this one call at the end.
        DatabaseUtils.UpdateTableData(dtCareSummary, "CCSSessionCareSummary", New String() {"CCSSessionCareSummaryGuid"})
    End Function

    ''' <summary>
    ''' Iterator: one AccountTransactions per child, built lazily as the caller enumerates.
    ''' statementPeriodLastYearWeek holds the year-week of startDate and is the limit passed for the
    ''' opening balance.
    ''' </summary>
    Private Iterator Function GetTransactionsFromChildren(children As IList(Of ChildDetails), startDate As Date, endDate As Date) As IEnumerable(Of AccountTransactions)
        Dim statementPeriodLastYearWeek = clsYearWeekDates.GetYWFromDate(startDate)

        For Each child In children
            Dim transactions = New AccountTransactions()
            transactions.ChildId = child.Id
            transactions.BondHeld = CalcBond(child.Id)
            transactions.OpenningBalance = clsAccountGenerator.GetBalanceUntilYearWeek(child.Id.ToString(), statementPeriodLastYearWeek)
            ' ToList runs the transaction query for this child before the result is yielded.
            transactions.Records = GetTransactionRecords(child.Id, startDate, endDate).ToList()
            Yield transactions
        Next
    End Function

    ''' <summary>
    ''' Get Account Transactions from KM database
    ''' </summary>
    ''' <param name="childId">Child Id</param>
    ''' <param name="startDate">Start Report Date</param>
    ''' <param name="endDate">End Report Date</param>
    ''' <returns></returns>
    Private Iterator Function GetTransactionRecords(childId As Guid, startDate As Date, endDate As Date) As IEnumerable(Of AccountTransactionRecord)
        ' Selects the child's transactions in the period ordered by date and then ID. The IF
        ' clause keeps EntryType 2 rows only when FeeGenerated is true, and rows of every other
        ' type regardless.
        Dim transactions = gblDBConnector.GetDataTable($"
                Select t.TransDate, t.EntryType, t.SessionHours,
                       t.ChildGuid, t.Absent,
	                   t.Amount, t.SessionName, t.YearWeek,
	                   t.Description, t.CCSAmountEstimated,
	                   t.AdditionalFeeAmount,
	                   t.ThirdPartyAmount, IF(tp.Organisation is Null, concat_ws(' ',tp.Title, tp.FirstName, tp.Surname), tp.Organisation) as ThirdPartyName,
	                   ex.Name as ExcursionName, t.ExcursionCost
                From ((AccountTransactions as t
	                Left Join ThirdParties as tp On tp.thirdPartiesGuid = t.ThirdPartyGuid)
	                Left Join Classifications as ex On ex.ClassificationsGuid = t.ExcursionGuid)
                Where t.ChildGuid = '{childId}'
                  And t.TransDate >= '{startDate:yyyy-MM-dd}' And t.TransDate <= '{endDate:yyyy-MM-dd}'
                  And IF(t.EntryType = 2, t.FeeGenerated, True) = True
                Order By t.TransDate, t.ID")

        For Each row As DataRow In transactions.Rows
            ' Values not handled in the Select Case below drop the row.
            Dim entryType As Long = NumCheck(row("EntryType"))

            Dim record As New AccountTransactionRecord
            record.YearWeek = $"{row("YearWeek")}"
            record.Date = DateCheck(row("TransDate"))
            record.AdditionalFee = DecCheck(row("AdditionalFeeAmount"))
            record.ChildId = Guid.Parse($"{row("ChildGuid")}")
            record.Description = $"{row("Description")}"
            record.SessionHours = DecCheck(row("SessionHours"))
            record.Amount = DecCheck(row("Amount"))

            ' Cases 5 and any unlisted EntryType, and type-4 fee relief of zero, skip the whole row.
            ' Continue For also skips the third party and excursion records of that row.
            Select Case entryType
                Case 1  'payment
                    record.Type = AccountTransactionType.Payment
                    record.ShortDescription = record.Description
                Case 2  'attendance
                    record.Type = AccountTransactionType.Attendance
                    ' Absent attendances get an "(A)" suffix. An empty description falls back to
                    ' the session name.
                    record.AmountSufix = If(BoolCheck(row("Absent")), "(A)", "")

                    If String.IsNullOrWhiteSpace(record.Description) Then
                        record.Description = $"{row("SessionName")}"
                    End If
                Case 3  'payment refund
                    record.Type = AccountTransactionType.Payment
                    record.ShortDescription = record.Description
                    ' Makes refunds non-positive. Example: 50 becomes -50, while -50 stays -50.
                    record.Amount *= If(record.Amount > 0, -1, 1)
                Case 4 'CCS fee relief
                    If record.Amount = 0 Then Continue For
                    record.Type = AccountTransactionType.Subsidy
                Case 5
                    Continue For
                Case 6
                    record.Type = AccountTransactionType.Fee
                Case 7  'surcharge credit
                    record.Type = AccountTransactionType.Credit
                Case 17  'archived early learning
                    record.Type = AccountTransactionType.EarlyLearning
                    record.ShortDescription = record.Description
                Case Else
                    Continue For
            End Select
            ' The main record comes first, so any third party and excursion records follow the row
            ' they were built from, in the query's date order.
            Yield record

            ' One row can yield up to three records: the main record, a third party subsidy and an
            ' excursion fee.
            If DecCheck(row("ThirdPartyAmount")) <> 0 Then
                Yield CreateThirdPartyRecord(row)
            End If

            If DecCheck(row("ExcursionCost")) <> 0 Then
                Yield CreateExcursionRecord(row)
            End If

        Next
    End Function

    ''' <summary>
    ''' Runs synchronously and returns a completed task. For each child and week that has
    ''' fee-generated attendance transactions linked to the classification id from
    ''' GetBcpPaymentSupportTypeId, it replaces the stored weekly row and care rows with zero-amount
    ''' rows. It runs after SyncSessionSubsidies and SyncCareSummary have saved, so it reads and
    ''' replaces their rows for those weeks.
    ''' </summary>
    Private Function GenerateBCPEntitlementsFromTransactionsAsync(dtChildrenEnrolments As DataTable, startDate As Date, endDate As Date,
                                                                  progressUpdate As Action(Of String)) As Task
        ' Save session subsidies to database
        Dim dtSessionSubsidies = gblDBConnector.GetDataTable(
            $"Select * From CCSSessionSubsidies Where ReportStartDate >= '{startDate:yyyy-MM-dd}' " &
            $"and ReportStartDate <= '{endDate:yyyy-MM-dd}'")

        Dim dtCareSummary = gblDBConnector.GetDataTable(
            $"Select * From CCSSessionCareSummary Where CareDate >= '{startDate:yyyy-MM-dd}' " &
            $"and CareDate <= '{endDate.AddDays(6):yyyy-MM-dd}'")

        Dim transactions = gblDBConnector.GetDataTable($"
                    Select ChildGuid, YearWeek, TransDate, Description
                            ,EntryGuid, SessionHours, Absent
                            ,SessionTimeIn, SessionTimeOut
                            ,SignedTimeIn, SignedTimeOut
                    From AccountTransactions
                    Where EntryType = 2 
                        And FeeGenerated = True
                        And AdditionalFeeGuid = '{ClassificationsManager.GetBcpPaymentSupportTypeId()}'
                        And TransDate >= '{startDate:yyyy-MM-dd}' 
                        and TransDate <= '{endDate:yyyy-MM-dd}'")

        ' Groups by a "ChildGuid@YearWeek" key, split back apart below. Example: "G@W" gives child
        ' G and week W.
        For Each child In transactions.AsEnumerable().GroupBy(Function(row) $"{row("ChildGuid")}@{row("YearWeek")}")
            Dim key = child.Key.Split("@")
            Dim childId = key(0)
            Dim yearWeek = key(1)
            Dim reportStartDate = clsYearWeekDates.GetMondayDateFromYW(yearWeek)

            ' Takes the enrolment from the first enrolment row of the child. A child with no
            ' enrolment row gives Nothing, and its transactions are skipped.
            Dim enrolmentId = dtChildrenEnrolments.Select($"ChildGuid = '{childId}'").FirstOrDefault()?("EnrolmentId")
            If Not String.IsNullOrEmpty(enrolmentId) Then
                ' Deletes whatever is stored for this enrolment and week, including rows just
                ' written from the remote service in the same Synchronise run.
                Dim currentSessionSubsidy = dtSessionSubsidies.Select($"EnrolmentId = '{enrolmentId}' And YearWeek = '{yearWeek}'")
                For Each row As DataRow In currentSessionSubsidy
                    row.Delete()
                Next

                Dim currentCareSummary = dtCareSummary.Select($"EnrolmentId = '{enrolmentId}' And YearWeek = '{yearWeek}'")
                For Each row As DataRow In currentCareSummary
                    row.Delete()
                Next

                ' Unlike SyncSessionSubsidies, no CCSSessionSubsidiesGuid value is set here, and
                ' the saves below pass Nothing for key columns.
                Dim sessionSubsidyRow = dtSessionSubsidies.NewRow()
                sessionSubsidyRow("ChildId") = childId
                sessionSubsidyRow("EnrolmentId") = enrolmentId
                sessionSubsidyRow("YearWeek") = yearWeek
                sessionSubsidyRow("ReportStartDate") = reportStartDate
                sessionSubsidyRow("SubsidisedHours") = 0
                sessionSubsidyRow("FeeChargedByService") = 0
                sessionSubsidyRow("HoursInCare") = 0
                sessionSubsidyRow("TotalCCSAmount") = 0
                sessionSubsidyRow("TotalACCSAmount") = 0
                sessionSubsidyRow("UpdatedOn") = DateTime.Now

                dtSessionSubsidies.Rows.Add(sessionSubsidyRow)

                ' One zero-amount care row per transaction of this child and week, with hours,
                ' absence and times taken from the transaction.
                For Each bcpSession As DataRow In child
                    Dim caredate = CDate(bcpSession("TransDate"))

                    Dim careSummaryRow = dtCareSummary.NewRow()
                    careSummaryRow("ChildId") = childId
                    careSummaryRow("EnrolmentId") = enrolmentId
                    careSummaryRow("YearWeek") = yearWeek
                    careSummaryRow("CareDate") = caredate
                    careSummaryRow("SessionDescription") = $"{bcpSession("Description")}"
                    careSummaryRow("SessionId") = $"{bcpSession("EntryGuid")}"
                    careSummaryRow("SessionHours") = DecCheck(bcpSession("SessionHours"))
                    careSummaryRow("UsualFee") = 0
                    careSummaryRow("ActualFeeCharged") = 0
                    careSummaryRow("IsAbsent") = BoolCheck(bcpSession("Absent"))
                    ' Formats the session and signed times as 24-hour HH:mm:ss text in the string
                    ' columns that SyncCareSummary fills from the service.
                    careSummaryRow("SessionStart") = $"{bcpSession("SessionTimeIn"):HH:mm:ss}"
                    careSummaryRow("SessionEnd") = $"{bcpSession("SessionTimeOut"):HH:mm:ss}"
                    careSummaryRow("CCSAmountService") = 0
                    careSummaryRow("ACCSAmountService") = 0
                    careSummaryRow("CCSAmountIndividual") = 0
                    careSummaryRow("ACCSAmountIndividual") = 0
                    careSummaryRow("CCSAmount") = 0
                    careSummaryRow("ACCSAmount") = 0
                    careSummaryRow("TimeIn") = $"{bcpSession("SignedTimeIn"):HH:mm:ss}"
                    careSummaryRow("TimeOut") = $"{bcpSession("SignedTimeOut"):HH:mm:ss}"
                    careSummaryRow("UpdatedOn") = DateTime.Now
                    dtCareSummary.Rows.Add(careSummaryRow)
                Next
            End If
        Next

        DatabaseUtils.UpdateTableData(dtSessionSubsidies, "CCSSessionSubsidies", Nothing)
        DatabaseUtils.UpdateTableData(dtCareSummary, "CCSSessionCareSummary", Nothing)
        ' Already complete when returned, so the caller's Await continues at once.
        Return Task.CompletedTask
    End Function

    ''' <summary>
    ''' Synchronise session subsidies for specific date range
    ''' </summary>
    Public Async Function Synchronise2(Optional progressUpdate As Action(Of String) = Nothing,
                                  Optional startDate As Date? = Nothing, Optional endDate As Date? = Nothing) As Task
        ' A missing callback becomes a no-op, so the progress calls below need no null checks.
        progressUpdate = If(progressUpdate, Sub(message)
                                            End Sub)
        GetChildrenEnrolments()
        ' startDate is read with .Value, so it must be supplied; an empty Date? throws
        ' InvalidOperationException. endDate is not used.
        Await CcsEntitlementClientExtensions.SynchroniseChildrenEntitlements2(_ccsClient.Entitlement, startDate.Value, progressUpdate)
        progressUpdate("Sync Completed")
    End Function

    ''' <summary>
    ''' Synchronise session subsidies for specific date range
    ''' </summary>
    Public Async Function Synchronise(Optional progressUpdate As Action(Of String) = Nothing,
                                      Optional startDate As Date? = Nothing, Optional endDate As Date? = Nothing) As Task
        ' A missing callback becomes a no-op, so every helper can call progressUpdate directly.
        progressUpdate = If(progressUpdate, Sub(message)
                                            End Sub)

        ' The default start is 14 days before the Monday of the centre's current year-week, that
        ' is, the Monday two weeks earlier.
        startDate = If(startDate, clsYearWeekDates.GetMondayDateFromYW(clsCentreDetails.CentreYearWeek).AddDays(-14))

        ' The default end is the Sunday of the current week, so the default window covers three
        ' weeks.
        endDate = If(endDate, clsYearWeekDates.GetMondayDateFromYW(clsCentreDetails.CentreYearWeek).AddDays(6))

        Dim dtChildrenEnrolments = GetChildrenEnrolments()
        ' Entitlements are synchronised first, before any session data.
        Await CcsEntitlementClientExtensions.SynchroniseChildrenEntitlements(_ccsClient.Entitlement, progressUpdate)

        ' The order matters. SyncCareSummary needs the subsidies returned here, and the
        ' attendance-based rows below must come last because they replace what these two steps
        ' saved.
        Dim sessionSubsidies = Await SyncSessionSubsidies(dtChildrenEnrolments, startDate.Value, endDate.Value, progressUpdate)
        Await SyncCareSummary(dtChildrenEnrolments, sessionSubsidies, startDate.Value, endDate.Value, progressUpdate)

        If CentreSettingsHelper.IsBCPSupportEnabled() Then
            Await GenerateBCPEntitlementsFromTransactionsAsync(dtChildrenEnrolments, startDate.Value, endDate.Value, progressUpdate)
        End If

        progressUpdate("Sync Completed")
    End Function


    ''' <summary>
    ''' Generate SoE Report
    ''' </summary>
    ''' <param name="enrolments">List of Children Enrolment Id</param>
    ''' <param name="yearWeekStart">Start Year Week to generate Report</param>
    ''' <param name="yearWeekEnd">End Year Week to generate Report</param>
    ''' <returns></returns>
    Public Async Function GenerateReportDocument(enrolments As List(Of String), yearWeekStart As String, yearWeekEnd As String) _
        As Task(Of Document)

        ' Same date window and financial-year values as GenerateSubsidyEntitlementByChildGuid, but
        ' the figures come from the remote service rather than from the local tables.
        Dim startDate = clsYearWeekDates.GetMondayDateFromYW(yearWeekStart)
        Dim endDate = clsYearWeekDates.GetMondayDateFromYW(yearWeekEnd).AddDays(6)
        Dim financialYear = DateTimeUtils.GetFinancialYearPeriodString(startDate).Split("-")(1)


        Dim financialYearPeriod = clsYearWeekDates.GetFinancialYearPeriodAsYearWeek(startDate)

        ' The inner join and the enrolment-id filter return only visible children with one of the
        ' given enrolments, with DISTINCT collapsing repeated matches.
        Dim children = gblDBConnector.GetDataTable(
            $"Select distinct concat_ws(' ',c.Surname, c.FirstName) as ChildName, c.CRN, e.EnrolmentId, c.ChildrenGuid, c.FamilyGuid
                                                        From Children as c
                                                        Inner Join CCSEnrolments as e On c.ChildrenGuid = e.ChildGuid
                                                            Where c.Visible = True And e.EnrolmentId In ('{JoinSqlStrings(enrolments)}')")

        If children.Rows.Count = 0 Then
            Throw New InvalidOperationException($"No children found on DordaNia for enrolment(s): {String.Join("','", enrolments)}. It might be deleted.")
        End If

        ' As in the offline path, one guardian is taken from the family of the first child row.
        ' This query reads no BPay reference.
        Dim guardians As DataTable = gblDBConnector.GetDataTable($"Select concat_ws(' ',f.GuardiansSurname, f.GuardiansFirstname) as GuardianName, f.GuardiansStreet,
                    c.Name as Suburb, c.Text1 as State, c.Text2 as PostCode
                From Families as f
                Left Join Classifications as c On f.GuardiansSuburbGuid = c.ClassificationsGuid
            Where f.FamilyGuid = '{MySqlHelper.EscapeString($"{children.Rows(0)("FamilyGuid")}")}' LIMIT 1")

        If guardians.Rows.Count = 0 Then
            Throw New InvalidOperationException($"No guardian found on DordaNia for enrolment(s): {String.Join("','", enrolments)}. It might be deleted.")
        End If


        Dim report = New DordaNia.Reports.Entities.SubsidyEntitlement()
        With report
            .Statement = New EntitlementStatement() With {
                .PublishedOn = Date.Today,
                .StartDate = startDate,
                .EndDate = endDate,
                .SignaturePath = clsCentreDetails.SigPath?.Trim(),
                .SignatureName = If(String.IsNullOrEmpty(clsCentreDetails.SignatoryName), Nothing, clsCentreDetails.SignatoryName)
            }


            Dim guardian As DataRow = guardians.Rows(0)
            .Guardian = New GuardianDetails() With {
                .Name = $"{guardian("GuardianName")}",
                .AddressLine1 = $"{guardian("GuardiansStreet")}",
                .AddressLine2 = $"{guardian("Suburb")} {guardian("PostCode")} {guardian("State")}".Trim()
            }

            .Children = children.AsEnumerable().Select(Function(row) New ChildDetails() With {
                                                       .Id = Guid.Parse($"{row("ChildrenGuid")}"),
                                                       .CRN = $"{row("CRN")}",
                                                       .EnrolmentId = $"{row("EnrolmentId")}",
                                                       .Name = $"{row("ChildName")}"
                                                       }).ToList()

            ' Maps EnrolmentId to child Id for the session loops. ToDictionary throws
            ' ArgumentException if the same EnrolmentId appears twice.
            Dim chillren = .Children.ToDictionary(Function(c) c.EnrolmentId, Function(c) c.Id)

            ' Sends one session report request per child concurrently, each filtered to its
            ' enrolment and the full period. WhenAll returns an array of result collections,
            ' flattened on the next line.
            Dim sessionReportsPerChild = Await Task.WhenAll(
                .Children.Select(Function(c) _ccsClient.SessionReport.GetSessionReportsGenericFilterAsync(
                     GenerateSessionReportFilter(c.EnrolmentId, startDate, endDate),
                     Nothing,
                     SessionReportExpandOptions,
                     Nothing)))

            Dim sessionReports = sessionReportsPerChild.SelectMany(Function(e) e)

            ' Subsidy requests run concurrently per child, using the period's own start and end
            ' dates rather than a Monday bound.
            Dim sessionSubsidies = Await Task.WhenAll(.Children.Select(Function(c) _ccsClient.SessionSubsidy.GetSessionSubsidiesAsync(c.EnrolmentId, startDate, endDate, Nothing, Nothing)))
            Dim subsidies = sessionSubsidies.SelectMany(Function(s) s)

            For Each sessionReport In sessionReports
                ' Yes, we need to do this every loop.
                ' Because the filter contains older records
                Dim sessionSubsidy = subsidies.
                    Where(Function(s) s.EnrolmentId = sessionReport.EnrolmentId AndAlso s.SessionReportStartDate = sessionReport.SessionReportStartDate).
                    OrderByDescending(Function(c) c.InitialSubmittedDateTime).FirstOrDefault

                ' A week without a subsidy submission produces no subsidy, session or care lines,
                ' even though its session report exists.
                If sessionSubsidy Is Nothing Then Continue For

                Dim subsidy As New SubsidySummary()
                subsidy.WeekStart = sessionReport.SessionReportStartDate
                subsidy.ChildId = chillren(sessionReport.EnrolmentId)
                subsidy.SubsidisedHours = sessionSubsidy.WeeklySubsidisedHours
                subsidy.ActualFeeCharged = sessionSubsidy.WeeklyFeeChargedByService
                subsidy.HoursCharged = sessionSubsidy.WeeklyHoursInCare
                subsidy.ChildCareSubsidyAmount = Utils.Truncate(sessionSubsidy.SessionOfCares.SelectMany(Function(s) s.Entitlements).Where(Function(e) e.Type = "CCS").Sum(Function(e) e.Amount), 2)
                subsidy.AdditionalCCSAmount = Utils.Truncate(sessionSubsidy.SessionOfCares.SelectMany(Function(s) s.Entitlements).Where(Function(e) e.Type = "ACCS").Sum(Function(e) e.Amount), 2)
                .SubsidiesSummary.Add(subsidy)

                For Each time In sessionReport.SessionOfCares
                    Dim sessionSummary = New SessionSummary()
                    ' A session CCS has not yet subsidised gets no entitlements, so its amounts are 0.
                    Dim session = If(sessionSubsidy.SessionOfCares.FirstOrDefault(Function(c) c.Date = time.Date AndAlso c.StartTime = time.StartTime), New SessionCareDate())

                    sessionSummary.Date = time.Date
                    sessionSummary.ChildId = chillren(sessionReport.EnrolmentId)
                    sessionSummary.SessionHours = CCSHelpers.CalculateHours(time.StartTime, time.EndTime).TotalHours
                    sessionSummary.UsualFee = time.AmountCharged
                    sessionSummary.ActualFeeCharged = time.AmountCharged + time.OtherSubsidies.Sum(Function(o) o.AmountCharged)
                    ' Example: a fee of 120 over 10 hours gives 12 per hour.
                    sessionSummary.HourlySessionFee = sessionSummary.ActualFeeCharged / (sessionSummary.SessionHours)

                    sessionSummary.Description = time.SessionFeeDescription?.Split("@").FirstOrDefault()

                    ' Sums entitlements of every recipient for the type, which gives the same
                    ' total as the stored CCSAmount used by the offline path.
                    sessionSummary.ChildCareSubsidyAmount = session.Entitlements.Where(Function(s) s.Type = "CCS").Sum(Function(s) s.Amount)
                    sessionSummary.AdditionalCCSAmount = session.Entitlements.Where(Function(s) s.Type = "ACCS").Sum(Function(s) s.Amount)

                    sessionSummary.ActualFeeLessSubsidyPaid = sessionSummary.ActualFeeCharged - sessionSummary.ChildCareSubsidyAmount - sessionSummary.AdditionalCCSAmount

                    .SessionsSummary.Add(sessionSummary)

                    ' Start and end times come straight from the service, without the text parsing
                    ' done in the offline path.
                    Dim absenceSummary = New CareSummary() With {
                        .ChildId = chillren(sessionReport.EnrolmentId),
                        .Date = sessionSummary.Date,
                        .IsAbsent = time.IsChildAbsent,
                        .SessionStart = time.StartTime,
                        .SessionEnd = time.EndTime
                    }
                    ' Times in and out come from the first attendance only, whether or not the
                    ' child was absent.
                    If time.Attendances.Any() Then
                        absenceSummary.TimeIn = time.Attendances(0).TimeIn
                        absenceSummary.TimeOut = time.Attendances(0).TimeOut
                    End If
                    .CareSummary.Add(absenceSummary)
                Next
            Next

            ' Year-to-date figures are computed from the local AccountSummary and CCSPayments
            ' tables exactly as in GenerateSubsidyEntitlementByChildGuid.
            For Each child In .Children
                Dim yearToDate = New SubsidySummaryYearToDate()
                yearToDate.ChildId = child.Id

                Dim q = String.Format("Select Sum(WeeklyFee) as ActualFeesCharged
                                                        From AccountSummary
                                                        Where YearWeek between '{0}' 
                                                            and '{1}'
                                                        And ChildGuid = '{2}'",
                                      financialYearPeriod(0),
                                      clsYearWeekDates.Min(financialYearPeriod(1), clsYearWeekDates.GetYWFromDate(Date.Today.AddDays(-7))),
                                      child.Id)
                yearToDate.ActualFeeCharged = DecCheck(gblDBConnector.GetSQLValue(q))

                Dim payments = gblDBConnector.GetDataTable($"Select MainTransactionCode, Sum(Amount) as Amount
                                                            From CCSPayments
                                                            Where EnrolmentId = '{MySqlHelper.EscapeString(If(child.EnrolmentId, String.Empty))}'
                                                             And FiscalYear = '{financialYear}'
                                                            Group By MainTransactionCode")

                ' Only the two codes below set a paid field; other codes are ignored.
                For Each payment As DataRow In payments.Rows
                    Dim transactionCode = $"{payment("MainTransactionCode")}"
                    ' CCS Transaction Code
                    If transactionCode.Equals("Z401") Then
                        yearToDate.CCSPaid = DecCheck(payment("Amount"))
                    ElseIf transactionCode.Equals("Z402") Then
                        ' ACCS Transaction Code
                        yearToDate.ACCSPaid = DecCheck(payment("Amount"))
                    End If
                Next

                .SubsidiesYearToDate.Add(yearToDate)
            Next
        End With

        ' The options callback forces the document to hold only the statement of entitlements,
        ' with both account sections turned off. Whether it has a signature section follows the
        ' centre setting.
        Return SubsidyEntitlementGenerator.GenerateDocument(
            report,
            GetCentreDetails(),
            Sub(options)
                options.PrintAccountSummary = False
                options.PrintAccountTransactions = False
                options.PrintStatementOfEntitlement = True
                options.ReportTitle = "Statement of Entitlements"
                options.IncludeSignatureSection = clsCentreDetails.IncludeSignatureOnReports

            End Sub)
    End Function

End Class
