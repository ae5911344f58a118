' Reads and writes a child-care accounts database through the shared gblDBConnector, building the
' DataTables behind the account data-entry and booking screens and merging enrolment notices from
' an external service into the local CCSEnrolments and CCSEnrolmentSessions tables. The sync path
' loads the local enrolments, children and families once, matches each notice to a family and then
' a child with LocateFamilyGuid and LocateChildRow, and fills new or existing enrolment rows in
' memory before one adapter update per table writes them back. The screen builders query
' AccountSummary and AccountTransactions, then aggregate or pad the results per year-week and per
' weekday. Year-weeks are four-character strings, two year digits then two week digits, compared
' as plain strings and stepped with clsYearWeekDates.AddToYW. The enrolment readers turn
' CCSEnrolments rows into EnrolmentSearchFields, whose date rules decide whether an enrolment
' covers a given day.
Imports System.Text
Imports VALLANOR.CCS.Client.Entities.Enrolments
Imports MySql.Data.MySqlClient

Public Class clsAccountGenerator


    ''' <summary>
    ''' Matches each notice to a local child, overwrites or creates its CCSEnrolments row, adds
    ''' session rows for enrolments that have none yet, and then saves both tables. It returns how
    ''' many notices were applied and which notices found no child. Notices are matched to existing
    ''' rows on enrolment ID plus occurrence number, so each occurrence of the same enrolment ID
    ''' gets its own row.
    ''' </summary>
    Public Shared Function SynchronizeEnrolmentsWithCCS(enrolmentServiceList As IList(Of CcsEnrolmentNotice),
                                                        Optional updateStatusAction As Action(Of String) = Nothing) As EnrolmentsDownloadedResult
        ' Returned to the caller: EnrolmentsUpdated counts applied notices and
        ' EnrolmentsMismatched collects notices with no matching child.
        Dim enrolDLResult As New EnrolmentsDownloadedResult
        Dim ccsEnrolments As DataTable
        Dim ccsEnrolmentDetails As DataTable
        Dim childrenTable As DataTable
        Dim familiesTable As DataTable
        Dim ds As New DataSet
        Dim selectQuery As String
        ' Holds the ID of the notice being processed so the outer Catch can show which enrolment
        ' was in progress when something failed.
        Dim EnrolmentID As String = ""
        gblDBConnector.GetDBConnection()

        Try

            ' Only the local enrolments whose IDs appear in the notice list are loaded, each ID
            ' escaped before it goes into the IN list. Every notice later looks in this table, and
            ' the same table is saved at the end.
            selectQuery = "select * from CCSEnrolments where enrolmentID in ('" & String.Join("','", enrolmentServiceList.Select(Function(x) EscapeSql(x.EnrolmentId)).ToList) & "')"
            ccsEnrolments = gblDBConnector.GetDataTable(selectQuery)
            ccsEnrolments.TableName = "CCSEnrolments"

            ' Only visible children and families are candidates for matching, so a hidden child
            ' can never receive a downloaded enrolment.
            selectQuery = "select  * from Children Where Visible = True"
            childrenTable = gblDBConnector.GetDataTable(selectQuery)
            childrenTable.TableName = "childrenTable"

            selectQuery = "select  * from Families Where Visible = True "
            familiesTable = gblDBConnector.GetDataTable(selectQuery)
            familiesTable.TableName = "familiesTable"

            ' All session rows are loaded so the per-enrolment check further down can see whether
            ' an enrolment already has sessions, including sessions added earlier in this same
            ' loop.
            selectQuery = "select * from CCSEnrolmentSessions "
            ccsEnrolmentDetails = gblDBConnector.GetDataTable(selectQuery)
            ccsEnrolmentDetails.TableName = "CCSEnrolmentSessions"

            ds.Tables.Add(childrenTable)
            ds.Tables.Add(familiesTable)

            For Each enrolmentNoticeService In enrolmentServiceList


                Dim foundRow As DataRow
                Dim enrolmentGuid As Guid
                Dim childGuid As Guid
                EnrolmentID = enrolmentNoticeService.EnrolmentId
                ' The family is resolved first because LocateChildRow uses its GUID to narrow down
                ' children with duplicate CRNs or names.
                Dim FamilyGuid As String = LocateFamilyGuid(familiesTable, enrolmentNoticeService)

                ' An existing local enrolment must match both the enrolment ID and the occurrence
                ' number, which goes through NumCheck before it enters the filter.
                foundRow = ccsEnrolments.Select(String.Format("enrolmentID = '{0}' AND occurrenceNumber = {1}", enrolmentNoticeService.EnrolmentId, modLibrary.NumCheck(enrolmentNoticeService.OccurrenceNumber))).FirstOrDefault
                ' For a known enrolment the child comes from the stored childGuid, so a renamed
                ' child still matches. Only a new enrolment goes through the CRN, name and
                ' date-of-birth search in LocateChildRow.
                Dim childRow As DataRow = If(foundRow Is Nothing, LocateChildRow(childrenTable, enrolmentNoticeService, FamilyGuid), childrenTable.Select(String.Format("ChildrenGuid = '{0}'", foundRow("childGuid"))).FirstOrDefault)


                ' A notice with no matching child is recorded as mismatched and skipped, so
                ' nothing is written for it and it is not counted as updated.
                If childRow Is Nothing Then
                    Try
                        enrolDLResult.EnrolmentsMismatched.Add(enrolmentNoticeService)
                        Continue For
                    Catch ex As Exception
                        System.Windows.Forms.MessageBox.Show("Error 1")
                    End Try
                End If

                'Client might have changed some child data in KM , so we need to overwrite KM enrolment (check child info) from info comming from the service.
                If foundRow IsNot Nothing Then
                    ' Existing row: both GUIDs are kept and the row is updated in place, so the
                    ' adapter later sends an UPDATE for it.
                    enrolmentGuid = Guid.Parse(String.Format("{0}", foundRow("CCSEnrolmentsGuid")))
                    childGuid = Guid.Parse(String.Format("{0}", foundRow("childGuid")))
                Else
                    childGuid = Guid.Parse(childRow.Item("ChildrenGuid").ToString)

                    ' New row: it gets a fresh GUID and is added to ccsEnrolments, so the adapter
                    ' later sends an INSERT. Because no session rows can reference this new GUID
                    ' yet, sessions are always created for it below.
                    enrolmentGuid = Guid.NewGuid()
                    foundRow = ccsEnrolments.NewRow
                    foundRow("CCSEnrolmentsGuid") = enrolmentGuid.ToString
                    ' The table's default (active), which the row would otherwise overwrite with NULL.
                    foundRow("IsInactiveInKm") = False
                    ccsEnrolments.Rows.Add(foundRow)
                End If


                ' Optional progress callback; the null-conditional call means callers that pass
                ' nothing get no reporting.
                updateStatusAction?.Invoke($"Child: {childRow.Item("Surname")}, {childRow.Item("FirstName")}. EnrolmentID: {enrolmentNoticeService.EnrolmentId}, Occurrence Number: {enrolmentNoticeService.OccurrenceNumber}")


                ' Every field below is overwritten from the notice on each sync, so local edits to
                ' these columns are replaced by the service's values.
                foundRow("ModifiedOn") = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
                foundRow("ModifiedBy") = clsCentreDetails.KMLoginFullName

                foundRow("enrolmentId") = enrolmentNoticeService.EnrolmentId
                foundRow("childGuid") = childGuid.ToString
                foundRow("childFirstName") = enrolmentNoticeService.ChildFirstName
                foundRow("childLastName") = enrolmentNoticeService.ChildLastName
                Try
                    ' Falls back to the local child's DOB when the notice carries no child date of
                    ' birth.
                    foundRow("childDateOfBirth") = If(enrolmentNoticeService.ChildDateOfBirth, childRow("DOB"))
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Error 2")
                End Try
                foundRow("childCRN") = enrolmentNoticeService.ChildCrn
                ' A missing created or last-updated timestamp is stored as the current UTC time;
                ' present values are converted to UTC first.
                foundRow("createdDateTime") = If(enrolmentNoticeService.CreatedDateTime?.UtcDateTime, Date.UtcNow)
                foundRow("lastUpdatedDateTime") = If(enrolmentNoticeService.LastUpdatedDateTime?.UtcDateTime, Date.UtcNow)
                foundRow("noticeType") = enrolmentNoticeService.NoticeType
                foundRow("lateSubmissionReason") = enrolmentNoticeService.LateSubmissionReason
                foundRow("arrangementType") = enrolmentNoticeService.ArrangementType
                foundRow("reasonForPEA") = enrolmentNoticeService.ReasonForPEA
                foundRow("arrangementStartDate") = enrolmentNoticeService.ArrangementStartDate
                ' Optional end dates are written as database NULL when the notice has none, not as
                ' a default date.
                foundRow("arrangementEndDate") = If(enrolmentNoticeService.ArrangementEndDate, DBNull.Value)
                foundRow("enrolmentEndDate") = If(enrolmentNoticeService.EnrolmentEndDate, DBNull.Value)
                foundRow("signingPartyIndividualLastName") = enrolmentNoticeService.SigningPartyIndividualLastName
                foundRow("signingPartyIndividualFirstName") = enrolmentNoticeService.SigningPartyIndividualFirstName
                foundRow("signingPartyOrganisationName") = enrolmentNoticeService.SigningPartyOrganisationName
                foundRow("individualLastName") = enrolmentNoticeService.IndividualLastName
                foundRow("individualFirstName") = enrolmentNoticeService.IndividualFirstName
                Try
                    foundRow("individualDateOfBirth") = If(enrolmentNoticeService.IndividualDateOfBirth, DBNull.Value)
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Error 3")
                End Try
                foundRow("individualCRN") = enrolmentNoticeService.IndividualCrn
                foundRow("isChildInStateCare") = enrolmentNoticeService.IsChildInStateCare
                foundRow("usualEducatorPersonID") = enrolmentNoticeService.UsualEducatorPersonId
                foundRow("usualEducatorAddressLine1") = enrolmentNoticeService.UsualEducatorAddressLine1
                foundRow("usualEducatorAddressLine2") = enrolmentNoticeService.UsualEducatorAddressLine2
                foundRow("usualEducatorAddressSuburb") = enrolmentNoticeService.UsualEducatorAddressSuburb
                foundRow("usualEducatorAddressState") = enrolmentNoticeService.UsualEducatorAddressState
                foundRow("usualEducatorAddressPostCode") = enrolmentNoticeService.UsualEducatorAddressPostCode
                foundRow("sessionIndicator") = enrolmentNoticeService.SessionIndicator
                foundRow("numberOfWeeksCycle") = enrolmentNoticeService.NumberOfWeeksCycle
                foundRow("isRecordOverwritten") = enrolmentNoticeService.IsRecordOverwritten
                foundRow("occurrenceNumber") = enrolmentNoticeService.OccurrenceNumber

                ' With no top-level Status, the status with the newest TimeStamp in Statuses
                ' becomes the latest status. If Statuses is empty, the three latest-status columns
                ' keep whatever the row already held, or stay empty on a new row.
                If String.IsNullOrEmpty(enrolmentNoticeService.Status) Then
                    'guarantee the LastStatus and LastStatusDateTime have the latest values
                    Dim lastStatus = enrolmentNoticeService.Statuses.OrderByDescending(Function(s) s.TimeStamp).FirstOrDefault
                    If lastStatus IsNot Nothing Then
                        Dim dtmStatusDate As Date = lastStatus.TimeStamp.UtcDateTime
                        foundRow("latestStatus") = lastStatus.Status
                        foundRow("latestStatusReason") = lastStatus.Reason
                        foundRow("latestStatusDateTime") = dtmStatusDate
                    End If
                Else
                    ' With a top-level Status, the reason is cleared and the status time is taken
                    ' from LastUpdatedDateTime or, when that is missing, the current time.
                    foundRow("latestStatus") = enrolmentNoticeService.Status
                    foundRow("latestStatusReason") = DBNull.Value
                    ' .DateTime takes the clock time as written in the offset value, without the
                    ' UTC conversion used for the timestamps above.
                    foundRow("latestStatusDateTime") = If(enrolmentNoticeService.LastUpdatedDateTime, DateTime.Now).DateTime
                End If

                ' Counts every notice that reached this point, whether its row was newly created
                ' or already existed.
                enrolDLResult.EnrolmentsUpdated += 1

                'Add the enrolsessions how are new. The createdDateTime should be enrolmentNoticeService.CreatedDateTime
                'but I assume enrolment information never changes in CCS (it a orchestraime to not create 2 enrolmets with same information)
                'so the NEW data is always the date the enrolment  is assign new ccs enrolment.
                Dim isRecordsPresent As DataRow = ccsEnrolmentDetails.Select($"enrolmentGuid = '{enrolmentGuid}'").FirstOrDefault

                ' Sessions are inserted only when the enrolment has no session rows at all.
                ' Existing session rows are never updated or removed here, so later session
                ' changes in a notice for an enrolment that already has sessions are not applied.
                If isRecordsPresent Is Nothing Then
                    For Each cycleWork In enrolmentNoticeService.Sessions.AsEnumerable()
                        Dim ccs As DataRow = ccsEnrolmentDetails.NewRow
                        ccs("ModifiedOn") = DateTime.Now.ToString("yyyy-MM-dd")
                        ccs("ModifiedBy") = clsCentreDetails.KMLoginFullName

                        ' Each session row gets its own GUID and links back to the enrolment row
                        ' through enrolmentGuid and to the child through childGuid.
                        ccs("CCSenrolmentSessionsGuid") = Guid.NewGuid.ToString
                        ccs("enrolmentGuid") = enrolmentGuid.ToString
                        ccs("childGuid") = childGuid.ToString
                        ccs("EnrolmentID") = enrolmentNoticeService.EnrolmentId
                        ' A cycle week number of "0" is stored as "1"; any other value is stored
                        ' unchanged. For example, a notice session with CycleWeekNumber "0" is
                        ' saved with cycleWeekNumber "1".
                        ccs("cycleWeekNumber") = If(cycleWork.CycleWeekNumber = "0", "1", cycleWork.CycleWeekNumber)
                        ccs("sessionType") = cycleWork.SessionType
                        ccs("sessionDay") = cycleWork.SessionDay
                        ' Start and end times are stored as hours:minutes:seconds text.
                        ccs("startTime") = cycleWork.StartTime.ToString("hh':'mm':'ss")
                        ccs("endTime") = cycleWork.EndTime.ToString("hh':'mm':'ss")
                        ccs("standardAmount") = cycleWork.StandardAmount
                        ccs("sessionUnitOfMeasure") = cycleWork.SessionUnitOfMeasure
                        ccs("casualSessionDescription") = cycleWork.CasualSessionDescription
                        ccs("hoursInCasualSession") = cycleWork.HoursInCasualSession

                        ccsEnrolmentDetails.Rows.Add(ccs)
                    Next
                End If
            Next

            ' Each table is saved on its own new connection. The adapter built for it is given a
            ' command builder, which generates the INSERT and UPDATE statements from the select
            ' query.
            Using adCcsEnrolments As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString)
                Dim da As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(adCcsEnrolments, "Select * from CCSEnrolments", "CCSEnrolments")
                ccsEnrolments.PrimaryKey = New DataColumn() {ccsEnrolments.Columns("enrolmentGuid")}
                Dim cb As MySqlCommandBuilder = New MySqlCommandBuilder(da)
                ' OverwriteChanges makes the generated statements locate rows by key only instead
                ' of comparing every original value, so the service's data replaces the stored row
                ' even if it changed in between.
                cb.ConflictOption = ConflictOption.OverwriteChanges
                Dim dsCcsEnrolments As DataSet = New DataSet()
                ' ccsEnrolments was never added to ds, so it can be placed in this new DataSet; a
                ' DataTable can belong to only one DataSet at a time.
                dsCcsEnrolments.Tables.Add(ccsEnrolments)
                ' Update sends an INSERT for each row added in the loop and an UPDATE for each
                ' modified row; unchanged rows produce no statement.
                da.Update(dsCcsEnrolments)
            End Using

            ' The session table is saved the same way as the enrolments, after them, on its own
            ' connection.
            Using adCcsEnrolmentSessions As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString)
                Dim da As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(adCcsEnrolmentSessions, "Select * from CCSEnrolmentSessions", "CCSEnrolmentSessions")
                ccsEnrolmentDetails.PrimaryKey = New DataColumn() {ccsEnrolmentDetails.Columns("enrolmentSessionsGuid")}
                Dim cb As MySqlCommandBuilder = New MySqlCommandBuilder(da)
                cb.ConflictOption = ConflictOption.OverwriteChanges
                Dim dsCcsEnrolmentDetails As DataSet = New DataSet()
                dsCcsEnrolmentDetails.Tables.Add(ccsEnrolmentDetails)
                da.Update(dsCcsEnrolmentDetails)
            End Using
        Catch ex As Exception
            ' Shows the enrolment ID last assigned in the loop, which is the notice in progress
            ' or, if the save failed, the last notice processed. Throw then rethrows the original
            ' exception unchanged.
            System.Windows.Forms.MessageBox.Show(EnrolmentID)
            Throw
        End Try

        Return enrolDLResult
    End Function

    ''' <summary>
    ''' return the dataset for the account data entry screen.
    ''' </summary>
    ''' <param name="startWeek"></param>
    ''' <param name="endWeek"></param>
    ''' <param name="childGuid"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataEntry(startWeek As String, endWeek As String, childGuid As Guid) As DataSet
        Dim ds As New DataSet
        ' One row per year-week, filled from AccountSummary. Decimal cells that add up to zero are
        ' later set to DBNull.
        Dim dt As New DataTable("AccountDataEntry")
        Dim dr As DataRow
        dt.Columns.Add("ChildGuid", GetType(String))
        dt.Columns.Add("YearWeek", GetType(String))
        dt.Columns.Add("WeekEnding", GetType(Date))
        dt.Columns.Add("WeeklySessionHoursCBC", GetType(Decimal))
        dt.Columns.Add("WeeklySessionHoursBSC", GetType(Decimal))
        dt.Columns.Add("WeeklySessionHoursASC", GetType(Decimal))
        dt.Columns.Add("WeeklySessionHoursVAC", GetType(Decimal))
        dt.Columns.Add("KFundingSchemeAmount", GetType(Decimal))
        dt.Columns.Add("KFundingSchemeHours", GetType(Decimal))
        dt.Columns.Add("WeeklyFees", GetType(Decimal))
        dt.Columns.Add("CCSAmount", GetType(Decimal))
        dt.Columns.Add("TotalSurchargeCredit", GetType(Decimal))
        dt.Columns.Add("TotalExcursion", GetType(Decimal))
        dt.Columns.Add("AmountDue", GetType(Decimal))
        dt.Columns.Add("PaymentMade", GetType(Decimal))
        dt.Columns.Add("Balance", GetType(Decimal))
        dt.Columns.Add("ISSRecordPresent", GetType(Boolean))
        dt.Columns.Add("ThirdPartyAmount", GetType(Decimal))
        dt.Columns.Add("CCSAttendancesStatus", GetType(String))
        dt.Columns.Add("ChildPercentage", GetType(Decimal))
        dt.Columns.Add("ChildMaximumHours", GetType(Decimal))
        dt.Columns.Add("ISHours", GetType(Decimal))
        dt.Columns.Add("FortnightEvenBlock", GetType(Boolean))
        dt.Columns.Add("IsCurrentYearWeek", GetType(Boolean))
        dt.Columns.Add("PaymentsExist", GetType(Boolean))
        dt.Columns.Add("StateFundingAmount", GetType(Decimal))
        dt.Columns.Add("ParentGap", GetType(Decimal))
        ds.Tables.Add(dt)

        Dim yearWeek As String
        ' Year-weeks are compared as strings, which orders them correctly only because they have
        ' the same fixed length, for example "1952" < "2001".
        If endWeek < startWeek Then
            Throw New Exception("Invalid yearweek End Week must be More than Start Week")
        End If

        ' All summary rows for the child in the range are loaded once, ordered by year-week, and
        ' grouped per week in memory in the loop below.
        Dim rows = gblDBConnector.GetDataTable(String.Format("Select * from AccountSummary where YearWeek between '{0}' and '{1}' and ChildGuid = '{2}' Order by yearweek", EscapeSql(startWeek), EscapeSql(endWeek), childGuid)).AsEnumerable
        Dim dataList = rows.ToList

        ' The opening balance is everything owed before startWeek: amount due minus payments and
        ' state funding, plus refunds, summed over earlier weeks and passed through DecCheck.
        Dim balance As Decimal = modLibrary.DecCheck(gblDBConnector.GetSQLValue($"Select Sum(AmountDue - (AmountPaid + StateFundingAmount) + RefundGiven ) From AccountSummary Where ChildGuid = '{childGuid}' And YearWeek < '{EscapeSql(startWeek)}'"))
        Dim CyclesNames As New List(Of String)

        ' The loop stops before endWeek, so endWeek itself gets no row; a range of "1930" to
        ' "1932" produces rows for 1930 and 1931 only.
        yearWeek = startWeek
        While (yearWeek < endWeek)

            ' Picks the summary rows of the current year-week; the query above already restricted
            ' them to the requested child.
            Dim rs = From row In dataList Where String.Equals(String.Format("{0}", row("ChildGuid")), String.Format("{0}", row("ChildGuid"))) AndAlso
                                                String.Equals(String.Format("{0}", row("YearWeek")), yearWeek)

            Dim rsdr As DataRow = dt.NewRow
            ' Takes the attendance status from the first row of the week, or an empty string when
            ' the week has no rows.
            Dim recordStatus = String.Format("{0}", rs.FirstOrDefault?("CCSAttendancesStatus"))

            rsdr("CCSAttendancesStatus") = recordStatus
            rsdr("ChildGuid") = childGuid
            rsdr("YearWeek") = yearWeek
            ' Week ending is the Monday of the year-week plus six days, that is, the Sunday.
            rsdr("WeekEnding") = modDateRoutines.GetMondayDateFromYW(yearWeek).AddDays(6)
            ' Each weekly figure is the sum over all summary rows of the week, every cell going
            ' through DecCheck. A week with no rows sums to 0 and is then shown blank by the
            ' zero-clearing step.
            rsdr("WeeklySessionHoursCBC") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklySessionHoursCBC")))
            rsdr("WeeklySessionHoursBSC") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklySessionHoursBSC")))
            rsdr("WeeklySessionHoursASC") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklySessionHoursASC")))
            rsdr("WeeklySessionHoursVAC") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklySessionHoursVAC")))
            rsdr("WeeklyFees") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklyFee")))
            rsdr("KFundingSchemeHours") = rs.Sum(Function(row) modLibrary.DecCheck(row("KFundingSchemeHours")))

            Dim totalCCSAmount = rs.Sum(Function(row) modLibrary.DecCheck(row("CCSAmount")))
            rsdr("CCSAmount") = totalCCSAmount

            ' Surcharges of both kinds minus credits of both kinds, summed over the week's rows.
            rsdr("TotalSurchargeCredit") = rs.Sum(Function(row) modLibrary.DecCheck(row("SurchargesCCSYes")) + modLibrary.DecCheck(row("SurchargesCCSNo")) -
                                                                   modLibrary.DecCheck(row("CreditsCCSYes")) - modLibrary.DecCheck(row("CreditsCCSNo"))
                                                          )

            rsdr("TotalExcursion") = rs.Sum(Function(row) modLibrary.DecCheck(row("ExcursionsCCSYes")) + modLibrary.DecCheck(row("ExcursionsCCSNo")))

            Dim thirdPartyAmount As Decimal = rs.Sum(Function(row) modLibrary.DecCheck(row("ThirdPartyAmount")))

            Dim amountDue As Decimal = rs.Sum(Function(row) modLibrary.DecCheck(row("AmountDue")))
            Dim totalPayment As Decimal = rs.Sum(Function(row) modLibrary.DecCheck(row("AmountPaid")))
            Dim refundsGiven As Decimal = rs.Sum(Function(row) modLibrary.DecCheck(row("RefundGiven")))
            Dim totalStateFundingAmount = rs.Sum(Function(row) modLibrary.DecCheck(row("StateFundingAmount")))


            rsdr("ThirdPartyAmount") = thirdPartyAmount
            rsdr("AmountDue") = amountDue
            ' PaymentMade is net of refunds, while PaymentsExist tests the gross payment. A week
            ' with 100 paid and 100 refunded therefore shows PaymentMade 0, which is blanked, yet
            ' still flags that payments exist.
            rsdr("PaymentMade") = (totalPayment - refundsGiven)
            rsdr("PaymentsExist") = totalPayment > 0 ' Use Total Payment without refund
            ' Running balance: for example, an opening balance of 50 and a week with 100 due, 80
            ' paid, no state funding and no refund gives 50 + (100 - 80) = 70.
            Dim balanceAmount As Decimal = amountDue - (totalPayment + totalStateFundingAmount) + refundsGiven
            balance = balance + balanceAmount
            rsdr("Balance") = balance

            ' Derived from the first row of the week whose ISSRecordPresent is true, passed
            ' through BoolCheck.
            rsdr("ISSRecordPresent") = modLibrary.BoolCheck(rs.FirstOrDefault(Function(row) CBool(row("ISSRecordPresent"))))
            rsdr("KFundingSchemeAmount") = rs.Sum(Function(row) modLibrary.DecCheck(row("KFundingSchemeAmount")))
            rsdr("StateFundingAmount") = rs.Sum(Function(row) modLibrary.DecCheck(row("StateFundingAmount")))
            ' The parent gap is shown only when state funding exists: 120 due with 40 state
            ' funding gives 80; with no state funding it is 0 and then blanked.
            rsdr("ParentGap") = If(totalStateFundingAmount > 0, amountDue - totalStateFundingAmount, 0)
            rsdr("ISHours") = rs.Sum(Function(row) modLibrary.DecCheck(row("WeeklyISHours")))

            ' Every Decimal cell equal to zero becomes DBNull so the grid shows blanks, including
            ' Balance. The running balance variable is unaffected because it is kept separately.
            For Each Col As DataColumn In dt.Columns
                If Col.DataType Is GetType(Decimal) Then
                    If modLibrary.DecCheck(rsdr(Col)) = 0 Then
                        rsdr(Col) = DBNull.Value
                    End If
                End If
            Next
            ' The parts returned by GetWeeksCycle are joined with "-" into a key, and CyclesNames
            ' numbers each distinct key in the order it is first seen.
            Dim cycleName = String.Join("-", clsCCSCalculator.GetWeeksCycle(yearWeek))
            If Not CyclesNames.Contains(cycleName) Then
                CyclesNames.Add(cycleName)
            End If
            ' Alternating shading: the first distinct cycle seen gets index 0 and True, the second
            ' gets 1 and False, the third True again; weeks that share a cycle share a value.
            rsdr("FortnightEvenBlock") = (CyclesNames.IndexOf(cycleName) Mod 2) = 0
            ' Marks the row whose year-week equals the centre's current year-week.
            rsdr("IsCurrentYearWeek") = clsCentreDetails.CentreYearWeek = yearWeek
            dt.Rows.Add(rsdr)
            yearWeek = GetNextYearWeek(yearWeek)
        End While


        Return ds
    End Function

    ''' <summary>
    ''' Works out the window of year-weeks for one page of the data-entry grid, together with the
    ''' bounds of the 27-to-26 block that contains its start.
    ''' </summary>
    Public Function GetDataEntryPageYW(currYW As String, pageNo As Integer, pageSize As Integer) As AccountDataEntryPage
        Dim tempStartWeek As String
        tempStartWeek = currYW
        ' Starts two weeks before currYW and then moves pageSize weeks per page number, so page 0
        ' begins two weeks back and each further page shifts by pageSize weeks.
        tempStartWeek = clsYearWeekDates.AddToYW(currYW, -2)
        tempStartWeek = clsYearWeekDates.AddToYW(tempStartWeek, pageSize * pageNo)
        ' The start week is never allowed below "1827"; the string comparison works because
        ' year-weeks are fixed-width.
        If tempStartWeek < "1827" Then tempStartWeek = "1827"


        Dim richiesta As AccountDataEntryPage
        richiesta.StartWeek = tempStartWeek
        ' EndWeek is pageSize weeks after StartWeek.
        richiesta.EndWeek = clsYearWeekDates.AddToYW(tempStartWeek, pageSize)

        ' Weeks from 27 on start a block at week 27 of the same year. Weeks up to and including 26
        ' fall in the block that starts at week 27 of the year before. For example, a start week
        ' of 1930 gives a FinancialStartWeek of "1927".
        If Mid(richiesta.StartWeek, 3, 2) >= "27" Then
            richiesta.FinancialStartWeek = Mid(tempStartWeek, 1, 2) & "27"
            richiesta.FinancialEndWeek = Format(Int(CDbl(Mid(tempStartWeek, 1, 2)) + 1), "00") & "26"
        Else
            ' Start weeks up to week 26 use the previous year's week 27: a start of "1915" gives
            ' "1827" to "1926", because Mid(..., 3, 2) = "15" is below "27", and 19 - 1 formatted
            ' as "00" is "18".
            richiesta.FinancialStartWeek = Format(Int(CDbl(Mid(tempStartWeek, 1, 2)) - 1), "00") & "27"
            richiesta.FinancialEndWeek = Mid(tempStartWeek, 1, 2) & "26"
        End If
        Return richiesta
    End Function


    ''' <summary>
    ''' Returns the generated fee transactions of one child for one year-week, padded with an empty
    ''' row for each weekday from Monday to Friday that has no transaction. A typeOfCare of 0 means
    ''' all types of care.
    ''' </summary>
    Public Function GetDataEntryDetail(YW As String, childGuid As Guid, typeOfCare As TypeOfCare) As DataTable
        Dim dr As DataRow
        Dim sql As New StringBuilder()
        ' Session and signed times are formatted as HH:mm text columns for display, next to every
        ' original column of AccountTransactions.
        sql.Append("Select concat(time_format(t.SessionTimeIn, '%H:%i'), ' - ', time_format(t.SessionTimeOut, '%H:%i')) as SessionTimes
                            ,time_format(t.SignedTimeIn, '%H:%i') as AttendanceTimeIn
                            ,time_format(t.SignedTimeOut, '%H:%i') as AttendanceTimeOut
                            ,t.*
                        From AccountTransactions as t")
        sql.Append($" Where t.YearWeek = '{EscapeSql(YW)}' And t.EntryType = {CInt(EntryTypes.Fees)} ")
        sql.Append($"   And t.ChildGuid = '{childGuid}' ")
        ' GetBool turns True into the boolean literal used in SQL, so only generated fee rows are
        ' returned.
        sql.Append($"   And t.FeeGenerated = {gblDBConnector.GetBool(True)} ")

        If typeOfCare <> 0 Then
            sql.Append($" And t.TypeOfCare = {CInt(typeOfCare)} ")
        End If

        sql.Append(" order by t.TransDate ")

        ' The extra columns exist only in memory: Session, EmptyAdded, which marks padding rows,
        ' and SignedHours, the signed-in duration.
        Dim dt = gblDBConnector.GetDataTable(sql.ToString)
        dt.Columns.Add("Session", GetType(String))
        dt.Columns.Add("EmptyAdded", GetType(Boolean))
        dt.Columns.Add("SignedHours", GetType(Double))

        Dim values As List(Of Integer) = New List(Of Integer)
        Dim currVals As ArrayList = New ArrayList
        Dim theDay As Integer
        ' Records which weekdays already have a transaction; DayOfWeek numbers run from Sunday = 0
        ' to Saturday = 6.
        For Each row As DataRow In dt.Rows
            row("EmptyAdded") = False

            If Not IsDBNull(row("TransDate")) Then
                theDay = CInt(CDate(row("TransDate")).DayOfWeek)
                values.Add(theDay)
            End If

            ' A zero excursion cost is cleared so the grid shows a blank instead of 0.
            If DecCheck(row("ExcursionCost")) = 0 Then
                row("ExcursionCost") = DBNull.Value
            End If


            ' Signed hours are computed from the HH:mm times in and out; a result of 0 is stored
            ' as NULL.
            Dim hours As Double = DateTimeUtils.CalculateHours($"{row("SignedTimeIn"):HH:mm}", $"{row("SignedTimeOut"):HH:mm}")
            row("SignedHours") = If(hours = 0, DBNull.Value, hours)
        Next

        ' Only 1 to 5 are padded, which are Monday to Friday in DayOfWeek numbering, so weekends
        ' never get empty rows.
        For i = 1 To 5
            ' FirstOrDefault on a list of Integer gives 0 when nothing matches, and since i is
            ' never 0 here, 0 reliably means that weekday has no row.
            Dim already = (From x In values Where x = i).FirstOrDefault

            If already = 0 Then
                'add row
                dr = dt.NewRow
                ' Padding rows carry the weekday's date within the year-week, fee entry type and
                ' non-absent defaults, and EmptyAdded = True distinguishes them from stored
                ' transactions.
                dr("TransDate") = modLibrary.GetDateFromDayOfWeek(modDateRoutines.GetMondayDateFromYW(YW), i)
                dr("ChildGuid") = childGuid.ToString
                dr("EntryType") = CInt(EntryTypes.Fees)
                dr("YearWeek") = YW
                dr("absenceDocumentHeld") = False
                dr("Absent") = False
                dr("EmptyAdded") = True
                dr("FeeGenerated") = True
                dt.Rows.Add(dr)
            End If
        Next

        Return dt
    End Function


    'Functions returns a data table the is an array of each booking summary for each session of a week commencing from the given yearweek
    'Only reason to return a table rather than data row is that when session min hours is implemented it will make it easier

    Public Function GetCentreBookingSummary(yw As String, childGuid As Guid) As DataTable

        ' Output: for each classification, one row of daily booking counts Monday to Sunday,
        ' followed by an "Absences" row when any day has absences.
        Dim rt As New DataTable
        rt.Columns.Add("Class", GetType(String))
        rt.Columns.Add("Mon", GetType(Integer))
        rt.Columns.Add("Tue", GetType(Integer))
        rt.Columns.Add("Wed", GetType(Integer))
        rt.Columns.Add("Thu", GetType(Integer))
        rt.Columns.Add("Fri", GetType(Integer))
        rt.Columns.Add("Sat", GetType(Integer))
        rt.Columns.Add("Sun", GetType(Integer))

        Dim submit As String
        Dim rs As DataTable
        Dim drThis As DataRow


        ' Lists the distinct classifications that have fee transactions in the year-week, ordered
        ' by name; the query does not filter by child.
        rs = gblDBConnector.GetDataTable(" select distinct Classifications.ClassificationsGUID,Classifications.Name from Sessions,AccountTransactions,Classifications where Classifications.ClassificationsGUID = Sessions.ClassGUID and AccountTransactions.EntryGuid = Sessions.SessionsGUID and AccountTransactions.YearWeek = '" & EscapeSql(yw) & "' and AccountTransactions.EntryType = " & EntryTypes.Fees & " order by Classifications.Name")

        For Each dr As DataRow In rs.Rows
            Dim tt As DateTime
            drThis = rt.NewRow
            Dim drThisAbs = rt.NewRow
            drThis("Class") = dr("Name").ToString

            drThisAbs("Class") = "    Absences"

            ' Loads every fee transaction of this classification for the year-week, ready for
            ' counting per day below.
            submit = "Select AccountTransactions.AccountTransactionsGUID, AccountTransactions.Transdate, AccountTransactions.Absent, AccountTransactions.SessionHours, AccountTransactions.SessionType from AccountTransactions, Sessions where AccountTransactions.EntryGuid = Sessions.SessionsGUID and AccountTransactions.YearWeek = '" & EscapeSql(yw) & "' and Sessions.ClassGUID = '" & dr("ClassificationsGUID").ToString & "' and AccountTransactions.EntryType = " & EntryTypes.Fees & ""

            Dim rsClass As DataTable = gblDBConnector.GetDataTable(submit)
            ' Abs holds a plain Boolean copy of Absent, normalised by BoolCheck, so the Compute
            ' filters can test "Abs = True".
            rsClass.Columns.Add("Abs", GetType(Boolean))
            For Each rowClass As DataRow In rsClass.Rows
                If BoolCheck(rowClass("Absent")) Then
                    rowClass("Abs") = True
                Else
                    rowClass("Abs") = False
                End If
            Next
            ' tt starts at the Monday of the year-week and advances one day per column through to
            ' Sunday.
            tt = clsYearWeekDates.GetMondayDateFromYW(yw)
            ' Compute counts the transactions whose Transdate equals the day; for a day with none
            ' the count is 0.
            drThis("Mon") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("yyyy-MM-dd") & "#")
            drThisAbs("Mon") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("yyyy-MM-dd") & "# and Abs = True")

            tt = tt.AddDays(1)
            drThis("Tue") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("yyyy-MM-dd") & "#")
            drThisAbs("Tue") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")


            tt = tt.AddDays(1)
            drThis("Wed") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "#")
            drThisAbs("Wed") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")

            tt = tt.AddDays(1)
            drThis("Thu") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "#")
            drThisAbs("Thu") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")

            tt = tt.AddDays(1)
            drThis("Fri") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "#")
            drThisAbs("Fri") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")

            tt = tt.AddDays(1)
            drThis("Sat") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "#")
            drThisAbs("Sat") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")

            tt = tt.AddDays(1)
            drThis("Sun") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "#")
            drThisAbs("Sun") = rsClass.Compute("Count(AccountTransactionsGUID)", "Transdate = #" & tt.ToString("MM\/dd\/yyyy") & "# and Abs = True")

            tt = tt.AddDays(1)

            ' The classification row is always added; its absence row is added at most once,
            ' below.
            rt.Rows.Add(drThis)

            ' The first day with a positive absence count adds the absence row, and Continue For
            ' then moves to the next classification so the row is not added a second time. With no
            ' absences all week the row is dropped.
            If Not IsDBNull(drThisAbs("Mon")) Then If drThisAbs("Mon") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Tue")) Then If drThisAbs("Tue") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Wed")) Then If drThisAbs("Wed") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Thu")) Then If drThisAbs("Thu") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Fri")) Then If drThisAbs("Fri") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Sat")) Then If drThisAbs("Sat") > 0 Then rt.Rows.Add(drThisAbs) : Continue For
            If Not IsDBNull(drThisAbs("Sun")) Then If drThisAbs("Sun") > 0 Then rt.Rows.Add(drThisAbs) : Continue For

        Next
        Return rt
    End Function

    ''' <summary>
    ''' Builds one row per year-week from startWeek to endWeek inclusive, filled with per-day totals
    ''' and flags from bookingData, usually the result of GetBookingsData. Throws when endWeek
    ''' precedes startWeek.
    ''' </summary>
    Public Function GetBookingSummary(startWeek As String, endWeek As String, childGuid As Guid, ByVal bookingData As DataTable) As DataTable
        Dim rt As New DataTable
        rt.Columns.Add("YearWeek", GetType(String))
        rt.Columns.Add("WeekEnding", GetType(Date))
        rt.Columns.Add("Mon", GetType(Decimal))
        rt.Columns.Add("Tue", GetType(Decimal))
        rt.Columns.Add("Wed", GetType(Decimal))
        rt.Columns.Add("Thu", GetType(Decimal))
        rt.Columns.Add("Fri", GetType(Decimal))
        rt.Columns.Add("Sat", GetType(Decimal))
        rt.Columns.Add("Sun", GetType(Decimal))

        rt.Columns.Add("MonGen", GetType(Boolean))
        rt.Columns.Add("TueGen", GetType(Boolean))
        rt.Columns.Add("WedGen", GetType(Boolean))
        rt.Columns.Add("ThuGen", GetType(Boolean))
        rt.Columns.Add("FriGen", GetType(Boolean))
        rt.Columns.Add("SatGen", GetType(Boolean))
        rt.Columns.Add("SunGen", GetType(Boolean))

        rt.Columns.Add("MonHasAbsence", GetType(Boolean))
        rt.Columns.Add("TueHasAbsence", GetType(Boolean))
        rt.Columns.Add("WedHasAbsence", GetType(Boolean))
        rt.Columns.Add("ThuHasAbsence", GetType(Boolean))
        rt.Columns.Add("FriHasAbsence", GetType(Boolean))
        rt.Columns.Add("SatHasAbsence", GetType(Boolean))
        rt.Columns.Add("SunHasAbsence", GetType(Boolean))

        rt.Columns.Add("MonExcursion", GetType(Boolean))
        rt.Columns.Add("TueExcursion", GetType(Boolean))
        rt.Columns.Add("WedExcursion", GetType(Boolean))
        rt.Columns.Add("ThuExcursion", GetType(Boolean))
        rt.Columns.Add("FriExcursion", GetType(Boolean))
        rt.Columns.Add("SatExcursion", GetType(Boolean))
        rt.Columns.Add("SunExcursion", GetType(Boolean))


        Dim yearWeek As String
        If endWeek < startWeek Then
            Throw New Exception("Invalid yearweek End Week must be More than Start Week")
        End If

        yearWeek = startWeek

        ' Unlike GetDataEntry, this loop includes endWeek: "1930" to "1932" gives three rows.
        While (yearWeek <= endWeek)
            Dim rsdr As DataRow = rt.NewRow
            rsdr("YearWeek") = yearWeek
            rsdr("WeekEnding") = modDateRoutines.GetMondayDateFromYW(yearWeek).AddDays(6)
            updateSummaryForYW(rsdr, bookingData)
            rt.Rows.Add(rsdr)
            yearWeek = GetNextYearWeek(yearWeek)
        End While
        Return rt
    End Function

    ''' <summary>
    ''' Public entry for refilling a single summary row, for example after bookingData has changed;
    ''' the row must already hold a YearWeek.
    ''' </summary>
    Public Sub updateSummaryForYW(summRow As DataRow, ByVal bookingData As DataTable)
        PopulateSummaryData(summRow, bookingData)
    End Sub

    Private Sub PopulateSummaryData(dr As DataRow, ByVal bookingData As DataTable)
        ' Leaves the row untouched when there is no row or no booking data.
        If dr Is Nothing OrElse bookingData Is Nothing Then Exit Sub
        ' Each day repeats the same four computations, then moves the date on by one day, from
        ' Monday through Sunday.
        Dim mondayDate = clsYearWeekDates.GetMondayDateFromYW(CStr(dr("YearWeek")))

        ' Sum over no matching rows yields DBNull, so a day without bookings stays blank rather
        ' than showing 0.
        dr("Mon") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        ' Gen is true when at least one booking that day has FeeGenerated set.
        dr("MonGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("MonHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        ' The excursion flag needs an ExcursionGuid that is neither empty nor the all-zero GUID.
        dr("MonExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "'") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Tue") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("TueGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("TueHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("TueExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And ExcursionGuid <> '' And ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Wed") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("WedGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("WedHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("WedExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# and ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Thu") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("ThuGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("ThuHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("ThuExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# and ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Fri") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("FriGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("FriHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("FriExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Sat") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("SatGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# And FeeGenerated = " & True) > 0
        dr("SatHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("SatExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# and ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0

        mondayDate = mondayDate.AddDays(1)
        dr("Sun") = bookingData.Compute("Sum(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}#")
        dr("SunGen") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# and FeeGenerated = " & True) > 0
        dr("SunHasAbsence") = bookingData.Compute("Count(SessionHours)", $"Transdate = #{mondayDate:yyyy-MM-dd}# And Absent = True") > 0
        dr("SunExcursion") = bookingData.Compute("Count(SessionHours)", "Transdate = #" & mondayDate.ToString("MM\/dd\/yyyy") & "# and ExcursionGuid <> '' and ExcursionGuid <> '" & Guid.Empty.ToString & "' ") > 0
    End Sub
    ''' <summary>
    ''' Returns the child's fee transactions in a year-week range, ordered by date. Rows whose fees
    ''' were already generated keep their stored times, hours and amount; other rows take the
    ''' current session's start, finish, hours and cost when the joined session exists, falling back
    ''' to the stored values when it does not.
    ''' </summary>
    Public Function GetBookingsData(startYearWeek As String, endYearWeek As String, childGuid As Guid) As DataTable
        Return gblDBConnector.GetDataTable($"select trans.*,
	                                        IF(trans.FeeGenerated = True Or s.Start Is Null, trans.SessionTimeIn, s.Start) as SessionTimeIn,
	                                        IF(trans.FeeGenerated = True Or s.Finish Is Null, trans.SessionTimeOut, s.Finish) as SessionTimeOut,
	                                        IF(trans.FeeGenerated = True Or s.Hours Is Null, trans.SessionHours, s.Hours) as SessionHours,
	                                        IF(trans.FeeGenerated = True Or s.Cost Is Null, trans.Amount, s.Cost) as Amount	
                                        from AccountTransactions as trans
                                        Left Join Sessions as s On trans.EntryGuid = s.SessionsGuid
                                        where YearWeek between '{EscapeSql(startYearWeek)}' and '{EscapeSql(endYearWeek)}' and ChildGUID = '{childGuid}' and EntryType = {CInt(EntryTypes.Fees)} order by TransDate")
    End Function

    ''' <summary>
    ''' Returns the child's booking template entries joined to their sessions. The inner join drops
    ''' template rows whose session no longer exists; times fall back to the template's own values,
    ''' and type of care comes from the classification when present, otherwise from the template.
    ''' </summary>
    Public Function GetTemplateData(childGuid As Guid) As DataTable
        Return gblDBConnector.GetDataTable("Select bt.*,
                                            IF(s.Start Is Null, bt.SessionTimeIn, s.Start) as SessionTimeIn,
                                            IF(s.Finish Is Null, bt.SessionTimeOut, s.Finish) as SessionTimeOut,
                                            s.Name as SessionName,
                                            s.SessionsGuid,
                                            s.Cost as Amount,
                                            s.Hours,
                                            concat_ws(' ',c.Code, s.Name) as Description,
                                            IF(c.TypeOfCare Is Null, bt.TypeOfCare, c.TypeOfCare) as TypeOfCare
                                        From (BookingsTemplate as bt
                                        Inner Join Sessions as s On bt.SessionGuid = s.SessionsGuid)
                                        Left Join Classifications as c On c.ClassificationsGuid = s.ClassGuid
                                        Where bt.ChildGuid = '" + childGuid.ToString + "'")
    End Function
    ''<summary>
    'Function returns the next yearweek ..
    'if 1552 is past then 1601 will be returned
    ' if 1755 is passed 1801 will be returned
    'if 1501 is passed 1502 will be returned
    ''</summary>
    Public Shared Function GetNextYearWeek(yw As String) As String
        ' Steps one week forward through AddToYW; any exception from it produces an empty string
        ' instead of propagating.
        Dim nextYearWeek As String
        Try
            nextYearWeek = clsYearWeekDates.AddToYW(yw, 1)
        Catch ex As Exception
            nextYearWeek = ""
        End Try
        Return nextYearWeek
    End Function


    ''' <summary>
    ''' The default order is oldes enrolment start date to latest.
    ''' </summary>
    ''' <param name="childGuid"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetChildEnrolmentsByChildGuid(childGuid As Guid) As List(Of EnrolmentSearchFields)
        ' Enrolments with a non-empty EnrolmentId for a visible child, oldest arrangement start
        ' first. The child's display name and FamilyGuid are added as columns and stay reachable
        ' through each result's EnrolmentDataRow.
        Dim dtChildEnrolments = gblDBConnector.GetDataTable($"Select e.*, concat(c.Surname, ', ', c.FirstName) as KMChildName, c.FamilyGuid
 From CCSEnrolments as e
 Inner Join Children as c On e.ChildGuid = c.ChildrenGuid
 Where e.ChildGuid = '{childGuid}' And If(e.EnrolmentId is null, 0, length(e.EnrolmentId)) > 0
 	And c.Visible = True
 Order By e.ArrangementStartDate")

        ' Parsing errors, such as a GUID column that cannot be parsed, are rethrown wrapped with
        ' the child GUID for context.
        Try
            Return ParseDataTableToEnrolments(dtChildEnrolments)
        Catch ex As Exception
            Throw New InvalidOperationException($"Error to load the enrolments for the child {childGuid}.", ex)
        End Try
    End Function


    ''' <summary>
    ''' The default order is oldes enrolment start date to latest.
    ''' </summary>
    ''' <param name="enrolmentId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetChildEnrolmentsByEnrolmentId(enrolmentId As String) As List(Of EnrolmentSearchFields)
        ' Same shape as the lookup by child, but selected by enrolment ID, which is escaped; the
        ' empty-ID filter is not needed because the ID must equal the argument.
        Dim dtChildEnrolments = gblDBConnector.GetDataTable($"Select e.*, concat(c.Surname, ', ', c.FirstName) as KMChildName, c.FamilyGuid
 From CCSEnrolments as e
 Inner Join Children as c On e.ChildGuid = c.ChildrenGuid
 Where e.EnrolmentId = '{EscapeSql(enrolmentId)}' And c.Visible = True
 Order By e.ArrangementStartDate")

        Try
            Return ParseDataTableToEnrolments(dtChildEnrolments)
        Catch ex As Exception
            Throw New InvalidOperationException($"Error to load the enrolments for the child {enrolmentId}.", ex)
        End Try
    End Function



    ''' <summary>
    ''' Copies the key columns of each CCSEnrolments row into an EnrolmentSearchFields, keeping the
    ''' source row as EnrolmentDataRow. Guid.Parse throws on an unparsable GUID; dates that fail to
    ''' parse are left alone.
    ''' </summary>
    Private Shared Function ParseDataTableToEnrolments(dtChildEnrolments As DataTable) As IList(Of EnrolmentSearchFields)
        Dim resultsList As New List(Of EnrolmentSearchFields)
        For Each row As DataRow In dtChildEnrolments.Rows
            Dim eSearchFields As New EnrolmentSearchFields
            eSearchFields.EnrolmentGuid = Guid.Parse($"{row("CCSEnrolmentsGuid")}")
            eSearchFields.EnrolmentId = $"{row("EnrolmentId")}"
            eSearchFields.Status = $"{row("latestStatus")}"
            eSearchFields.ArrangementType = $"{row("arrangementType")}"
            eSearchFields.IsInactiveInKm = modLibrary.BoolCheck(row("IsInactiveInKm"))
            eSearchFields.ChildGuid = Guid.Parse($"{row("ChildGuid")}")
            ' TryParse leaves the Date at its default when the column is NULL or unparsable, and
            ' IsValidForThisDate and GetEffectiveEnrolmentEndDate treat that default value as "no
            ' date".
            Date.TryParse($"{row("arrangementStartDate")}", eSearchFields.ArrangementStartDate)
            Date.TryParse($"{row("arrangementEndDate")}", eSearchFields.ArrangementEndDate)
            Date.TryParse($"{row("enrolmentEndDate")}", eSearchFields.EnrolmentEndDate)

            eSearchFields.EnrolmentDataRow = row

            resultsList.Add(eSearchFields)
        Next

        Return resultsList
    End Function

    ''-----------------------------------------------------------------------------------------------
    'static function to check case id exists and then returns with start and end date
    'if returns null, case id date then the attendance will be skipped for reconciliation
    Public Shared Function GetISSCaseID(EnrolmentID As String, DateOfAttendance As Date, typeOfCare As TypeOfCare) As String
        ' Returns the ID of an IS case for the enrolment that spans the attendance date
        ' inclusively, is neither Cancelled nor Not Approved, and has the case type mapped from
        ' typeOfCare; returns Nothing when none qualifies.
        Dim tblISSCase As DataTable
        Dim strSQL As String = ""

        ' The integer value of typeOfCare is looked up in the screen's care-type mapper,
        ' defaulting to an empty string when the value is not mapped.
        Dim issCareType = CollectionExtensions.GetOrDefault(frmCCMSInclusionSupportValidation.dicCareTypesMapper, CInt(typeOfCare), "")

        strSQL = " SELECT ISCase.ISCaseID, ISCase.EnrolmentID, ISCase.ISCaseStartDate, ISCase.ISCaseEndDate, ISCase.ISCaseType, ISCase.Status " &
                    " FROM ISCase " &
                    " WHERE ISCase.EnrolmentID = '" & EscapeSql(EnrolmentID) & "'" &
                    " AND ISCase.ISCaseStartDate <= " & modLibrary.SqlDate(DateOfAttendance) &
                    " AND ISCase.ISCaseEndDate >= " & modLibrary.SqlDate(DateOfAttendance) &
                    $" AND ISCase.Status <> 'Cancelled' AND ISCase.Status <> 'Not Approved' And ISCase.ISCaseType = '{issCareType}' "

        tblISSCase = gblDBConnector.GetDataTable(strSQL)
        If tblISSCase.Rows.Count > 0 Then
            ' Item(0) is ISCaseID, the first selected column. When several cases qualify, the
            ' first row returned wins, and the query sets no order.
            GetISSCaseID = CStr(tblISSCase.Rows(0).Item(0))
        Else
            GetISSCaseID = Nothing
        End If
    End Function


    ''' <summary>
    ''' Builds a one-line summary of approved hours per day for an IS case, for example DayOfCare
    ''' "Monday" with MaximumHrsForSetting "5" becomes "Mo  5 hrs  ", rows appended in the order
    ''' returned.
    ''' </summary>
    Public Shared Function getISSDaysApproved(inISCaseID As String, inEnrolmentID As String) As String
        Dim tbl As DataTable
        Dim i As Integer
        tbl = gblDBConnector.GetDataTable("Select DayOfCare,MaximumHrsForSetting From ISCaseHours Where ISCaseID = '" & EscapeSql(inISCaseID) & "' and FACSIAEnrolmentID = '" & EscapeSql(inEnrolmentID) & "'")

        getISSDaysApproved = ""

        For Each r As DataRow In tbl.Rows
            Try
                ' A row that fails to format is skipped and the rest are still appended.
                getISSDaysApproved = getISSDaysApproved & Mid(Trim(r("DayOfCare")), 1, 2) & "  " & Trim(r("MaximumHrsForSetting")) & " hrs  "
            Catch ex As Exception
                'ignore 
            End Try
        Next ' r loop through ISSCaseHours table data

    End Function
    ''' <summary>
    ''' Returns "Start: ... - End: ..." for the matching IS case, formatted by DateCheckToStr, or an
    ''' empty string when no case matches or formatting fails.
    ''' </summary>
    Public Shared Function getISSStartEnd(inISCaseID As String, inEnrolmentID As String) As String
        Dim tbl As DataTable
        tbl = gblDBConnector.GetDataTable("Select ISCaseStartDate, ISCaseEndDate From ISCase Where ISCaseID = '" & EscapeSql(inISCaseID) & "' and EnrolmentID = '" & EscapeSql(inEnrolmentID) & "'")

        getISSStartEnd = ""

        If tbl.Rows.Count > 0 Then
            Try
                getISSStartEnd = "Start: " & DateCheckToStr(tbl.Rows(0).Item("ISCaseStartDate")) & " - End: " & DateCheckToStr(tbl.Rows(0).Item("ISCaseEndDate"))
            Catch ex As Exception
                'ignore 
            End Try
        End If ' one row returned

    End Function

    ''' <summary>
    ''' Finds the family for a notice: first by guardian CRN, ignoring case; otherwise by guardian
    ''' full name, taking the only match or, among several, the one whose guardian DOB equals the
    ''' notice's individual DOB.
    ''' </summary>
    Private Shared Function LocateFamilyGuid(familyTable As DataTable, enrolment As CcsEnrolmentNotice) As String
        Dim FoundFamily As DataRow = Nothing


        Dim familyEnumerable = familyTable.AsEnumerable

        FoundFamily = familyEnumerable.FirstOrDefault(Function(row) String.Compare(String.Format("{0}", row("CRN")), enrolment.IndividualCrn, True) = 0)

        If FoundFamily Is Nothing Then
            'If not found the family by the guardian, maybe I have another kind of guardian (the client could have changed the guardian in KM)
            'So I have to get the family for the child
            Dim foundFamilyEnumerables = familyEnumerable.Where(Function(row) String.Compare(String.Format("{0} {1}", row("GuardiansFirstName"), row("GuardiansSurname")), $"{enrolment.IndividualFirstName} {enrolment.IndividualLastName}", True) = 0)


            If foundFamilyEnumerables.Count = 1 Then
                FoundFamily = foundFamilyEnumerables(0)
            Else
                ' Reached with zero or several name matches. A DOB match is required, so with no
                ' individual DOB on the notice the result is no family.
                FoundFamily = foundFamilyEnumerables.FirstOrDefault(Function(row) (enrolment.IndividualDateOfBirth.HasValue AndAlso $"{row("GuardiansDOB"):yyyy-MM-dd}".Equals($"{enrolment.IndividualDateOfBirth:yyyy-MM-dd}")))
            End If

        End If


        ' String.Format turns a missing family into an empty string, which LocateChildRow then
        ' compares against each child's FamilyGuid.
        Return String.Format("{0}", FoundFamily?("FamilyGUID"))
    End Function

    ''' <summary>
    ''' Find a child in the child table according to the different child data under KM, the search field priority is:
    ''' Child CRN, familyGuid
    '''  child fullname, familyGuid
    '''  child fullname, child DOB, familyGuid
    ''' </summary>
    ''' <param name="childrenTable"></param>
    ''' <param name="enrolment"></param>
    ''' <param name="familyGuid"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function LocateChildRow(childrenTable As DataTable, enrolment As CcsEnrolmentNotice, familyGuid As String) As DataRow
        ' Searches only the children passed in, which the sync limits to visible ones. Returns
        ' Nothing when no step narrows the candidates to a match.
        Dim foundDataRow As DataRow
        Dim childrenEnumerable As EnumerableRowCollection(Of DataRow) = childrenTable.AsEnumerable
        Dim foundChildenEnum = childrenEnumerable.Where(Function(row) $"{row("CRN")}".Equals(enrolment.ChildCrn, StringComparison.OrdinalIgnoreCase))

        ' A single CRN match is taken regardless of family.
        If foundChildenEnum.Count = 1 Then
            foundDataRow = foundChildenEnum.FirstOrDefault
        ElseIf foundChildenEnum.Count > 1 Then
            foundDataRow = foundChildenEnum.FirstOrDefault(Function(row) $"{row("FamilyGuid")}".Equals(familyGuid, StringComparison.OrdinalIgnoreCase))
        Else
            ' No CRN match: falls back to first name plus surname, ignoring case, restricted to
            ' the resolved family.
            foundChildenEnum = childrenEnumerable.Where(Function(row) $"{row("FirstName")} {row("Surname")}".Equals($"{enrolment.ChildFirstName} {enrolment.ChildLastName}", StringComparison.OrdinalIgnoreCase))

            foundChildenEnum = foundChildenEnum.Where(Function(row) $"{row("FamilyGuid")}".Equals(familyGuid, StringComparison.OrdinalIgnoreCase))

            If foundChildenEnum.Count = 1 Then
                foundDataRow = foundChildenEnum.FirstOrDefault
            Else
                ' Zero or several name matches in the family: the child whose DOB equals the
                ' notice's child DOB, compared as yyyy-MM-dd text.
                foundDataRow = foundChildenEnum.FirstOrDefault(Function(row) ($"{row("DOB"):yyyy-MM-dd}".Equals($"{enrolment.ChildDateOfBirth:yyyy-MM-dd}", StringComparison.OrdinalIgnoreCase)))
            End If
        End If
        Return foundDataRow
    End Function

    Public Shared Function GetBalanceUntilYearWeek(childId As String, yearWeek As String) As Decimal
        ' Same balance formula as the opening balance in GetDataEntry: the sum over all weeks
        ' strictly before yearWeek, passed through DecCheck.
        Return modLibrary.DecCheck(gblDBConnector.GetSQLValue($"Select Sum(AmountDue - (AmountPaid + StateFundingAmount )+ RefundGiven) From AccountSummary Where ChildGuid = '{EscapeSql(childId)}' And YearWeek < '{EscapeSql(yearWeek)}'"))
    End Function

    Private Shared Function EscapeSql(value As String) As String
        ' Nothing is passed through unchanged; any other value is escaped by
        ' MySqlHelper.EscapeString for use inside a single-quoted SQL literal.
        If value Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Lightweight view of one CCSEnrolments row with the fields needed to decide whether an
    ''' enrolment applies; unset dates hold the default Date value.
    ''' </summary>
    Public Class EnrolmentSearchFields
        Public Property EnrolmentGuid As Guid
        Public Property ChildGuid As Guid
        Public Property EnrolmentId As String
        Public Property ArrangementStartDate As Date
        Public Property ArrangementEndDate As Date
        Public Property EnrolmentEndDate As Date
        Public Property ArrangementType As String
        Public Property Status As String
        Public Property IsInactiveInKm As Boolean
        Public Property EnrolmentDataRow As DataRow

        ''' <summary>
        ''' Inactive or REJECT/WITHDR enrolments never qualify. With no end dates, any day from
        ''' ArrangementStartDate on qualifies; an arrangement end date is inclusive and takes
        ''' priority; an enrolment end date is exclusive. For example, start 1 March and enrolment
        ''' end 10 March accept 9 March but not 10 March.
        ''' </summary>
        Public Function IsValidForThisDate(thisDate As Date) As Boolean
            'A PEA without a default end date (when the end date will have been filled in when the PEA end payment switch was flipped) is left to run indefinitely.

            If Me.IsInactiveInKm Then Return False

            'Only valid if the enrolment status is not REJECT or WITHDR. These statuses when aplied in KM cause the enrolment to be closed
            If StringIn(Me.Status, {"REJECT", "WITHDR"}) Then Return False

            If Me.ArrangementEndDate = Nothing AndAlso Me.EnrolmentEndDate = Nothing Then
                'still runing
                Return thisDate >= Me.ArrangementStartDate
            ElseIf Me.ArrangementEndDate <> Nothing Then
                'ArrangementEndDate will have been filled in when the PEA end payment switch was flipped
                Return thisDate >= Me.ArrangementStartDate AndAlso thisDate <= Me.ArrangementEndDate
            ElseIf Me.EnrolmentEndDate <> Nothing Then
                ' Enrolment end date is when the arrangement in CCMS was closed by the centre (withdraw or reject).
                Return thisDate >= Me.ArrangementStartDate AndAlso thisDate < Me.EnrolmentEndDate
            End If

            Return False
        End Function

        ''' <summary>
        ''' Same inactive and status checks as IsValidForThisDate, but without any date test.
        ''' </summary>
        Public Function IsValidEnrolmentToAssign() As Boolean
            'A PEA without a default end date (when the end date will have been filled in when the PEA end payment switch was flipped) is left to run indefinitely.

            If Me.IsInactiveInKm Then Return False

            'Only valid if the enrolment status is not REJECT or WITHDR. These statuses when aplied in KM cause the enrolment to be closed
            Return StringNotIn(Me.Status, {"REJECT", "WITHDR"})
        End Function

        ''' <summary>
        ''' Last day the enrolment covers, matching IsValidForThisDate: the inclusive arrangement
        ''' end date as it is, or the day before the exclusive enrolment end date, so an enrolment
        ''' end of 10 March gives 9 March; Nothing when neither date is set.
        ''' </summary>
        Public Function GetEffectiveEnrolmentEndDate() As Date?
            If Me.ArrangementEndDate <> Nothing Then
                Return Me.ArrangementEndDate
            ElseIf Me.EnrolmentEndDate <> Nothing Then
                Return Me.EnrolmentEndDate.AddDays(-1)
            End If

            Return Nothing
        End Function
    End Class

    Public Class EnrolmentsDownloadedResult
        Public Property EnrolmentsUpdated As Integer
        ''' <summary>
        ''' The list is created with the object, so the sync can add mismatches without a null
        ''' check.
        ''' </summary>
        Public Property EnrolmentsMismatched As New List(Of CcsEnrolmentNotice)
    End Class
End Class
