Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.Payments

''' <summary>
''' CCS payments made to the service. Download reads them from CCS and keeps each payment line once
''' (by its full reference number) in CCSPayments. A fee reduction line (Z401 CCS, Z402 ACCS) of an
''' enrolment known here is also posted to the child's account for its session week as an EntryType
''' 4 entry carrying the reference, in place of that week's estimated fee relief, and the week is
''' summarised again.
''' </summary>
Public Class frmCCSPayments

    Private _ccsClient As ICCSClient

    Private Sub frmCCSPayments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        dtpFrom.Value = Date.Today.AddDays(-28)
        dtpTo.Value = Date.Today
        LoadPayments()
    End Sub

    Private Sub LoadPayments()
        Dim dt = ParamSql.Table("Select p.ClearingDocumentNumber, p.ClearingDocumentDate, p.EnrolmentId, concat(c.Surname, ', ', c.FirstName) as ChildName,
                                        p.SessionStartDate, p.MainTransactionCode, p.SubTransactionCode, p.Amount, p.PaymentStatus, p.ReferenceNumber
                                 From CCSPayments as p Left Join Children as c On c.ChildrenGuid = p.ChildGuid
                                 Where p.ClearingDocumentDate Between @from And @to
                                 Order By p.ClearingDocumentDate Desc, p.ReferenceNumber",
                                "@from", dtpFrom.Value.Date, "@to", dtpTo.Value.Date)
        grdPayments.DataSource = dt
        lblTotal.Text = $"Total: {DecCheck(dt.Compute("Sum(Amount)", "")):c}"
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadPayments()
    End Sub

    Private Async Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        pnTop.Enabled = False
        UseWaitCursor = True
        Try
            lblStatus.Text = "Reading payments from CCS..."
            Dim filter = DataFilter.Create(Of PaymentsDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID)
            Dim payments = Await _ccsClient.Payment.GetPaymentsAsync(filter)
            Dim added = Await Task.Run(Function() SavePayments(payments))
            lblStatus.Text = $"{added} new payment line(s) saved."
            LoadPayments()
        Catch ex As Exception
            lblStatus.Text = ""
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            pnTop.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves the lines not held yet and returns how many were new.
    ''' </summary>
    Private Shared Function SavePayments(payments As IEnumerable(Of Payment)) As Integer
        Dim added = 0
        Dim toSummarise As New HashSet(Of String)
        For Each payment In payments
            For Each item In payment.Items
                Dim reference = item.GetFullReferenceNumber(payment)
                If ParamSql.Value("Select Count(*) From CCSPayments Where ReferenceNumber = @ref", "@ref", reference) > 0 Then Continue For

                Dim child = ParamSql.Table("Select e.ChildGuid, c.FamilyGuid From CCSEnrolments as e Inner Join Children as c On c.ChildrenGuid = e.ChildGuid Where e.EnrolmentId = @id Limit 1",
                                           "@id", item.EnrolmentId).AsEnumerable().FirstOrDefault()
                Dim childGuid As String = If(child Is Nothing, Nothing, $"{child("ChildGuid")}")
                ParamSql.Execute("Insert Into CCSPayments (CCSPaymentsGuid, ClearingDocumentNumber, ClearingDocumentDate, FiscalYear, AccountBSB, AccountNumber, AccountName,
                                         EnrolmentId, SessionStartDate, DocumentNumber, LineItemNumber, ReferenceNumber, DatePaid, MainTransactionCode, SubTransactionCode,
                                         GSTCode, Amount, ChildGuid, IgnorePayment, ClearingReason, PaymentStatus, ModifiedOn, ModifiedBy)
                                  Values (@guid, @clearing, @clearingDate, @fiscal, @bsb, @account, @accountName, @enrolment, @session, @document, @line, @ref, @paid,
                                          @main, @sub, @gst, @amount, @child, False, @reason, @status, @now, @user)",
                                 "@guid", Guid.NewGuid.ToString, "@clearing", payment.ClearingDocumentNumber, "@clearingDate", payment.ClearingDocumentDate,
                                 "@fiscal", payment.PaymentFiscalYear, "@bsb", payment.PaymentBSB, "@account", payment.PaymentAccountNumber, "@accountName", payment.PaymentAccountName,
                                 "@enrolment", item.EnrolmentId, "@session", item.SessionReportStartDate, "@document", item.DocumentNumber, "@line", item.GetLineItemNumber(),
                                 "@ref", reference, "@paid", item.PostingDate, "@main", item.MainTransactionCode, "@sub", item.SubTransactionCode, "@gst", item.GSTcode,
                                 "@amount", item.Amount, "@child", childGuid, "@reason", payment.ClearingReason, "@status", item.Status,
                                 "@now", Date.Now, "@user", clsCentreDetails.KMLoginFullName)
                added += 1

                If childGuid Is Nothing OrElse Not {"Z401", "Z402"}.Contains(item.MainTransactionCode) Then Continue For
                Dim familyGuid = $"{child("FamilyGuid")}"
                Dim yearWeek = clsYearWeekDates.GetYWFromDate(item.SessionReportStartDate)
                ' The payment stands in for what was only estimated for the week.
                ParamSql.Execute("Delete From AccountTransactions Where EntryType = 4 And IsEstimatedFeeRelief = True And ChildGuid = @child And YearWeek = @yw",
                                 "@child", childGuid, "@yw", yearWeek)
                ParamSql.Execute("Insert Into AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, CentreGuid, YearWeek, TransDate, EntryType, Amount,
                                         Description, GeneralReference, IsEstimatedFeeRelief, LatestPaymentReceivedFromGovDate, ModifiedOn, ModifiedBy)
                                  Values (@guid, @child, @family, @centre, @yw, @date, 4, @amount, @description, @ref, False, @paid, @now, @user)",
                                 "@guid", Guid.NewGuid.ToString, "@child", childGuid, "@family", familyGuid, "@centre", $"{clsCentreDetails.CentreGUID}",
                                 "@yw", yearWeek, "@date", clsYearWeekDates.GetMondayDateFromYW(yearWeek).AddDays(6), "@amount", item.Amount,
                                 "@description", $"CCS Payment {item.MainTransactionCode}", "@ref", reference, "@paid", payment.ClearingDocumentDate,
                                 "@now", Date.Now, "@user", clsCentreDetails.KMLoginFullName)
                toSummarise.Add($"{childGuid}@{familyGuid}@{yearWeek}")
            Next
        Next

        Dim generator As New AccountFeeGenerator
        For Each key In toSummarise
            Dim parts = key.Split("@"c)
            generator.SummariseAccount(parts(0), parts(1), parts(2))
        Next
        Return added
    End Function
End Class
