' Wraps a remote API client to query and cancel IS case claims, fetch messages, and mirror IS
' cases and innovative-solution claims into local DataTables and MySQL tables. Every public method
' builds a request object with a fresh GUID transaction id, gets the client through GetApiClient,
' then maps the returned entities onto DataRows column by column. Paged queries repeat with a
' rising page number until the response marks the last page or returns anything other than "OK".
' Shared state is the cached client, the injected configuration accessor and the globals
' gblDBConnector, gblConnectionString and clsCentreDetails. Errors come back as strings or are
' shown in message boxes.
Imports VALLANOR.CCS.Client


Public Class CCMSv2Operations

    ''' <summary>
    ''' Created on first use by GetApiClient and then reused by every later call on this instance.
    ''' </summary>
    Private _apiClient As CCSServiceProxy.CCMS.CCMSApiClient
    Private ReadOnly serviceConfigurationAccessor As ICCSServiceConfigurationAccessor

    ''' <summary>
    ''' Only stores the accessor; configuration is read later, on the first call that needs it.
    ''' </summary>
    Public Sub New(serviceConfigurationAccessor As ICCSServiceConfigurationAccessor)
        Me.serviceConfigurationAccessor = serviceConfigurationAccessor
    End Sub

    ''' <summary>
    ''' Turns any value into a string and escapes it for use inside a single-quoted SQL literal. A
    ''' Nothing value becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Shared Function EscapeSql(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

    ''' <summary>
    ''' Upserts one claim into dt, matching on ISCaseClaimID. It first looks in the rows already
    ''' held, then loads the database row, and only then creates a new row. Changes stay in dt;
    ''' nothing here writes them back to the database.
    ''' </summary>
    Private Sub SyncProcessISCaseClaim(dt As DataTable, ISCaseClaim As CCSServiceProxy.CCMS.Entities.ISCaseClaim.ISCaseClaim)

        Dim dr() As DataRow, drRow As DataRow
        Dim blnIsNew As Boolean = False

        ' Checks the in-memory rows first, so a claim already loaded by an earlier page or an
        ' earlier call is not fetched again.
        dr = dt.Select("ISCaseClaimID = '" & ISCaseClaim.ISCaseClaimId & "'") ' assume we're syncing from CCMS to CMS - always initiated from CCMS

        If dr.Length = 0 Then
            ' Need to fill the table with data from the table...
            gblDBConnector.FillDataTable(dt, "Select * from ISCaseClaim where ISCaseClaimID = '" & EscapeSql(ISCaseClaim.ISCaseClaimId) & "'")
            ' The second Select is needed because FillDataTable adds rows to dt but does not hand
            ' back the matching row.
            dr = dt.Select("ISCaseClaimID = '" & ISCaseClaim.ISCaseClaimId & "'")
        End If
        ' If neither the table nor the database holds the claim, a detached new row is built and
        ' only attached at the end.
        If dr.Length = 0 Then
            drRow = dt.NewRow
            blnIsNew = True
        Else
            drRow = dr(0)
        End If

        drRow.Item("CCBApprovalID") = ISCaseClaim.ApprovalId
        drRow.Item("ISCaseID") = ISCaseClaim.ISCaseId
        drRow.Item("ISCaseClaimID") = ISCaseClaim.ISCaseClaimId
        drRow.Item("ServiceProviderISCaseClaimReference") = ISCaseClaim.ServiceProviderISCaseClaimReference
        ' With no week-ending date both WeekEnding and YearWeek are left as they were, so an
        ' existing row keeps its stored week values. YearWeek comes from getYearWeekNumber with 0
        ' as its second argument.
        If ISCaseClaim.WeekEnding <> Nothing Then
            drRow.Item("WeekEnding") = ISCaseClaim.WeekEnding
            drRow.Item("YearWeek") = getYearWeekNumber(ISCaseClaim.WeekEnding, 0)
        End If
        drRow.Item("ISPaymentType") = ISCaseClaim.ISPaymentType
        drRow.Item("ServiceProvision") = ISCaseClaim.ServiceProvision
        drRow.Item("HoursClaimed") = ISCaseClaim.HoursClaimed
        drRow.Item("HoursPaid") = ISCaseClaim.HoursPaid
        drRow.Item("GSTExclusiveAmount") = ISCaseClaim.GSTExclusiveAmount
        drRow.Item("ISCaseClaimStatus") = ISCaseClaim.ISCaseClaimStatus
        drRow.Item("CreateDate") = ISCaseClaim.CreateDate
        drRow.Item("CancelDate") = ISCaseClaim.CancelDate

        ' New rows are added only after every column is set, so dt never holds a half-filled new
        ' row. Existing rows were edited in place.
        If blnIsNew Then dt.Rows.Add(drRow)

    End Sub


    ''' <summary>
    ''' Lazily builds the API client from the configuration the first time it is needed and returns
    ''' the cached instance afterwards.
    ''' </summary>
    Private Async Function GetApiClient() As Task(Of CCSServiceProxy.CCMS.CCMSApiClient)
        If _apiClient Is Nothing Then
            Dim config = Await serviceConfigurationAccessor.GetConfigAsync()
            _apiClient = New CCSServiceProxy.CCMS.CCMSApiClient(config)
        End If

        Return _apiClient
    End Function

    ''' <summary>
    ''' Pages through the claim query and upserts each returned claim into dt through
    ''' SyncProcessISCaseClaim. It returns the non-OK return messages joined by new lines. An empty
    ''' string means every page came back "OK".
    ''' </summary>
    Public Async Function SyncronizeISSClaims(dt As DataTable,
                                Optional ISCaseID As String = Nothing,
                                Optional ISCaseClaimID As String = Nothing,
                                Optional WeekEndingDate As Date = Nothing,
                               Optional ISClaimStatus As String = Nothing,
                               Optional UpdatedSince As Date = Nothing) As Task(Of String)

        Dim ApiClient = Await GetApiClient()
        Dim isCaseClaim As CCSServiceProxy.CCMS.Entities.ISCaseClaim.QueryISCaseClaimInput = New CCSServiceProxy.CCMS.Entities.ISCaseClaim.QueryISCaseClaimInput
        Dim StrResult As New List(Of String)  ' collects list of errors from the CCMS server
        Dim iPageNumber As Integer = 0


        isCaseClaim.TransactionId = System.Guid.NewGuid.ToString
        isCaseClaim.ISCaseId = ISCaseID
        isCaseClaim.ISCaseClaimId = ISCaseClaimID
        ' An omitted Date parameter equals Date.MinValue, so "> Nothing" is true only when the
        ' caller passed a date; otherwise the filter is left off the request.
        If WeekEndingDate > Nothing Then isCaseClaim.WeekEnding = WeekEndingDate
        isCaseClaim.ISCaseClaimStatus = ISClaimStatus
        If UpdatedSince > Nothing Then isCaseClaim.UpdatedSince = UpdatedSince

        Dim blnlastpage As Boolean = False

        ' This value is overwritten inside the loop, where the counter goes from 0 to 1 before the
        ' first request.
        isCaseClaim.PageNumber = 1 ' just set it as the default, not passed - always starts at page 1
        ' Each request asks for up to 100 claims, so 250 matching claims take three requests:
        ' pages 1, 2 and 3.
        isCaseClaim.PageSize = 100 ' if this is not set, will automatically bring back the first 20

        Do Until blnlastpage = True
            iPageNumber = iPageNumber + 1
            isCaseClaim.PageNumber = CStr(iPageNumber)

            Dim objResults As CCSServiceProxy.CCMS.Entities.ISCaseClaim.QueryISCaseClaimOutput = Await ApiClient.QueryISCaseClaim(isCaseClaim)

            If objResults.ReturnMessage = "OK" Then

                ' Only the exact string "true" ends paging; any other LastPage value keeps
                ' requesting the next page.
                blnlastpage = objResults.LastPage = "true"
                For Each iSS In objResults.ListOfISCaseClaims.ISCaseClaim
                    ' A second filter runs on this side. When a week-ending date is given, only
                    ' claims whose WeekEnding equals its date part are stored, ignoring the time
                    ' of day. With no date, every claim is stored.
                    If WeekEndingDate = Nothing OrElse iSS.WeekEnding = WeekEndingDate.Date Then
                        SyncProcessISCaseClaim(dt, iSS)
                    End If
                Next
            Else
                ' A failed page stops the loop, so rows from earlier pages stay in dt but later
                ' pages are not fetched.
                StrResult.Add(objResults.ReturnMessage)
                blnlastpage = True

            End If

        Loop
        Return String.Join(System.Environment.NewLine, StrResult)


    End Function


    ''' <summary>
    ''' Sends a cancellation for one claim. On an "OK" reply it marks the local ISCaseClaim row as
    ''' Cancelled. It returns an empty string on success, otherwise the server message or the
    ''' exception text.
    ''' </summary>
    Public Async Function CancelISClaim(ISCaseID As String, ISCaseClaimID As String) As Task(Of String)

        Dim config = Await serviceConfigurationAccessor.GetConfigAsync()

        Dim isCaseClaim As CCSServiceProxy.CCMS.Entities.ISCaseClaim.CancelISCaseClaimInput
        isCaseClaim = New CCSServiceProxy.CCMS.Entities.ISCaseClaim.CancelISCaseClaimInput
        Dim StrResult As String

        isCaseClaim.TransactionId = System.Guid.NewGuid.ToString
        ' The source system code and approval and person details come from configuration and
        ' clsCentreDetails, not from the caller.
        isCaseClaim.SourceSystemCode = config.Extra("CCMS_SourceSystemCode")

        isCaseClaim.ISCaseClaimCancellation = New CCSServiceProxy.CCMS.Entities.ISCaseClaim.ISCaseClaimCancellation
        isCaseClaim.ISCaseClaimCancellation.ApprovalId = clsCentreDetails.CCSServiceID
        isCaseClaim.ISCaseClaimCancellation.ISCaseId = ISCaseID
        isCaseClaim.ISCaseClaimCancellation.ISCaseClaimId = ISCaseClaimID
        isCaseClaim.ISCaseClaimCancellation.AuthorisedPersonFirstName = clsCentreDetails.KMLoginFirstName
        isCaseClaim.ISCaseClaimCancellation.AuthorisedPersonLastName = clsCentreDetails.KMLoginLastName
        isCaseClaim.ISCaseClaimCancellation.AuthorisedPersonId = clsCentreDetails.CCSLoginPersonnelId

        Dim objResults As CCSServiceProxy.CCMS.Entities.ISCaseClaim.CancelISClaimOutput

        Try

            Dim ApiClient = Await GetApiClient()

            objResults = Await ApiClient.CancelISCaseClaim(isCaseClaim)

            ' A positive return code is shown to the user at once. Execution still goes on to the
            ' OK check below, which also returns that message.
            If objResults.ReturnCode > 0 Then
                MsgBox(objResults.ReturnMessage, , "Return Message From CCMS")
            End If


        Catch ex As Exception
            ' Any exception, including one from building the client, is returned as text and the
            ' local table is left unchanged.
            StrResult = ex.Message
            Return StrResult

        End Try

        ' The local status changes only after the server confirms with exactly "OK".
        If objResults.ReturnMessage.ToString = "OK" Then
            gblDBConnector.ExecuteNonQuery("Update ISCaseClaim Set ISCaseClaimStatus = 'Cancelled' where ISCaseClaimID = '" & EscapeSql(ISCaseClaimID) & "'")
            StrResult = ""
        Else
            StrResult = objResults.ReturnMessage

        End If

        Return StrResult

    End Function


    ''' <summary>
    ''' Fetches messages for a date range and inserts into the CCMSMessages table each message whose
    ''' MessageId is not already stored. The outcome is reported through message boxes, not a return
    ''' value. Only one request with a page size of 30 is made.
    ''' </summary>
    Public Async Function RetrieveMessagesByDate(startDate As Date, endDate As Date) As Task

        Dim input As CCSServiceProxy.CCMS.Entities.Messages.MessagesInput
        input = New CCSServiceProxy.CCMS.Entities.Messages.MessagesInput
        Dim output As CCSServiceProxy.CCMS.Entities.Messages.MessagesOutput
        output = New CCSServiceProxy.CCMS.Entities.Messages.MessagesOutput



        Dim config = Await serviceConfigurationAccessor.GetConfigAsync()


        input.TransactionId = System.Guid.NewGuid.ToString
        input.SourceSystemCode = config.Extra("CCMS_SourceSystemCode")
        input.ApprovalId = config.ServiceId
        ' "N" asks for all messages in the range, not only unread ones, so duplicates are expected
        ' and are filtered out against the stored rows below.
        input.OnlyNewMessages = "N"
        input.PageSize = 30
        input.StartDate = startDate
        ' An omitted end date equals Date.MinValue; it is replaced with today so the range ends at
        ' the current date.
        If endDate = Nothing Then
            endDate = Today
        End If
        input.EndDate = endDate

        Dim ApiClient = Await GetApiClient()

        output = Await ApiClient.RetrieveMessages(input)

        Dim Messages As CCSServiceProxy.CCMS.Entities.Messages.Message
        Dim i As Integer

        ' The connection is opened whatever the reply, so a non-OK reply still opens and closes a
        ' connection.
        Using mySQlConnection As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

        mySQlConnection.Open()
        Dim MessageCount As Integer = 0
        If output.ReturnMessage.ToString = "OK" Then
            ' The whole CCMSMessages table is loaded so that the duplicate check below sees every
            ' stored MessageId. The command builder supplies the INSERT command that da.Update
            ' uses.
            Using da As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From CCMSMessages", mySQlConnection)
                Dim cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(da)
                Using ds As New DataSet("Messages")
                    ' FillSchema copies column types and keys from the database before Fill, so
                    ' new rows get the table's real column definitions.
                    da.FillSchema(ds, SchemaType.Source, "CCMSMessages")
                    da.Fill(ds, "CCMSMessages")

                    With ds.Tables("CCMSMessages")

                        Try
                            For i = 0 To output.ListOfMessages.Message.Count - 1
                                Messages = output.ListOfMessages.Message(i)

                                ' A message is new only if no stored row has the same MessageId.
                                Dim dr() As DataRow = .Select("MessageId = '" & Messages.MessageId & "'")
                                If dr.Length = 0 Then ' add the new message to the output
                                    Dim drRow As DataRow = ds.Tables("CCMSMessages").NewRow
                                    drRow.Item("CCBApprovalID") = Messages.ApprovalId
                                    drRow.Item("MessageID") = Messages.MessageId
                                    drRow.Item("Generated") = Messages.Generated
                                    drRow.Item("Source") = Messages.Source
                                    drRow.Item("SourceID") = Messages.SourceId
                                    drRow.Item("Type") = Messages.Type
                                    drRow.Item("DateofEffect") = Messages.DateOfEffect ' for further processing
                                    drRow.Item("Comments") = Messages.Comments
                                    drRow.Item("DateReceived") = DateTime.Now ' use this so that we know which messages has been received
                                    ds.Tables("CCMSMessages").Rows.Add(drRow)
                                    ' Each new row is saved at once, and AcceptChanges marks it as
                                    ' unchanged, so the next Update does not insert it a second
                                    ' time.
                                    da.Update(ds, "CCMSMessages")
                                    ds.Tables("CCMSMessages").AcceptChanges()
                                    MessageCount += 1
                                End If
                            Next
                        Catch ex As Exception
                            ' An exception stops the loop. Messages saved before it stay in the
                            ' database, and the count shown next includes only those.
                            Dim strError As String = ex.Message & " " & ex.Source
                            MsgBox(strError)
                        End Try

                        .Dispose()

                    End With
                End Using
            End Using
            ' MessageCount counts only inserted messages. For example, 30 returned with 28 already
            ' stored shows "2 New Messages".
            MsgBox(MessageCount & " New Messages have been Received  ", MsgBoxStyle.Information, "Messages")
        Else 'not ok
            ' Any reply other than "OK" leads to this box, so a server error is also shown as no
            ' new messages.
            MsgBox("No New Messages ", MsgBoxStyle.Information, "Messages")
        End If
        End Using

    End Function
    ''' <summary>
    ''' Does the same work as RetrieveMessagesByDate but sets no date range and uses TOC as the
    ''' title of both message boxes.
    ''' </summary>
    Public Async Function RetrieveMessages(TOC As String) As Task

        Dim input As CCSServiceProxy.CCMS.Entities.Messages.MessagesInput
        input = New CCSServiceProxy.CCMS.Entities.Messages.MessagesInput
        Dim output As CCSServiceProxy.CCMS.Entities.Messages.MessagesOutput
        output = New CCSServiceProxy.CCMS.Entities.Messages.MessagesOutput

        Dim config = Await serviceConfigurationAccessor.GetConfigAsync()
        input.TransactionId = System.Guid.NewGuid.ToString
        input.SourceSystemCode = config.Extra("CCMS_SourceSystemCode")
        input.ApprovalId = config.ServiceId
        input.OnlyNewMessages = "N"
        input.PageSize = 30

        Dim ApiClient = Await GetApiClient()

        output = Await ApiClient.RetrieveMessages(input)

        Dim Messages As CCSServiceProxy.CCMS.Entities.Messages.Message
        Dim i As Integer

        Using mySQlConnection As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

        mySQlConnection.Open()
        Dim MessageCount As Integer = 0

        If output.ReturnMessage.ToString = "OK" Then
            Using da As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From CCMSMessages ", mySQlConnection)
                Dim cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(da)
                Using ds As New DataSet("Messages")
                    da.FillSchema(ds, SchemaType.Source, "CCMSMessages")
                    da.Fill(ds, "CCMSMessages")

                    With ds.Tables("CCMSMessages")
                        Try
                            For i = 0 To output.ListOfMessages.Message.Count - 1
                                Messages = output.ListOfMessages.Message(i)
                                ' The duplicate check here also matches on MessageId against every
                                ' stored row.
                                Dim dr() As DataRow = .Select("MessageId = '" & Messages.MessageId & "'")
                                If dr.Length = 0 Then ' add the new message to the output
                                    Dim drRow As DataRow = ds.Tables("CCMSMessages").NewRow
                                    drRow.Item("CCBApprovalID") = Messages.ApprovalId
                                    drRow.Item("MessageID") = Messages.MessageId
                                    drRow.Item("Generated") = Messages.Generated
                                    drRow.Item("Source") = Messages.Source
                                    drRow.Item("SourceID") = Messages.SourceId
                                    drRow.Item("Type") = Messages.Type
                                    drRow.Item("DateofEffect") = Messages.DateOfEffect ' for further processing
                                    drRow.Item("Comments") = Messages.Comments
                                    drRow.Item("DateReceived") = DateTime.Now ' use this so that we know which messages has been received
                                    ds.Tables("CCMSMessages").Rows.Add(drRow)
                                    ' Saving each row at once means an exception part way through
                                    ' keeps the messages inserted before it.
                                    da.Update(ds, "CCMSMessages")
                                    ds.Tables("CCMSMessages").AcceptChanges()
                                    MessageCount += 1
                                End If
                            Next
                        Catch ex As Exception
                            Dim strError As String = ex.Message & " " & ex.Source
                            MsgBox(strError)
                        End Try
                        .Dispose()

                    End With
                End Using
            End Using
            MsgBox(MessageCount & " New Messages have been Received  ", MsgBoxStyle.Information, TOC)
        Else 'not ok
            MsgBox("No New Messages ", MsgBoxStyle.Information, TOC)
        End If
        End Using

    End Function

    ''' <summary>
    ''' Pages through processed innovative-solution case claims and appends one row per claim to
    ''' dtISInnovationCases and one row per payment to dtISInnovationCasePayments. Rows are always
    ''' appended, never matched against existing ones. The return value is the last ReturnMessage,
    ''' so a full success returns "OK", not an empty string.
    ''' </summary>
    Public Async Function SyncronizeISInovationsCases(dtISInnovationCases As DataTable, dtISInnovationCasePayments As DataTable,
                                                       Optional UpdatedSince As Date = Nothing, Optional caseId As String = Nothing, Optional caseClaimId As String = Nothing) As Task(Of String)

        Dim strError As String = ""
        Dim pageNumber As Integer = 0
        Dim isInnovativeSolutionCaseClaims As CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions.QueryISInnovativeSolutionsInput =
                            New CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions.QueryISInnovativeSolutionsInput()

        Dim objResults As CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions.QueryISInnovativeSolutionsOutput
        Dim config = Await serviceConfigurationAccessor.GetConfigAsync()

        isInnovativeSolutionCaseClaims.TransactionId = Guid.NewGuid.ToString()
        isInnovativeSolutionCaseClaims.SourceSystemCode = config.Extra("CCMS_SourceSystemCode")
        isInnovativeSolutionCaseClaims.ApprovalId = config.ServiceId
        ' Only claims with the status "Processed" are requested.
        isInnovativeSolutionCaseClaims.CaseClaimStatus = "Processed"

        If Not String.IsNullOrEmpty(caseId) Then
            isInnovativeSolutionCaseClaims.CaseId = caseId
        End If

        If Not String.IsNullOrEmpty(caseClaimId) Then
            isInnovativeSolutionCaseClaims.CaseClaimId = caseClaimId
        End If

        ' An omitted UpdatedSince equals Date.MinValue and is not sent; any supplied date limits
        ' the query.
        If UpdatedSince > Nothing Then
            isInnovativeSolutionCaseClaims.UpdatedSince = UpdatedSince
        End If

        Dim lastPage As Boolean = False
        isInnovativeSolutionCaseClaims.PageNumber = 1
        isInnovativeSolutionCaseClaims.PageSize = 100

        Dim ApiClient = Await GetApiClient()

        Do While lastPage = False
            pageNumber = pageNumber + 1
            isInnovativeSolutionCaseClaims.PageNumber = CStr(pageNumber)

            objResults = Await ApiClient.QueryISInnovativeSolutions(isInnovativeSolutionCaseClaims)

            ' Every page overwrites strError, so after a successful run it holds the final page's
            ' "OK".
            strError = objResults.ReturnMessage
            If objResults.ReturnMessage = "OK" Then

                lastPage = objResults.LastPage = "true"
                ' The claim row is added before its payments, so each claim row comes before the
                ' payment rows that belong to it.
                For Each qisi In objResults.ListOfISInnovativeSolutionsCaseClaims
                    Dim dr As DataRow = dtISInnovationCases.NewRow
                    dr("ApprovedPaymentAmount") = DecCheck(qisi.ApprovedPaymentAmount)
                    ' Cancel and paid dates are set only when they differ from the default date;
                    ' otherwise the column is left unset.
                    If qisi.CancelDate > Nothing Then
                        dr("CancelDate") = qisi.CancelDate
                    End If
                    dr("CaseClaimStatus") = qisi.CaseClaimStatus
                    dr("CaseType") = qisi.CaseType
                    dr("CCBApprovalId") = qisi.ApprovalId
                    dr("CreateDate") = qisi.CreateDate
                    dr("InnovationCaseClaimId") = qisi.InnovationCaseClaimId
                    dr("InnovationCaseId") = qisi.InnovationCaseId
                    dr("PaymentType") = qisi.PaymentType
                    dtISInnovationCases.Rows.Add(dr)

                    For Each p In qisi.ListOfPayments
                        Dim drpayment As DataRow = dtISInnovationCasePayments.NewRow
                        drpayment("CaseClaimId") = p.CaseClaimId
                        drpayment("CaseId") = p.CaseId
                        ' The payment row's approval id comes from clsCentreDetails.CCSServiceID,
                        ' while the claim row uses the ApprovalId returned with the claim.
                        drpayment("CCBApprovalId") = clsCentreDetails.CCSServiceID
                        drpayment("ClearingNumber") = p.ClearingNumber
                        If p.DatePaid > Nothing Then
                            drpayment("DatePaid") = p.DatePaid
                        End If
                        drpayment("FinancialYear") = p.FinancialYear
                        drpayment("GSTExclusiveAmount") = p.GSTExclusiveAmount
                        drpayment("GSTInclusiveAmount") = p.GSTInclusiveAmount
                        drpayment("InvoiceNumber") = p.InvoiceNumber
                        drpayment("OffsetIndicator") = p.OffsetIndicator
                        drpayment("OrganisationInvoiceNumber") = p.OrganisationInvoiceNumber
                        drpayment("PayeeId") = p.PayeeId
                        drpayment("PaymentLineItemId") = p.PaymentLineItemId
                        drpayment("PaymentOrRefund") = p.PaymentOrRefund
                        drpayment("PaymentType") = p.PaymentType
                        drpayment("ProcessingDate") = p.ProcessingDate
                        drpayment("RemittanceDescription") = p.RemittanceDescription
                        dtISInnovationCasePayments.Rows.Add(drpayment)

                    Next

                Next

            Else
                ' On failure the loop ends and the method returns that message. Rows from earlier
                ' pages remain in both tables.
                strError = objResults.ReturnMessage
                lastPage = True
            End If

        Loop

        Return strError

    End Function

    ''' <summary>
    ''' Fetches every IS case and upserts three local tables scoped to the current service: one
    ''' ISCase row per case and enrolment, one ISCasePaymentType row per payment type and period,
    ''' and one ISCaseHours row per day of care and payment type. It then writes all three back.
    ''' Local rows missing from the reply are left as they are.
    ''' </summary>
    Public Async Function SynchroniseISCases() As Task

        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim dt3 As DataTable

        Dim ApiClient = Await GetApiClient()

        Dim QISCASE As CCSServiceProxy.CCMS.Entities.ISCase.QueryISCaseOutput = Await ApiClient.QueryISCases()

        Dim strotest As String = Newtonsoft.Json.JsonConvert.SerializeObject(QISCASE, Newtonsoft.Json.Formatting.Indented)

        ' A Nothing reply or list makes the condition Nothing, which counts as false, so nothing
        ' is loaded or written when there are no cases.
        If QISCASE?.ListOfISCases?.Count > 0 Then
            ' The ServiceId filter limits matching and saving to the current service's rows.
            dt = gblDBConnector.GetDataTable($"Select * From ISCase Where ServiceId = '{EscapeSql(clsCentreDetails.CCSServiceID)}'")
            dt2 = gblDBConnector.GetDataTable($"Select * From ISCasePaymentType Where ServiceId = '{EscapeSql(clsCentreDetails.CCSServiceID)}' ")
            dt3 = gblDBConnector.GetDataTable($"Select * From ISCaseHours Where ServiceId = '{EscapeSql(clsCentreDetails.CCSServiceID)}'")
            For Each iSCases In QISCASE.ListOfISCases
                ' These arrays hold only rows that existed when the case was first reached. Rows
                ' added below for the same case are not in them.
                Dim CaseDR() As DataRow = dt.Select($"ISCaseID = '{iSCases.ISCaseId}'")
                Dim PaymentTypeDR() As DataRow = dt2.Select($"ISCaseID = '{iSCases.ISCaseId}'")
                Dim CareHoursDR() As DataRow = dt3.Select($"ISCaseId = '{iSCases.ISCaseId}'")
                For Each iSEnrolment In iSCases.ListOfISEnrolments
                    ' Stored values are turned into text before comparing, so a DBNull EnrolmentID
                    ' becomes "" and matches no enrolment.
                    Dim EnrolmentIDDR As DataRow = CaseDR.FirstOrDefault(Function(r) $"{r.Item("EnrolmentID")}".Equals(iSEnrolment.EnrolmentId))
                    If EnrolmentIDDR Is Nothing Then
                        EnrolmentIDDR = dt.NewRow
                        dt.Rows.Add(EnrolmentIDDR)
                    End If

                    EnrolmentIDDR.Item("ISCaseId") = iSCases.ISCaseId
                    EnrolmentIDDR.Item("ServiceId") = clsCentreDetails.CCSServiceID
                    EnrolmentIDDR.Item("EnrolmentId") = iSEnrolment.EnrolmentId
                    EnrolmentIDDR.Item("ISCaseStartDate") = iSCases.StartDate
                    EnrolmentIDDR.Item("ISCaseEndDate") = iSCases.EndDate
                    EnrolmentIDDR.Item("ISCaseType") = iSCases.CaseServiceType
                    EnrolmentIDDR.Item("IPFirstName") = iSCases.IPFirstName
                    EnrolmentIDDR.Item("IPLastName") = iSCases.IPLastName
                    EnrolmentIDDR.Item("IAOrgName") = iSCases.IAOrgName
                    EnrolmentIDDR.Item("Status") = iSCases.Status
                    EnrolmentIDDR.Item("CareEnviromentName") = iSCases.CareEnvironmentName
                    EnrolmentIDDR.Item("CareProvision") = iSCases.CareProvision
                    EnrolmentIDDR.Item("AllowedNonFTFHours") = iSCases.TotalISNonFaceToFaceHrsAllowed
                    EnrolmentIDDR.Item("NonFTFHoursBalance") = iSCases.ISNonFaceToFaceHrsBalance
                    EnrolmentIDDR.Item("IARegion") = iSCases.IARegion
                    EnrolmentIDDR.Item("ModifiedOn") = Date.Now
                    EnrolmentIDDR.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName

                Next

                For Each sHours In iSCases.ListOfSupportHours
                    ' A payment-type row matches on PaymentType and Period, ignoring case, so
                    ' "Weekly" and "WEEKLY" refer to the same row.
                    Dim sHourDR As DataRow = PaymentTypeDR.FirstOrDefault(Function(r) $"{r.Item("PaymentType")}".Equals(sHours.PaymentType, StringComparison.CurrentCultureIgnoreCase) AndAlso $"{r.Item("Period")}".Equals(sHours.Period, StringComparison.CurrentCultureIgnoreCase))
                    If sHourDR Is Nothing Then
                        sHourDR = dt2.NewRow
                        dt2.Rows.Add(sHourDR)
                    End If

                    sHourDR.Item("ISCaseId") = iSCases.ISCaseId
                    sHourDR.Item("ServiceId") = clsCentreDetails.CCSServiceID
                    sHourDR.Item("PaymentType") = sHours.PaymentType
                    sHourDR.Item("Period") = sHours.Period
                    sHourDR.Item("Hours") = sHours.Hours
                    sHourDR.Item("Tolerance") = sHours.Tolerance
                    ' Balances longer than 10 characters are cut to their first 9. For example,
                    ' "-1234.56789" (11 characters) is stored as "-1234.567", while a 10-character
                    ' value is kept whole.
                    If Not IsNothing(sHours.Balance) AndAlso sHours.Balance.ToString.Length > 10 Then
                        sHourDR.Item("Balance") = Mid(sHours.Balance, 1, 9)
                    Else
                        sHourDR.Item("Balance") = sHours.Balance
                    End If
                    sHourDR.Item("ModifiedOn") = Date.Now
                    sHourDR.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName

                Next

                For Each chours In iSCases.ListOfCareHours
                    ' A care-hours row matches on DayOfCare and PaymentType, ignoring case.
                    Dim cHourDR As DataRow = CareHoursDR.FirstOrDefault(Function(r) $"{r.Item("DayOfCare")}".Equals(chours.DayOfCare, StringComparison.CurrentCultureIgnoreCase) AndAlso $"{r.Item("PaymentType")}".Equals(chours.PaymentType, StringComparison.CurrentCultureIgnoreCase))
                    If cHourDR Is Nothing Then
                        cHourDR = dt3.NewRow
                        dt3.Rows.Add(cHourDR)
                    End If

                    cHourDR.Item("ISCaseId") = iSCases.ISCaseId
                    cHourDR.Item("ServiceId") = clsCentreDetails.CCSServiceID
                    cHourDR.Item("DayOfCare") = chours.DayOfCare
                    cHourDR.Item("PaymentType") = chours.PaymentType
                    cHourDR.Item("DayHours") = chours.DayHours
                    cHourDR.Item("ModifiedOn") = Date.Now
                    cHourDR.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName
                Next
            Next

            ' The tables are written back in the order case, payment type, hours, after all cases
            ' have been applied in memory.
            DatabaseUtils.UpdateTableData(dt, "ISCase", Nothing)
            DatabaseUtils.UpdateTableData(dt2, "ISCasePaymentType", Nothing)
            DatabaseUtils.UpdateTableData(dt3, "ISCaseHours", Nothing)

        End If

    End Function


End Class
