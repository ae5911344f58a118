' Lets a user fetch innovation cases and their payments by case id and claim id, then browse the
' payments for one case at a time. Clicking Synchronize builds two empty typed tables, passes them
' to the CCMSv2Operations service resolved at load, and binds them to the claims grid and, through
' a shared binding source, to the payments grid. Clicking a claim row narrows that binding source
' to payments whose CaseID matches the row's InnovationCaseId.
Imports DordaNia.Services
Imports Microsoft.Extensions.DependencyInjection

Public Class frmQryISInnovationCasesv2

    ''' <summary>
    ''' Sits between the payments table and its grid, so the claim-click handler can change the
    ''' filter without rebinding the grid.
    ''' </summary>
    Dim bsPaymentsBindingSource As New BindingSource
    Dim ccmsOperations As CCMSv2Operations

    Private Sub frmQryISInnovationCasesv2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' GetService returns Nothing when the type is not registered; the sync call then fails
        ' inside its Try block and is reported as an error message.
        ccmsOperations = Bootstrap.ServiceProvider.GetService(Of CCMSv2Operations)

    End Sub

    Private Sub GridEXInnovationClaims_MouseClick(sender As Object, e As MouseEventArgs) Handles GridEXInnovationClaims.MouseClick

        Dim claimId As String = GridEXInnovationClaims.GetValue(GridEXInnovationClaims.RootTable.Columns("InnovationCaseId"))

        ' Doubling single quotes keeps the filter expression valid: an id of AB'12 becomes CaseID
        ' = 'AB''12'.
        bsPaymentsBindingSource.Filter = "CaseID = '" & Replace(claimId, "'", "''") & "'"

    End Sub
    Private Async Sub butSyncronize_Click(sender As Object, e As EventArgs) Handles butSyncronize.Click

        Dim dtInnovationClaimRequest = New DataTable

        dtInnovationClaimRequest.Columns.Add("CCBApprovalID", GetType(String))
        ' The click handler reads this column back from the claims grid to build the payments
        ' filter.
        dtInnovationClaimRequest.Columns.Add("InnovationCaseId", GetType(String))
        dtInnovationClaimRequest.Columns.Add("InnovationCaseClaimId", GetType(String))
        dtInnovationClaimRequest.Columns.Add("CaseType", GetType(String))
        dtInnovationClaimRequest.Columns.Add("PaymentType", GetType(String))
        dtInnovationClaimRequest.Columns.Add("ApprovedPaymentAmount", GetType(Decimal))
        dtInnovationClaimRequest.Columns.Add("CaseClaimStatus", GetType(String))
        dtInnovationClaimRequest.Columns.Add("CreateDate", GetType(Date))
        dtInnovationClaimRequest.Columns.Add("CancelDate", GetType(Date))

        Dim dtPayments As New DataTable
        dtPayments.Columns.Add("PaymentLineItemID", GetType(String))
        dtPayments.Columns.Add("ClearingNumber", GetType(String))
        dtPayments.Columns.Add("PayeeID", GetType(String))
        dtPayments.Columns.Add("CCBApprovalID", GetType(String))
        dtPayments.Columns.Add("DatePaid", GetType(Date))
        dtPayments.Columns.Add("FinancialYear", GetType(String))
        dtPayments.Columns.Add("InvoiceNumber", GetType(String))
        dtPayments.Columns.Add("OrganisationInvoiceNumber", GetType(String))
        dtPayments.Columns.Add("PaymentType", GetType(String))
        dtPayments.Columns.Add("RemittanceDescription", GetType(String))
        dtPayments.Columns.Add("ProcessingDate", GetType(Date))
        dtPayments.Columns.Add("GSTExclusiveAmount", GetType(Decimal))
        dtPayments.Columns.Add("GSTInclusiveAmount", GetType(Decimal))
        dtPayments.Columns.Add("PaymentOrRefund", GetType(String))
        dtPayments.Columns.Add("OffsetIndicator", GetType(String))
        dtPayments.Columns.Add("EnrolmentID", GetType(String))
        dtPayments.Columns.Add("AttendanceID", GetType(String))
        ' The click handler filters on this column, matching it against the claim row's
        ' InnovationCaseId.
        dtPayments.Columns.Add("CaseID", GetType(String))
        dtPayments.Columns.Add("CaseClaimID", GetType(String))

        Try

            ' The grids are bound only after this call completes, so a failure leaves the
            ' previously shown data in place.
            Dim resolvedId = Await ccmsOperations.SyncronizeISInovationsCases(dtInnovationClaimRequest, dtPayments, Nothing, txtCaseId.Text, txtCaseClaimId.Text)

            GridEXInnovationClaims.DataSource = dtInnovationClaimRequest
            bsPaymentsBindingSource.DataSource = dtPayments
            Me.GridEXInnovationPayments.DataSource = bsPaymentsBindingSource

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try


    End Sub
End Class
