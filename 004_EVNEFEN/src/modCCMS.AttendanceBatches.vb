' Sends the selected attendance rows for one approval ID to a remote attendance web service in
' batches, and builds each row's session list from database transactions. Attendances_Create walks
' the dataset and copies each matching row into a NewAttendance. For each row it queries the
' Transactions table and passes every returned record to GetSessions, which splits the record's
' time span into capped sessions and spreads its fee over them. Whenever a batch reaches Max rows,
' and once more for any remainder, it submits the request, writes per-row errors back into the
' dataset, marks rows with no errors as Uploaded, and calls Attendances_Synchronize. The code
' relies on shared values in clsCentreDetails and modPublicVars, and SetAuthorisedPersonDetails
' must run before the authorised-person fields are read.
Imports System.Web.Services
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSProviderInterface
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports DordaNia.Services
Imports Newtonsoft.Json.Linq
Imports System.Reflection
Imports Microsoft.Extensions.Caching.Memory
Imports Microsoft.Extensions.DependencyInjection

Partial Module modCCMS

    ''' <summary>
    ''' Returns the top-level return messages joined together, from each batch call whose ReturnCode
    ''' is above zero; per-attendance failures go into each row's Errors instead. A batch is sent
    ''' when i reaches Max - 1, so Max = 3 with 7 matching rows sends 3, then 3, then 1 after the
    ''' loop. With Max of 0 or less, i never equals Max - 1, so every matching row goes in one call
    ''' after the loop.
    ''' </summary>
    Public Function Attendances_Create(ds As dsAttendances, Max As Integer, CCBApprovalID As String, BatchNumber As String) As String

        Dim ReturnMessage As String = ""
        Dim i1 As Integer
        ' The username token built below is sent as plain text, and this assertion makes the
        ' transport carrying the request (the service URL) responsible for protecting it, rather
        ' than message-level signing.
        Dim b As New Microsoft.Web.Services3.Design.Policy
        b.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)

        Dim oCCMS As New EVNEFEN.CCMSAttendanceInterface.FaCSIAAttendanceInterface
        ' Starts as Nothing; ReDim aNAtt(-1) at the start of each batch makes it an empty array,
        ' and each row grows it by one with ReDim Preserve.
        Dim aNAtt() As EVNEFEN.CCMSAttendanceInterface.NewAttendance = Nothing

        Dim ipCA As New EVNEFEN.CCMSAttendanceInterface.CreateAttendances_Input
        Dim opCA As New EVNEFEN.CCMSAttendanceInterface.CreateAttendances_Output

        Dim t As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand = Nothing
        Dim dr As MySql.Data.MySqlClient.MySqlDataReader

        ' Holds only the rows of the batch being built, so that the Uploaded flags and error
        ' messages after each call touch no rows from other batches.
        Dim cds As List(Of dsAttendances.DispAttendencesRow) = Nothing

        oCCMS.Url = modPublicVars.gblFaCSIA_URL
        oCCMS.SetClientCredential(t)
        oCCMS.SetPolicy(b)

        ' Must run before the three assignments below, because they copy the authorised-person
        ' fields that this call fills in clsCentreDetails.
        SetAuthorisedPersonDetails(CCBApprovalID)

        ipCA.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        ipCA.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        ipCA.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        SetProxy(oCCMS)
        ipCA.SourceSystemCode = modPublicVars.gblSourceSystemCode

        ' i is the index of the last attendance in the open batch, and -1 means no batch is open.
        ' sbatch is BatchNumber with the batch counter appended and no separator: BatchNumber "17"
        ' on the second batch gives "172".
        Dim i As Integer = -1
        Dim iBatch As Integer = 0
        Dim sbatch As String = ""

        For Each o As dsAttendances.DispAttendencesRow In ds.DispAttendences
            ' The approval ID is compared as a string, so only selected rows whose ID text matches
            ' exactly are sent.
            If o.Selected = True And o.CCBApprovalID.ToString = CCBApprovalID Then

                ' Opening a batch gives the whole request a fresh TransactionId, clears the
                ' attendance array and the batch row list, and advances the batch number.
                If i < 0 Then
                    ReDim aNAtt(-1)

                    ipCA.TransactionId = Guid.NewGuid.ToString
                    cds = New List(Of dsAttendances.DispAttendencesRow)

                    iBatch = iBatch + 1
                    sbatch = BatchNumber & iBatch
                End If
                i = i + 1
                ReDim Preserve aNAtt(i)
                aNAtt(i) = New EVNEFEN.CCMSAttendanceInterface.NewAttendance
                cds.Add(o)

                With aNAtt(i)
                    o.Errors = ""
                    .CCBApprovalId = o.CCBApprovalID
                    .FaCSIAEnrolmentId = o.FaCSIAEnrolmentID
                    ' Each row gets a new GUID, stored in its TransactionID and sent as the
                    ' attendance reference. The response is matched back to rows by this value,
                    ' and a row that is sent again gets a different reference.
                    o.TransactionID = Guid.NewGuid.ToString
                    .ServiceProviderAttendanceReference = o.TransactionID.ToString
                    .ServiceProviderAttendanceBatchNumber = sbatch
                    .WeekEnding = o.WeekEnding
                    ' Each *Specified flag makes the XML serializer emit the matching value-type
                    ' field; leaving one False would omit that field from the request.
                    .WeekEndingSpecified = True
                    .FeeForChargedStandardHours = o.FeeForChargedStandardHours
                    .FeeForChargedStandardHoursSpecified = True
                    ' Non-standard hours and their fees are always sent as zero, both for the
                    ' ordinary and the JFA fields.
                    .FeeForChargedNonStandardHours = 0.0
                    .FeeForChargedNonStandardHoursSpecified = True
                    .FeeForAllChargedHours = o.FeeForAllChargedHours
                    .FeeForAllChargedHoursSpecified = True
                    .TotalFee = o.TotalFee
                    .TotalFeeSpecified = True
                    .ChargedStandardHours = ReturnHourAsString(o.ChargedStandardHours)
                    .ChargedNonStandardHours = "000:00"
                    .NumberofAbsences = o.NumberOfAbsences
                    .ClaimedPeriodsOf24HourCare = o.ClaimedPeriodsof24HourCare
                    .ChargedJFAStandardHours = ReturnHourAsString(o.ChargedJFAStandardHours)
                    .ChargedJFANonStandardHours = "000:00"
                    .FeeForChargedJFAStandardHours = o.FeeforChargedJFAStandardHours
                    .FeeForChargedJFAStandardHoursSpecified = True
                    .FeeForChargedJFANonStandardHours = 0.0
                    .FeeForChargedJFANonStandardHoursSpecified = True
                    .FeeForAllChargedJFAHours = o.FeeForAllChargedJFAHours
                    .FeeForAllChargedJFAHoursSpecified = True
                    .ClaimedMultipleChildCount = o.ClaimedMultipleChildCount
                    .IncreaseEligibleHoursReason = o.ExtendedHoursReason
                    .IncreaseEntitlementReason = o.SpecialReason
                    .TotalJFAFee = o.TotalJFAFee

                    ' A new connection is opened for every row and closed once its sessions are
                    ' read.
                    cmd = New MySql.Data.MySqlClient.MySqlCommand

                    With cmd
                        .Connection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
                        .Connection.Open()

                        .CommandType = CommandType.Text
                        ' Reads the EntryType 2 transactions for this row's child, year-week, type
                        ' of care and enrolment; each record can become several sessions.
                        .CommandText = " Select * from Transactions " & _
                                        " Where ChildID = @ChildID" & _
                                        " And YearWeek = @YearWeek" & _
                                        " AND Transactions.ChildID = @ChildID" & _
                                        " AND Transactions.TOC = @TOC" & _
                                        " And Transactions.EnrolmentID = @EnrolmentID" & _
                                        " And EntryType = 2 "
                        .Parameters.AddWithValue("@ChildID", o.ChildID)
                        .Parameters.AddWithValue("@YearWeek", o.YearWeek)
                        .Parameters.AddWithValue("@TOC", o.TypeOfCareCode)
                        .Parameters.AddWithValue("@EnrolmentID", o.FaCSIAEnrolmentID)

                        dr = .ExecuteReader()
                    End With
                    Dim li As Integer = 0
                    Dim sessions As ArrayList = New ArrayList
                    ' Sessions from each record are appended in reader order, and ToArray with the
                    ' Session type gives the typed array the service proxy expects.
                    While dr.Read()
                        sessions.AddRange(GetSessions(dr, o.TypeOfCareCode))
                    End While
                    aNAtt(i).ListOfSessions = sessions.ToArray(GetType(CCMSAttendanceInterface.Session))
                    MessageText = "Number Of Sessions: (" & li & ")"
                    cmd.Connection.Close()
                    cmd = Nothing

                    ' Commits the Errors and TransactionID edits after every row, so the dataset
                    ' shows no pending changes for them.
                    ds.AcceptChanges()
                    If i = Max - 1 Then
                        ipCA.ListOfNewAttendances = aNAtt
                        Try
                            opCA = oCCMS.CreateAttendances(ipCA)
                            If opCA.ReturnCode > 0 Then
                                ReturnMessage = ReturnMessage + opCA.ReturnMessage.ToString
                            End If
                            ' Each received attendance with a ReturnCode above zero is matched to
                            ' its row through TransactionID, and the row's Errors gets the service
                            ' message with a "Session Error -" prefix.
                            For i1 = 0 To opCA.ListOfReceivedAttendances.Length - 1
                                If opCA.ListOfReceivedAttendances(i1).ReturnCode > 0 Then

                                    Dim r() As dsAttendances.DispAttendencesRow = ds.DispAttendences.Select("TransactionID = '" & opCA.ListOfReceivedAttendances(i1).ServiceProviderAttendanceReference & "'")
                                    For i2 As Integer = 0 To r.Length - 1
                                        r(i2).Errors = "Session Error -" & opCA.ListOfReceivedAttendances(i1).ReturnMessage.ToString
                                    Next
                                End If
                            Next
                            ' Only rows of this batch whose Errors is blank after trimming are
                            ' marked Uploaded.
                            For Each o1 As dsAttendances.DispAttendencesRow In cds
                                If Trim(o1.Errors) = "" Then
                                    o1.BeginEdit()
                                    o1.Uploaded = True
                                    o1.EndEdit()
                                End If
                            Next
                            ' A non-blank result from synchronising this batch number becomes the
                            ' error on every batch row that still has none. This includes rows
                            ' just marked Uploaded, which keep that flag.
                            Dim er As String = Attendances_Synchronize(ds, sbatch, CCBApprovalID)
                            If Trim(er) <> "" Then
                                For Each o2 As dsAttendances.DispAttendencesRow In cds
                                    If Trim(o2.Errors) = "" Then
                                        o2.BeginEdit()
                                        o2.Errors = er
                                        o2.EndEdit()
                                    End If
                                Next
                            End If
                        Catch ex As Exception
                            ' Any exception from the call or the response handling puts its
                            ' message on the batch rows that have no error yet. Rows already
                            ' marked Uploaded before the exception keep that flag.
                            For Each o1 As dsAttendances.DispAttendencesRow In cds
                                If Trim(o1.Errors) = "" Then
                                    o1.BeginEdit()
                                    o1.Errors = ex.Message
                                    o1.EndEdit()
                                End If
                            Next
                        End Try

                        ' Closing the batch makes the next matching row open a new one, with a new
                        ' TransactionId and batch number.
                        i = -1

                    End If
                End With

            End If

        Next
        ' Sends the final, partly filled batch and handles the response in the same way as a full
        ' batch.
        If i >= 0 Then
            ipCA.ListOfNewAttendances = aNAtt
            Try
                opCA = oCCMS.CreateAttendances(ipCA)
                If opCA.ReturnCode > 0 Then
                    ReturnMessage = ReturnMessage + opCA.ReturnMessage.ToString
                End If
                For i1 = 0 To opCA.ListOfReceivedAttendances.Length - 1
                    If opCA.ListOfReceivedAttendances(i1).ReturnCode > 0 Then

                        Dim r() As dsAttendances.DispAttendencesRow = ds.DispAttendences.Select("TransactionID = '" & opCA.ListOfReceivedAttendances(i1).ServiceProviderAttendanceReference & "'")
                        For i2 As Integer = 0 To r.Length - 1
                            r(i2).Errors = "Session Error -" & opCA.ListOfReceivedAttendances(i1).ReturnMessage.ToString
                        Next
                    End If
                Next
                For Each o1 As dsAttendances.DispAttendencesRow In cds
                    If Trim(o1.Errors) = "" Then
                        o1.BeginEdit()
                        o1.Uploaded = True
                        o1.EndEdit()
                    End If
                Next
                Dim er As String = Attendances_Synchronize(ds, sbatch, CCBApprovalID)
                If Trim(er) <> "" Then
                    For Each o2 As dsAttendances.DispAttendencesRow In cds
                        If Trim(o2.Errors) = "" Then
                            o2.BeginEdit()
                            o2.Errors = er
                            o2.EndEdit()
                        End If
                    Next
                End If
            Catch ex As Exception
                For Each o1 As dsAttendances.DispAttendencesRow In cds
                    If Trim(o1.Errors) = "" Then
                        o1.BeginEdit()
                        o1.Errors = ex.Message
                        o1.EndEdit()
                    End If
                Next
            End Try

            i = -1


        End If

        Return ReturnMessage

    End Function

    ''' <summary>
    ''' Turns one Transactions record into Session objects. It picks hour caps by care code and
    ''' labels sessions from the absence, make-up day and pupil-free flags. It then splits the
    ''' arrival-to-departure span and shares the record's Amount across the sessions by minutes.
    ''' </summary>
    Private Function GetSessions(reader As MySql.Data.MySqlClient.MySqlDataReader, typeOfCareCode As String) As ArrayList

        Dim arr As New ArrayList

        Dim HrsRate, AdditionalHrsRate, AbsenceHrsRate, AdditionalAbsenceRate As Decimal

        ' Only codes 0, 1, 2, 3 and 5 set the hour caps. Any other code leaves all four at zero,
        ' and a zero cap leaves its sessions uncapped.
        Select Case typeOfCareCode
            Case "0", "3"
                'Long Day Care (FDC = FCC -- OSHC is formally Before - After School Hours)
                HrsRate = 12 : AdditionalHrsRate = 12 : AbsenceHrsRate = 12 : AdditionalAbsenceRate = 12
            Case "1"
                'Vacation Care
                HrsRate = 2 : AdditionalHrsRate = 10 : AbsenceHrsRate = 2 : AdditionalAbsenceRate = 2
            Case "2"
                'OOSH
                HrsRate = 3.5 : AdditionalHrsRate = 8.5 : AbsenceHrsRate = 3.5 : AdditionalAbsenceRate = 3.5
            Case "5"
                'Preschool Hours
                HrsRate = 9 : AdditionalHrsRate = 9 : AbsenceHrsRate = 9 : AdditionalAbsenceRate = 9
        End Select

        Dim SessionType, BasicType As String
        Dim BasicHrsAllow, BasicHrsAllowAdditional As Decimal
        Dim JFASession As Boolean = False
        Dim cmmnt As String = Nothing

        ' For an absence, every session gets the same label: "Hrs Absence" when AbsComments is
        ' blank, otherwise "Hrs Additional Absence" with the comment kept as the absence reason.
        ' For attendance, the first session is "Hrs" and later ones are "Additional Hours".
        If BoolCheck(reader("Absent")) Then
            If dbNullCheck(reader("AbsComments")) = "" Then
                SessionType = "Hrs Absence"
                BasicType = "Hrs Absence"
            Else
                SessionType = "Hrs Additional Absence"
                BasicType = "Hrs Additional Absence"
                cmmnt = reader("AbsComments")
            End If
            BasicHrsAllow = AbsenceHrsRate
            BasicHrsAllowAdditional = AdditionalAbsenceRate
        Else
            SessionType = "Hrs"
            BasicType = "Additional Hours"
            BasicHrsAllow = HrsRate
            BasicHrsAllowAdditional = AdditionalHrsRate
            ' A make-up day sets the local JFASession flag, which forces each session's fee to
            ' zero further down. This is separate from the JFASession field sent to the service,
            ' which comes from the JET column.
            If BoolCheck(reader.Item("MakeUpDay")) Then
                JFASession = True
                SessionType = "Make Up Day"
            End If

            ' A pupil-free day raises the first-session cap to 12 hours for any care code. If both
            ' flags are set, the label is "Pupil Free Day" but the fee is still zeroed.
            If BoolCheck(reader.Item("PupilFreeDay")) Then
                BasicHrsAllow = 12
                SessionType = "Pupil Free Day"
            End If
        End If

        ' Work out start & end time
        Dim startTime As New DateTime(CDate(reader("TransDate")).Year, CDate(reader("TransDate")).Month, CDate(reader("TransDate")).Day, CDate(reader("Arrival")).Hour, CDate(reader("Arrival")).Minute, 0)
        ' Both times take their date from TransDate and only the hour and minute from Arrival and
        ' Departure, so seconds are dropped.
        Dim endTime As New DateTime(CDate(reader("TransDate")).Year, CDate(reader("TransDate")).Month, CDate(reader("TransDate")).Day, CDate(reader("Departure")).Hour, CDate(reader("Departure")).Minute, 0)
        Dim periodTS As TimeSpan = endTime.Subtract(startTime)
        Dim totalTS As TimeSpan = periodTS
        ' TransAmountRem tracks the part of Amount not yet given to a session, so the last session
        ' can take the rounding remainder.
        Dim TransAmount As Decimal = CDec(reader("Amount"))
        Dim TransAmountRem As Decimal = TransAmount
        Dim Hours As Decimal

        If Not IsDBNull(reader.Item("AttendedHours")) Then
            Hours = CDec(reader.Item("AttendedHours"))
        Else
            Hours = CDec(reader.Item("Hours"))
        End If
        Dim sCount As Integer = 0

        Dim sStart As DateTime = startTime
        Dim sEnd As DateTime = endTime

        ' Splits one transaction's arrival-to-departure span into sessions. The first is capped at
        ' BasicHrsAllow and each later one at BasicHrsAllowAdditional. For example, code "2" from
        ' 07:00 to 19:00 gives 07:00-10:30 (3.5h), then 10:30-19:00 (8.5h). If departure is not
        ' after arrival, the loop never runs and the transaction adds no sessions. With a zero cap
        ' the rest of the span is one session.
        Do While periodTS.TotalMinutes > 0
            sCount += 1
            Dim sess As New EVNEFEN.CCMSAttendanceInterface.Session
            ' Work out how many hours
            Dim sessionTS As TimeSpan
            ' Code "1" fills sessions backwards from departure. For 07:00 to 19:00, the first
            ' session is 17:00-19:00 (cap 2) and the second is 07:00-17:00 (cap 10). Other codes
            ' fill forwards from arrival.
            If typeOfCareCode = "1" Then
                sessionTS = sEnd.Subtract(startTime)
            Else
                sessionTS = endTime.Subtract(sStart)
            End If
            Dim hoursCap As Decimal
            With sess

                If sCount = 1 Then
                    .SessionType = SessionType
                    hoursCap = BasicHrsAllow
                Else
                    .SessionType = BasicType
                    hoursCap = BasicHrsAllowAdditional
                End If

                ' A cap applies only when it is positive, so a zero cap keeps the whole remaining
                ' span.
                If hoursCap > 0 AndAlso sessionTS.TotalHours > hoursCap Then
                    sessionTS = TimeSpan.FromHours(hoursCap)
                End If
                If typeOfCareCode = "1" Then
                    .SessionStartTime = sEnd.Subtract(sessionTS)
                    .SessionEndTime = sEnd
                Else
                    .SessionStartTime = sStart
                    .SessionEndTime = sStart.Add(sessionTS)
                End If

                .SessionHours = ReturnHourAsString(sessionTS)

                ' Absent sessions report zero attended hours and carry the absence comment, which
                ' is Nothing when AbsComments was blank.
                If Not BoolCheck(reader.Item("Absent")) Then
                    .AttendedHours = .SessionHours
                Else
                    .AttendedHours = "000:00"
                    .AdditionalAbsenceReason = cmmnt
                End If

                If typeOfCareCode = "1" Then
                    sEnd = .SessionStartTime
                Else
                    sStart = .SessionEndTime
                End If

                ' The session's length comes off the remaining span, so the loop stops once the
                ' whole span is covered.
                periodTS = periodTS.Subtract(sessionTS)

                If BoolCheck(reader.Item("JET")) Then
                    .JFASession = "Y"
                Else
                    .JFASession = "N"
                End If

                ' Sessions before the last get Amount × session minutes ÷ total minutes, rounded
                ' to 2 places; the last gets whatever remains, so the fees add up to Amount. With
                ' Amount 100 over 720 minutes, a 210-minute first session gets 29.17 and the last
                ' gets 70.83. Math.Round on Decimal rounds midpoints to even.
                If periodTS.TotalMinutes > 0 Then
                    .FeeCharged = CDec(Math.Round(((TransAmount / totalTS.TotalMinutes) * sessionTS.TotalMinutes), 2))
                    TransAmountRem = TransAmountRem - .FeeCharged
                Else
                    .FeeCharged = TransAmountRem
                    TransAmountRem = TransAmountRem - .FeeCharged
                End If
                ' Zeroing happens after TransAmountRem is reduced, so the later sessions of a
                ' make-up day are still shared out as if the earlier ones had been charged.
                If JFASession Then
                    .FeeCharged = 0
                End If
                .MoreThanFour = "N"
                ' Each session gets its own GUID reference.
                .ServiceProviderSessionReference = System.Guid.NewGuid().ToString
                .SessionDate = CDate(reader("TransDate"))
                .Start24HrCarePeriod = ""
                .TimeIn1 = .SessionStartTime
                .TimeOut1 = .SessionEndTime
                ' The preschool indicator is set only when the column is neither null nor blank,
                ' and its hours then equal the session hours.
                If Not IsDBNull(reader("PreSchool")) Then
                    If Trim(reader.Item("PreSchool").ToString) <> "" Then
                        .PreschoolIndicator = reader("PreSchool")
                        .PreschoolHours = .SessionHours
                    End If
                End If

            End With
            arr.Add(sess)
        Loop

        Return arr

    End Function

End Module
