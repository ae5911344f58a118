' Builds the same WSE username-over-transport policy and plain-text username token from
' clsCentreDetails in each call, points the generated CCMS proxy at gblFaCSIA_URL, and mirrors
' what the service returns into MySQL through gblConnectionString. An attendance query result is
' saved into CCMSAttendance, linked to a child through CCMSEnrolments, and its attendance id and
' rates are written into the CCBSummary columns chosen by which centre approval id was queried. A
' cancellation sends one attendance with the centre's authorised person details and turns the
' service result into a Boolean. Retrieved messages are added to CCMSMessages only when their
' MessageId is not already stored. Shared state includes gblSourceSystemCode, dtAttendanceQuery
' and returnMessage, and failures are reported to the user through message boxes.
Imports EVNEFEN.CCMSSubscriptionInterface
Imports EVNEFEN.CCMSMessageInterface
Imports EVNEFEN.CCMSEnrolmentInterface
Imports EVNEFEN.CCMSChildInterface
Imports EVNEFEN.CCMSServiceBookingInterface
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSProgramCategoryInterface
Imports EVNEFEN.CCMSEntitlementInterface
Imports EVNEFEN.CCMSAccountInterface
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports VALLANOR.CCS.PostalAddressFormatter
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient
Imports System.Runtime.ConstrainedExecution

