' Lists payments from the centre's configured payment gateway for a date range and finds those
' with no matching EziDebitTransactions row in the local database. It then records one of them
' again: its amount is split per child, it is put through PaymentManager, and it is marked paid.
' ListPayments fetches on a worker and hands the results to BuildPaymentTable on the UI thread,
' which fills the payments grid. Selecting a row runs LoadChildren to propose the split.
' RestorePayment, also on a worker, inserts one transaction row per child, processes them and
' re-summarises each child's account. mPayments and dtChildren carry state between these steps, so
' a listing and a selection must come before a restore.
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading.Tasks
Imports System.Windows
Imports System.Windows.Threading
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives
Imports MySql.Data.MySqlClient

Public Class frmEziDebitRestorePayment
    ''' <summary>
    ''' Grid source built by BuildPaymentTable. It holds only gateway payments missing from the
    ''' database whose family was found.
    ''' </summary>
    Private dtPayments As DataTable
    ''' <summary>
    ''' Per-child split of the selected payment. Its Amount column is what the user adjusts and what
    ''' RestorePayment sums and writes.
    ''' </summary>
    Private dtChildren As DataTable
    ''' <summary>
    ''' Full gateway result of the last listing. Grid rows are matched back to it by ReferenceCode,
    ''' so it must be set before selection or restore.
    ''' </summary>
    Private mPayments As IEnumerable(Of Payment)
    Private mAccountGenerator As AccountFeeGenerator = New AccountFeeGenerator
    ''' <summary>
    ''' Resolved once after load from the centre's gateway key. ListPayments assumes it is set.
    ''' </summary>
    Private PaymentService As IPaymentGatewayService
    ''' <summary>
    ''' The range defaults to the last ten days ending today, and the To date cannot be later than
    ''' today.
    ''' </summary>
    Private Sub frmEziDebitRestorePayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpPaymentTo.Value = Date.Today
        dtpPaymentTo.MaxDate = Date.Today
        dtpPaymentFrom.Value = Date.Today.AddDays(-10)

        ' Resolution runs once the form is loaded. Any failure is shown and the form closes, so no
        ' button can run without PaymentService.
        Me.RunOnLoaded(Sub()
                           Try
                               LoadPaymentService()
                           Catch ex As Exception
                               Me.ShowErrorMessage(ex, "Unsuccessful")
                               Me.Close()
                           End Try
                       End Sub)
    End Sub

    ''' <summary>
    ''' Throws InvalidOperationException for an empty key or an unregistered key name. The Load
    ''' handler turns either into an error message and a close.
    ''' </summary>
    Private Sub LoadPaymentService()
        Dim gatewayKey As String = clsCentreDetails.PaymentGatewayType
        If String.IsNullOrEmpty(gatewayKey) Then
            Throw New InvalidOperationException("Payment Gateway Type not specified, please set it up on Centre Details.")
        End If
        PaymentService = Bootstrap.GetServiceByKeyName(Of IPaymentGatewayService)(gatewayKey)
        If PaymentService Is Nothing Then
            Throw New InvalidOperationException($"Payment Gateway {gatewayKey} is not registed. Please contact support.")
        End If
    End Sub

    ''' <summary>
    ''' Column names are read back by SelectionChanged and RestorePayment (FamilyGuid,
    ''' EziPaymentReference), so renaming one here breaks them.
    ''' </summary>
    Private Function CreatePaymentsTableTemplate() As DataTable
        Dim dtPayments As New DataTable
        With dtPayments
            .Columns.Add("FamilyGuid", GetType(String))
            .Columns.Add("FamilyName", GetType(String))
            .Columns.Add("DebitDate", GetType(Date))
            .Columns.Add("Amount", GetType(Decimal))
            .Columns.Add("EziPaymentId", GetType(String))
            .Columns.Add("EziPaymentReference", GetType(String))
            .Columns.Add("EziPaymentStatus", GetType(String))
            .Columns.Add("EziBankReference", GetType(String))
            .Columns.Add("Status", GetType(String))
        End With
        Return dtPayments
    End Function

    ''' <summary>
    ''' ActualBalance is shown for reference. Amount is the share that RestorePayment records.
    ''' </summary>
    Private Function CreateChildrenPaymentTableTemplate() As DataTable
        Dim dtChildren As New DataTable
        With dtChildren
            .Columns.Add("ChildGuid", GetType(String))
            .Columns.Add("ChildName", GetType(String))
            .Columns.Add("ActualBalance", GetType(Decimal))
            .Columns.Add("Amount", GetType(Decimal))
        End With
        Return dtChildren
    End Function


    ''' <summary>
    ''' Runs on the UI thread through Invoke from ListPayments. It stores the payments, loads this
    ''' gateway's existing transactions uploaded from ten days before the From date, and keeps only
    ''' payments whose ReferenceCode is not yet an EziKmReference.
    ''' </summary>
    Private Sub BuildPaymentTable(payments As IEnumerable(Of Payment))

        mPayments = payments
        ' Getting last payment date
        Dim lastPayment = payments.OrderByDescending(Function(p) If(p.Date, Date.Today)).FirstOrDefault
        ' Get all payment that already exists in database
        Dim dtEzipayments = Vars.gblDBConnector.GetDataTable($"Select *
                    From EziDebitTransactions 
                    Where UploadedDate >= '{dtpPaymentFrom.Value.AddDays(-10):yyyy-MM-dd}'
                        And GatewayType = '{$"{clsCentreDetails.PaymentGatewayType}".Replace("'", "''")}'")
        ' Get all payments, matches that does not exists in database
        Dim transferPayments = payments.Where(Function(p) dtEzipayments.Select($"EziKmReference = '{p.ReferenceCode}'").Count = 0).ToList
        ' Get all the families
        Dim dtFamilies = Vars.gblDBConnector.GetDataTable($"Select * From Families Where Visible = True")
        ' Create payment table
        dtPayments = CreatePaymentsTableTemplate()
        ' Converting payments to table
        For Each p In transferPayments
            ' The family key is the reference code's first '#'-separated segment with "f="
            ' removed. For example, "f=ab12#x" gives "ab12". A payment whose key matches no
            ' visible family is dropped without notice.
            Dim familyGuid = p.ReferenceCode.Split("#"c).FirstOrDefault?.Replace("f=", "")
            ' The trailing % makes this a prefix match, so a shortened key picks the first family
            ' whose FamilyGuid starts with it.
            Dim dr = dtFamilies.Select($"FamilyGuid like '{familyGuid}%'").FirstOrDefault
            If dr IsNot Nothing Then
                Dim row = dtPayments.NewRow
                row("FamilyGuid") = $"{dr("FamilyGuid")}"
                ' Display name is built as "Surname, Firstname" from the guardian fields.
                row("FamilyName") = $"{dr("GuardiansSurname")}, {dr("GuardiansFirstname")}"
                row("DebitDate") = p.Date
                row("Amount") = p.TotalAmount
                row("EziPaymentId") = p.Id
                row("EziPaymentReference") = p.ReferenceCode
                row("EziPaymentStatus") = p.GatewayStatus
                row("EziBankReference") = p.DocumentNumber
                row("Status") = p.Status
                dtPayments.Rows.Add(row)
            End If
        Next

        ' When nothing is missing, the grid is not rebound and Restore stays disabled. The message
        ' box is the WinForms one: Mono has no WPF (System.Windows) one.
        If dtPayments.Rows.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("All payments exists in DordaNia database. Use Download Payments to processe the payment instead.")
            Return
        End If
        ' Restore is enabled for the new listing, but SelectionChanged then sets it per row from
        ' the payment's status.
        btnRestorePayment.Enabled = True
        grdPayments.DataSource = dtPayments
    End Sub

    ''' <summary>
    ''' Loads the family's visible children, each with an outstanding balance equal to the amount
    ''' due minus the amount paid and state funding, rounded to two places. Because of the inner
    ''' join to AccountSummary, a child with no summary rows is left out of the split.
    ''' </summary>
    Private Sub LoadChildren(familyGuid As String, payment As Payment)
        Dim query = $"Select 
                        c.ChildrenGuid as ChildGuid
                        ,f.FamilyGuid
                        ,concat_ws(' ',c.Surname, c.Firstname) as ChildsName
                        ,AccountBalance.Balance
                        ,(Select Sum(UploadedAmount) From EziDebitTransactions Where FamilyGuid = f.FamilyGuid And ChildGuid = c.ChildrenGuid And KMStatus = '{"pending"}' Group By FamilyGuid, ChildGuid) as EziUploadedAmount
                        From ((Families as f 
		                        Inner Join Children as c On c.FamilyGuid = f.FamilyGuid)
		                        Inner Join 
			                        (Select ChildGuid, Round(Sum(AmountDue -  (AmountPaid + StateFundingAmount)), 2) as Balance From AccountSummary Group By ChildGuid) As AccountBalance On AccountBalance.ChildGuid = c.ChildrenGuid)
                        Where f.FamilyGuid = '{$"{familyGuid}".Replace("'", "''")}' And c.Visible = 1
                        Order By c.Surname, c.Firstname"
        Dim dt = Vars.gblDBConnector.GetDataTable(query)
        dtChildren = CreateChildrenPaymentTableTemplate()
        For Each dr As DataRow In dt.Rows
            Dim childGuid = $"{dr("ChildGuid")}"
            Dim row = dtChildren.NewRow
            row("ChildGuid") = dr("ChildGuid")
            row("ChildName") = dr("ChildsName")
            row("ActualBalance") = dr("Balance")
            ' A lone child takes the whole payment, e.g. one child and a total of 120.00 gives
            ' Amount 120.00. With several children, each takes the amount of the payment item
            ' whose ReferenceCode equals the child guid, or 0 when there is none.
            If dt.Rows.Count = 1 Then
                row("Amount") = payment.TotalAmount
            Else
                Dim paymentItem = payment.Items.FirstOrDefault(Function(pi) pi.ReferenceCode = childGuid)
                row("Amount") = If(paymentItem?.Amount, 0D)
            End If
            dtChildren.Rows.Add(row)
        Next
        grdChildren.DataSource = dtChildren
    End Sub

    ''' <summary>
    ''' Locks input and shows the wait cursor. It goes through Invoke so either thread may call it,
    ''' and it is paired with FinishLongTask in the button handlers' Finally blocks.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = False
                                grdChildren.Enabled = False
                                grdPayments.Enabled = False
                                Panel1.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    ''' <summary>
    ''' Reverses BeginLongTask and runs even when the awaited work throws.
    ''' </summary>
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = True
                                grdChildren.Enabled = True
                                grdPayments.Enabled = True
                                Panel1.Enabled = True
                                Me.UseWaitCursor = False

                            End Sub))
    End Sub

    ''' <summary>
    ''' With no current row, the split table is emptied. For a record row, the gateway payment is
    ''' found by reference, Restore is enabled only when its status is "paid", and the split is
    ''' rebuilt.
    ''' </summary>
    Private Sub grdPayments_SelectionChanged(sender As Object, e As EventArgs) Handles grdPayments.SelectionChanged
        If grdPayments.GetRow Is Nothing AndAlso dtChildren IsNot Nothing Then
            dtChildren.Clear()
            Return
        End If

        If grdPayments.GetRow?.RowType = Janus.Windows.GridEX.RowType.Record Then
            Dim familyGuid As String = $"{grdPayments.GetRow.DataRow("FamilyGuid")}"
            Dim paymentReference As String = $"{grdPayments.GetRow.DataRow("EziPaymentReference")}"
            Dim payment = mPayments.FirstOrDefault(Function(p) p.ReferenceCode = paymentReference)
            btnRestorePayment.Enabled = payment.Status = "paid"
            LoadChildren(familyGuid, payment)
        End If

    End Sub

    ''' <summary>
    ''' Appends a line and selects it so the newest message stays in view. It goes through Invoke
    ''' because RestorePayment and PaymentManager's ProgressStatus event call it from the worker.
    ''' </summary>
    Private Sub UpdateStatus(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                Dim index = lsbStatus.Items.Add(message)
                                lsbStatus.SelectedIndex = index
                            End Sub))
    End Sub

    Private Sub RestorePayment()
        ' This runs on a worker through Task.Run, so the grids are reached through the form's Invoke.
        Dim drPayment As DataRowView = Nothing
        ' The selected row is captured on the UI thread. The same view row is deleted at the end
        ' once the payment is recorded.
        Me.Invoke(New MethodInvoker(Sub() drPayment = grdPayments.GetRow.DataRow))
        Dim paymentReference = $"{drPayment("EziPaymentReference")}"
        Dim payment = mPayments.FirstOrDefault(Function(p) p.ReferenceCode = paymentReference)
        ' The split must equal the gateway total exactly before anything is written. For example,
        ' shares of 50 and 60 against 120 give 110, so the method stops here.
        Dim totalAmountPerChild = DecCheck(dtChildren.Compute("SUM(Amount)", Nothing))
        If totalAmountPerChild <> payment.TotalAmount Then
            Me.ShowErrorMessage($"The total amount ({totalAmountPerChild:c2}) specified for each child must be equals the total amount paid ({payment.TotalAmount:c2}).", "Unsuccessful")
            Return
        End If

        ' The adapter loads transactions uploaded from the From date on, with the family and child
        ' names joined in. The command builder generates the insert and update commands from this
        ' select.
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Using dataAdapter = New MySqlDataAdapter($"Select * 
                                ,(Select concat_ws(', ',GuardiansSurname, GuardiansFirstname) From Families Where FamilyGuid = EziDebitTransactions.FamilyGuid) as FamilyName
                                ,(Select concat_ws(', ',Surname, Firstname) From Children Where ChildrenGuid = EziDebitTransactions.ChildGuid) as ChildName
                            From EziDebitTransactions Where UploadedDate >= '{dtpPaymentFrom.Value:yyyy-MM-dd}'", sqlConn)
                Dim cb = New MySqlCommandBuilder(dataAdapter)
                ' OverwriteChanges makes generated updates match rows by primary key only, without
                ' comparing the other original values.
                cb.ConflictOption = ConflictOption.OverwriteChanges
                Dim ds = New DataSet()
                dataAdapter.Fill(ds, "EziDebitTransactions")
                Dim dt = ds.Tables("EziDebitTransactions")

                For Each dr As DataRow In dtChildren.Rows
                    Dim amount As Decimal = DecCheck(dr("Amount"))
                    Dim childGuid = $"{dr("ChildGuid")}"
                    Dim familyGuid = $"{drPayment("FamilyGuid")}"
                    ' Only a positive share gets a transaction row; a zero share writes nothing
                    ' for that child.
                    If amount > 0 Then
                        ' Add ezy Transaction
                        Dim workingRow As DataRow = dt.NewRow
                        ' The row is added before its fields are set. It stays in the Added state,
                        ' so the later Update inserts it with these values.
                        dt.Rows.Add(workingRow)
                        workingRow("ModifiedOn") = Date.Today
                        workingRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                        workingRow("GatewayType") = clsCentreDetails.PaymentGatewayType
                        workingRow("ChildGuid") = childGuid
                        workingRow("FamilyGuid") = familyGuid
                        workingRow("FamilyEziReference") = payment.GatewayCustomerId
                        workingRow("UploadedAmount") = amount
                        ' Nullable gateway dates are stored as DBNull when the gateway gave none.
                        workingRow("UploadedDate") = If(payment.Date, DBNull.Value)
                        workingRow("EziKmReference") = payment.ReferenceCode
                        workingRow("EziDebitDate") = If(payment.Date, DBNull.Value)
                        workingRow("EziSettlementDate") = If(payment.SettlementDate, DBNull.Value)
                        workingRow("EziPaymentMethod") = payment.PaymentMethod
                        workingRow("EziPaymentId") = payment.Id
                        workingRow("EziInvoiceId") = payment.InvoiceId
                        workingRow("EziBankFailedReason") = payment.FailedPaymentReason
                        workingRow("EziBankReceiptId") = payment.DocumentNumber
                        workingRow("EziBankReturnCode") = payment.FailedPaymentCode
                        workingRow("EziScheduledAmount") = payment.TotalAmount
                        workingRow("EziPaymentAmount") = payment.TotalAmount
                        workingRow("EziPaymentStatus") = payment.GatewayStatus
                        workingRow("KMStatus") = payment.Status
                    End If
                Next
                ' The first Update inserts the new rows. The refill then picks up values set by
                ' the database and the joined FamilyName and ChildName, which the new rows lacked.
                dataAdapter.Update(ds, "EziDebitTransactions")
                ds.Dispose()

                ds = New DataSet()
                dataAdapter.Fill(ds, "EziDebitTransactions")
                dt = ds.Tables("EziDebitTransactions")

                ' Every stored row for this payment reference, including those just inserted.
                ' Family, name and date are taken from the first of them.
                Dim rows = dt.Select($"EziKmReference = '{payment.ReferenceCode}'").AsEnumerable

                ' The manager's progress messages go to the status list through UpdateStatus.
                Using paymentManager = New PaymentManager
                    AddHandler paymentManager.ProgressStatus, AddressOf UpdateStatus
                    Dim familyGuid = $"{rows.First.Item("FamilyGuid")}"
                    Dim familyName = $"{rows.First.Item("FamilyName")}"
                    Dim kmReference = payment.ReferenceCode
                    ' The total sent to processing is summed from the stored rows, not taken from
                    ' the gateway.
                    Dim totalAmount = rows.Sum(Function(row) DecCheck(row.Item("UploadedAmount")))
                    ' The settlement date is used as the payment date, with today as the fallback.
                    Dim debitDate = DateTimeUtils.ParseDateOrDefault(rows.First.Item("EziSettlementDate"), Date.Today)

                    UpdateStatus($" ## Processing payment for the family {familyName}")
                    UpdateStatus($"  - Ezi Reference{vbTab}: {kmReference}")
                    UpdateStatus($"  - Total Amount{vbTab}: $ {totalAmount:n2}")
                    UpdateStatus($"  - Debit Date{vbTab}: {debitDate:dd/MM/yyyy}")

                    Dim details As EziDebitPaymentDetails = New EziDebitPaymentDetails() With {
                        .EziDebitPaymentReference = kmReference,
                        .FamilyGuid = familyGuid,
                        .FamilyName = familyName,
                        .PaymentDate = debitDate,
                        .TotalAmount = totalAmount,
                        .PaymentItens = rows.Select(Function(row) New EziDebitPaymentItem With {.Amount = DecCheck(row.Item("UploadedAmount")), .ChildGuid = $"{row.Item("ChildGuid")}", .ChildName = $"{row.Item("ChildName")}"}).ToList()}

                    ' The result's ReceiptNumber and YearWeek are written back to each row and
                    ' used for summarising.
                    Dim response As EziDebitPaymentResult = paymentManager.ProcessPayment(details)

                    ' Each row gets the receipt and "paid". Then that child's account is
                    ' re-summarised for the returned week, using the family from the first row.
                    For Each dtr In rows
                        dtr("KMReceiptId") = response.ReceiptNumber
                        dtr("KMStatus") = "paid"
                        Dim childGuid = dtr("ChildGuid")
                        Dim childName = dtr("ChildName")
                        UpdateStatus($"Summarising account transactions for the child {childName}")
                        mAccountGenerator.SummariseAccount(CStr(childGuid), familyGuid, response.YearWeek)
                    Next
                    UpdateStatus(" ## Done")

                    ' The second Update saves the receipt and status changes made to the refilled
                    ' rows.
                    dataAdapter.Update(ds, "EziDebitTransactions")
                    dt.AcceptChanges()

                    ' The restored payment is removed from the grid on the UI thread, so it cannot
                    ' be picked again from this listing.
                    Me.Invoke(New MethodInvoker(Sub()
                                            drPayment.Delete()
                                            grdPayments.Refresh()
                                        End Sub))
                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Runs on a worker. A successful response with at least one payment goes to BuildPaymentTable
    ''' on the UI thread. A failure, an empty list or a null result shows the no-payments message
    ''' instead.
    ''' </summary>
    Private Async Function ListPayments() As Task
        Dim response = Await PaymentService.GetPaymentsAsync(ListPaymentsFilter.Create().WithDateRange(dtpPaymentFrom.Value, dtpPaymentTo.Value))
        If response.WasSuccessful AndAlso response.Result?.Count > 0 Then
            Me.Invoke(New MethodInvoker(Sub() BuildPaymentTable(response.Result)))
        Else
            Me.ShowErrorMessage("No payments for this date range...", "Unsuccessful")
        End If
    End Function


    ''' <summary>
    ''' Locks the form, disables Restore and clears the status list, then runs the listing on the
    ''' thread pool. Exceptions from the awaited task are shown here.
    ''' </summary>
    Private Async Sub btnListPayments_Click(sender As Object, e As EventArgs) Handles btnListPayments.Click
        Try
            BeginLongTask()
            btnRestorePayment.Enabled = False
            lsbStatus.Items.Clear()
            Await Task.Run(AddressOf ListPayments)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

    End Sub

    ''' <summary>
    ''' Stops early with no selected row. UpdateData commits pending edits in the payments grid
    ''' before the worker reads the selection.
    ''' </summary>
    Private Async Sub btnRestorePayment_Click(sender As Object, e As EventArgs) Handles btnRestorePayment.Click
        If grdPayments.GetRow Is Nothing Then
            Me.ShowErrorMessage("Nothing to be restored...", "Unsuccessful")
            Return
        End If
        grdPayments.UpdateData()
        BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub() lsbStatus.Items.Clear()))
        Try
            Await Task.Run(AddressOf RestorePayment)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

    End Sub
End Class
