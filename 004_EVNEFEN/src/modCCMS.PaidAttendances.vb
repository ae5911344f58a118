' Pulls attendance records from the CCMS web service for each of the centre's five CCB approval
' IDs, page by page. New records are inserted into the local MySQL CCMSAttendance table, and for
' known ones only their status fields are refreshed. Each record is then linked into the child's
' CCBSummary row for its year-week. The module also submits care-provided and vacancy reports, and
' has helpers that attach the plain-text username token, the over-transport policy and the system
' proxy to a WSE3 client. Every entry point reads clsCentreDetails, gblFaCSIA_URL,
' gblSourceSystemCode and gblConnectionString, so these must be filled before any call. Failures
' are reported through MsgBox rather than thrown to the caller.
Imports System
Imports System.Net
Imports System.ServiceModel
Imports System.Windows.Forms
Imports Microsoft.Web.Services3
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports MySql.Data.MySqlClient
Imports EVNEFEN.CCMSEnrolmentsInterface
Imports EVNEFEN.CCMSChildrenInterface
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSAbsencesInterface
Imports EVNEFEN.CCMSParentsInterface
Imports EVNEFEN.CCMSVacanciesInterface
Imports EVNEFEN.CCMSNotificationsInterface
Imports DordaNia.Services
Imports Serilog

