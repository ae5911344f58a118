' Builds one weekly attendance claim for a child enrolment from the local Transactions table and
' sends it to the CCMS attendance web service. Both functions follow the same order: they set up
' the service proxy with the centre's credentials and policy, fill a single NewAttendance from the
' weekly totals passed in, turn every matching transaction row into a session, and then call
' CreateAttendances. Attendances_Create reduces the response to a status string. Attendances_Send
' returns the service's output object and shows transmission failures in a message box. Both read
' the module-level gblFaCSIA_URL, gblSourceSystemCode, gblConnectionString and centre login, and
' both overwrite MessageText with the session count.
Option Strict Off
Option Explicit On
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSSubsidyInterface
Imports EVNEFEN.CCMSValidationInterface
Imports EVNEFEN.CCMSParentInterface
Imports EVNEFEN.CCMSReconciliationInterface
Imports EVNEFEN.CCMSAdjustmentInterface
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports EVNEFEN.CCMSKind
Imports System.Math
Imports EVNEFEN.PCSParentInterface
Imports EVNEFEN.PCSValidationInterface
Imports EVNEFEN.PCSAttendanceInterface
Imports EVNEFEN.PCSReconciliationInterface
Imports EVNEFEN.PCSBenefitPaymentsInterface
Imports EVNEFEN.CCMSBenefitPayments
Imports EVNEFEN.CCMSPaymentsInterface

