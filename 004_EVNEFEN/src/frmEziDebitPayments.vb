' Loads the payment gateway service named in the centre details, then lists EziDebitTransactions
' rows for the picked dates in a Janus grid, backed by dtPayments. Download first syncs gateway
' results onto the local rows on a worker thread, matching them by EziKmReference. It then opens a
' progress dialog that turns unreceipted paid groups into receipts and unrefunded refunded groups
' into refunds, through PaymentManager. After each receipt or refund, every affected child account
' is re-summarised. Worker code reaches the controls only through BeginLongTask, FinishLongTask,
' UpdateStatusMessage and the Invoke calls, and PaymentService must be loaded before anything that
' reads feature flags or calls the gateway.
Imports System.Windows.Threading
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives
Imports VALLANOR.CCS.Client
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX
''' <summary>
''' Lists gateway transactions for the picked date range, syncs them from the configured gateway,
''' then turns paid and refunded rows into receipts and refunds on the family accounts. Long work
''' runs on worker threads and reaches the controls through Invoke (under Mono no WPF dispatcher runs).
''' </summary>
Public Class frmEziDebitPayments


    ''' <summary>
    ''' One instance serves both GenerateReceipts and GenerateRefunds, which use it to recalculate
    ''' each child's paid, fee and balance totals after money moves.
    ''' </summary>
    Private mAccountGenerator As AccountFeeGenerator = New AccountFeeGenerator
    ''' <summary>
    ''' Grid data source, replaced wholesale by each RefreshPayments call. butPrint and
    ''' RequestPaymentsByPaymentIds read it, so it reflects the range last loaded, which can differ
    ''' from the current picker values.
    ''' </summary>
    Private dtPayments As DataTable

    ''' <summary>
    ''' Set once in LoadPaymentService. If that throws during Load it stays Nothing, and InitUI,
    ''' sync, cancel and double-click, which all dereference it, will fail.
    ''' </summary>
    Private PaymentService As IPaymentGatewayService

    Private Sub frmEziDebitPayments_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Ixririo users get multi-row selection and the mark-as-cancelled button. Other users keep
        ' the designer's single selection with that button hidden.
        If clsCentreDetails.IsIxririoPassword = True Then
            grdPayments.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
            btnMarkTransactionAsCancelled.Visible = True
        End If


        dtpEndDate.MaxDate = Date.Today
        dtpEndDate.Value = Date.Today
        ' The start picker cannot reach today and the end picker cannot pass today. The default
        ' start is 14 days back, so with both ends inclusive the first load covers 15 calendar
        ' days.
        dtpStartDate.MaxDate = Date.Today.AddDays(-1)
        dtpStartDate.Value = Date.Today.AddDays(-14)

        RunOnLoaded(Sub()
                        ' Service lookup, first load and default filter share one Try. A missing
                        ' or unregistered gateway therefore shows an error instead of breaking
                        ' Load, but the filter and InitUI are then skipped.
                        Try
                            LoadPaymentService()
                            RefreshPayments()
                            ' The default view keeps rows with an empty KMReceiptID whose KMStatus
                            ' is the literal "pending" or "failed". The two conditions are joined
                            ' with And.
                            Dim filterPendingOnly = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMReceiptID"), ConditionOperator.IsEmpty, Nothing)
                            Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {"pending", "failed"})
                            filterPendingOnly.AddCondition(LogicalOperator.And, filterByStatus)
                            grdPayments.RootTable.ApplyFilter(filterPendingOnly)

                            ' Must follow LoadPaymentService because it reads PaymentService
                            ' feature flags.
                            InitUI()
                            grdPayments.MoveFirst()
                        Catch ex As Exception
                            ShowErrorMessage(Me, ex, "Unsuccessful")
                        End Try
                    End Sub)
    End Sub

    Private Sub InitUI()
        ' Show payment action buttons, based on the support provided by the payment provider
        btnCancelPayment.Visible = PaymentService.HasFeatureSpecific(PaymentConstants.FeatureFlags.CancelPayment)

        btnRefundPayment.Visible = PaymentService.HasFeature(PaymentConstants.FeatureFlags.PaymentRefunds)
    End Sub

    Private Sub LoadPaymentService()
        ' Load Centre Details
        Dim paymentGatewayType As String = clsCentreDetails.PaymentGatewayType

        ' A Nothing or empty gateway type stops here with a message pointing to Centre Details,
        ' which the Load handler's Catch displays.
        If String.IsNullOrEmpty(paymentGatewayType) Then
            Throw New InvalidOperationException("Payment Gateway Type not specified, please set it up on Centre Details.")
        End If

        PaymentService = Bootstrap.GetServiceByKeyName(Of IPaymentGatewayService)(paymentGatewayType)

        ' Turns a failed lookup into a readable error instead of a later null dereference.
        If PaymentService Is Nothing Then
            Throw New InvalidOperationException($"Payment Gateway {paymentGatewayType} is not registed. Please contact support.")
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds dtPayments from scratch for the picker range, limited to the configured gateway
    ''' type. Both dates are inclusive and sent as yyyy-MM-dd. The inner joins drop any transaction
    ''' whose family or child row is missing. This can run on a worker thread, so only the grid
    ''' binding goes through the form's Invoke.
    ''' </summary>
    Private Sub RefreshPayments()

        ' payments
        dtPayments = gblDBConnector.GetDataTable(
            $"Select 
	                         concat_ws(', ',f.GuardiansSurname, f.GuardiansFirstname) as GuardianName
	                        ,concat_ws(', ',c.Surname, c.Firstname) as ChildName
	                        ,ezi.* 
                        From (EziDebitTransactions as ezi
                        Inner Join Families as f On ezi.FamilyGuid = f.FamilyGuid)
                        Inner Join Children as c On ezi.ChildGuid = c.ChildrenGuid
                        Where ezi.UploadedDate between '{dtpStartDate.Value:yyyy-MM-dd}' 
                                And '{dtpEndDate.Value:yyyy-MM-dd}'
                            And ezi.GatewayType = '{If(clsCentreDetails.PaymentGatewayType, "").EscapeToSql()}'"
        )

        ' The description column exists only in memory and is never written back. Each call adds
        ' it to a freshly filled table, so it is never added twice.
        dtPayments.Columns.Add("EziPaymentStatusDesc", GetType(String))
        For Each dr As DataRow In dtPayments.Rows
            ' Interpolation turns a DBNull status into an empty string, which falls to Case Else
            ' and stays empty.
            dr("EziPaymentStatusDesc") = Me.GetPaymentStatusDescription($"{dr("EziPaymentStatus")}")
        Next

        ' Only the binding touches a control, so only it is marshalled. Filling the table can stay
        ' on the worker thread.
        Me.Invoke(New MethodInvoker(Sub()
                                grdPayments.DataSource = dtPayments
                            End Sub))
    End Sub

    ''' <summary>
    ''' Goes through Invoke so callers on the UI thread or on a worker can use it. Disabling both
    ''' panels and the grid stops a second long operation from starting while one runs.
    ''' </summary>
    Private Sub BeginLongTask()

        Me.Invoke(New MethodInvoker(Sub()
                                pnBottom.Enabled = False
                                pnTop.Enabled = False
                                grdPayments.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    ''' <summary>
    ''' Pairs with BeginLongTask and is called from Finally blocks, so the form re-enables even
    ''' after an error.
    ''' </summary>
    Private Sub FinishLongTask()

        Me.Invoke(New MethodInvoker(Sub()
                                pnBottom.Enabled = True
                                pnTop.Enabled = True
                                grdPayments.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' SyncPayments calls this from a Task.Run worker, hence the Invoke.
    ''' </summary>
    Private Sub UpdateStatusMessage(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lblStatusMessage.Text = message
                            End Sub))
    End Sub

    ''' <summary>
    ''' Selects every paid row still without a receipt across all dates, not only the picker range.
    ''' It writes receipt numbers back one group at a time through a command-builder adapter.
    ''' </summary>
    Private Sub GenerateReceipts(frmDialog As frmGenericProgressDialog)

        Using conn = New MySqlConnection(gblConnectionString)
            conn.Open()

            Using dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter($"Select 
                     EziDebitTransactions.*
                    ,(Select concat_ws(', ', GuardiansSurname, GuardiansFirstname) From Families Where FamilyGuid = EziDebitTransactions.FamilyGuid) as FamilyName
                    ,(Select concat_ws(', ', Surname, Firstname) From Children Where ChildrenGuid = EziDebitTransactions.ChildGuid) as ChildName
                From EziDebitTransactions Where KMReceiptId is null And KMStatus = '{PaymentStatus.TRANSACTION_STATUS_PAID}'", conn)
                Dim builder As New MySqlCommandBuilder(dataAdapter)
                ' OverwriteChanges makes each generated UPDATE match on the primary key alone. A
                ' row edited elsewhere since the fill is overwritten instead of raising a
                ' concurrency error.
                builder.ConflictOption = ConflictOption.OverwriteChanges

                Dim dataset As DataSet = New DataSet()
                Dim table As DataTable

                dataAdapter.Fill(dataset, "EziDebitTransactions")
                table = dataset.Tables("EziDebitTransactions")

                ' Group by transaction (reference code)
                Dim transactionGroups As List(Of IGrouping(Of String, DataRow)) = table.AsEnumerable.GroupBy(Function(row) $"{row("EziKmReference")}").ToList()

                frmDialog.BeginProgress(transactionGroups.Count)

                For Each transactionGroup As IGrouping(Of String, DataRow) In transactionGroups

                    ' Advances once per group, matching the count given to BeginProgress.
                    frmDialog.IncrementProgress(1)

                    ' A new manager per group, disposed when the group ends, so its ProgressStatus
                    ' handler to the dialog lasts only for that payment.
                    Using manager As PaymentManager = New PaymentManager()
                        AddHandler manager.ProgressStatus, AddressOf frmDialog.AddMessage

                        ' Family guid, family name and settlement date come from the group's first
                        ' row, on the basis that every row of one payment belongs to the same
                        ' family.
                        Dim familyGuid As String = $"{transactionGroup.First()("FamilyGuid")}"
                        Dim familyName As String = $"{transactionGroup.First()("FamilyName")}"
                        Dim transactionReference As String = transactionGroup.Key
                        Dim totalPaidAmount As Decimal = transactionGroup.Sum(Function(row) DecCheck(row("UploadedAmount")))
                        ' Date.Today is passed as the fallback for the settlement date.
                        Dim debitedDate = DateTimeUtils.ParseDateOrDefault(transactionGroup.First()("EziSettlementDate"), Date.Today)
                        frmDialog.AddMessage($" ## Processing payment for the family {familyName}")
                        frmDialog.AddMessage($"  - Ezi Reference{vbTab}: {transactionReference}")
                        frmDialog.AddMessage($"  - Total Amount{vbTab}: $ {totalPaidAmount:n2}")
                        frmDialog.AddMessage($"  - Debit Date{vbTab}: {debitedDate:dd/MM/yyyy}")

                        Dim paymentDetails As New EziDebitPaymentDetails() With {
                            .EziDebitPaymentReference = transactionReference,
                            .FamilyGuid = familyGuid,
                            .FamilyName = familyName,
                            .PaymentDate = CDate(debitedDate),
                            .TotalAmount = totalPaidAmount,
                            .PaymentItens = transactionGroup.Select(Function(row) New EziDebitPaymentItem With {
                                .Amount = DecCheck(row("UploadedAmount")),
                                .ChildGuid = $"{row("ChildGuid")}",
                                .ChildName = $"{row("ChildName")}"
                                }).ToList
                        }

                        ' If this throws, the rows of this group are not updated and the exception
                        ' ends the whole run in ProcessPaymentRecords. Groups already finished
                        ' stay saved because Update runs per group.
                        Dim result As EziDebitPaymentResult = manager.ProcessPayment(paymentDetails)

                        For Each dr As DataRow In transactionGroup
                            ' Every row of the group gets the same receipt number. KMStatus is set
                            ' to paid again, as the query already required.
                            dr("KMReceiptId") = result.ReceiptNumber
                            dr("KMStatus") = PaymentStatus.TRANSACTION_STATUS_PAID

                            ' Update account records
                            Dim childGuid = dr("ChildGuid")
                            Dim childName = dr("ChildName")
                            frmDialog.AddMessage($"Summarising account transactions for the child {childName}")
                            ' Re-summarise child's account paid, fees and balance
                            mAccountGenerator.SummariseAccount(childGuid, familyGuid, result.YearWeek)
                        Next

                        frmDialog.AddMessage($" ## Done")
                        frmDialog.AddMessage("")

                        ' Saved per group, so a failure in a later group does not roll back
                        ' receipts already issued.
                        dataAdapter.Update(dataset, "EziDebitTransactions")
                        table.AcceptChanges()

                    End Using

                Next

                ' The closing message depends only on whether any groups were found.
                If transactionGroups.Count > 0 Then
                    frmDialog.AddMessage("All payments were processed by me for you with love ;)")
                Else
                    frmDialog.AddMessage("Sorry, you do not have payment to be processed yet. ;(")
                End If

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Mirrors GenerateReceipts for refunded rows lacking a RefundId. It sums RefundAmount rather
    ''' than UploadedAmount and writes only RefundId, leaving KMStatus unchanged.
    ''' </summary>
    Private Sub GenerateRefunds(frmDialog As frmGenericProgressDialog)

        Using conn = New MySqlConnection(gblConnectionString)
            conn.Open()

            Using dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter($"Select 
                     EziDebitTransactions.*
                    ,(Select concat_ws(', ', GuardiansSurname, GuardiansFirstname) From Families Where FamilyGuid = EziDebitTransactions.FamilyGuid) as FamilyName
                    ,(Select concat_ws(', ', Surname, Firstname) From Children Where ChildrenGuid = EziDebitTransactions.ChildGuid) as ChildName
                From EziDebitTransactions Where RefundId is null And KMStatus = '{PaymentStatus.TRANSACTION_STATUS_REFUNDED}'", conn)
                Dim builder As New MySqlCommandBuilder(dataAdapter)
                builder.ConflictOption = ConflictOption.OverwriteChanges

                Dim dataset As DataSet = New DataSet()
                Dim table As DataTable

                dataAdapter.Fill(dataset, "EziDebitTransactions")
                table = dataset.Tables("EziDebitTransactions")

                ' Group by transaction (reference code)
                Dim transactionGroups As List(Of IGrouping(Of String, DataRow)) = table.AsEnumerable.GroupBy(Function(row) $"{row("EziKmReference")}").ToList()

                frmDialog.BeginProgress(transactionGroups.Count)

                For Each transactionGroup As IGrouping(Of String, DataRow) In transactionGroups
                    frmDialog.IncrementProgress(1)

                    Dim familyGuid As String = $"{transactionGroup.First()("FamilyGuid")}"
                    Dim familyName As String = $"{transactionGroup.First()("FamilyName")}"
                    ' The refund description comes from the first row only. Other rows'
                    ' descriptions are ignored.
                    Dim refundDescription As String = $"{transactionGroup.First()("RefundDescription")}"
                    Dim transactionReference As String = transactionGroup.Key
                    Dim refundAmount As Decimal = transactionGroup.Sum(Function(row) DecCheck(row("RefundAmount")))
                    ' Refunds are dated on the day they are processed, not on any date from the
                    ' gateway.
                    Dim refundDate = Date.Today
                    Using manager As PaymentManager = New PaymentManager()
                        AddHandler manager.ProgressStatus, AddressOf frmDialog.AddMessage

                        frmDialog.AddMessage($" ## Processing refund payment for the family {familyName}")
                        frmDialog.AddMessage($"  - Reference{vbTab}: {transactionReference}")
                        frmDialog.AddMessage($"  - Refund Amount{vbTab}: $ {refundAmount:n2}")
                        frmDialog.AddMessage($"  - Refund Comments{vbTab}: {refundDescription}")

                        Dim refundDetails As New RefundDetails() With {
                            .FamilyGuid = familyGuid,
                            .Amount = refundAmount,
                            .RefundDate = refundDate,
                            .PaymentReference = transactionReference,
                            .Description = refundDescription,
                            .Items = transactionGroup.Select(Function(row) New RefundDetailsItem With {
                                .Amount = DecCheck(row("RefundAmount")),
                                .ChildGuid = $"{row("ChildGuid")}",
                                .ChildName = $"{row("ChildName")}"
                                }).ToList
                        }

                        ' A failure here behaves as in GenerateReceipts: this group is left
                        ' unsaved and the remaining groups are skipped.
                        Dim result As RefundProcessResult = manager.ProcessRefund(refundDetails)

                        For Each dr As DataRow In transactionGroup
                            dr("RefundId") = result.RefundNumber

                            ' Update account records
                            Dim childGuid = dr("ChildGuid")
                            Dim childName = dr("ChildName")
                            frmDialog.AddMessage($"Summarising account transactions for the child {childName}")
                            ' Each child of the refunded payment is re-summarised for the week the
                            ' refund result reports.
                            mAccountGenerator.SummariseAccount(childGuid, familyGuid, result.YearWeek)
                        Next

                        frmDialog.AddMessage($" ## Done")
                        frmDialog.AddMessage("")

                        ' Saved per group, like receipts.
                        dataAdapter.Update(dataset, "EziDebitTransactions")
                        table.AcceptChanges()
                    End Using

                Next

                If transactionGroups.Count > 0 Then
                    frmDialog.AddMessage("All refunds were processed.")
                Else
                    frmDialog.AddMessage("There isn't any refund to be processed")
                End If

            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Receipts are generated before refunds. This runs on a worker thread, so the dialog is shown
    ''' through the form's Invoke. Invoke blocks until the dialog closes, and then the grid is
    ''' refreshed to show the new receipt and refund ids.
    ''' </summary>
    Private Sub ProcessPaymentRecords()

        Dim frmDialog = New frmGenericProgressDialog()

        ' New Task creates the work without starting it. The dialog receives it through
        ' ProcessTask.
        frmDialog.ProcessTask = New Task(Sub()
                                             Try
                                                 Me.GenerateReceipts(frmDialog)
                                                 ' An exception during receipts skips refunds
                                                 ' entirely, because both calls share one Try.
                                                 Me.GenerateRefunds(frmDialog)
                                             Catch ex As Exception
                                                 frmDialog.AddMessage($" [ERROR] {ex.Message}")
                                                 ShowErrorMessage(Me, ex, "Unsuccessful")
                                             Finally
                                                 ' FinishProgress runs after success and after
                                                 ' failure alike.
                                                 frmDialog.FinishProgress()
                                             End Try
                                         End Sub)

        Me.Invoke(New MethodInvoker(Sub()
                                frmDialog.ShowDialog()
                                ' Runs on the UI thread after the dialog closes. Calling Invoke
                                ' from the owning thread runs the delegate directly, so
                                ' RefreshPayments' own Invoke is fine here.
                                Me.RefreshPayments()
                            End Sub))

    End Sub

    ''' <summary>
    ''' Maps both the single-letter gateway codes and the lowercase words to display text. Unknown
    ''' codes pass through unchanged, so "X" shows as "X" and "paid" shows as "Successful".
    ''' </summary>
    Private Function GetPaymentStatusDescription(paymentStatus As String) As Object
        Select Case paymentStatus
            Case "S", "paid"
                Return "Successful"

            Case "P", "pending"
                Return "Pending - Sent to Bank for Processing"

            Case "D"
                Return "Dishonoured"

            Case "F", "failed"
                Return "Fatal Dishonour "

            Case "W"
                Return "Waiting Payment"

            Case Else
                Return paymentStatus

        End Select
    End Function

    Private Sub btnFilterNotProcessed_Click(sender As Object, e As EventArgs) Handles btnFilterNotProcessed.Click
        ' Clearing first makes each filter button replace the current view instead of stacking on
        ' it.
        Me.grdPayments.RemoveFilters()
        Dim filterPendingOnly = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMReceiptID"), ConditionOperator.IsEmpty, Nothing)
        ' Unlike the default view from Load, this keeps only pending rows, not failed ones.
        Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {PaymentStatus.TRANSACTION_STATUS_PENDING})

        filterPendingOnly.AddCondition(LogicalOperator.And, filterByStatus)
        grdPayments.RootTable.ApplyFilter(filterPendingOnly)
    End Sub

    Private Sub btnFilterProcessed_Click(sender As Object, e As EventArgs) Handles btnFilterProcessed.Click
        Me.grdPayments.RemoveFilters()

        ' Shows paid rows whether or not a receipt has been generated yet.
        Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {PaymentStatus.TRANSACTION_STATUS_PAID})
        grdPayments.RootTable.ApplyFilter(filterByStatus)
    End Sub

    Private Sub btnFilterFail_Click(sender As Object, e As EventArgs) Handles btnFilterFail.Click
        Me.grdPayments.RemoveFilters()

        Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {PaymentStatus.TRANSACTION_STATUS_FAILED})
        grdPayments.RootTable.ApplyFilter(filterByStatus)
    End Sub

    Private Sub btnFilterAllPayments_Click(sender As Object, e As EventArgs) Handles btnFilterAllPayments.Click
        Me.grdPayments.RemoveFilters()
    End Sub

    ''' <summary>
    ''' Only users without IsIxririoPassword have the cancel button toggled here, and it is enabled
    ''' only for rows with no receipt whose KMStatus is pending. For the others it keeps its current
    ''' state. A Nothing row makes the comparison Nothing, which If treats as false.
    ''' </summary>
    Private Sub grdPayments_SelectionChanged(sender As Object, e As EventArgs) Handles grdPayments.SelectionChanged
        ' Nothing is done for group or header rows, or when no row is current.
        Dim row = grdPayments.GetRow()
        If row?.RowType = RowType.Record Then
            Dim dataRow = CType(Me.grdPayments.GetRow.DataRow, DataRowView)

            Dim kmReceiptId = $"{dataRow("KMReceiptId")}"
            Dim kmStatus = $"{dataRow("KMStatus")}"

            If Not (clsCentreDetails.IsIxririoPassword = True) Then
                Me.btnCancelPayment.Enabled = String.IsNullOrEmpty(kmReceiptId) AndAlso kmStatus = PaymentStatus.TRANSACTION_STATUS_PENDING
            End If

        End If

    End Sub

    ''' <summary>
    ''' Changes only the local status and makes no gateway call. The update is by EziKmReference, so
    ''' every child row of the same payment is marked cancelled, not only the selected row. Multiple
    ''' selection is enabled only for IsIxririoPassword in Load.
    ''' </summary>
    Private Sub btnMarkTransactionAsCancelled_Click(sender As Object, e As EventArgs) Handles btnMarkTransactionAsCancelled.Click
        If ShowConfirm(Me, "Do you wish to mark as cancelled in DordaNia?", "Confirmation") = DialogResult.Yes Then

            ' Each selected row issues its own update by reference, so two selected rows of one
            ' payment update the same records twice.
            For Each transactionItem As GridEXSelectedItem In Me.grdPayments.SelectedItems
                Dim dataRow = CType(transactionItem.GetRow.DataRow, DataRowView)
                Dim kmReference = $"{dataRow("EziKmReference")}"

                gblDBConnector.ExecuteNonQuery($"Update EziDebitTransactions Set KMStatus = '{PaymentStatus.TRANSACTION_STATUS_CANCELLED}' Where EziKmReference = '{kmReference.EscapeToSql()}'")
            Next

            MessageBox.Show("Transaction record(s) updated.")
            Me.RefreshPayments()
        End If

    End Sub

    ''' <summary>
    ''' Low and high both start at today, so today always falls inside the range. Rows from 10 and 5
    ''' days ago give a low of 10 days ago and a high of today.
    ''' </summary>
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim frm As New frmEziDebitReportSelection
        Dim LowDate As Date = Today                                         'start off with high values that will immediately be overwritten
        Dim HighDate As Date = Today                                        'start off with low values that will immediately be overwritten

        For Each row As DataRow In Me.dtPayments.Rows
            If Not IsDBNull(row("UploadedDate")) Then
                ' Only the date part is compared, so a time of day on UploadedDate does not change
                ' the result.
                If CDate(row("UploadedDate")).Date < LowDate Then
                    LowDate = CDate(row("UploadedDate"))
                End If
            End If

            If Not IsDBNull(row("UploadedDate")) Then
                If CDate(row("UploadedDate")).Date > HighDate Then
                    HighDate = CDate(row("UploadedDate"))
                End If
            End If
        Next

        frm.MdiParent = Me.MdiParent
        frm.Show()                                                          'show the form so the events are generated
        frm.SetDates(LowDate, HighDate)                               'set the dates for the reports
    End Sub

    Private Sub btnRefundPayment_Click(sender As Object, e As EventArgs) Handles btnRefundPayment.Click
        Dim gridRow = grdPayments.GetRow()
        ' Runs only for a real data row. The checks below stop the request before any gateway
        ' dialog opens.
        If gridRow?.RowType = RowType.Record Then
            Dim dataRow = CType(Me.grdPayments.GetRow.DataRow, DataRowView)

            Dim kmReference = $"{dataRow("EziKmReference")}"
            Dim gatewayCustomerId = $"{dataRow("FamilyEziReference")}"
            Dim paymentDate As Date

            ' Formatting and reparsing drops the time of day. If the value cannot be parsed,
            ' TryParse leaves paymentDate at Date.MinValue.
            Date.TryParse($"{dataRow("UploadedDate"):yyyy-MM-dd}", paymentDate)


            Dim kmReceiptId = $"{dataRow("KMReceiptId")}"
            Dim kmStatus = $"{dataRow("KMStatus")}"
            Dim familyGuid = $"{dataRow("FamilyGuid")}"
            Dim familyName = $"{dataRow("GuardianName")}"
            Dim invoiceId = $"{dataRow("EziInvoiceId")}"
            Dim paymentId = $"{dataRow("EziPaymentId")}"

            ' A refund needs a receipt first, which only the download and processing run produces.
            If String.IsNullOrEmpty(kmReceiptId) Then
                ShowErrorMessage(Me, "Payment can not be refunded, synchronise the payments first.", "Unsuccessful")
                Return
            End If

            If kmStatus <> PaymentStatus.TRANSACTION_STATUS_PAID Then
                ShowErrorMessage(Me, $"Only payments with status equals PAID can be refunded.", "Unsuccessful")
                Return
            End If

            ' Loads every row sharing the payment reference, so the refund request lists each
            ' child's share of the payment.
            Dim table = gblDBConnector.GetDataTable($"Select t.UploadedAmount, t.ChildGuid
                                                                    ,(select concat_ws(', ', Surname, FirstName) From Children Where ChildrenGuid = t.ChildGuid) as ChildName 
                                                            From EziDebitTransactions as t 
                                                            Where t.ezikmreference = '{kmReference.EscapeToSql()}'")

            ' Select without ToList is deferred, so these items are built each time Items is
            ' enumerated, and the amount is converted to Double.
            Dim itens = table.AsEnumerable().Select(Function(row) New DordaNia.Services.PaymentGateways.Primitives.RefundRequestItem() With {
                                                     .Amount = CDbl(DecCheck(row("UploadedAmount"))),
                                                     .ReferenceCode = $"{row("ChildGuid")}",
                                                     .Description = $"{row("ChildName")}"
                                                     })

            Dim request = New Primitives.RefundRequest() With {
                    .GatewayCustomerId = gatewayCustomerId,
                    .InvoiceId = invoiceId,
                    .PaymentDate = paymentDate,
                    .PaymentId = paymentId,
                    .Items = itens
                    }

            ' The grid reloads only when the dialog returns OK.
            If frmGatewayRefundPaymentDialog.ShowRefundDialog(familyGuid, familyName, kmReference, request) = DialogResult.OK Then
                RefreshPayments()
            End If
        End If
    End Sub

    Private Sub btnFilterByCancelled_Click(sender As Object, e As EventArgs) Handles btnFilterByCancelled.Click

        Me.grdPayments.RemoveFilters()

        Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {PaymentStatus.TRANSACTION_STATUS_CANCELLED})
        grdPayments.RootTable.ApplyFilter(filterByStatus)

    End Sub

    Private Sub btnFilterByRefunded_Click(sender As Object, e As EventArgs) Handles btnFilterByRefunded.Click

        Me.grdPayments.RemoveFilters()

        Dim filterByStatus = New GridEXFilterCondition(grdPayments.RootTable.Columns("KMStatus"), ConditionOperator.In, New String() {PaymentStatus.TRANSACTION_STATUS_REFUNDED})
        grdPayments.RootTable.ApplyFilter(filterByStatus)

    End Sub

    Private Sub grdPayments_RowDoubleClick(sender As Object, e As RowActionEventArgs) Handles grdPayments.RowDoubleClick
        If e.Row.RowType = RowType.Record Then
            ' Only the two recognised gateways have a details view. For any other gateway a
            ' double-click does nothing.
            If PaymentService.IsEzyPay() Then
                ShowEzyPayPaymentDetails()
            ElseIf PaymentService.IsChildcareEasyPay() Then
                ShowChildcareEasyPayPaymentDetails()
            End If
        End If
    End Sub

    Private Sub ShowEzyPayPaymentDetails()
        Dim dataRow = CType(Me.grdPayments.GetRow.DataRow, DataRowView)

        Dim paymentId = $"{dataRow("EziPaymentId")}"

        frmEzyPayPaymentDetails.ShowPaymentDialog(paymentId)
    End Sub

    Private Async Function RequestPaymentsByPaymentIds(fromDate As Date, toDate As Date) As Task(Of IEnumerable(Of Primitives.Payment))
        ' Looked up by the reference the payment was uploaded with (EziKmReference), which is what
        ' FromPaymentReference carries; the upload leaves EziPaymentId blank.
        Dim ids = Me.dtPayments.Select($"EziPaymentId Is Not Null And (UploadedDate >= '{fromDate:yyyy-MM-dd}' and UploadedDate <= '{toDate:yyyy-MM-dd}')").Select(Function(row) $"{row("EziKmReference")}").Distinct().ToList()
        ' Lookups run 10 at a time. With 23 references the batches are 10, 10 and 3, then a fourth
        ' Skip returns nothing and the loop exits.
        Dim batchSize As Integer = 10
        Dim currentIndex As Integer = 0
        Dim results As New List(Of Primitives.Payment)

        Do
            Dim currentBatch = ids.Skip(batchSize * currentIndex).Take(batchSize)

            If currentBatch.Count = 0 Then
                Exit Do
            End If

            ' Task.WhenAll waits for the whole batch. An exception from any call propagates
            ' through Await and ends the sync.
            Dim paymentResults = Await Task.WhenAll(currentBatch.Select(Of Task(Of Primitives.GatewayResult(Of Primitives.Payment)))(Function(id) PaymentService.GetPaymentAsync(Primitives.GetPaymentFilter.FromPaymentReference(id))))

            ' Unsuccessful lookups are dropped silently, so those rows keep their old gateway
            ' fields.
            results.AddRange(paymentResults.Where(Function(pr) pr.WasSuccessful).Select(Function(pr) pr.Result))

            currentIndex += 1
        Loop

        Return results
    End Function

    Private Async Function RequestPayments(fromDate As Date, toDate As Date) As Task(Of IEnumerable(Of Primitives.Payment))

        ' Gateways that can list payments answer in one ranged call. The others fall back to one
        ' lookup per local reference.
        If PaymentService.HasFeature(PaymentConstants.FeatureFlags.ListPayments) Then
            Dim result = Await PaymentService.GetPaymentsAsync(ListPaymentsFilter.Create().WithDateRange(fromDate, toDate))

            ' An unsuccessful list call aborts the sync with the gateway's reason, which the
            ' download handler shows.
            If Not result.WasSuccessful Then
                Throw New InvalidOperationException(result.ErrorReason)
            End If

            Return result.Result
        End If

        Return Await Me.RequestPaymentsByPaymentIds(fromDate, toDate)
    End Function

    Private Async Function SyncPayments() As Task(Of Boolean)

        UpdateStatusMessage("Download and syncing payments...")

        Dim payments = Await RequestPayments(dtpStartDate.Value, dtpEndDate.Value)

        ' Returning False ends only the sync. btnDownloadPayments_Click ignores the result and
        ' still goes on to processing.
        If payments.Count = 0 Then
            Me.UpdateStatusMessage("There is none payment to be processed.")
            Return False
        End If

        Me.UpdateStatusMessage($"Found {payments.Count} payment(s) to be synchronised.")

        Using conn = New MySqlConnection(gblConnectionString)
            ' Reloads the range straight from the database for writing. Unlike RefreshPayments,
            ' this select does not filter by GatewayType.
            Using dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter($"Select * From EziDebitTransactions Where UploadedDate between '{dtpStartDate.Value:yyyy-MM-dd}' and '{dtpEndDate.Value:yyyy-MM-dd}'", conn)
                Dim builder As New MySqlCommandBuilder(dataAdapter)
                builder.ConflictOption = ConflictOption.OverwriteChanges

                Dim dataset As DataSet = New DataSet()
                Dim table As DataTable

                dataAdapter.Fill(dataset, "EziDebitTransactions")
                table = dataset.Tables("EziDebitTransactions")

                For Each paymentItem In payments
                    ' Payments are matched by reference code. A payment with no local row changes
                    ' nothing, and several rows with one reference all get the same values.
                    Dim rows = table.Select($"EziKmReference = '{paymentItem.ReferenceCode.EscapeToSql}'")

                    For Each dr In rows
                        ' Missing gateway dates are stored as DBNull.
                        dr("EziDebitDate") = If(paymentItem.Date, DBNull.Value)
                        dr("EziSettlementDate") = If(paymentItem.SettlementDate, DBNull.Value)
                        dr("EziPaymentMethod") = paymentItem.PaymentMethod
                        dr("EziPaymentId") = paymentItem.Id
                        dr("EziInvoiceId") = paymentItem.InvoiceId
                        ' At most the first 250 characters of the reason are kept, then trimmed. A
                        ' 300-character reason is stored as its first 250 characters.
                        dr("EziBankFailedReason") = Trim(Mid(paymentItem.FailedPaymentReason, 1, 250))
                        dr("EziBankReceiptId") = paymentItem.DocumentNumber
                        dr("EziBankReturnCode") = paymentItem.FailedPaymentCode
                        dr("EziPaymentAmount") = paymentItem.TotalAmount
                        dr("EziPaymentStatus") = paymentItem.GatewayStatus
                        ' The gateway's normalised status is what GenerateReceipts and
                        ' GenerateRefunds later select on, as paid or refunded.
                        dr("KMStatus") = paymentItem.Status
                        dr("GatewayTransactionFee") = paymentItem.TotalFee
                    Next
                Next

                ' One Update writes every changed row in the range. The table is discarded
                ' afterwards, so no AcceptChanges is needed.
                dataAdapter.Update(dataset, "EziDebitTransactions")
            End Using
        End Using


        Me.UpdateStatusMessage("Payment(s) synchronised.")

        ' Runs on the worker thread. Only the grid binding inside it is marshalled.
        Me.RefreshPayments()

        Return True
    End Function

    Private Async Sub btnDownloadPayments_Click(sender As Object, e As EventArgs) Handles btnDownloadPayments.Click

        Try
            Me.BeginLongTask()

            ' Task.Run unwraps the async function, so Await waits for the whole sync and any
            ' exception from it reaches the Catch below.
            Dim syncResult = Await Task.Run(Function() Me.SyncPayments)

            ' ProcessPaymentRecords blocks its worker inside Invoke until the dialog closes, so
            ' FinishLongTask runs only after processing is done.
            Await Task.Run(AddressOf ProcessPaymentRecords)

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            Me.FinishLongTask()
        End Try

    End Sub

    Private Sub ShowChildcareEasyPayPaymentDetails()
        Dim dataRow = CType(Me.grdPayments.GetRow.DataRow, DataRowView)

        Dim paymentId = $"{dataRow("EziPaymentId")}"
        Dim paymentReference = $"{dataRow("EziKmReference")}"
        ' The transaction id is read from GatewayAdditionalReference and passed to the details
        ' dialog with the payment id and reference.
        Dim transactionId = $"{dataRow("GatewayAdditionalReference")}"


        ' The grid reloads only when the details dialog returns OK.
        If frmCCEasyPayPaymentDetails.ShowPaymentDetailsDialog(paymentId, paymentReference, transactionId) = DialogResult.OK Then
            Me.RefreshPayments()
        End If
    End Sub

    Private Async Sub btnRefreshPayments_Click(sender As Object, e As EventArgs) Handles btnRefreshPayments.Click
        Me.BeginLongTask()

        Try
            ' Rebuilds the table off the UI thread. The controls stay disabled until the reload
            ' finishes.
            Await Task.Run(AddressOf RefreshPayments)

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            Me.FinishLongTask()
        End Try

    End Sub

    Private Async Sub btnCancelPayment_Click(sender As Object, e As EventArgs) Handles btnCancelPayment.Click
        Dim row = grdPayments.GetRow()
        If row?.RowType = RowType.Record Then
            Dim dataRow = CType(Me.grdPayments.GetRow.DataRow, DataRowView)

            Dim kmReference = $"{dataRow("EziKmReference")}"
            Dim gatewayCustomerId = $"{dataRow("FamilyEziReference")}"
            Dim paymentDate As Date

            Date.TryParse($"{dataRow("UploadedDate"):yyyy-MM-dd}", paymentDate)


            Dim kmReceiptId = $"{dataRow("KMReceiptId")}"
            Dim gatewayPaymentStatus = $"{dataRow("EziPaymentStatus")}"

            Dim invoiceId = $"{dataRow("EziInvoiceId")}"
            Dim paymentId = $"{dataRow("EziPaymentId")}"

            ' Cancelling is refused once a receipt exists, and the message points to giving a
            ' credit instead.
            If Not String.IsNullOrEmpty(kmReceiptId) Then
                ShowErrorMessage(Me, $"Payment can not be cancelled, a receipt id was generated for this record. You can give this money back as a credit for the customer.", "Unsuccessful")
                Return
            End If

            Try
                Me.BeginLongTask()

                ' The amount is the sum over every row of the payment. Rows of 50 and 30 give a
                ' PaymentAmount of 80.0.
                Dim paymentAmount = DecCheck(gblDBConnector.GetDataTable($"Select t.UploadedAmount, t.ChildGuid
                                                                    ,(select concat(', ',Surname, FirstName) From Children Where ChildrenGuid = t.ChildGuid) as ChildName 
                                                            From EziDebitTransactions as t 
                                                            Where t.ezikmreference = '{kmReference.EscapeToSql()}'").Compute("SUM(UploadedAmount)", Nothing))

                Dim request = New Primitives.CancelPaymentRequest() With {.GatewayCustomerId = gatewayCustomerId,
                .InvoiceId = invoiceId,
                .PaymentDate = paymentDate,
                .PaymentId = paymentId,
                .PaymentAmount = CDbl(paymentAmount),
                .PaymentReference = kmReference}

                ' In this Async Sub, the code after Await resumes on the UI thread, so the message
                ' box and the refresh touch controls directly.
                Dim result = Await Me.PaymentService.CancelPaymentAsync(request)

                If result.WasSuccessful Then
                    ' Update KMStatus in the database
                    gblDBConnector.ExecuteNonQuery($"Update EziDebitTransactions Set KMStatus = '{PaymentStatus.TRANSACTION_STATUS_CANCELLED}' Where EziKmReference = '{kmReference.EscapeToSql()}'")
                    MessageBox.Show("Payment cancelled successfully", "All good", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.RefreshPayments()
                Else
                    ShowErrorMessage(Me, $"Payment can not be cancelled. {result.ErrorReason}", "Unsuccessful")
                End If

            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            Finally
                Me.FinishLongTask()
            End Try
        End If


    End Sub

    Private Sub butExport_Click(sender As Object, e As EventArgs) Handles butExport.Click
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing
        ' Excel starts before the Try, so the Finally below only has to close what was opened
        ' after it.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        Try

        xlApp.AlertBeforeOverwriting = False
        ' Alerts are off so SaveAs and Close do not stop on prompts.
        xlApp.DisplayAlerts = False
        xlWorkBook = xlApp.Workbooks.Add()
        xlWorkSheet = xlApp.Worksheets(1)
        xlWorkSheet.Cells(1, 1) = "GuardianName"
        xlWorkSheet.Cells(1, 2) = "ChildName"
        xlWorkSheet.Cells(1, 3) = "KMStatus"
        xlWorkSheet.Cells(1, 4) = "UploadedDate"
        xlWorkSheet.Cells(1, 5) = "UploadedAmount"
        xlWorkSheet.Cells(1, 6) = "EziPaymentStatus"
        xlWorkSheet.Cells(1, 7) = "KMReceiptID"
        xlWorkSheet.Cells(1, 8) = "EziBankFailedReason"
        xlWorkSheet.Cells(1, 9) = "EziBankReceiptId"
        xlWorkSheet.Cells(1, 10) = "FamilyEziReference"
        xlWorkSheet.Cells(1, 11) = "EziPaymentID"
        xlWorkSheet.Cells(1, 12) = "EziSettlementDate"
        xlWorkSheet.Cells(1, 13) = "EziDebitDate"
        xlWorkSheet.Cells(1, 14) = "EziKmReference"

        Dim i As Integer = 2
        ' Writes one sheet row per row returned by GetDataRows, starting below the header row,
        ' with columns in the same order as the headers.
        For Each row As GridEXRow In grdPayments.GetDataRows
            Dim c = CType(row.DataRow, DataRowView).Row
            xlWorkSheet.Cells(i, 1) = c("GuardianName").ToString()
            xlWorkSheet.Cells(i, 2) = c("ChildName").ToString()
            xlWorkSheet.Cells(i, 3) = c("KMStatus").ToString()
            xlWorkSheet.Cells(i, 4) = c("UploadedDate").ToString()
            xlWorkSheet.Cells(i, 5) = c("UploadedAmount").ToString()
            xlWorkSheet.Cells(i, 6) = c("EziPaymentStatus").ToString()
            xlWorkSheet.Cells(i, 7) = c("KMReceiptID").ToString()
            xlWorkSheet.Cells(i, 8) = c("EziBankFailedReason").ToString()
            xlWorkSheet.Cells(i, 9) = c("EziBankReceiptId").ToString()
            xlWorkSheet.Cells(i, 10) = c("FamilyEziReference").ToString()
            xlWorkSheet.Cells(i, 11) = c("EziPaymentID").ToString()
            xlWorkSheet.Cells(i, 12) = c("EziSettlementDate").ToString()
            xlWorkSheet.Cells(i, 13) = c("EziDebitDate").ToString()
            xlWorkSheet.Cells(i, 14) = c("EziKmReference").ToString()
            i = i + 1
        Next

        xlWorkSheet.Columns.AutoFit()
        ' An existing file is deleted first, so SaveAs writes a new copy in place of it.
        If System.IO.File.Exists("C:\KMData\Payments.xls") = True Then System.IO.File.Delete("C:\KMData\Payments.xls")
        xlWorkBook.SaveAs("C:\KMData\Payments.xls", , , , , , , , , )

        Finally
        ' Cleanup errors are swallowed. A SaveAs failure still propagates after Excel is closed,
        ' and the completion message is not shown.
        Try
            If xlWorkBook IsNot Nothing Then
                xlWorkBook.Close()
            End If

            xlApp.Workbooks.Close()
            xlApp.Quit()
        Catch eEndExcept As Exception
        End Try
        End Try

        xlWorkSheet = Nothing
        xlWorkBook = Nothing
        xlApp = Nothing
        MsgBox("Export Complete")
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        ' Ctrl+S reveals the hidden export button. The key is still passed to the base class, so
        ' normal handling continues.
        If keyData = (Keys.S Or Keys.Control) Then
            butExport.Visible = True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