Partial Module modCCMS


    ''' <summary>
    ''' Queries one attendance by approval, enrolment and attendance id, then either inserts a full
    ''' CCMSAttendance row or refreshes the status fields of the existing row. It then writes the
    ''' attendance id, CCB percentage and part-time loading into the CCBSummary row for that child
    ''' and year-week. The service's ReturnMessage is returned whether or not the database work
    ''' succeeded.
    ''' </summary>
    Public Function Attendance_Synchronize111(ByVal CCBApprovalID As String, ByVal EnrolmentID As String, ByVal AttendanceID As String) As String
        ' The UsernameOverTransportAssertion puts the username token in the message header and
        ' leaves protection to the transport, which matches the SendPlainText option used for the
        ' token below.
        Dim newClientPolicy As Policy = New Policy()
        Dim userNameTokenAssertion As UsernameOverTransportAssertion = New UsernameOverTransportAssertion()

        newClientPolicy.Assertions.Add(userNameTokenAssertion)
        Dim CCMSAttendanceifc As New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface

        Dim AttendanceQuery As New EVNEFEN.CCMSAttendanceInterface.QueryAttendances_Input
        Dim AttendanceQueryResult As New EVNEFEN.CCMSAttendanceInterface.QueryAttendances_Output

        ' Login id and password are read from clsCentreDetails on every call, so changes there
        ' take effect on the next request without further setup.
        Dim usernameToken As UsernameToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Dim datatable As DataTable
        datatable = New DataTable

        ' Lets the UI process pending messages before the blocking web service call.
        Application.DoEvents()

        ' The URL, credential and policy are all set on this proxy instance before SetProxy is
        ' applied and before any request is made.
        CCMSAttendanceifc.Url = gblFaCSIA_URL

        CCMSAttendanceifc.SetClientCredential(usernameToken)
        CCMSAttendanceifc.SetPolicy(newClientPolicy)
        SetProxy(CCMSAttendanceifc)

        ' A new GUID is used as the transaction id, so each call is sent as a distinct
        ' transaction.
        AttendanceQuery.TransactionId = System.Guid.NewGuid().ToString()
        AttendanceQuery.SourceSystemCode = gblSourceSystemCode
        AttendanceQuery.CCBApprovalId = CCBApprovalID
        AttendanceQuery.FaCSIAAttendanceId = AttendanceID
        AttendanceQuery.FaCSIAEnrolmentId = EnrolmentID
        ' Only the first page is requested, and only the first entry of the returned list is used
        ' below.
        AttendanceQuery.PageSize = "010"
        AttendanceQuery.PageNumber = "001"

        ' This call sits outside any Try, so a transport or service exception propagates to the
        ' caller and nothing is written to the database.
        AttendanceQueryResult = CCMSAttendanceifc.QueryAttendances(AttendanceQuery)
        ' Only an "OK" reply is stored; any other ReturnMessage skips the database work and is
        ' returned unchanged.
        If AttendanceQueryResult.ReturnMessage = "OK" Then 'store the Attendances
            Using CNString As New MySqlConnection(gblConnectionString)
                ' The number of rows this select returns for the attendance id decides below
                ' whether a new row is inserted or the first existing row is updated.
                Using da As New MySqlDataAdapter("Select * from CCMSAttendance Where FaCSIAAttendanceId = @AttendanceID", CNString)
                    da.SelectCommand.Parameters.AddWithValue("@AttendanceID", AttendanceID)
                    ' Creating the command builder attaches it to the adapter, which lets
                    ' da.Update generate the INSERT and UPDATE statements from the select.
                    Dim cmd As MySqlCommandBuilder = New MySqlCommandBuilder(da)
                    Using dst As New System.Data.DataSet("tblAttendances")
                        Try
                            CNString.Open()
                            ' FillSchema loads key and column constraints from the source table
                            ' before Fill, so a new row added below is checked against them.
                            da.FillSchema(dst, SchemaType.Source, "tblAttendances")
                            da.Fill(dst, "tblAttendances")
                            ' The loaded table is kept in dtAttendanceQuery, which is declared
                            ' outside this function, and all row work below goes through that
                            ' variable.
                            dtAttendanceQuery = dst.Tables("tblAttendances")
                            Try
                                Dim drNewRow As DataRow
                                Dim sql As String
                                Dim ChildId As Long
                                Dim WeekEnding As String
                                Dim WY As String
                                Dim sUpdate As String
                                ' Both rates start at zero and are overwritten from the service
                                ' reply in either branch before they are used in the summary
                                ' update.
                                Dim CCBPercent As Decimal = 0.0
                                Dim LDCLoading As Decimal = 0.0

                                Application.DoEvents()
                                ' No stored row means this attendance is new, so every field from
                                ' the reply is copied in, each one passed through the check helper
                                ' that matches its column type.
                                If dtAttendanceQuery.Rows.Count = 0 Then
                                    drNewRow = dtAttendanceQuery.NewRow

                                    ' Every field comes from ListOfAttendances(0); any further
                                    ' entries on the page are ignored.
                                    drNewRow.Item("CCBApprovalId") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBApprovalId)
                                    drNewRow.Item("FaCSIAEnrolmentID") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).FaCSIAEnrolmentId)
                                    drNewRow.Item("FaCSIAAttendanceID") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).FaCSIAAttendanceId)
                                    drNewRow.Item("ServiceProviderAttendanceReference") = AttendanceQueryResult.ListOfAttendances(0).ServiceProviderAttendanceReference
                                    drNewRow.Item("ServiceProviderAttendanceBatchNumber") = AttendanceQueryResult.ListOfAttendances(0).ServiceProviderAttendanceBatchNumber
                                    drNewRow.Item("WeekEnding") = DateCheck(AttendanceQueryResult.ListOfAttendances(0).WeekEnding)
                                    drNewRow.Item("FeeForChargedStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForChargedStandardHours)
                                    drNewRow.Item("FeeForChargedNonStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForChargedNonStandardHours)
                                    drNewRow.Item("FeeForChargedAllStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForAllChargedHours)
                                    drNewRow.Item("TotalFee") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).TotalFee)
                                    drNewRow.Item("ChargedStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).ChargedStandardHours)
                                    drNewRow.Item("ChargedNonStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).ChargedNonStandardHours)
                                    drNewRow.Item("IncreaseEntitlementReason") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).IncreaseEntitlementReason)
                                    drNewRow.Item("IncreaseHoursReason") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).IncreaseHoursReason)
                                    drNewRow.Item("NumberofAbsences") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).NumberofAbsences)
                                    drNewRow.Item("ClaimedPeriodsOf24HourCare") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).ClaimedPeriodsOf24HourCare)
                                    drNewRow.Item("ChargedJFAStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).ChargedJFAStandardHours)
                                    drNewRow.Item("ChargedJFANonStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).ChargedJFANonStandardHours)
                                    drNewRow.Item("FeeForChargedJFAStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForChargedJFAStandardHours)
                                    drNewRow.Item("FeeForChargedJFANonStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForChargedJFANonStandardHours)
                                    drNewRow.Item("FeeForAllChargedJFAHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).FeeForAllChargedJFAHours)
                                    drNewRow.Item("CCBSchoolChild") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBSchoolChild)
                                    drNewRow.Item("ClaimedMultipleChildCount") = AttendanceQueryResult.ListOfAttendances(0).ClaimedMultipleChildCount
                                    drNewRow.Item("NominatedHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).NominatedHours)
                                    drNewRow.Item("AttendanceStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).AttendanceStatus)
                                    drNewRow.Item("CCBPaymentStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPaymentStatus)
                                    drNewRow.Item("JFAPaymentStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFAPaymentStatus)
                                    drNewRow.Item("CentrelinkInterfaceStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CentrelinkInterfaceStatus)
                                    drNewRow.Item("CCBTotalFeeReduction") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBTotalFeeReduction)
                                    drNewRow.Item("CCRTotalFeeReduction") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCRTotalFeeReduction)
                                    drNewRow.Item("CCBAdjustments") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBAdjustments)
                                    drNewRow.Item("CCBPayToService") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPayToService)
                                    drNewRow.Item("JFATotalEntitlement") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).JFATotalEntitlement)
                                    drNewRow.Item("JFAAdjustments") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).JFAAdjustments)
                                    drNewRow.Item("JFAPayToService") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).JFAPayToService)
                                    drNewRow.Item("CCBTotalHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBTotalHours)
                                    drNewRow.Item("JFATotalHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFATotalHours)
                                    drNewRow.Item("CCBType") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBType)
                                    drNewRow.Item("CCBMethod") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBMethod)
                                    drNewRow.Item("CCBPercentage") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPercentage)
                                    ' The percentage is also kept in a local variable because it
                                    ' is written into CCBSummary later.
                                    CCBPercent = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPercentage)
                                    drNewRow.Item("CCBStandardHoursFeeReduction") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBStandardHoursFeeReduction)
                                    drNewRow.Item("CCBNonStandardHoursFeeReduction") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBNonStandardHoursFeeReduction)

                                    drNewRow.Item("CCBStandardHours") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBStandardHours)
                                    drNewRow.Item("CCBNonStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBNonStandardHours)
                                    drNewRow.Item("CCBCalculationDetails") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBCalculationDetails)
                                    drNewRow.Item("CCBIneligible") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBIneligible)
                                    drNewRow.Item("CCBIneligibleReason") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBIneligibleReason)
                                    drNewRow.Item("CCBLDCPartTimeRate") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBLDCPartTimeRate)
                                    ' The part-time rate is kept as LDCLoading and becomes
                                    ' PartTimeLoading in the summary update.
                                    LDCLoading = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBLDCPartTimeRate)
                                    drNewRow.Item("CCBNumberofAbsencesPaid") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).CCBNumberofAbsencesPaid)
                                    drNewRow.Item("CCBPeriodof24HourCarePaid") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPeriodof24HourCarePaid)
                                    drNewRow.Item("CCBMultipleChildCount") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).CCBMultipleChildCount)
                                    drNewRow.Item("JFAStandardHoursEntitlement") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).JFAStandardHoursEntitlement)
                                    drNewRow.Item("JFANonStandardHoursEntitlement") = DecCheck(AttendanceQueryResult.ListOfAttendances(0).JFANonStandardHoursEntitlement)
                                    drNewRow.Item("JFAStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFAStandardHours)
                                    drNewRow.Item("JFANonStandardHours") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFANonStandardHours)
                                    drNewRow.Item("JFACalculationDetails") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFACalculationDetails)
                                    drNewRow.Item("JFAIneligible") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFAIneligible)
                                    drNewRow.Item("JFAIneligibleReason") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).JFAIneligibleReason)
                                    drNewRow.Item("YTDAbsences") = NumCheck(AttendanceQueryResult.ListOfAttendances(0).YTDAbsences)
                                    drNewRow.Item("CentrelinkProcessedDate") = DateCheck(AttendanceQueryResult.ListOfAttendances(0).CentrelinkProcessedDate)
                                    drNewRow.Item("CCBRecovery") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBRecovery)

                                    dtAttendanceQuery.Rows.Add(drNewRow)
                                    ' The row is saved straight away and AcceptChanges marks it
                                    ' unchanged, so a later Update on this table does not insert
                                    ' it again.
                                    da.Update(dst, "tblAttendances")
                                    dst.Tables("tblAttendances").AcceptChanges()
                                Else
                                    ' For an existing row only the status fields and
                                    ' CentrelinkProcessedDate are refreshed; all other stored
                                    ' values stay as first saved.
                                    drNewRow = dtAttendanceQuery.Rows.Item(0)
                                    drNewRow.Item("AttendanceStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).AttendanceStatus)
                                    drNewRow.Item("CCBPaymentStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPaymentStatus)
                                    drNewRow.Item("CentrelinkInterfaceStatus") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CentrelinkInterfaceStatus)
                                    drNewRow.Item("CentrelinkProcessedDate") = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).CentrelinkProcessedDate)
                                    da.Update(dst, "tblAttendances")
                                    dst.Tables("tblAttendances").AcceptChanges()
                                    ' The rates are re-read from the reply here as well, so the
                                    ' summary update always uses the current service values.
                                    CCBPercent = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBPercentage)
                                    LDCLoading = DecCheck(AttendanceQueryResult.ListOfAttendances(0).CCBLDCPartTimeRate)
                                End If
                                ' The status decides below whether the summary records this
                                ' attendance id or an empty string.
                                Dim Status As String = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).AttendanceStatus)
                                ' The reply's week ending is converted into the YearWeek key used
                                ' to find the CCBSummary row.
                                WY = clsYearWeekDates.GetYWFromDate(DateCheck(AttendanceQueryResult.ListOfAttendances(0).WeekEnding))
                                ' Processed, Processing and Submitted record the attendance id in
                                ' the summary; any other status writes an empty string into that
                                ' column instead.
                                If Status = "Processed" Or Status = "Processing" Or Status = "Submitted" Then
                                    WeekEnding = dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).FaCSIAAttendanceId)
                                Else
                                    WeekEnding = ""
                                End If

                                ' Finds the child by joining the just-saved attendance to its
                                ' enrolment and the Children table, so it depends on the row saved
                                ' above and on a matching enrolment.
                                sql = "SELECT CCMSEnrolments.ChildID FROM (CCMSAttendance INNER JOIN CCMSEnrolments ON CCMSAttendance.FaCSIAEnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " &
                                    " Where CCMSAttendance.FaCSIAAttendanceID = @AttendanceID "

                                Dim cmd1 As MySqlCommand = New MySqlCommand(sql, CNString)
                                cmd1.CommandType = CommandType.Text
                                cmd1.CommandText = sql
                                cmd1.Parameters.AddWithValue("@AttendanceID", dbNullCheck(AttendanceQueryResult.ListOfAttendances(0).FaCSIAAttendanceId))
                                ' If no row matches, ExecuteScalar returns Nothing, which converts
                                ' to 0, and the summary update then targets ChildID = 0.
                                ChildId = cmd1.ExecuteScalar()
                                cmd1.Dispose()

                                Application.DoEvents()
                                sUpdate = ""
                                ' The {0} placeholder picks the percent column suffix; for
                                ' example, BSC with a percent of 50 and a loading of 15 gives ",
                                ' CCBPercentBefore = 50, PartTimeLoading = 15".
                                sUpdate = ", CCBPercent{0} = " & CCBPercent & ", PartTimeLoading = " & LDCLoading
                                ' Which summary columns are written depends on which of the
                                ' centre's four service approval ids was queried: LDC uses the
                                ' unsuffixed columns, while BSC, ASC and VAC use the Before, After
                                ' and Vac columns.
                                Select Case CCBApprovalID 'if it's a past date it won't update the Summary if the Attendance has been removed
                                    Case clsCentreDetails.ServiceCCBApprovalIDLDC
                                        sUpdate = String.Format(sUpdate, "")
                                        sql = "Update CCBSummary Set AttendanceID = @AttendanceID" & sUpdate & " Where YearWeek  = @YearWeek and ChildID = " & ChildId

                                    Case clsCentreDetails.ServiceCCBApprovalIDBSC
                                        sUpdate = String.Format(sUpdate, "Before")
                                        sql = "Update CCBSummary Set AttendanceIDBefore = @AttendanceID" & sUpdate & " Where YearWeek  = @YearWeek and ChildID = " & ChildId

                                    Case clsCentreDetails.ServiceCCBApprovalIDASC
                                        sUpdate = String.Format(sUpdate, "After")
                                        sql = "Update CCBSummary Set AttendanceIDAfter = @AttendanceID" & sUpdate & " Where YearWeek  = @YearWeek and ChildID = " & ChildId

                                    Case clsCentreDetails.ServiceCCBApprovalIDVAC
                                        sUpdate = String.Format(sUpdate, "Vac")
                                        sql = "Update CCBSummary Set AttendanceIDVAC = @AttendanceID" & sUpdate & " Where YearWeek  = @YearWeek and ChildID = " & ChildId

                                    Case Else
                                        ' Blanking the approval id is what makes the check below
                                        ' skip the summary update for an unrecognised service.
                                        CCBApprovalID = ""

                                End Select

                                ' True for any non-empty approval id, which at this point means
                                ' one of the four matched cases.
                                If CCBApprovalID > "" Then 'don't update if the CCBApprovalID is not known
                                    Try
                                        ' The update runs on its own connection while CNString is
                                        ' still open with the adapter; an error here shows no
                                        ' message and the function carries on to return the
                                        ' service reply.
                                        Using cnUpdate As New MySqlConnection(gblConnectionString)
                                        Dim cmdUpdate As MySqlCommand = New MySqlCommand(sql, cnUpdate)
                                        cmdUpdate.Connection.Open()
                                        cmdUpdate.CommandType = CommandType.Text
                                        cmdUpdate.CommandText = sql
                                        ' The value stored in the attendance id column is
                                        ' WeekEnding, which holds either the attendance id or an
                                        ' empty string, depending on the status check above.
                                        cmdUpdate.Parameters.AddWithValue("@AttendanceID", WeekEnding)
                                        cmdUpdate.Parameters.AddWithValue("@YearWeek", WY)
                                        cmdUpdate.ExecuteNonQuery()
                                        Application.DoEvents()
                                        cmdUpdate.Connection.Dispose()
                                        cmdUpdate.Dispose()
                                        End Using
                                    Catch ex As Exception
                                    End Try
                                End If

                            Catch ex As Exception
                                ' Covers building or saving the attendance row and the child
                                ' lookup; rows already saved before the error stay in the
                                ' database.
                                MsgBox(ex.Message, , "Error Updating Attendances")
                            End Try
                        Catch ex As Exception
                            ' Covers opening the connection and loading the existing attendance
                            ' rows.
                            MsgBox(ex.Message, , "CCMS System Not Available")
                        End Try
                    End Using
                End Using
            End Using
        End If
        ' The caller gets the raw service ReturnMessage, so "OK" means the query succeeded,
        ' whatever happened to the database steps.
        Return AttendanceQueryResult.ReturnMessage
    End Function

    ''' <summary>
    ''' Sends one cancellation for the given approval, enrolment and attendance ids and returns True
    ''' unless the service reports an error code or the call throws.
    ''' </summary>
    Public Function Attendances_Cancel(ByVal CCBApprovalID As String, ByVal FaCSIAEnrolmentID As String, ByVal FaCSIAAttendanceID As String) As Boolean
        Dim newClientPolicy As Policy = New Policy()
        Dim userNameTokenAssertion As UsernameOverTransportAssertion = New UsernameOverTransportAssertion()

        newClientPolicy.Assertions.Add(userNameTokenAssertion)

        Dim CCMSAttendanceifc As New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface
        Dim CancelAttendance As New EVNEFEN.CCMSAttendanceInterface.CancelAttendance_Input
        Dim CancelAttendanceResult As New EVNEFEN.CCMSAttendanceInterface.CancelAttendance_Output
        Dim usernameToken As UsernameToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)

        CCMSAttendanceifc.Url = gblFaCSIA_URL

        CCMSAttendanceifc.SetClientCredential(usernameToken)
        CCMSAttendanceifc.SetPolicy(newClientPolicy)
        SetProxy(CCMSAttendanceifc)

        'populate input parameters for call
        CancelAttendance.TransactionId = System.Guid.NewGuid().ToString()
        CancelAttendance.SourceSystemCode = gblSourceSystemCode

        ' The request carries a single AttendanceCancellation, so only the first array element is
        ' built and sent.
        Dim attend(0) As EVNEFEN.CCMSAttendanceInterface.AttendanceCancellation
        attend(0) = New EVNEFEN.CCMSAttendanceInterface.AttendanceCancellation

        With attend(0)
            .CCBApprovalId = CCBApprovalID
            .FaCSIAEnrolmentId = FaCSIAEnrolmentID
            .FaCSIAAttendanceId = FaCSIAAttendanceID 'need this as we can cancel an actual date - not just 0
        End With

        Dim AuthPerDetails As String = Nothing
        ' SetAuthorisedPersonDetails is called before the three authorised person fields are
        ' copied from clsCentreDetails, so those fields are read only after that call has run.
        SetAuthorisedPersonDetails(CCBApprovalID, AuthPerDetails)
        CancelAttendance.AttendanceCancellation = attend(0)
        CancelAttendance.AttendanceCancellation.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        CancelAttendance.AttendanceCancellation.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        CancelAttendance.AttendanceCancellation.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        ' returnMessage is declared outside this function; it starts as True and is set to False
        ' only on an error path.
        returnMessage = True
        Try
            CancelAttendanceResult = CCMSAttendanceifc.CancelAttendance(CancelAttendance)

            'error handling if the transmission fails
            If CancelAttendanceResult.ReturnCode > 0 Then
                ' Only a positive ReturnCode counts as a failure; zero or a negative code leaves
                ' the result True.
                MsgBox(CancelAttendanceResult.ReturnMessage, , "Error with Attendance Cancellation")
                returnMessage = False
            End If
        Catch ex As Exception
            ' A thrown exception such as a transport failure is reported and returned as False
            ' rather than passed to the caller.
            MsgBox(ex.Message, , "Error with Transmission of Attendance")
            returnMessage = False
        End Try
        ' For example, a reply with ReturnCode 0 returns True, while ReturnCode 5 shows the
        ' service message and returns False.
        Return returnMessage

    End Function

#Region "Message"
    ''' <summary>
    ''' Fetches up to 30 messages for one approval id or for all of them, stores the ones not yet
    ''' held in CCMSMessages, and reports how many were added. The function returns True only when
    ''' the service answered "OK".
    ''' </summary>
    Public Function RetrieveMessages(ByVal SelectedCCBApprovalID As String, ByVal TOC As String) As Boolean 'SelectedCCBApprovalID = "" get all otherwise restricted to one
        Dim newClientPolicy As Policy = New Policy()
        Dim userNameTokenAssertion As UsernameOverTransportAssertion = New UsernameOverTransportAssertion()

        newClientPolicy.Assertions.Add(userNameTokenAssertion)

        Dim CCMSMessagifc As New EVNEFEN.CCMSMessageInterface.FaCSIAMessageInterface
        Dim RetrieveMessagesInput As New EVNEFEN.CCMSMessageInterface.RetrieveMessages_Input
        Dim RetrieveMessagesResult As New EVNEFEN.CCMSMessageInterface.RetrieveMessages_Output
        Dim CCMSMessage As New EVNEFEN.CCMSMessageInterface.Message
        Dim usernameToken As UsernameToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Dim i As Integer

        ' An exception while setting up the proxy or the request shows the error and leaves the
        ' function early.
        Try 'make the webservice call

            CCMSMessagifc.SetClientCredential(usernameToken)
            CCMSMessagifc.Url = gblFaCSIA_URL
            CCMSMessagifc.SetClientCredential(usernameToken)
            CCMSMessagifc.SetPolicy(newClientPolicy)
            SetProxy(CCMSMessagifc)

            RetrieveMessagesInput.TransactionId = System.Guid.NewGuid().ToString()
            RetrieveMessagesInput.SourceSystemCode = gblSourceSystemCode
            RetrieveMessagesInput.CCBApprovalId = SelectedCCBApprovalID
            ' Asking for all messages rather than only new ones means repeats are expected, so
            ' duplicates are filtered out locally by MessageId below.
            RetrieveMessagesInput.OnlyNewMessages = "N" 'do we want to read just new or all Messages
            RetrieveMessagesInput.PageSize = 30 'limit to 30 records 
            SetProxy(CCMSMessagifc)

        Catch ex As Exception
            'tell the user something went wrong and exit
            MsgBox(ex.Message)
            ' Exit Function before any assignment to RetrieveMessages returns the Boolean default,
            ' False.
            Exit Function
        End Try

        Try
            ' A failed call is both shown to the user and passed to LogProxy, then the function
            ' returns False.
            RetrieveMessagesResult = CCMSMessagifc.RetrieveMessages(RetrieveMessagesInput)
        Catch ex As Exception
            MsgBox(ex.Message)
            LogProxy("Error retrieving message" & ex.Message)
            Exit Function
        End Try

        ' The connection is opened before the return message is checked and is disposed on every
        ' path by the Using block.
        Using CN As New MySqlConnection(gblConnectionString)
        CN.Open()
        Dim NoMessages As Integer = 0

        ' Any reply other than "OK" returns False and shows the "No New Messages" box.
        If RetrieveMessagesResult.ReturnMessage.ToString = "OK" Then
            RetrieveMessages = True

            ' The whole CCMSMessages table is loaded so each retrieved MessageId can be checked
            ' against every stored message in memory.
            Using da As New MySqlDataAdapter("Select * From CCMSMessages ", CN)
                Dim cmd As MySqlCommandBuilder = New MySqlCommandBuilder(da)
                Using dst As New System.Data.DataSet("Messages")
                    da.FillSchema(dst, SchemaType.Source, "CCMSMessages")
                    da.Fill(dst, "CCMSMessages")
                    Dim dtMessage As DataTable = dst.Tables("CCMSMessages")

                    Try
                        For i = 0 To RetrieveMessagesResult.ListOfMessages.Length - 1
                            ' A row is added only when no stored row has this MessageId; for
                            ' example, if 30 messages arrive and 28 are already stored, two rows
                            ' are inserted.
                            If dtMessage.Select("MessageId = '" & RetrieveMessagesResult.ListOfMessages(i).MessageId & "'").Length = 0 Then
                                Dim drNewRow As DataRow = dtMessage.NewRow()
                                drNewRow("CCBApprovalID") = RetrieveMessagesResult.ListOfMessages(i).CCBApprovalId
                                drNewRow("MessageID") = RetrieveMessagesResult.ListOfMessages(i).MessageId
                                drNewRow("Generated") = RetrieveMessagesResult.ListOfMessages(i).Generated
                                drNewRow("Source") = RetrieveMessagesResult.ListOfMessages(i).Source
                                drNewRow("SourceID") = RetrieveMessagesResult.ListOfMessages(i).SourceId
                                drNewRow("Type") = RetrieveMessagesResult.ListOfMessages(i).Type
                                drNewRow("DateofEffect") = RetrieveMessagesResult.ListOfMessages(i).DateOfEffect
                                drNewRow("Comments") = RetrieveMessagesResult.ListOfMessages(i).Comments
                                drNewRow("DateReceived") = Date.Now

                                dtMessage.Rows.Add(drNewRow)
                                ' Each new message is saved as soon as it is added, so an error
                                ' part-way through keeps the rows already written.
                                da.Update(dst, "CCMSMessages")
                                dst.Tables("CCMSMessages").AcceptChanges()
                                NoMessages = NoMessages + 1
                            End If

                        Next
                    Catch ex As Exception
                        ' A failure during the loop turns the result to False, but the count box
                        ' below still shows how many rows were saved before it.
                        RetrieveMessages = False
                        MsgBox(ex.Message & " " & ex.Source)
                    End Try
                    dtMessage.Dispose()

                End Using
            End Using
            ' NoMessages counts only rows inserted in this call, and TOC is used as the title of
            ' the message box.
            MsgBox(NoMessages & " New Messages have been Received  ", MsgBoxStyle.Information, TOC)
        Else
            ' Reached when the service reply is not "OK".
            MsgBox("No New Messages ", MsgBoxStyle.Information, TOC)
        End If
        End Using
    End Function


#End Region

End Module