Partial Module modCCMS

    ''' <summary>
    ''' Returns "OK" unless something reports an error. A positive top-level ReturnCode sets the
    ''' message, but each failing received attendance then overwrites it, and a transmission
    ''' exception replaces it with "Transmission Error - " plus the exception text. Failures before
    ''' the service call, such as an unparsable WeekEnding or a database error, are not caught here
    ''' and reach the caller instead of a message.
    ''' </summary>
    Public Function Attendances_Create(CCBApprovalID As String, FaCSIAEnrolmentID As String, ServiceProviderAttendanceReference As String, ServiceProviderAttendanceBatchNumber As String, WeekEnding As String,
                                       FeeForChargedStandardHours As Decimal, FeeForAllChargedHours As Decimal, TotalFee As Decimal, ChargedStandardHours As String, IncreaseEntitlementReason As String,
                                       IncreaseEligibleHoursReason As String, NumberofAbsences As Integer, ClaimedPeriodsof24HourCare As Integer, ChargedJFAStandardHours As String, FeeforChargedJFAStandardHours As Decimal,
                                       FeeForAllChargedJFAHours As Decimal, ClaimedMultipleChildCount As Integer, NominatedHours As String, ChildID As Long, FamilyID As Long,
                                       YearWeek As String, TOC As Integer) As String
        Dim RetMessage As String
        Dim policy As New Microsoft.Web.Services3.Design.Policy()
        policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
        Dim svc As New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface()
        Dim OutArray As CCMSAttendanceInterface.NewAttendance()
        Dim request As New CCMSAttendanceInterface.CreateAttendances_Input
        Dim rtn As New CCMSAttendanceInterface.CreateAttendances_Output
        Dim token As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        Dim mySQLCmd As MySql.Data.MySqlClient.MySqlCommand = Nothing
        Dim mySQLAdpt As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim mySQLRDR As MySql.Data.MySqlClient.MySqlDataReader
        Dim SesCount As Integer
        Dim RTNSessionID As String, RTNMessage As String

        ' The proxy must have its URL, username token and policy set before CreateAttendances is
        ' called. The UsernameOverTransportAssertion policy carries the token with its password in
        ' plain text and relies on the transport around it.
        svc.Url = gblFaCSIA_URL
        svc.SetClientCredential(token)
        svc.SetPolicy(policy)
        SetProxy(svc)

        ' now authenticate and setup new batch etc.

        request.TransactionId = System.Guid.NewGuid().ToString
        request.SourceSystemCode = gblSourceSystemCode
        ' Each request holds exactly one attendance. All the sessions read below are attached to
        ' this element at index 0.
        ReDim OutArray(0)
        OutArray(0) = New CCMSAttendanceInterface.NewAttendance
        OutArray(0).CCBApprovalId = CCBApprovalID
        OutArray(0).FaCSIAEnrolmentId = FaCSIAEnrolmentID
        ' A new GUID is generated on every call, so resubmitting the same week sends a different
        ' provider reference each time.
        OutArray(0).ServiceProviderAttendanceReference = System.Guid.NewGuid().ToString
        ' CDate parses the text using the current culture. A value that is not a date throws here,
        ' before any database work.
        OutArray(0).WeekEnding = CDate(WeekEnding)
        ' In the generated proxy, value-type fields with a matching Specified flag are only
        ' serialized when the flag is True. Setting every flag makes zero amounts go out
        ' explicitly instead of being left out.
        OutArray(0).WeekEndingSpecified = True
        OutArray(0).FeeForChargedStandardHours = FeeForChargedStandardHours
        OutArray(0).FeeForChargedStandardHoursSpecified = True
        ' Non-standard hours and their fees are always sent as zero ("000:00" and 0). Only the
        ' standard-hour totals come from the caller.
        OutArray(0).FeeForChargedNonStandardHours = 0
        OutArray(0).FeeForChargedNonStandardHoursSpecified = True
        OutArray(0).FeeForAllChargedHours = FeeForAllChargedHours
        OutArray(0).FeeForAllChargedHoursSpecified = True
        OutArray(0).TotalFee = TotalFee
        OutArray(0).TotalFeeSpecified = True
        OutArray(0).ChargedStandardHours = ChargedStandardHours
        OutArray(0).ChargedNonStandardHours = "000:00"
        OutArray(0).NumberofAbsences = NumberofAbsences
        OutArray(0).ClaimedPeriodsOf24HourCare = ClaimedPeriodsof24HourCare
        OutArray(0).ChargedJFAStandardHours = ChargedJFAStandardHours
        OutArray(0).ChargedJFANonStandardHours = "000:00"
        OutArray(0).FeeForChargedJFAStandardHours = FeeforChargedJFAStandardHours
        OutArray(0).FeeForChargedJFAStandardHoursSpecified = True
        OutArray(0).FeeForChargedJFANonStandardHours = 0
        OutArray(0).FeeForChargedJFANonStandardHoursSpecified = True
        OutArray(0).FeeForAllChargedJFAHours = FeeForAllChargedJFAHours
        OutArray(0).FeeForAllChargedJFAHoursSpecified = True
        OutArray(0).ClaimedMultipleChildCount = ClaimedMultipleChildCount
        OutArray(0).IncreaseEligibleHoursReason = IncreaseEligibleHoursReason
        OutArray(0).IncreaseEntitlementReason = IncreaseEntitlementReason

        mySQLCmd = New MySql.Data.MySqlClient.MySqlCommand
        With mySQLCmd
            .Connection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            .Connection.Open()
            .CommandType = CommandType.Text

            ' Selects the week's rows for one child, TOC and enrolment with EntryType 2. Each
            ' returned row becomes one session. ChildID and TOC are numeric parameters
            ' concatenated into the text; YearWeek and the enrolment ID are bound as parameters.
            .CommandText = " Select * from Transactions " &
                            " Where ChildID = " & ChildID &
                            " And YearWeek = @YearWeek " &
                            " AND Transactions.ChildID = " & ChildID &
                            " AND Transactions.TOC = " & TOC &
                            " And Transactions.EnrolmentID = @EnrolmentID " &
                              " And EntryType = 2 "
            .Parameters.AddWithValue("@YearWeek", YearWeek)
            .Parameters.AddWithValue("@EnrolmentID", FaCSIAEnrolmentID)

            mySQLRDR = .ExecuteReader
        End With

        SesCount = 0
        Try
        ' If the query returns no rows, ListOfSessions is never allocated and stays Nothing, and
        ' SesCount stays 0.
        While mySQLRDR.Read

            ' The array grows by one element per row. The first row makes index 0 (length 1), and
            ' the third row makes index 2 (length 3), so SesCount always equals the number of
            ' sessions built.
            ReDim Preserve OutArray(0).ListOfSessions(SesCount)
            OutArray(0).ListOfSessions(SesCount) = New CCMSAttendanceInterface.Session

            With OutArray(0).ListOfSessions(SesCount)

                ' An absent row reports "000:00" attended hours. A counted absence becomes "Hrs
                ' Absence" with an empty reason; any other absence becomes "Hrs Additional
                ' Absence".
                If BoolCheck(mySQLRDR.Item("Absent")) = True Then
                    .AttendedHours = "000:00"
                    If BoolCheck(mySQLRDR.Item("AbsCounted")) = True Then
                        .SessionType = "Hrs Absence"
                        .AdditionalAbsenceReason = ""
                    Else
                        .SessionType = "Hrs Additional Absence"
                        ' The additional-absence reason is the Name value that GetData returns
                        ' from Classifications for the row's AbsencesID.
                        Dim ss = GetData("Name", "Classifications", "ID = " & NumCheck(mySQLRDR.Item("AbsencesID")))
                        .AdditionalAbsenceReason = ss
                    End If
                Else
                    ' A present row uses its Hours value for AttendedHours. The same value is also
                    ' sent as SessionHours below.
                    .AttendedHours = ReturnHourAsString(mySQLRDR.Item("Hours"))
                    .SessionType = "Hrs"
                End If

                ' The row's JET flag is translated into the service's "Y"/"N" JFASession text.
                If BoolCheck(mySQLRDR.Item("JET")) = True Then
                    .JFASession = "Y"
                Else
                    .JFASession = "N"
                End If

                ' A null Amount or TransDate makes these conversions throw. This happens before
                ' the transmission Try block, so the exception reaches the caller and no message is returned.
                .FeeCharged = CDec(mySQLRDR.Item("Amount"))
                ' MoreThanFour is always "N", and each session gets its own fresh GUID as its
                ' provider reference.
                .MoreThanFour = "N"
                .ServiceProviderSessionReference = System.Guid.NewGuid().ToString
                .SessionDate = CDate(mySQLRDR.Item("TransDate"))
                ' The start, end and time-in/out values are plain text, made by joining TransDate
                ' and Arrival or Departure with a space. Their exact format follows each value's
                ' default string conversion.
                .SessionStartTime = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Arrival")
                .SessionEndTime = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Departure")
                .SessionHours = ReturnHourAsString(mySQLRDR.Item("Hours"))
                .Start24HrCarePeriod = ""
                .TimeIn1 = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Arrival")
                .TimeOut1 = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Departure")
                SesCount = SesCount + 1
            End With
        End While
        Finally
            ' The Finally block closes the reader and connection even when a row's conversion
            ' throws part-way through the loop.
            mySQLRDR.Close()
            mySQLCmd.Connection.Close()
        End Try

        ' Reports how many sessions were built; for example, three rows give "Number Of Sessions:
        ' (3)".
        MessageText = "Number Of Sessions: (" & SesCount & ")"

        mySQLCmd.Connection.Close()
        mySQLCmd = Nothing

        request.ListOfNewAttendances = OutArray
        ' "OK" stands unless the response or an exception replaces it.
        RetMessage = "OK"
        Try
            rtn = svc.CreateAttendances(request)
            If rtn.ReturnCode > 0 Then
                RetMessage = rtn.ReturnMessage.ToString
            End If
            ' A response without a received-attendance list has no per-session results to check.
            If rtn.ListOfReceivedAttendances IsNot Nothing Then
            ' Every received attendance is checked, and a later failing entry replaces an earlier
            ' message. If entries 1 and 3 both fail, only entry 3's text is returned.
            For x = 0 To rtn.ListOfReceivedAttendances.Length - 1
                If rtn.ListOfReceivedAttendances(x).ReturnCode > 0 Then
                    RetMessage = "Session Error -" & rtn.ListOfReceivedAttendances(x).ReturnMessage.ToString
                End If
            Next
            End If
        Catch ex As Exception
            ' A service or network exception discards any earlier response message and returns
            ' only this transmission text.
            RetMessage = "Transmission Error - " & ex.Message
        End Try

        Return RetMessage

    End Function

    ''' <summary>
    ''' Builds and reads the same single attendance as Attendances_Create, but returns the raw
    ''' CreateAttendances_Output so the caller can inspect the per-attendance results itself. Errors
    ''' before the service call still propagate to the caller.
    ''' </summary>
    Public Function Attendances_Send(CCBApprovalID As String, FaCSIAEnrolmentID As String, ServiceProviderAttendanceReference As String, ServiceProviderAttendanceBatchNumber As String, WeekEnding As String,
                                       FeeForChargedStandardHours As Decimal, FeeForAllChargedHours As Decimal, TotalFee As Decimal, ChargedStandardHours As String, IncreaseEntitlementReason As String,
                                       IncreaseEligibleHoursReason As String, NumberofAbsences As Integer, ClaimedPeriodsof24HourCare As Integer, ChargedJFAStandardHours As String, FeeforChargedJFAStandardHours As Decimal,
                                       FeeForAllChargedJFAHours As Decimal, ClaimedMultipleChildCount As Integer, NominatedHours As String, ChildID As Long, FamilyID As Long,
                                       YearWeek As String, TOC As Integer) As CCMSAttendanceInterface.CreateAttendances_Output
        Dim policy As New Microsoft.Web.Services3.Design.Policy()
        policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion())
        Dim svc As New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface()
        Dim OutArray As CCMSAttendanceInterface.NewAttendance()
        Dim request As New CCMSAttendanceInterface.CreateAttendances_Input
        ' rtn starts as a new empty output object. If the service call throws, this empty object
        ' is returned rather than Nothing.
        Dim rtn As New CCMSAttendanceInterface.CreateAttendances_Output
        Dim token As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        Dim mySQLCmd As MySql.Data.MySqlClient.MySqlCommand = Nothing
        Dim mySQLAdpt As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim mySQLRDR As MySql.Data.MySqlClient.MySqlDataReader
        Dim SesCount As Integer
        Dim RTNSessionID As String, RTNMessage As String

        svc.Url = gblFaCSIA_URL
        svc.SetClientCredential(token)
        svc.SetPolicy(policy)
        SetProxy(svc)

        ' now authenticate and setup new batch etc.

        request.TransactionId = System.Guid.NewGuid().ToString
        request.SourceSystemCode = gblSourceSystemCode
        ' One attendance per request, in the same layout as Attendances_Create: caller totals,
        ' zeroed non-standard hours and every Specified flag set to True.
        ReDim OutArray(0)
        OutArray(0) = New CCMSAttendanceInterface.NewAttendance
        OutArray(0).CCBApprovalId = CCBApprovalID
        OutArray(0).FaCSIAEnrolmentId = FaCSIAEnrolmentID
        OutArray(0).ServiceProviderAttendanceReference = System.Guid.NewGuid().ToString
        OutArray(0).WeekEnding = CDate(WeekEnding)
        OutArray(0).WeekEndingSpecified = True
        OutArray(0).FeeForChargedStandardHours = FeeForChargedStandardHours
        OutArray(0).FeeForChargedStandardHoursSpecified = True
        OutArray(0).FeeForChargedNonStandardHours = 0
        OutArray(0).FeeForChargedNonStandardHoursSpecified = True
        OutArray(0).FeeForAllChargedHours = FeeForAllChargedHours
        OutArray(0).FeeForAllChargedHoursSpecified = True
        OutArray(0).TotalFee = TotalFee
        OutArray(0).TotalFeeSpecified = True
        OutArray(0).ChargedStandardHours = ChargedStandardHours
        OutArray(0).ChargedNonStandardHours = "000:00"
        OutArray(0).NumberofAbsences = NumberofAbsences
        OutArray(0).ClaimedPeriodsOf24HourCare = ClaimedPeriodsof24HourCare
        OutArray(0).ChargedJFAStandardHours = ChargedJFAStandardHours
        OutArray(0).ChargedJFANonStandardHours = "000:00"
        OutArray(0).FeeForChargedJFAStandardHours = FeeforChargedJFAStandardHours
        OutArray(0).FeeForChargedJFAStandardHoursSpecified = True
        OutArray(0).FeeForChargedJFANonStandardHours = 0
        OutArray(0).FeeForChargedJFANonStandardHoursSpecified = True
        OutArray(0).FeeForAllChargedJFAHours = FeeForAllChargedJFAHours
        OutArray(0).FeeForAllChargedJFAHoursSpecified = True
        OutArray(0).ClaimedMultipleChildCount = ClaimedMultipleChildCount
        OutArray(0).IncreaseEligibleHoursReason = IncreaseEligibleHoursReason
        OutArray(0).IncreaseEntitlementReason = IncreaseEntitlementReason

        mySQLCmd = New MySql.Data.MySqlClient.MySqlCommand
        With mySQLCmd
            .Connection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            .Connection.Open()
            .CommandType = CommandType.Text

            ' Uses the same transaction filter as Attendances_Create, so both functions send
            ' identical sessions for the same arguments.
            .CommandText = " Select * from Transactions " &
                            " Where ChildID = " & ChildID &
                            " And YearWeek = @YearWeek " &
                            " AND Transactions.ChildID = " & ChildID &
                            " AND Transactions.TOC = " & TOC &
                            " And Transactions.EnrolmentID = @EnrolmentID " &
                              " And EntryType = 2 "
            .Parameters.AddWithValue("@YearWeek", YearWeek)
            .Parameters.AddWithValue("@EnrolmentID", FaCSIAEnrolmentID)

            mySQLRDR = .ExecuteReader
        End With

        SesCount = 0
        Try
        While mySQLRDR.Read

            ' Grows the session array one row at a time, so SesCount ends equal to the array
            ' length, or 0 with ListOfSessions left as Nothing.
            ReDim Preserve OutArray(0).ListOfSessions(SesCount)
            OutArray(0).ListOfSessions(SesCount) = New CCMSAttendanceInterface.Session

            With OutArray(0).ListOfSessions(SesCount)

                If BoolCheck(mySQLRDR.Item("Absent")) = True Then
                    .AttendedHours = "000:00"
                    If BoolCheck(mySQLRDR.Item("AbsCounted")) = True Then
                        .SessionType = "Hrs Absence"
                        .AdditionalAbsenceReason = ""
                    Else
                        .SessionType = "Hrs Additional Absence"
                        Dim ss = GetData("Name", "Classifications", "ID = " & NumCheck(mySQLRDR.Item("AbsencesID")))
                        .AdditionalAbsenceReason = ss
                    End If
                Else
                    .AttendedHours = ReturnHourAsString(mySQLRDR.Item("Hours"))
                    .SessionType = "Hrs"
                End If

                If BoolCheck(mySQLRDR.Item("JET")) = True Then
                    .JFASession = "Y"
                Else
                    .JFASession = "N"
                End If

                ' Amount and TransDate go through CDec and CDate, as in Attendances_Create. A
                ' failing row stops the loop, and the Finally block still closes the reader and
                ' connection.
                .FeeCharged = CDec(mySQLRDR.Item("Amount"))
                .MoreThanFour = "N"
                .ServiceProviderSessionReference = System.Guid.NewGuid().ToString
                .SessionDate = CDate(mySQLRDR.Item("TransDate"))
                .SessionStartTime = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Arrival")
                .SessionEndTime = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Departure")
                .SessionHours = ReturnHourAsString(mySQLRDR.Item("Hours"))
                .Start24HrCarePeriod = ""
                .TimeIn1 = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Arrival")
                .TimeOut1 = mySQLRDR.Item("TransDate") & " " & mySQLRDR.Item("Departure")
                SesCount = SesCount + 1
            End With
        End While
        Finally
            mySQLRDR.Close()
            mySQLCmd.Connection.Close()
        End Try

        ' Overwrites the shared MessageText with this call's session count.
        MessageText = "Number Of Sessions: (" & SesCount & ")"

        mySQLCmd.Connection.Close()
        mySQLCmd = Nothing

        request.ListOfNewAttendances = OutArray
        Try
            ' The proxy is disposed only when the call returns normally. On an exception the Catch
            ' branch runs instead and the proxy is left undisposed.
            rtn = svc.CreateAttendances(request)
            svc.Dispose()
        Catch Ex As Exception
            ' Failures are shown to the user in a message box titled "Error with Transmission of
            ' Attendance" instead of being returned, so the caller sees only the empty rtn.
            MsgBox(Ex.Message, , "Error with Transmission of Attendance")
        End Try

        ' On success this holds the service's ReturnCode, ReturnMessage and
        ' ListOfReceivedAttendances unchanged, for the caller to check.
        Return rtn

    End Function

End Module
