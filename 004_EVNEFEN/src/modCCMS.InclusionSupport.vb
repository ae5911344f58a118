' Moves IS case claim, innovation case claim and remittance data between the CCMS web services,
' in-memory DataTables and the local MySQL ISCaseClaim and Approvals_Users tables. Each query
' method pages the same way: it reuses one input object, counts pages up from 1 with a page size
' of 100, and stops when LastPage is "true" or ReturnMessage is not "OK". SyncronizeISSClaims
' passes each returned claim to SyncProcessISCaseClaim, which updates an existing row or adds a
' new one. The payment methods flatten payments into rows shaped like GetISPaymentDataTable.
' CheckCurrentUserIsAuthorised fills the clsCentreDetails authorised-person fields, and
' CancelISClaim sends those same fields with a cancellation.
Imports System.Data.SqlClient
Imports VALLANOR.CCS.Client
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports MySql.Data.MySqlClient

Partial Module modCCMS

    ''' <summary>
    ''' Pulls every page of IS case claims for the approval into dt, with optional service-side
    ''' filters, and merges each claim into it. Rows are only changed in memory; nothing is written
    ''' to the database here. Message is set only when the service returns something other than
    ''' "OK", so on success it keeps the caller's value.
    ''' </summary>
    Public Sub SyncronizeISSClaims(ByVal dt As DataTable, CCBApprovalID As String, ByRef Message As String, Optional ISCaseID As String = Nothing, Optional ISCaseClaimID As String = Nothing, Optional WeekEndingDate As Date = Nothing, Optional ISClaimStatus As String = Nothing, Optional UpdatedSince As Date = Nothing)

        Dim WS As New CCMSISSCaseClaimInterface.FaCSIACaseClaimInterface
        SetWebServiceFields(WS)

        Dim Input As New CCMSISSCaseClaimInterface.QueryISCaseClaim_Input
        ' One transaction id serves the whole call, because the same Input object is reused for
        ' every page request.
        Input.TransactionId = Guid.NewGuid.ToString()
        Input.SourceSystemCode = gblSourceSystemCode
        Input.CCBApprovalId = CCBApprovalID
        Input.ISCaseId = ISCaseID
        Input.ISCaseClaimId = ISCaseClaimID
        ' An omitted Date parameter equals Date.MinValue, so "> Nothing" means the caller supplied
        ' a date. The Specified flag tells the XML serializer to include the element at all.
        If WeekEndingDate > Nothing Then
            Input.WeekEnding = WeekEndingDate
            Input.WeekEndingSpecified = True
        End If
        Input.ISCaseClaimStatus = ISClaimStatus
        If UpdatedSince > Nothing Then
            Input.UpdatedSince = UpdatedSince
            Input.UpdatedSinceSpecified = True
        End If
        Dim y As Integer = 0
        Dim LastPage As Boolean = False
        ' The loop overwrites this before the first request, so the first page sent is y = 1.
        Input.PageNumber = "001"
        Input.PageSize = "100"
        Do While Not LastPage
            y = y + 1
            Input.PageNumber = y
            Dim Output As CCMSISSCaseClaimInterface.QueryISCaseClaim_Output = WS.QueryISCaseClaim(Input)

            ' On a non-OK reply the loop ends after recording the message, and rows merged from
            ' earlier pages stay in dt.
            If Output.ReturnMessage = "OK" Then
                ' Only the exact lowercase text "true" ends paging; any other value asks for the
                ' next page.
                LastPage = Output.LastPage = "true"
                For x As Integer = 0 To Output.ListOfISCaseClaims.Length - 1
                    Dim ISCaseCaseClaim As CCMSISSCaseClaimInterface.ISCaseClaim = Output.ListOfISCaseClaims(x)
                    'Uses only those being modified in the WE
                    If Not (WeekEndingDate > Nothing) OrElse ISCaseCaseClaim.WeekEnding.Date = WeekEndingDate.Date Then
                        SyncProcessISCaseClaim(dt, ISCaseCaseClaim)
                    End If
                Next
            Else
                Message = Output.ReturnMessage
                LastPage = True
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Upserts one claim into dt. It searches dt first, then loads the matching row from MySQL into
    ''' dt, and adds a new row only if neither has it. Existing rows are edited in place, so their
    ''' RowState becomes Modified; new rows become Added.
    ''' </summary>
    Private Sub SyncProcessISCaseClaim(dt As DataTable, ISCaseClaim As CCMSISSCaseClaimInterface.ISCaseClaim)
        Dim NewRecord As Boolean = False
        Dim dr As DataRow()
        ' Apostrophes are doubled for the DataTable.Select expression language, so an id like
        ' O'Neil becomes 'O''Neil'. A null id becomes an empty string.
        Dim ClaimIdFilter As String = "ISCaseClaimID = '" & If(ISCaseClaim.ISCaseClaimId, "").Replace("'", "''") & "'"
        dr = dt.Select(ClaimIdFilter)
        If dr.Length = 0 Then 'get from table
            Using cn As New MySqlConnection(gblConnectionString)
                Using Cmd As New MySqlCommand("Select * from ISCaseClaim where ISCaseClaimID = @ISCaseClaimID", cn)
                    Cmd.Parameters.AddWithValue("@ISCaseClaimID", If(ISCaseClaim.ISCaseClaimId, ""))
                    Using Da As New MySqlDataAdapter(Cmd)
                        ' Fill opens and closes the connection itself and appends the loaded row
                        ' to dt, so later calls find it in memory without another query.
                        Da.Fill(dt)
                    End Using
                End Using
            End Using
            ' The filter is rerun because the array from the first Select predates the Fill.
            dr = dt.Select(ClaimIdFilter)
        End If
        Dim NewRow As DataRow
        If dr.Length = 0 Then
            NewRow = dt.NewRow
            NewRecord = True
        Else
            NewRow = dr(0)
        End If
        ' Allocate Data to NewRow
        NewRow("CCBApprovalID") = ISCaseClaim.CCBApprovalId
        NewRow("ISCaseID") = ISCaseClaim.ISCaseId
        NewRow("ISCaseClaimID") = ISCaseClaim.ISCaseClaimId
        NewRow("ServiceProviderISCaseClaimReference") = ISCaseClaim.ServiceProviderISCaseClaimReference
        ' WeekEnding and YearWeek are set only when the service marked WeekEnding as present.
        ' Otherwise an existing row keeps its old values and a new row leaves them DBNull.
        If ISCaseClaim.WeekEndingSpecified Then
            NewRow("WeekEnding") = ISCaseClaim.WeekEnding
            NewRow("YearWeek") = clsYearWeekDates.getYearWeekNumber(ISCaseClaim.WeekEnding, 0)
        End If
        NewRow("ISPaymentType") = ISCaseClaim.ISPaymentType
        NewRow("ServiceProvision") = ISCaseClaim.ServiceProvision
        NewRow("HoursClaimed") = ISCaseClaim.HoursClaimed
        NewRow("HoursPaid") = ISCaseClaim.HoursPaid
        ' The amount and the create and cancel dates follow the same rule: unspecified values
        ' never overwrite stored ones.
        If ISCaseClaim.GSTExclusiveAmountSpecified Then NewRow("GSTExclusiveAmount") = ISCaseClaim.GSTExclusiveAmount
        NewRow("ISCaseClaimStatus") = ISCaseClaim.ISCaseClaimStatus
        If ISCaseClaim.CreateDateSpecified Then NewRow("CreateDate") = ISCaseClaim.CreateDate
        If ISCaseClaim.CancelDateSpecified Then NewRow("CancelDate") = ISCaseClaim.CancelDate
        ' A new row joins dt only after all its fields are filled; existing rows are already part
        ' of dt.
        If NewRecord Then dt.Rows.Add(NewRow)
    End Sub

    ''' <summary>
    ''' Fetches processed innovation case claims for the approval and appends one row per claim to
    ''' dtISInnovationCases. It also appends one row per payment of that claim to
    ''' dtISInnovationCasePayments. Rows are appended without matching existing ones, so the tables
    ''' end with their earlier rows plus everything this run returned.
    ''' </summary>
    Public Sub SyncronizeISInovationsCases(CCBApprovalID As String, ByRef Message As String, ByRef dtISInnovationCases As DataTable, ByRef dtISInnovationCasePayments As DataTable, Optional ByVal UpdatedSince As Date = Nothing)
        Dim WS As New CCMSISSCaseClaimInterface.FaCSIACaseClaimInterface
        SetWebServiceFields(WS)
        Dim QueryISCaseClaimIO As New CCMSISSCaseClaimInterface.QueryISInnovativeSolutionsCaseClaim_Input
        QueryISCaseClaimIO.TransactionId = Guid.NewGuid().ToString()
        QueryISCaseClaimIO.SourceSystemCode = gblSourceSystemCode
        QueryISCaseClaimIO.CCBApprovalId = CCBApprovalID
        ' The status filter is fixed: only claims the service reports as Processed are requested.
        QueryISCaseClaimIO.CaseClaimStatus = "Processed"
        If UpdatedSince > Nothing Then
            QueryISCaseClaimIO.UpdatedSince = UpdatedSince
            QueryISCaseClaimIO.UpdatedSinceSpecified = True
        End If
        Dim PageNumberY As Integer = 0
        Dim LastPage As Boolean = False
        QueryISCaseClaimIO.PageNumber = "001"
        QueryISCaseClaimIO.PageSize = "100"
        ' Declared outside the loop so the final assignment after the loop can read the last
        ' page's reply.
        Dim QueryISCaseClaimResp As CCMSISSCaseClaimInterface.QueryISInnovativeSolutionsCaseClaim_Output
        Do While Not LastPage
            PageNumberY = PageNumberY + 1
            QueryISCaseClaimIO.PageNumber = PageNumberY
            QueryISCaseClaimResp = WS.QueryISInnovativeSolutionsCaseClaim(QueryISCaseClaimIO)
            ' Message is overwritten on every page, so it ends as the last reply's ReturnMessage
            ' whether that was "OK" or an error.
            Message = QueryISCaseClaimResp.ReturnMessage
            If QueryISCaseClaimResp.ReturnMessage = "OK" Then
                LastPage = QueryISCaseClaimResp.LastPage = "true"
                For Each ISICaseClaim As CCMSISSCaseClaimInterface.ISInnovationCaseClaim In QueryISCaseClaimResp.ListOfISInnovativeSolutionsCaseClaims
                    Dim NewIsCase As DataRow = dtISInnovationCases.NewRow
                    NewIsCase("ApprovedPaymentAmount") = DecCheck(ISICaseClaim.ApprovedPaymentAmount)
                    ' A cancel date is stored only when later than Date.MinValue; otherwise the
                    ' column stays DBNull. CreateDate below is written unconditionally.
                    If ISICaseClaim.CancelDate > Nothing Then NewIsCase("CancelDate") = ISICaseClaim.CancelDate
                    NewIsCase("CaseClaimStatus") = ISICaseClaim.CaseClaimStatus
                    NewIsCase("CaseType") = ISICaseClaim.CaseType
                    NewIsCase("CCBApprovalId") = ISICaseClaim.CCBApprovalId
                    NewIsCase("CreateDate") = ISICaseClaim.CreateDate
                    NewIsCase("InnovationCaseClaimId") = ISICaseClaim.InnovationCaseClaimId
                    NewIsCase("InnovationCaseId") = ISICaseClaim.InnovationCaseId
                    NewIsCase("PaymentType") = ISICaseClaim.PaymentType
                    ' The claim row is added before its payments. The payment rows carry
                    ' CaseClaimId and CaseId, which tie them back to the claim.
                    dtISInnovationCases.Rows.Add(NewIsCase)

                    For Each Payment As CCMSISSCaseClaimInterface.Payment In ISICaseClaim.ListOfPayments

                        Dim NewISCasePayment As DataRow = dtISInnovationCasePayments.NewRow

                        NewISCasePayment("AttendanceId") = Payment.AttendanceId
                        NewISCasePayment("CaseClaimId") = Payment.CaseClaimId
                        NewISCasePayment("CaseId") = Payment.CaseId
                        NewISCasePayment("CCBApprovalId") = Payment.CCBApprovalId
                        NewISCasePayment("ClearingNumber") = Payment.ClearingNumber
                        If Payment.DatePaid > Nothing Then NewISCasePayment("DatePaid") = Payment.DatePaid
                        NewISCasePayment("EnrolmentId") = Payment.EnrolmentId
                        NewISCasePayment("FinancialYear") = Payment.FinancialYear
                        NewISCasePayment("GSTExclusiveAmount") = Payment.GSTExclusiveAmount
                        NewISCasePayment("GSTInclusiveAmount") = Payment.GSTInclusiveAmount
                        NewISCasePayment("InvoiceNumber") = Payment.InvoiceNumber
                        NewISCasePayment("OffsetIndicator") = Payment.OffsetIndicator
                        NewISCasePayment("OrganisationInvoiceNumber") = Payment.OrganisationInvoiceNumber
                        NewISCasePayment("PayeeId") = Payment.PayeeId
                        NewISCasePayment("PaymentLineItemId") = Payment.PaymentLineItemId
                        NewISCasePayment("PaymentOrRefund") = Payment.PaymentOrRefund
                        NewISCasePayment("PaymentType") = Payment.PaymentType
                        NewISCasePayment("ProcessingDate") = Payment.ProcessingDate
                        NewISCasePayment("RemittanceDescription") = Payment.RemittanceDescription
                        dtISInnovationCasePayments.Rows.Add(NewISCasePayment)

                    Next
                Next
            Else
                Message = QueryISCaseClaimResp.ReturnMessage
                LastPage = True
            End If
        Loop
        Message = QueryISCaseClaimResp.ReturnMessage
    End Sub
    ''' <summary>
    ''' Builds the empty payment table that GetISSClaimPayments fills. Callers of
    ''' DownloadISSRemitance can pass it in too. DatePaid and ProcessingDate are typed Date and
    ''' GSTExclusiveAmount Decimal, so assigned values are converted and unassigned ones read as
    ''' DBNull.
    ''' </summary>
    Public Function GetISPaymentDataTable() As DataTable
        Dim dt As New DataTable
        dt.TableName = "ISCasePayment"
        dt.Columns.Add("AttendanceId", GetType(String))
        dt.Columns.Add("CaseClaimId", GetType(String))
        dt.Columns.Add("CaseId", GetType(String))
        dt.Columns.Add("CCBApprovalId", GetType(String))
        dt.Columns.Add("ClearingNumber", GetType(String))
        dt.Columns.Add("DatePaid", GetType(Date))
        dt.Columns.Add("EnrolmentId", GetType(String))
        dt.Columns.Add("FinancialYear", GetType(String))
        dt.Columns.Add("GSTExclusiveAmount", GetType(Decimal))
        dt.Columns.Add("InvoiceNumber", GetType(String))
        dt.Columns.Add("PaymentType", GetType(String))
        dt.Columns.Add("ProcessingDate", GetType(Date))
        dt.Columns.Add("RemittanceDescription", GetType(String))
        dt.Columns.Add("PaymentOrRefund", GetType(String))
        dt.Columns.Add("PaymentLineItemID", GetType(String))
        dt.Columns.Add("PayeeId", GetType(String))
        dt.Columns.Add("OrganisationInvoiceNumber", GetType(String))
        dt.Columns.Add("OffsetIndicator", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' Pages through the remittance payments for one clearing number and appends them to the
    ''' caller's table, authenticating with the payee credentials rather than the shared web service
    ''' setup. It returns the same table on success. It returns Nothing, after showing a message
    ''' box, when credentials are missing, the service reports an error, or any exception occurs.
    ''' Rows from pages already read remain in the caller's table even then.
    ''' </summary>
    Public Function DownloadISSRemitance(ClearingNumber As String, dt As DataTable) As DataTable
        If clsCentreDetails.CCMSPayeeUsername Is Nothing OrElse clsCentreDetails.CCMSPayeeUsername.Length = 0 Then
            MsgBox("No Payee Username Found", vbOKOnly, "Payee required Required")
            Return Nothing
        End If

        If clsCentreDetails.CCMSPayeePassword.Length = 0 Then
            MsgBox("No User Password", vbOKOnly, "Password Required")
            Return Nothing
        End If

        ' The policy starts with no assertions and gets exactly one: a username token carried over
        ' the transport.
        Dim GetRemittanceCLass As New Policy(New PolicyAssertion(-1) {})

        GetRemittanceCLass.Assertions.Add(New UsernameOverTransportAssertion)


        Dim Stub As New CCMSRemittanceInterface.FaCSIARemittanceInterface
        Dim RemInput As New CCMSRemittanceInterface.QueryRemittance_Input
        Dim RemResponse As New CCMSRemittanceInterface.QueryRemittance_Output
        ' The password goes into the token as plain text, so the policy assertion leaves its
        ' protection to the transport layer. The endpoint comes from gblFaCSIA_URL.
        Dim MyToken As New UsernameToken(clsCentreDetails.CCMSPayeeUsername, clsCentreDetails.CCMSPayeePassword, PasswordOption.SendPlainText)
        Stub.Url = gblFaCSIA_URL

        Stub.SetClientCredential(MyToken)

        Stub.SetPolicy(GetRemittanceCLass)

        RemInput.TransactionId = Guid.NewGuid().ToString()
        RemInput.SourceSystemCode = gblSourceSystemCode
        RemInput.ClearingNumber = ClearingNumber
        RemInput.PageSize = "100"

        Dim PageNumber As Integer = 0
        Dim LastPage As Boolean = False
        Dim NewDT As DataTable
        ' NewDT and dt point to the same table, so the caller's table is filled in place and also
        ' returned.
        NewDT = dt
        Do While Not LastPage
            PageNumber = PageNumber + 1
            RemInput.PageNumber = PageNumber
            Try
                RemResponse = Stub.QueryRemittance(RemInput)
                ' LastPage is read before ReturnMessage is checked, so an "OK" page marked last
                ' ends the loop after its rows are added.
                LastPage = RemResponse.LastPage = "true"
                If RemResponse.ReturnMessage = "OK" Then
                    For x As Integer = 0 To RemResponse.ListOfPayments.Length - 1
                        Dim CCMSRemittance As CCMSRemittanceInterface.Payment = RemResponse.ListOfPayments(x)
                        Dim NewRow As DataRow = NewDT.NewRow
                        NewRow("PaymentLineItemID") = dbNullCheck(RemResponse.ListOfPayments(x).PaymentLineItemId)
                        NewRow("PayeeId") = dbNullCheck(RemResponse.ListOfPayments(x).PayeeId)
                        NewRow("ClearingNumber") = dbNullCheck(RemResponse.ListOfPayments(x).ClearingNumber)
                        NewRow("CCBApprovalId") = dbNullCheck(RemResponse.ListOfPayments(x).CCBApprovalId)
                        NewRow("DatePaid") = DateCheck(RemResponse.ListOfPayments(x).DatePaid)
                        NewRow("FinancialYear") = dbNullCheck(RemResponse.ListOfPayments(x).FinancialYear)
                        NewRow("InvoiceNumber") = dbNullCheck(RemResponse.ListOfPayments(x).InvoiceNumber)
                        NewRow("OrganisationInvoiceNumber") = dbNullCheck(RemResponse.ListOfPayments(x).OrganisationInvoiceNumber)
                        NewRow("PaymentType") = dbNullCheck(RemResponse.ListOfPayments(x).PaymentType)
                        NewRow("RemittanceDescription") = dbNullCheck(RemResponse.ListOfPayments(x).RemittanceDescription)
                        NewRow("ProcessingDate") = DateCheck(RemResponse.ListOfPayments(x).ProcessingDate)
                        NewRow("GSTExclusiveAmount") = dbNullCheck(RemResponse.ListOfPayments(x).GSTExclusiveAmount)
                        NewRow("PaymentOrRefund") = dbNullCheck(RemResponse.ListOfPayments(x).PaymentOrRefund)
                        NewRow("OffsetIndicator") = dbNullCheck(RemResponse.ListOfPayments(x).OffsetIndicator)
                        NewRow("EnrolmentId") = dbNullCheck(RemResponse.ListOfPayments(x).EnrolmentId)
                        NewRow("AttendanceId") = dbNullCheck(RemResponse.ListOfPayments(x).AttendanceId)
                        NewRow("CaseID") = dbNullCheck(RemResponse.ListOfPayments(x).CaseId)

                        NewDT.Rows.Add(NewRow)
                    Next
                Else
                    ' "No records found" ends paging normally, for example when a clearing number
                    ' has no payments, and the table is returned with whatever earlier pages
                    ' added. Any other message aborts the whole download.
                    Select Case RemResponse.ReturnMessage
                        Case "No records found"
                            LastPage = True
                        Case Else
                            MsgBox(RemResponse.ReturnMessage, vbOKOnly, "Message for " & ClearingNumber)
                            Return Nothing
                    End Select
                End If
            Catch ex As Exception
                ' The catch also covers failures while filling rows, such as a column name missing
                ' from the table, and reports them under the same title.
                MsgBox(ex.Message, vbOKOnly, "CCMS System Not Available")
                LastPage = True
                Return Nothing
            End Try
        Loop
        Return NewDT

    End Function


    ''' <summary>
    ''' Returns a new payment table holding the payments of every IS case claim for the approval
    ''' whose week ending falls on WeekEndingDate. Message is set only if a page returns something
    ''' other than "OK".
    ''' </summary>
    Public Function GetISSClaimPayments(CCBApprovalID As String, ByRef Message As String, WeekEndingDate As Date) As DataTable
        'Sync Processed Payment Returned from CCMS
        Dim dt As DataTable = GetISPaymentDataTable()
        Dim WS As New CCMSISSCaseClaimInterface.FaCSIACaseClaimInterface
        SetWebServiceFields(WS)
        Dim Input As New CCMSISSCaseClaimInterface.QueryISCaseClaim_Input
        Input.TransactionId = Guid.NewGuid().ToString()
        Input.SourceSystemCode = gblSourceSystemCode
        Input.CCBApprovalId = CCBApprovalID
        If WeekEndingDate > Nothing Then

            Input.WeekEnding = WeekEndingDate
            Input.WeekEndingSpecified = True
        End If
        Dim y As Integer = 0
        Dim LastPage As Boolean = False
        Input.PageNumber = "001"
        Input.PageSize = "100"
        Do While Not LastPage
            y = y + 1
            Input.PageNumber = y
            Dim Output As CCMSISSCaseClaimInterface.QueryISCaseClaim_Output = WS.QueryISCaseClaim(Input)
            If Output.ReturnMessage = "OK" Then
                LastPage = Output.LastPage = "true"
                For x As Integer = 0 To Output.ListOfISCaseClaims.Length - 1
                    Dim ISCaseCaseClaim As CCMSISSCaseClaimInterface.ISCaseClaim = Output.ListOfISCaseClaims(x)

                    ' This filter applies even when no date was supplied. In that case
                    ' WeekEndingDate is Date.MinValue, so only claims whose WeekEnding is also the
                    ' default value contribute payments.
                    If ISCaseCaseClaim.WeekEnding.Date = WeekEndingDate.Date Then
                        For p = 0 To ISCaseCaseClaim.ListOfPayments.Length - 1
                            Dim ISCasePayment As CCMSISSCaseClaimInterface.Payment = ISCaseCaseClaim.ListOfPayments(p)
                            Dim NewRow As DataRow
                            NewRow = dt.NewRow
                            ' Fourteen of the eighteen schema columns are filled here;
                            ' PaymentLineItemID, PayeeId, OrganisationInvoiceNumber and
                            ' OffsetIndicator stay DBNull.
                            NewRow("AttendanceId") = ISCasePayment.AttendanceId
                            NewRow("CaseClaimId") = ISCasePayment.CaseClaimId
                            NewRow("CaseId") = ISCasePayment.CaseId
                            NewRow("CCBApprovalId") = ISCasePayment.CCBApprovalId
                            NewRow("ClearingNumber") = ISCasePayment.ClearingNumber
                            If ISCasePayment.DatePaidSpecified Then NewRow("DatePaid") = ISCasePayment.DatePaid
                            NewRow("EnrolmentId") = ISCasePayment.EnrolmentId
                            NewRow("FinancialYear") = ISCasePayment.FinancialYear
                            If ISCasePayment.GSTExclusiveAmountSpecified Then NewRow("GSTExclusiveAmount") = ISCasePayment.GSTExclusiveAmount
                            NewRow("InvoiceNumber") = ISCasePayment.InvoiceNumber
                            NewRow("PaymentType") = ISCasePayment.PaymentType
                            If ISCasePayment.ProcessingDateSpecified Then NewRow("ProcessingDate") = ISCasePayment.ProcessingDate
                            NewRow("RemittanceDescription") = ISCasePayment.RemittanceDescription
                            NewRow("PaymentOrRefund") = ISCasePayment.PaymentOrRefund

                            dt.Rows.Add(NewRow)
                        Next
                    End If
                Next
            Else
                Message = Output.ReturnMessage
                LastPage = True
            End If
        Loop

        Return dt
    End Function

    ''' <summary>
    ''' Asks CCMS to cancel one IS case claim in the name of the authorised person held in
    ''' clsCentreDetails. If the service answers "OK", it also marks the local ISCaseClaim row
    ''' Cancelled. It returns False with Message set on an exception or a non-OK reply, and True
    ''' otherwise.
    ''' </summary>
    Public Function CancelISClaim(CCBApprovalID As String, ISCaseID As String, ISCaseClaimID As String, ByRef Message As String) As Boolean
        Dim WS As New CCMSISSCaseClaimInterface.FaCSIACaseClaimInterface
        SetWebServiceFields(WS)

        Dim Input As New CCMSISSCaseClaimInterface.CancelISCaseClaim_Input
        Input.TransactionId = Guid.NewGuid().ToString()
        Input.SourceSystemCode = gblSourceSystemCode
        Input.ISCaseClaimCancellation = New CCMSISSCaseClaimInterface.ISCaseClaimCancellation
        Input.ISCaseClaimCancellation.CCBApprovalId = CCBApprovalID
        Input.ISCaseClaimCancellation.ISCaseId = ISCaseID
        Input.ISCaseClaimCancellation.ISCaseClaimId = ISCaseClaimID

        Dim PersonName As String
        ' This runs before the three authorised-person fields are read, so the request carries
        ' whatever clsCentreDetails holds afterwards.
        SetAuthorisedPersonDetails(CCBApprovalID, PersonName)
        Input.ISCaseClaimCancellation.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        Input.ISCaseClaimCancellation.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        Input.ISCaseClaimCancellation.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        Dim Output As CCMSISSCaseClaimInterface.CancelISCaseClaim_Output
        Try
            Output = WS.CancelISCaseClaim(Input)
            ' This compares strings, so "1" or "10" shows the message box and "0" does not. The
            ' box is shown in addition to the result checks below.
            If Output.ReturnCode > "0" Then MsgBox(Output.ReturnMessage, vbOKOnly, "Return Message From CCMS")
        Catch ex As Exception
            Message = ex.Message
            Return False
        End Try
        ' Only an exact "OK" updates the local status. Any other reply leaves the database
        ' untouched and is passed back through Message.
        If Output.ReturnMessage.ToString = "OK" Then
            Using cn As New MySqlConnection(gblConnectionString)
                cn.Open()
                ' ExecuteNonQuery needs an open connection, hence the explicit Open. Only the
                ' local copy is updated here.
                Using Cmd As New MySqlCommand("Update ISCaseClaim Set ISCaseClaimStatus = 'Cancelled' where ISCaseClaimID = @ISCaseClaimID", cn)
                    Cmd.Parameters.AddWithValue("@ISCaseClaimID", If(ISCaseClaimID, ""))
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
        Else
            Message = Output.ReturnMessage
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Decides whether the logged-in user is a current authorised person for the approval. It
    ''' returns "Current User is Authorised", "Not Authorised", or "No Authorised Users on File". On
    ''' a match it copies that person's details into clsCentreDetails for later requests.
    ''' </summary>
    Public Function CheckCurrentUserIsAuthorised(SelectedCCBApprovalID As String) As String
        CheckCurrentUserIsAuthorised = ""
        Using cn1 As New MySqlConnection(gblConnectionString)
            cn1.Open()
            Dim SqlAuthorisedPerson As String = " Select * from Approvals_Users where CCBApprovalID = @CCBApprovalID"
            Dim Cmd2 As New MySqlCommand(SqlAuthorisedPerson, cn1)
            Cmd2.Parameters.AddWithValue("@CCBApprovalID", SelectedCCBApprovalID)
            Dim DrA As MySqlDataReader = Cmd2.ExecuteReader
            Dim IsCurrentAuthorisedUserOnFile As Boolean = False
            Dim CcurrentUserisAuthorised As Boolean = False
            Do While DrA.Read
                ' A row qualifies when it is an authorised person or key personnel, has status
                ' "Authorised", and is current. For example, a key-personnel row with
                ' IsAuthorisedPerson false, status Authorised and IsCurrent true qualifies.
                If ((CBool(DrA("IsAuthorisedPerson")) Or CBool(DrA("IsKeyPersonnel"))) AndAlso DrA("AuthorisationStatus").ToString = "Authorised") And CBool(DrA("IsCurrent")) Then ' Only care about current Authorised Users
                    IsCurrentAuthorisedUserOnFile = True
                    ' Identity is matched on first and last name against the login names held in
                    ' clsCentreDetails; no login id is compared.
                    If DrA("Lastname") = clsCentreDetails.KMLoginLastName And DrA("Firstname") = clsCentreDetails.KMLoginFirstName Then
                        CcurrentUserisAuthorised = True
                        IsCurrentAuthorisedUserOnFile = True
                        ' These are the fields CancelISClaim places in its cancellation request.
                        clsCentreDetails.AuthorisedPersonnelFirstName = DrA("Firstname").ToString
                        clsCentreDetails.AuthorisedPersonnelLastName = DrA("Lastname").ToString
                        clsCentreDetails.AuthorisedPersonnelID = DrA("SPPersonnelId").ToString
                        clsCentreDetails.AuthorisedIsAuthorised = CBool(DrA("IsAuthorisedPerson"))
                        clsCentreDetails.AuthorisationStatus = DrA("AuthorisationStatus")
                        ' Reading stops at the first qualifying row whose names match, so later
                        ' rows cannot reset the result.
                        Exit Do
                    Else ' An Authorised Person in on file with the Same CCBApp and PayeeNumber but LoginID do not Match logged in User's
                        CcurrentUserisAuthorised = False
                        IsCurrentAuthorisedUserOnFile = True
                    End If
                End If
            Loop
            ' A match always sets both flags together, so the three checks below map the two flags
            ' onto the three possible results.
            If CcurrentUserisAuthorised Then
                If IsCurrentAuthorisedUserOnFile Then
                    Return "Current User is Authorised"
                End If
            End If
            If Not CcurrentUserisAuthorised Then
                If IsCurrentAuthorisedUserOnFile Then
                    Return "Not Authorised"
                End If
            End If
            If Not CcurrentUserisAuthorised Then
                If Not IsCurrentAuthorisedUserOnFile Then
                    Return "No Authorised Users on File"
                End If
            End If

        End Using
        Return CheckCurrentUserIsAuthorised
    End Function

End Module
