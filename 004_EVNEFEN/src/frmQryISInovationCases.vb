''' <summary>
''' Loads innovation case claims and their payments into two grids, then narrows the payments grid
''' to the claim the user clicks. The sync button builds two empty tables with fixed columns and
''' passes them, with the centre's approval ID, to SyncronizeISInovationsCases. It then binds the
''' cases table straight to the claims grid and the payments table through a shared BindingSource.
''' The click handler filters that BindingSource, so it acts on the payments bound by the last sync.
''' </summary>
Public Class frmQryISInovationCases
    ''' <summary>
    ''' Shared by both handlers; filtering it hides payment rows without rebuilding the table.
    ''' </summary>
    Private bsPaymentsBindingSource As New BindingSource
    Private Sub butSyncronize_Click(sender As Object, e As EventArgs) Handles butSyncronize.Click
        Dim dtIScases As New DataTable
        dtIScases.Columns.Add("CCBApprovalID", GetType(String))
        dtIScases.Columns.Add("InnovationCaseId", GetType(String))
        dtIScases.Columns.Add("InnovationCaseClaimId", GetType(String))
        dtIScases.Columns.Add("CaseType", GetType(String))
        dtIScases.Columns.Add("PaymentType", GetType(String))
        dtIScases.Columns.Add("ApprovedPaymentAmount", GetType(Decimal))
        dtIScases.Columns.Add("CaseClaimStatus", GetType(String))
        dtIScases.Columns.Add("CreateDate", GetType(DateTime))
        dtIScases.Columns.Add("CancelDate", GetType(DateTime))

        Dim dtIS_Payments As New DataTable

        ' The CaseID column declared below is the one the claims-grid click filters on.
        dtIS_Payments.Columns.Add("PaymentLineItemID", GetType(String))
        dtIS_Payments.Columns.Add("ClearingNumber", GetType(String))
        dtIS_Payments.Columns.Add("PayeeID", GetType(String))
        dtIS_Payments.Columns.Add("CCBApprovalID", GetType(String))
        dtIS_Payments.Columns.Add("DatePaid", GetType(DateTime))
        dtIS_Payments.Columns.Add("FinancialYear", GetType(String))
        dtIS_Payments.Columns.Add("InvoiceNumber", GetType(String))
        dtIS_Payments.Columns.Add("OrganisationInvoiceNumber", GetType(String))
        dtIS_Payments.Columns.Add("PaymentType", GetType(String))
        dtIS_Payments.Columns.Add("RemittanceDescription", GetType(String))
        dtIS_Payments.Columns.Add("ProcessingDate", GetType(DateTime))
        dtIS_Payments.Columns.Add("GSTExclusiveAmount", GetType(Decimal))
        dtIS_Payments.Columns.Add("GSTInclusiveAmount", GetType(Decimal))
        dtIS_Payments.Columns.Add("PaymentOrRefund", GetType(String))
        dtIS_Payments.Columns.Add("OffsetIndicator", GetType(String))
        dtIS_Payments.Columns.Add("EnrolmentID", GetType(String))
        dtIS_Payments.Columns.Add("AttendanceID", GetType(String))
        dtIS_Payments.Columns.Add("CaseID", GetType(String))
        dtIS_Payments.Columns.Add("CaseClaimID", GetType(String))


        Dim CCBApproval As String = ""
        SyncronizeISInovationsCases(clsCentreDetails.ServiceCCBApprovalIDLDC,
                                    CCBApproval,
                                    dtIScases,
                                    dtIS_Payments,
                                        Date.MinValue)
        GridEXInnovationClaims.DataSource = dtIScases

        ' Binding through the BindingSource, not the table, lets its Filter narrow the payments
        ' grid.
        bsPaymentsBindingSource.DataSource = dtIS_Payments
        GridEXInnovationPayments.DataSource = bsPaymentsBindingSource

    End Sub

    Private Sub GridEXInnovationClaims_MouseClick(sender As Object, e As MouseEventArgs) Handles GridEXInnovationClaims.MouseClick
        ' Reads InnovationCaseId from the claims grid's current row.
        Dim InnovationCaseId As String = CStr(GridEXInnovationClaims.GetValue(GridEXInnovationClaims.RootTable.Columns("InnovationCaseId")))
        ' Doubling apostrophes keeps the filter literal valid: an ID of A'1 gives CaseID = 'A''1'.
        bsPaymentsBindingSource.Filter = "CaseID = '" & Replace(InnovationCaseId, "'", "''") & "'"
    End Sub
End Class