Partial Module modCCMS


    ''' <summary>
    ''' Walks the approval IDs in order LDC, OCC, BSC, ASC, VAC and queries attendances updated
    ''' since updatedSince for each one. Results are merged into CCMSAttendance, and the matching
    ''' CCBSummary column is updated for every record. lblDisplay shows a running record count. The
    ''' form is pumped with DoEvents throughout, so the UI stays responsive while the calls block.
    ''' Errors for a record, a page or a whole approval are shown to the user, and processing
    ''' continues with the next record or approval.
    ''' </summary>
    Public Sub SynchronizeAttendancesAfterPayment(updatedSince As Date, SelectedCCBApprovalID As String, lblDisplay As Label)
        Dim attributeRemoving As Policy
        Dim attendanceInterface As FaCSIAAttendanceInterface
        Dim SynchronizeAttendance_Input As QueryAttendances_Input
        Dim SynchronizeAttendance_Output As QueryAttendances_Output
        Dim userToken As UsernameToken
        ' Key of the service record currently being merged, used to find an existing local row.
        Dim FaCSIAAttendanceID As String
        Dim NoMoreData As Boolean
        Dim PageNumber As Integer
        Dim LastAttendanceID As Integer
        Dim i As Integer
        Dim PercentForLastUpdatedWeek As Decimal
        Dim PartTimeLoadingForLastUpdatedWeek As Decimal

        ' Snapshot of the whole CCMSEnrolments table, loaded once before the approval loop and
        ' shared by every page and approval.
        Dim dtEnrolmentQuery2CCMS As DataTable

        ' Captured so the elapsed time can be taken at the end of the run.
        Dim startTime = DateTime.Now
        Dim StartedtTime = DateTime.Now

        ' The policy holds only the username-over-transport assertion, so the plain-text token
        ' from below is sent under that assertion on every query.
        attributeRemoving = New Policy(New PolicyAssertion() {})
        attributeRemoving.Assertions.Add(New UsernameOverTransportAssertion)
        attendanceInterface = New FaCSIAAttendanceInterface
        SynchronizeAttendance_Input = New QueryAttendances_Input
        SynchronizeAttendance_Output = New QueryAttendances_Output
        ' One token is built from the centre's CCMS login and reused for all five approval IDs.
        userToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Application.DoEvents()

        ' Counts records across all approvals and pages, not per page, so the label keeps climbing
        ' for the whole run.
        Dim RecordCount = 0

        Dim ccmsEnrolmentsQueryConnection2 = New MySqlConnection(gblConnectionString)
        Dim dscsEnrolmentsQuery2 As New DataSet
        dtEnrolmentQuery2CCMS = New DataTable
        ' Fill opens and closes the connection itself, so it does not need an explicit Open.
        Dim mysqlcommandCCMS2 = New MySqlDataAdapter("Select * From CCMSEnrolments ", ccmsEnrolmentsQueryConnection2)
        mysqlcommandCCMS2.FillSchema(dscsEnrolmentsQuery2, SchemaType.Source)
        mysqlcommandCCMS2.Fill(dscsEnrolmentsQuery2)
        dtEnrolmentQuery2CCMS = dscsEnrolmentsQuery2.Tables(0)

        ' Each pass selects one of the centre's approval IDs. OCC is queried and its attendances
        ' are stored, but the CCBSummary update further down has no OCC case, so OCC records never
        ' reach the summary.
        For PayCCBCtr = 1 To 5
            Select Case PayCCBCtr
                Case 1 : SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                Case 2 : SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                Case 3 : SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                Case 4 : SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
                Case 5 : SelectedCCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
            End Select

            ' In a VB string comparison, Nothing counts as empty, so an approval ID that is blank
            ' or Nothing is skipped entirely.
            If SelectedCCBApprovalID <= "" Then

            Else
                ' The same client object is reconfigured for each approval. One transaction GUID
                ' is kept for all pages of that approval.
                attendanceInterface.Url = gblFaCSIA_URL
                attendanceInterface.SetClientCredential(userToken)
                attendanceInterface.SetPolicy(attributeRemoving)
                SynchronizeAttendance_Input.TransactionId = System.Guid.NewGuid.ToString()
                SynchronizeAttendance_Input.SourceSystemCode = gblSourceSystemCode
                SynchronizeAttendance_Input.CCBApprovalId = SelectedCCBApprovalID
                SynchronizeAttendance_Input.UpdatedSince = updatedSince
                ' The page number set here is overwritten inside the paging loop before the first
                ' call, so only the page size of 100 takes effect.
                SynchronizeAttendance_Input.PageNumber = "001"
                SynchronizeAttendance_Input.PageSize = "100"

                ' Paging restarts for every approval. PageNumber is incremented before each call,
                ' so the pages sent are "1", "2", "3" and so on.
                PageNumber = 0
                NoMoreData = False
                'Open CCMSAttendance table
                Using ccmsAttendanceQueryConnection As MySqlConnection = New MySqlConnection(gblConnectionString)
                    Using mysqlAttendanceCommandCCMS = New MySqlDataAdapter("Select * from CCMSAttendance ", ccmsAttendanceQueryConnection)
                        ' The builder derives insert and update commands from the SELECT on
                        ' CCMSAttendance. The adapter Update calls below depend on these commands.
                        Dim mysqlAttendanceUpdateCmdCCMS = New MySqlCommandBuilder(mysqlAttendanceCommandCCMS)
                        Using dasAttendances = New DataSet("tblAttendances")
                            Try
                                ccmsAttendanceQueryConnection.Open()
                                ' FillSchema loads the table's key and column types before Fill,
                                ' so rows added to the DataTable have the database schema and the
                                ' builder can address existing rows.
                                mysqlAttendanceCommandCCMS.FillSchema(dasAttendances, SchemaType.Source, "tblAttendances")
                                mysqlAttendanceCommandCCMS.Fill(dasAttendances, "tblAttendances")
                                ' dtAttendanceQuery becomes the filled table, and it is searched
                                ' for every incoming attendance ID.
                                dtAttendanceQuery = dasAttendances.Tables("tblAttendances")
                                ' Runs until the service marks a page as last, returns a non-OK
                                ' message, or throws.
                                Do Until NoMoreData = True
                                    Try

                                        PageNumber = PageNumber + 1
                                        SynchronizeAttendance_Input.PageNumber = PageNumber.ToString()
                                        ' A call that fails here skips this page's records and
                                        ' ends paging for this approval through the ex2 handler
                                        ' below.
                                        SynchronizeAttendance_Output = attendanceInterface.QueryAttendances(SynchronizeAttendance_Input)


                                        ' Only the exact reply "OK" is processed. Any other reply
                                        ' ends paging for this approval without a message.
                                        If SynchronizeAttendance_Output.ReturnMessage = "OK" Then
                                            'Process Returned Data
                                            NoMoreData = SynchronizeAttendance_Output.LastPage = "true"
                                            ' If ListOfAttendances is Nothing, reading Length
                                            ' throws. The ex2 handler then reports the CCMS system
                                            ' as unavailable and ends this approval.
                                            For RecordCtr = 0 To SynchronizeAttendance_Output.ListOfAttendances.Length - 1
                                                FaCSIAAttendanceID = SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAAttendanceId.ToString
                                                Dim foundRows() As System.Data.DataRow
                                                ' With no match, the record is inserted as a new
                                                ' row. With a match, the first matching row only has
                                                ' its status fields refreshed.
                                                foundRows = dtAttendanceQuery.Select("FaCSIAAttendanceID = '" & FaCSIAAttendanceID & "'")
                                                'Fetch ChildID from Enrolment Table
                                                Dim foundEnrolmentRows() As System.Data.DataRow
                                                foundEnrolmentRows = dtEnrolmentQuery2CCMS.Select("FaCSIAEnrolmentID = '" & dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAEnrolmentId & "'"))
                                                Try
                                                    ' The count and the label are updated before the
                                                    ' record is merged, so a record that then fails is
                                                    ' still counted.
                                                    RecordCount = RecordCount + 1
                                                    lblDisplay.Text = "Attendances  " & RecordCount
                                                    Application.DoEvents()
                                                    ' Reset for every record, so a percentage or loading
                                                    ' from the previous record is never carried into
                                                    ' this record's summary update.
                                                    Dim PercentForThisWeek As Decimal = 0
                                                    Dim PartTimeLoadingForThisWeek As Decimal = 0
                                                    ' A new row copies every field from the service,
                                                    ' each passed through the dbNullCheck, DecCheck,
                                                    ' NumCheck or DateCheck converters.
                                                    If foundRows.Length = 0 Then
                                                        Dim newAttendanceRow As DataRow = dtAttendanceQuery.NewRow()
                                                        newAttendanceRow.Item("CCBApprovalId") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBApprovalId)
                                                        newAttendanceRow.Item("FaCSIAEnrolmentID") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAEnrolmentId)
                                                        newAttendanceRow.Item("FaCSIAAttendanceID") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAAttendanceId)
                                                        newAttendanceRow.Item("ServiceProviderAttendanceReference") = SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ServiceProviderAttendanceReference
                                                        newAttendanceRow.Item("ServiceProviderAttendanceBatchNumber") = SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ServiceProviderAttendanceBatchNumber
                                                        ' WeekEnding goes through the same DateCheck
                                                        ' conversion that later yields the YearWeek for the
                                                        ' summary.
                                                        newAttendanceRow.Item("WeekEnding") = DateCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).WeekEnding)
                                                        newAttendanceRow.Item("FeeForChargedStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForChargedStandardHours)
                                                        newAttendanceRow.Item("FeeForChargedNonStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForChargedNonStandardHours)
                                                        ' The local column FeeForChargedAllStandardHours is
                                                        ' filled from the service field
                                                        ' FeeForAllChargedHours.
                                                        newAttendanceRow.Item("FeeForChargedAllStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForAllChargedHours)
                                                        newAttendanceRow.Item("TotalFee") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).TotalFee)
                                                        newAttendanceRow.Item("ChargedStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ChargedStandardHours)
                                                        newAttendanceRow.Item("ChargedNonStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ChargedNonStandardHours)
                                                        newAttendanceRow.Item("IncreaseEntitlementReason") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).IncreaseEntitlementReason)
                                                        newAttendanceRow.Item("IncreaseHoursReason") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).IncreaseHoursReason)
                                                        newAttendanceRow.Item("NumberofAbsences") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).NumberofAbsences)
                                                        newAttendanceRow.Item("ClaimedPeriodsOf24HourCare") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ClaimedPeriodsOf24HourCare)
                                                        newAttendanceRow.Item("ChargedJFAStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ChargedJFAStandardHours)
                                                        newAttendanceRow.Item("ChargedJFANonStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ChargedJFANonStandardHours)
                                                        newAttendanceRow.Item("FeeForChargedJFAStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForChargedJFAStandardHours)
                                                        newAttendanceRow.Item("FeeForChargedJFANonStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForChargedJFANonStandardHours)
                                                        newAttendanceRow.Item("FeeForAllChargedJFAHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FeeForAllChargedJFAHours)
                                                        newAttendanceRow.Item("CCBSchoolChild") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBSchoolChild)
                                                        newAttendanceRow.Item("ClaimedMultipleChildCount") = SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).ClaimedMultipleChildCount
                                                        newAttendanceRow.Item("NominatedHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).NominatedHours)
                                                        newAttendanceRow.Item("AttendanceStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).AttendanceStatus)
                                                        newAttendanceRow.Item("CCBPaymentStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPaymentStatus)
                                                        newAttendanceRow.Item("JFAPaymentStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAPaymentStatus)
                                                        newAttendanceRow.Item("CentrelinkInterfaceStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CentrelinkInterfaceStatus)
                                                        newAttendanceRow.Item("CCBTotalFeeReduction") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBTotalFeeReduction)
                                                        newAttendanceRow.Item("CCBAdjustments") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBAdjustments)
                                                        newAttendanceRow.Item("CCBPayToService") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPayToService)
                                                        newAttendanceRow.Item("JFATotalEntitlement") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFATotalEntitlement)
                                                        newAttendanceRow.Item("JFAAdjustments") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAAdjustments)
                                                        newAttendanceRow.Item("JFAPayToService") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAPayToService)
                                                        newAttendanceRow.Item("CCBTotalHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBTotalHours)
                                                        newAttendanceRow.Item("JFATotalHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFATotalHours)
                                                        newAttendanceRow.Item("CCBType") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBType)
                                                        newAttendanceRow.Item("CCBMethod") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBMethod)
                                                        newAttendanceRow.Item("CCBPercentage") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPercentage)
                                                        ' Kept aside, because the summary update below
                                                        ' writes it only for records whose status is
                                                        ' PROCESSED.
                                                        PercentForThisWeek = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPercentage)
                                                        newAttendanceRow.Item("CCBStandardHoursFeeReduction") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBStandardHoursFeeReduction)
                                                        newAttendanceRow.Item("CCBNonStandardHoursFeeReduction") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBNonStandardHoursFeeReduction)
                                                        newAttendanceRow.Item("CCBStandardHours") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBStandardHours)
                                                        newAttendanceRow.Item("CCBNonStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBNonStandardHours)
                                                        newAttendanceRow.Item("CCBCalculationDetails") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBCalculationDetails)
                                                        newAttendanceRow.Item("CCBIneligible") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBIneligible)
                                                        newAttendanceRow.Item("CCBIneligibleReason") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBIneligibleReason)
                                                        newAttendanceRow.Item("CCBLDCPartTimeRate") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBLDCPartTimeRate)
                                                        ' Kept aside for the same summary update as the
                                                        ' percentage.
                                                        PartTimeLoadingForThisWeek = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBLDCPartTimeRate)
                                                        newAttendanceRow.Item("CCBNumberofAbsencesPaid") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBNumberofAbsencesPaid)
                                                        newAttendanceRow.Item("CCBPeriodof24HourCarePaid") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPeriodof24HourCarePaid)
                                                        newAttendanceRow.Item("CCBMultipleChildCount") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBMultipleChildCount)
                                                        newAttendanceRow.Item("JFAStandardHoursEntitlement") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAStandardHoursEntitlement)
                                                        newAttendanceRow.Item("JFANonStandardHoursEntitlement") = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFANonStandardHoursEntitlement)
                                                        newAttendanceRow.Item("JFAStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAStandardHours)
                                                        newAttendanceRow.Item("JFANonStandardHours") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFANonStandardHours)
                                                        newAttendanceRow.Item("JFACalculationDetails") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFACalculationDetails)
                                                        newAttendanceRow.Item("JFAIneligible") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAIneligible)
                                                        newAttendanceRow.Item("JFAIneligibleReason") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).JFAIneligibleReason)
                                                        newAttendanceRow.Item("YTDAbsences") = NumCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).YTDAbsences)
                                                        newAttendanceRow.Item("CentrelinkProcessedDate") = DateCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CentrelinkProcessedDate)
                                                        newAttendanceRow.Item("CCBRecovery") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBRecovery)
                                                        ' The new row is written at once, so the ChildID
                                                        ' lookup below, which joins on CCMSAttendance in the
                                                        ' database, can already find it. AcceptChanges then
                                                        ' leaves nothing pending, so the save at the end of
                                                        ' the page does not insert the row again.
                                                        dtAttendanceQuery.Rows.Add(newAttendanceRow)
                                                        mysqlAttendanceCommandCCMS.Update(dasAttendances, "tblAttendances")
                                                        dasAttendances.Tables("tblAttendances").AcceptChanges()
                                                    Else
                                                        ' For a known attendance, only AttendanceStatus,
                                                        ' CCBPaymentStatus, CentrelinkInterfaceStatus and
                                                        ' CentrelinkProcessedDate change. These edits stay
                                                        ' pending until the DataSet is saved at the end of
                                                        ' the page.
                                                        Dim newAttendanceRow As DataRow = foundRows(0)
                                                        newAttendanceRow.Item("AttendanceStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).AttendanceStatus)
                                                        newAttendanceRow.Item("CCBPaymentStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPaymentStatus)
                                                        newAttendanceRow.Item("CentrelinkInterfaceStatus") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CentrelinkInterfaceStatus)
                                                        newAttendanceRow.Item("CentrelinkProcessedDate") = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CentrelinkProcessedDate)
                                                        ' For a known record, the percentage and the loading
                                                        ' are read from the service but are not stored in
                                                        ' the attendance row. They are used only for the
                                                        ' summary update.
                                                        PercentForThisWeek = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBPercentage)
                                                        PartTimeLoadingForThisWeek = DecCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBLDCPartTimeRate)
                                                    End If

                                                    'Find YearWeek from WeekEnding
                                                    Dim CCBApprovalID As String
                                                    Dim AttendanceStatus As String
                                                    Dim YearWeek As String
                                                    Dim ChildID As Long
                                                    Dim FaCSIAAttendanceID1 As String
                                                    Dim UpdateCCBSummary As String
                                                    Dim ValueToAdd As String

                                                    ' The summary column is chosen from the approval ID
                                                    ' on the record itself, not from the approval being
                                                    ' looped over.
                                                    CCBApprovalID = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).CCBApprovalId)
                                                    AttendanceStatus = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).AttendanceStatus)

                                                    ' YearWeek and ChildID together pick the CCBSummary
                                                    ' row to update.
                                                    YearWeek = clsYearWeekDates.GetYWFromDate(DateCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).WeekEnding))
                                                    ' Only these three statuses link the attendance to
                                                    ' the week, and the match is exact and
                                                    ' case-sensitive. For any other status,
                                                    ' FaCSIAAttendanceID1 is blank, and that blank value
                                                    ' is the AttendanceID written below, clearing an
                                                    ' earlier link.
                                                    If AttendanceStatus = "Processed" Or AttendanceStatus = "Processing" Or AttendanceStatus = "Submitted" Then
                                                        FaCSIAAttendanceID1 = dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAAttendanceId)
                                                    Else
                                                        FaCSIAAttendanceID1 = ""
                                                    End If


                                                    'Get ChildID
                                                    UpdateCCBSummary = "SELECT CCMSEnrolments.ChildID " _
                                                          & "FROM (CCMSAttendance INNER JOIN CCMSEnrolments ON CCMSAttendance.FaCSIAEnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) " _
                                                          & "INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " _
                                                          & " Where CCMSAttendance.FaCSIAAttendanceID = @FaCSIAAttendanceID "

                                                    'Execute
                                                    Dim FetchChildIDCommand As New MySqlCommand(UpdateCCBSummary, ccmsAttendanceQueryConnection)
                                                    FetchChildIDCommand.CommandType = CommandType.Text
                                                    FetchChildIDCommand.CommandText = UpdateCCBSummary
                                                    FetchChildIDCommand.Parameters.AddWithValue("@FaCSIAAttendanceID", dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).FaCSIAAttendanceId))
                                                    ' If the join finds no row, ExecuteScalar returns
                                                    ' Nothing, which converts to 0. The update then
                                                    ' targets ChildID 0. A DBNull result throws, and the
                                                    ' record-level handler reports it.
                                                    ChildID = FetchChildIDCommand.ExecuteScalar()
                                                    FetchChildIDCommand.Dispose()

                                                    Application.DoEvents()

                                                    ValueToAdd = ""
                                                    ' Unlike the check above, this comparison ignores
                                                    ' case. For example, a status of "processed" blanks
                                                    ' the attendance link but still writes the
                                                    ' percentage and the loading.
                                                    If UCase(dbNullCheck(SynchronizeAttendance_Output.ListOfAttendances(RecordCtr).AttendanceStatus)) = "PROCESSED" Then
                                                        ' The values are put into the SQL as text, not as
                                                        ' parameters. For example, a percentage of 50 and a
                                                        ' loading of 1.2 give ", CCBPercent = 50,
                                                        ' PartTimeLoading = 1.2".
                                                        ValueToAdd = ", CCBPercent = " & PercentForThisWeek & ", PartTimeLoading = " & PartTimeLoadingForThisWeek
                                                    End If

                                                    ' The cases are checked in order, and the first one
                                                    ' equal to the record's approval ID wins. An ID that
                                                    ' matches none of them, including the OCC ID, blanks
                                                    ' CCBApprovalID so that no update runs.
                                                    Select Case CCBApprovalID

                                                        Case clsCentreDetails.ServiceCCBApprovalIDLDC
                                                            ' Each care type has its own attendance column in
                                                            ' CCBSummary: AttendanceID for LDC,
                                                            ' AttendanceIDBefore for BSC, AttendanceIDAfter for
                                                            ' ASC and AttendanceIDVAC for VAC.
                                                            UpdateCCBSummary = "Update CCBSummary Set AttendanceID = @AttendanceID" & ValueToAdd & " Where YearWeek  = @YearWeek and ChildID = @ChildID"
                                                        Case clsCentreDetails.ServiceCCBApprovalIDBSC
                                                            UpdateCCBSummary = "Update CCBSummary Set AttendanceIDBefore = @AttendanceID" & ValueToAdd & " Where YearWeek  = @YearWeek and ChildID = @ChildID"
                                                        Case clsCentreDetails.ServiceCCBApprovalIDASC
                                                            UpdateCCBSummary = "Update CCBSummary Set AttendanceIDAfter =  @AttendanceID" & ValueToAdd & " Where YearWeek  = @YearWeek and ChildID = @ChildID"
                                                        Case clsCentreDetails.ServiceCCBApprovalIDVAC
                                                            UpdateCCBSummary = "Update CCBSummary Set AttendanceIDVAC =    @AttendanceID" & ValueToAdd & " Where YearWeek  = @YearWeek and ChildID = @ChildID"
                                                        Case Else
                                                            CCBApprovalID = ""
                                                    End Select
                                                    ' This check also skips records whose approval ID is
                                                    ' blank, even when a blank centre ID matched one of
                                                    ' the cases above.
                                                    If CCBApprovalID > "" Then
                                                        Try
                                                            'Execute
                                                            Using CmdCCBSummaryConnection As New MySqlConnection(gblConnectionString)
                                                            Dim CmdCCBSummaryCmdUpdate As New MySqlCommand(UpdateCCBSummary, CmdCCBSummaryConnection)
                                                            CmdCCBSummaryCmdUpdate.Connection.Open()
                                                            CmdCCBSummaryCmdUpdate.CommandType = CommandType.Text
                                                            CmdCCBSummaryCmdUpdate.CommandText = UpdateCCBSummary
                                                            ' A blank value here clears the link that an earlier
                                                            ' run may have written for this child and week.
                                                            CmdCCBSummaryCmdUpdate.Parameters.AddWithValue("@AttendanceID", FaCSIAAttendanceID1)
                                                            CmdCCBSummaryCmdUpdate.Parameters.AddWithValue("@YearWeek", YearWeek)
                                                            CmdCCBSummaryCmdUpdate.Parameters.AddWithValue("@ChildID", ChildID)
                                                            ' An UPDATE only. When no CCBSummary row exists for
                                                            ' the year-week and child, nothing is written and no
                                                            ' row is created.
                                                            CmdCCBSummaryCmdUpdate.ExecuteNonQuery()
                                                            Application.DoEvents()
                                                            CmdCCBSummaryCmdUpdate.Connection.Dispose()
                                                            CmdCCBSummaryCmdUpdate.Dispose()
                                                            End Using

                                                        Catch ex As Exception
                                                            ' A failed summary update is reported, and the loop
                                                            ' moves on to the next record. The attendance row
                                                            ' itself is already saved or pending.
                                                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error Updating CCB Summary")
                                                        End Try
                                                    End If
                                                Catch ex As Exception
                                                    ' Catches failures anywhere in merging one record,
                                                    ' such as a bad conversion or a failed insert. The
                                                    ' user must dismiss the message before the next
                                                    ' record is handled.
                                                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error Updating Attendances")
                                                End Try
                                            Next
                                        Else
                                            ' A non-OK reply ends the paging for this approval
                                            ' only. The outer loop continues with the next
                                            ' approval ID.
                                            NoMoreData = True
                                        End If
                                    Catch ex2 As Exception
                                        ' A service or processing failure ends this approval. Any
                                        ' pending row edits are still saved by the block below.
                                        MsgBox(ex2.Message, MsgBoxStyle.OkOnly, "CCMS System Not Available")
                                        NoMoreData = True
                                    End Try

                                    ' Update the DataSet including to the database here. That way we get to keep all
                                    ' Attendances received reards of SubmissionGroup
                                    Try
                                        ' Mostly saves the status edits to existing rows, because
                                        ' new rows were written as they were added. GetChanges
                                        ' returns Nothing when no edits are pending.
                                        Dim attendanceChanges As DataSet = dasAttendances.GetChanges()
                                        If attendanceChanges IsNot Nothing Then
                                            mysqlAttendanceCommandCCMS.Update(attendanceChanges, "tblAttendances")
                                            dasAttendances.Tables("tblAttendances").AcceptChanges()
                                            attendanceChanges.Dispose()
                                        End If

                                    Catch ex As Exception
                                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error Saving Attendances")
                                    End Try
                                Loop
                            Catch ex As Exception
                                ' Failing to open the connection or load CCMSAttendance abandons
                                ' this approval, and the outer loop goes on to the next ID.
                                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Unable to Open Connection or Open DataSet")
                            End Try
                        End Using
                    End Using
                End Using

            End If
        Next

        Application.DoEvents()
        Dim endTime = DateTime.Now - startTime
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sends the caller's care-provided and vacancy input to CCMS. It stamps a new transaction GUID
    ''' and the source system code onto that object. On the reply "OK", it fills five label/value
    ''' pairs in arMessage and returns True. Labels go in (1, k) and values in (2, k) for k from 1
    ''' to 5, so the array must allow both indexes. Any other reply, or any exception, is shown in a
    ''' message box, and the function returns False.
    ''' </summary>
    Public Function UploadVacancies(v As CCMSVacanciesInterface.UpdateCareProvidedandVacancies_Input, ByRef VacancyOutput As UpdateCareProvidedandVacancies_Output, ByRef arMessage(,) As String)
        Dim attributeRemoving As Policy
        Dim CcomsVacanciesInterface As FaCSIACareProvidedVacanciesInterface
        Dim userToken As UsernameToken

        attributeRemoving = New Policy(New PolicyAssertion() {})
        attributeRemoving.Assertions.Add(New UsernameOverTransportAssertion)
        CcomsVacanciesInterface = New FaCSIACareProvidedVacanciesInterface
        ' VacancyOutput is replaced before the call, so the caller receives this empty object if
        ' the service call throws.
        VacancyOutput = New UpdateCareProvidedandVacancies_Output
        userToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)

        Try
            CcomsVacanciesInterface.SetClientCredential(userToken)
            CcomsVacanciesInterface.Url = gblFaCSIA_URL
            CcomsVacanciesInterface.SetClientCredential(userToken)
            CcomsVacanciesInterface.SetPolicy(attributeRemoving)
            ' The proxy is applied after the URL, the credential and the policy. SetProxy reports
            ' its own errors, so setup continues even if it fails.
            SetProxy(CcomsVacanciesInterface)
            v.TransactionId = System.Guid.NewGuid.ToString()
            v.SourceSystemCode = gblSourceSystemCode
            VacancyOutput = CcomsVacanciesInterface.UpdateCareProvidedandVacancies(v)

            Dim ReturnMessage As String
            Dim ReturnCode As String

            ReturnMessage = VacancyOutput.ReturnMessage
            ReturnCode = VacancyOutput.ReturnCode
            ' The receipt is read from ReceivedCareProvided only on an exact "OK" reply.
            If ReturnMessage = "OK" Then

                arMessage(1, 1) = "Care Provided Report Id : "
                arMessage(2, 1) = VacancyOutput.ReceivedCareProvided.CareProvidedReportId
                arMessage(1, 2) = "CCBApprovalId : "
                arMessage(2, 2) = VacancyOutput.ReceivedCareProvided.CCBApprovalId
                arMessage(1, 3) = "Transaction Id : "
                arMessage(2, 3) = VacancyOutput.ReceivedCareProvided.TransactionId
                arMessage(1, 4) = "Time Of Submission : "
                arMessage(2, 4) = VacancyOutput.ReceivedCareProvided.TimeOfSubmission
                arMessage(1, 5) = "Week Ending : "
                arMessage(2, 5) = VacancyOutput.ReceivedCareProvided.WeekEnding


                Return True
            ElseIf ReturnCode = "1" Then

            End If
            ' Every reply other than "OK" reaches this point, whatever its return code, and its
            ' message is shown before False is returned.
            MsgBox(VacancyOutput.ReturnMessage)

            Return False
        Catch ex As Exception
            ' This also covers an arMessage too small for the indexes above, so that case returns
            ' False after the message.
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds a proxy credential only when both the proxy username and the proxy password are
    ''' non-empty. Otherwise it returns Nothing, and the proxy keeps whatever credentials it already
    ''' has.
    ''' </summary>
    Public Function GetCredential() As NetworkCredential

        If (Not String.IsNullOrEmpty(clsCentreDetails.ProxyUsername) AndAlso Not String.IsNullOrEmpty(clsCentreDetails.ProxyPassword)) Then

            Return New NetworkCredential(clsCentreDetails.ProxyUsername, clsCentreDetails.ProxyPassword)

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Sets a fixed user agent on the client and routes it through the process-wide default proxy,
    ''' when one exists.
    ''' </summary>
    Public Sub SetProxy(webservice As WebServicesClientProtocol)
        Try
            webservice.UserAgent = "DordaNia"
            Dim defaultWebProxy As IWebProxy = WebRequest.DefaultWebProxy
            If (defaultWebProxy IsNot Nothing) Then
                Dim credential As NetworkCredential = GetCredential()
                webservice.Proxy = defaultWebProxy
                If (credential IsNot Nothing) Then
                    ' The credential is set on the shared default proxy object itself, so other
                    ' requests that use WebRequest.DefaultWebProxy in this process also send it.
                    defaultWebProxy.Credentials = credential
                End If
            End If
        Catch ex As Exception
            ' Errors are shown, not thrown, so the caller goes on to call the service with
            ' whatever settings were already applied.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares any WSE3 client for a CCMS call: endpoint URL, plain-text username token, the
    ''' over-transport policy, then the proxy. It must run before the client's service methods are
    ''' invoked. A new token is built from the current login details on every call.
    ''' </summary>
    Public Sub SetWebServiceFields(webservice As WebServicesClientProtocol)
        'Set credentials and set SOAP security assertion
        Dim userToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        Dim removeUsername As Microsoft.Web.Services3.Design.Policy = New Microsoft.Web.Services3.Design.Policy(New Microsoft.Web.Services3.Design.PolicyAssertion() {})
        removeUsername.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
        webservice.Url = gblFaCSIA_URL
        webservice.SetClientCredential(userToken)
        webservice.SetPolicy(removeUsername)
        SetProxy(webservice)
    End Sub

End Module
