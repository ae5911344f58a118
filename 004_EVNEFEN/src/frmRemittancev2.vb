' Lets the user pick a clearing number, pages that clearing's remittance records out of the CCMS
' API, matches each payment to a child name from the local enrolment table, and shows the result
' as a remittance advice report. On load, the clearing-number combo is filled from distinct
' approved values in the local CCMSPayments table. The button handler awaits
' DownloadPaymentsRemitance, which fills a table shaped by GetTempPayments, then copies those rows
' into the typed report dataset under a single heading row. The API client is created in Load, so
' Load has to run before the button handler can query anything.
Imports CCSServiceProxy
Imports CCSServiceProxy.CCMS
Imports CCSServiceProxy.CCMS.Entities
Imports CCSServiceProxy.CCMS.Entities.Remittance
Imports MySql.Data.MySqlClient
Public Class frmRemittancev2
    ''' <summary>
    ''' Cached list of clearing numbers; the query below runs only while this is still Nothing.
    ''' </summary>
    Dim dsPay As DataSet
    Private apiClient As CCMSApiClient
    Private Sub frmRemittance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        apiClient = New CCMSApiClient(CcsServiceConfigurationAccessor.ServiceSettings)
        If IsNothing(dsPay) Then
            Dim selCmd As String
            Try
                ' Takes distinct non-empty clearing numbers, only from payments that have an
                ' approval ID, sorted descending as text.
                selCmd = " SELECT distinct CCMSPayments.ClearingNumber FROM CCMSPayments where CCBApprovalID is not null and CCBApprovalID <> '' and ClearingNumber is not null and ClearingNumber <> '' Order By  ClearingNumber desc"
                ' The connection is passed unopened; the adapter's Fill opens it and closes it
                ' again.
                Using daPay As MySqlDataAdapter = New MySqlDataAdapter(selCmd, New MySqlConnection(gblConnectionString))
                    dsPay = New DataSet("ClearingNumber")
                    Dim payTable As DataTable = New DataTable("ClearingNumbers")
                    dsPay.Tables.Add(payTable)
                    daPay.Fill(dsPay, "ClearingNumbers")
                End Using
                ' The combo's Text is later sent as the clearing-number filter, so an empty or
                ' typed value reaches the API as is.
                cmbClearingNumbers.DataSource = dsPay.Tables("ClearingNumbers")
                cmbClearingNumbers.DisplayMember = "ClearingNumber"
            Catch ex As Exception
                MsgBox(ex.Message, , "Error Reading From Payments Table")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Builds the empty schema that DownloadPaymentsRemitance fills. Only the payment fields are
    ''' written there; ID, ChgDate, ChgUser, TypeOfError, TransactionID, ReturnCode, ReturnError,
    ''' returnMessage, LastPage and AttendanceID stay DBNull. Rows are addressed by column name, and
    ''' DataTable name lookup ignores case, so "PayeeId" resolves to "PayeeID".
    ''' </summary>
    Private Function GetTempPayments() As DataTable
        Dim tempPayments As DataTable = New DataTable("Payments")
        tempPayments.Columns.Add("ID", GetType(Integer))
        tempPayments.Columns.Add("ChgDate", GetType(DateTime))
        tempPayments.Columns.Add("ChgUser", GetType(Integer))
        tempPayments.Columns.Add("TypeOfError", GetType(String))
        tempPayments.Columns.Add("TransactionID", GetType(String))
        tempPayments.Columns.Add("ReturnCode", GetType(Short))
        tempPayments.Columns.Add("ReturnError", GetType(String))
        tempPayments.Columns.Add("returnMessage", GetType(String))
        tempPayments.Columns.Add("LastPage", GetType(String))
        tempPayments.Columns.Add("PaymentLineItemID", GetType(String))
        tempPayments.Columns.Add("ClearingNumber", GetType(String))
        tempPayments.Columns.Add("PayeeID", GetType(String))
        tempPayments.Columns.Add("CCBApprovalId", GetType(String))
        tempPayments.Columns.Add("DatePaid", GetType(DateTime))
        tempPayments.Columns.Add("FinancialYear", GetType(String))
        tempPayments.Columns.Add("InvoiceNumber", GetType(String))
        tempPayments.Columns.Add("OrganisationInvoiceNumber", GetType(String))
        tempPayments.Columns.Add("PaymentType", GetType(String))
        tempPayments.Columns.Add("RemittanceDescription", GetType(String))
        tempPayments.Columns.Add("ProcessingDate", GetType(DateTime))
        tempPayments.Columns.Add("GSTExclusiveAmount", GetType(Decimal))
        tempPayments.Columns.Add("PaymentOrRefund", GetType(String))
        tempPayments.Columns.Add("OffsetIndicator", GetType(String))
        tempPayments.Columns.Add("EnrolmentID", GetType(String))
        tempPayments.Columns.Add("AttendanceID", GetType(String))
        Return tempPayments
    End Function

    ''' <summary>
    ''' Asks for page 1, 2, 3 and so on, 100 records at a time, until a response marks the last
    ''' page, and appends every payment as a row. It returns Nothing after showing a message box
    ''' when the service returns an unexpected message or throws, so callers must check for Nothing.
    ''' </summary>
    Private Async Function DownloadPaymentsRemitance(ClearingNumber As String, updatedSince As DateTime) As Threading.Tasks.Task(Of DataTable)
        Dim request As RemittanceInput
        request = New RemittanceInput
        Dim lastPage As Boolean
        Dim requestHeader As RemittanceOutput = New RemittanceOutput
        'Populate the Request header
        request.TransactionId = Guid.NewGuid.ToString()
        ' Source system code and approval ID come from the service configuration, not from the
        ' selected clearing.
        request.SourceSystemCode = CcsServiceConfigurationAccessor.ServiceSettings.Extra.Item("CCMS_SourceSystemCode")
        request.ApprovalId = CcsServiceConfigurationAccessor.ServiceSettings.ServiceId
        ' A blank clearing number leaves the filter unset, so the query is not limited to one
        ' clearing.
        If Trim(ClearingNumber) <> "" Then
            request.ClearingNumber = ClearingNumber
        End If

        ' Date.MinValue means no date filter; the click handler passes it when the date picker is
        ' unchecked.
        If updatedSince > Date.MinValue Then
            request.UpdatedSince = updatedSince
        End If

        request.PageSize = 100
        Dim i As Integer = 0
        lastPage = False
        Dim payments As DataTable = GetTempPayments()
        Do Until lastPage
            i += 1
            ' The first loop pass sends page "1"; the same request object and transaction ID are
            ' reused for every page.
            request.PageNumber = CType(i, String)
            Try
                requestHeader = Await apiClient.QueryRemittances(request)
                ' Only the exact text "true" stops the loop after this page is processed.
                lastPage = requestHeader.LastPage = "true"
                If requestHeader.ReturnMessage = "OK" Then
                    For Each paymentItem As Payment In requestHeader.ListOfPayments
                        Dim newPayment As DataRow = payments.NewRow
                        newPayment("PaymentLineItemID") = dbNullCheck(paymentItem.PaymentLineItemId)
                        newPayment("PayeeId") = dbNullCheck(paymentItem.PayeeId)
                        newPayment("ClearingNumber") = dbNullCheck(paymentItem.ClearingNumber)
                        ' The approval column comes from the centre details, not from the payment
                        ' item, so every row carries the same value.
                        newPayment("CCBApprovalId") =
                            clsCentreDetails.CCSServiceID
                        newPayment("DatePaid") = DateCheck(paymentItem.DatePaid)
                        newPayment("FinancialYear") = dbNullCheck(paymentItem.FinancialYear)
                        newPayment("InvoiceNumber") = dbNullCheck(paymentItem.InvoiceNumber)
                        newPayment("OrganisationInvoiceNumber") = dbNullCheck(
                            paymentItem.OrganisationInvoiceNumber)
                        newPayment("PaymentType") = dbNullCheck(paymentItem.PaymentType)
                        newPayment("RemittanceDescription") = dbNullCheck(paymentItem.RemittanceDescription)
                        newPayment("ProcessingDate") = DateCheck(paymentItem.ProcessingDate)
                        ' The click handler converts this with CDec, so a DBNull amount raises an
                        ' error there and no report is shown.
                        newPayment("GSTExclusiveAmount") = dbNullCheck(paymentItem.GSTExclusiveAmount)
                        newPayment("PaymentOrRefund") = dbNullCheck(paymentItem.PaymentOrRefund)
                        newPayment("OffsetIndicator") = dbNullCheck(paymentItem.OffsetIndicator)
                        newPayment("EnrolmentID") = dbNullCheck(paymentItem.EnrolmentId)
                        payments.Rows.Add(newPayment)
                    Next
                Else
                    Select Case requestHeader.ReturnMessage
                        ' No records ends paging normally and returns the rows collected so far,
                        ' which is an empty table when page 1 has none.
                        Case "No records found"
                            lastPage = True
                        Case Else
                            ' Any other message discards the pages already collected.
                            MsgBox(requestHeader.ReturnMessage, , "Message for " + ClearingNumber)
                            Return Nothing
                    End Select
                End If
            Catch ex As Exception
                MsgBox(ex.Message, , "CCMS System Not Available")
                lastPage = True
                Return Nothing
            End Try
        Loop
        Return payments
    End Function

    ''' <summary>
    ''' The button stays disabled while the download is awaited, which blocks overlapping runs;
    ''' DoEvents lets the wait text paint first.
    ''' </summary>
    Private Async Sub btnRemittanceAdvice_Click(sender As Object, e As EventArgs) Handles btnRemittanceAdvice.Click
        btnRemittanceAdvice.Enabled = False
        lblText.Text = "Processing please wait..."
        Application.DoEvents()
        Dim rptds As dsRemittanceAdvice
        rptds = New dsRemittanceAdvice()
        Dim paymentsDT As DataTable
        Try
            Dim updatedSince As Date = Date.MinValue
            If dtpUpdatedSince.Checked Then
                updatedSince = dtpUpdatedSince.Value
            End If
            paymentsDT = Await DownloadPaymentsRemitance(cmbClearingNumbers.Text, updatedSince)
            Dim ccmscon As MySqlConnection
            ccmscon = New MySqlConnection(gblConnectionString)
            Dim enrolsDT As New DataTable
            ccmscon.Open()
            Try
                ' Loads every enrolment once and aliases its ID to FaCSIAEnrolmentID, so each
                ' payment can be matched in memory.
                Using daChild As MySqlDataAdapter = New MySqlDataAdapter("Select EnrolmentId as FaCSIAEnrolmentID," _
                                                                       & "ChildLastName,ChildFirstName From CCSEnrolments",
                                                                       ccmscon)
                    daChild.Fill(enrolsDT)
                End Using
            Finally
                ccmscon.Dispose()
            End Try
            Dim contactDr As DataRow

            ' Nothing means the download failed and a message was already shown, so no report is
            ' built.
            If Not paymentsDT Is Nothing Then

                Dim ClearingNumber As String = Nothing
                Dim DateCleared As String = Nothing
                For Each contactDr In paymentsDT.Rows
                    Application.DoEvents()
                    ' The heading uses the clearing number from the first row and the first
                    ' non-null DatePaid. For example, if row 1 has no DatePaid, row 2's date is
                    ' used.
                    If ClearingNumber Is Nothing Then
                        ClearingNumber = contactDr("ClearingNumber").ToString
                    End If
                    If DateCleared Is Nothing _
                        AndAlso Not IsDBNull(contactDr("DatePaid")) Then
                        ' The escaped slashes keep a literal "/" separator whatever the current
                        ' culture's date separator is.
                        DateCleared = CDate(contactDr("DatePaid")) _
                                      .ToString("dd\/MM\/yyyy")
                    End If
                    Dim payment As dsRemittanceAdvice.PaymentsRow = rptds.Payments.NewRow
                    payment.Amount = CDec(contactDr("GSTExclusiveAmount"))
                    payment.ApprovalID = contactDr("CCBApprovalId").ToString
                    If Trim(contactDr("EnrolmentID").ToString) <> "" Then
                        Dim selChildRows As DataRow()
                        selChildRows =
                            enrolsDT.Select("FaCSIAEnrolmentID = '" +
                                        contactDr("EnrolmentID").ToString _
                                        + "'")

                        If selChildRows.Length > 0 Then
                            payment.ChildName =
                                selChildRows(0)("ChildLastName").ToString _
                                           + " " +
                                           selChildRows(0)("ChildFirstName").
                                           ToString
                        End If
                        ' Runs only when the payment has an enrolment ID. If no local enrolment
                        ' matches, or the names are blank, the child is labelled "Other Centre".
                        ' Payments without an enrolment ID keep a null ChildName.
                        If payment.IsChildNameNull OrElse
                            Trim(payment.ChildName) = "" Then
                            payment.ChildName = "Other Centre"
                        End If
                    End If


                    Dim description As String = ""
                    ' The leading space means the Trim check below catches only an empty
                    ' PaymentType. For example, an empty type gives " ", which trims to "" and
                    ' falls back to RemittanceDescription.
                    description = " " + contactDr("PaymentType").ToString
                    payment.Description = description
                    If Trim(description) = "" Then
                        payment.Description = contactDr("RemittanceDescription").ToString
                    End If
                    ' An offset indicator of "Y" labels the invoice as a refund; any other value,
                    ' including blank, labels it as a payment.
                    If Trim(contactDr("OffsetIndicator").ToString) = "Y" Then
                        payment.OrganizationInvoiceNumber _
                            = "Refund " + _
                      contactDr("OrganisationInvoiceNumber").ToString
                    Else
                        payment.OrganizationInvoiceNumber _
                            = "Payment " + _
                          contactDr("OrganisationInvoiceNumber").ToString
                    End If

                    rptds.Payments.AddPaymentsRow(payment)
                Next

                ' The report expects exactly one heading row, built from the values captured in
                ' the loop.
                Dim heading As dsRemittanceAdvice.HeadingRow = rptds.Heading.NewHeadingRow
                heading.ClearingNumber = ClearingNumber
                heading.DateCleared = DateCleared
                heading.CentreName =
                    clsCentreDetails.CentreName
                rptds.Heading.Rows.Add(heading)
                rptds.AcceptChanges()
                Dim crt As crtCCMSRemittanceAdvice
                crt = New crtCCMSRemittanceAdvice
                ' Summary mode hides the detail and group header sections, along with the child
                ' name and amount column headings.
                crt.Section3.SectionFormat.EnableSuppress = chkSummary.Checked
                crt.GroupHeaderSection1.SectionFormat.EnableSuppress = chkSummary.Checked
                crt.GroupHeaderSection2.SectionFormat.EnableSuppress = chkSummary.Checked
                crt.PageHeaderSection2.ReportObjects.Item("txtChildName").ObjectFormat.
                    EnableSuppress = chkSummary.Checked
                crt.PageHeaderSection2.ReportObjects.Item("txtAmount").ObjectFormat.
                    EnableSuppress = chkSummary.Checked
                crt.SetDataSource(rptds)
                ' The viewer is opened modeless, so the handler ends while the report stays open.
                Dim rptForm As New frmReportsViewer(crt, "CCMS Payments By Clearing Number")
                rptForm.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Error Building Remittance Advice")
        Finally
            ' Runs on success and on error alike, so the button is always re-enabled and the wait
            ' text cleared.
            btnRemittanceAdvice.Enabled = True
            lblText.Text = ""
        End Try
    End Sub
End Class
