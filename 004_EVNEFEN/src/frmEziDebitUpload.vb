Imports System.ComponentModel
Imports DordaNia.Services.PaymentGateways
Imports MySql.Data.MySqlClient
Imports DordaNia.Services
Imports DordaNia.Services.PaymentGateways.Primitives
Imports Janus.Windows.GridEX

''' <summary>
''' Staff pick children with an outstanding balance and request payment through the configured
''' gateway. Each selected family becomes one payment request, with one item per child.
''' </summary>
Public Class frmEziDebitUpload
    Dim dtDataDisplayed As DataTable
    Dim dtFamilyList As DataTable
    ''' <summary>
    ''' Set only while an upload runs. FormClosing reads it to refuse closing until the background
    ''' work has finished.
    ''' </summary>
    Dim IsUploadingToEziDebit As Boolean = False

    ''' <summary>
    ''' Captured on the UI thread at load. Code running inside Task.Run uses it to reach the grid
    ''' and the panels.
    ''' </summary>
    Private dispatcherTimer As System.Windows.Threading.DispatcherTimer

    Private PaymentService As IPaymentGatewayService

    ''' <summary>
    ''' A family whose summed upload amount is below this gets no request, and no transaction rows
    ''' are written for it.
    ''' </summary>
    Private Const MIN_AMOUNT_TO_UPLOAD As Decimal = 5

    Private ValidYearWeekFilter As Boolean

    Private Sub frmEziUploadPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.RunOnLoaded(Sub()
                           Task.Run(Sub()
                                        Try
                                            ' A missing or unregistered gateway throws here, so
                                            ' the list is never loaded and the Upload button stays
                                            ' disabled.
                                            LoadPaymentService()

                                            BeginLongTask()
                                            RefreshPaymentsList()
                                        Catch ex As Exception
                                            Me.ShowErrorMessage(ex, "Unsuccessful")
                                        Finally
                                            FinishLongTask()
                                        End Try
                                    End Sub)
                       End Sub)


        ' Only RefreshPaymentsList enables Upload, once a payments table is bound to the grid.
        btnUpload.Enabled = False

        LoadList()

        ' The year-week restriction is a centre setting and is hidden when the setting is absent.
        Dim YearWeekAllowed = CentreSettingsManager.GetValue(Of Boolean)("YearWeekOptionForPaymentGateways", False)

        chkRestrictYearWeek.Visible = YearWeekAllowed
        txtYearWeekRestricted.Visible = False
    End Sub

    Private Sub chkRestrictYearWeek_CheckedChanged(sender As Object, e As EventArgs) Handles chkRestrictYearWeek.CheckedChanged
        If chkRestrictYearWeek.Checked Then
            Me.txtYearWeekRestricted.Visible = True
            ' Refresh is blocked while the checkbox is on and the text is not a valid year-week.
            If clsYearWeekDates.ValidYearWeek(txtYearWeekRestricted.Text) Then
                butDisplay.Enabled = True
            Else
                butDisplay.Enabled = False
            End If
        Else
            txtYearWeekRestricted.Visible = False
        End If
    End Sub

    Private Sub LoadPaymentService()
        Dim serviceKey = clsCentreDetails.PaymentGatewayType
        If String.IsNullOrEmpty(serviceKey) Then
            Throw New InvalidOperationException("Payment Gateway Type not specified, please set it up on Centre Details.")
        End If

        PaymentService = Bootstrap.GetServiceByKeyName(Of IPaymentGatewayService)(serviceKey)
        If PaymentService Is Nothing Then
            Throw New InvalidOperationException($"Payment Gateway {serviceKey} is not registed. Please contact support.")
        End If
    End Sub

    Private Sub ResetGridSelection()
        Me.Invoke(New MethodInvoker(
            Sub()
                ' Only rows that are currently true are written, so unselected rows get no edit.
                For Each r As GridEXRow In txtYearWeekNo.GetDataRows
                    Dim dr As DataRowView = DirectCast(r.DataRow, DataRowView)
                    If dr("Selected") = True Then dr("Selected") = False
                Next
            End Sub))
    End Sub

    Private Sub CancelTransactionRecord(referenceCode As String)
        Using sqlConnection As New MySqlConnection(gblConnectionString)
            Using sqlCmd = sqlConnection.CreateCommand
                ' Every child row of one request shares the same reference code, so this cancels
                ' all of them together.
                sqlCmd.CommandText = "Update EziDebitTransactions Set KMStatus = @KMStatus Where EziKmReference = @EziKmReference"

                sqlCmd.Parameters.AddWithValue("@KMStatus", "cancelled")
                sqlCmd.Parameters.AddWithValue("@EziKmReference", $"{referenceCode}")

                sqlConnection.Open()
                sqlCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills in the gateway ids for every row carrying the request's reference code and keeps them
    ''' pending.
    ''' </summary>
    Private Sub UpdateTransactionRecord(paymentResult As Primitives.RequestPaymentResult)
        Dim sql As String = "Update EziDebitTransactions
              Set EziPaymentId = @EziPaymentId
                    ,EziInvoiceId = @EziInvoiceId
                    ,KMStatus = @KMStatus
                    ,GatewayAdditionalReference = @GatewayAdditionalReference
              Where EziKmReference = @EziKmReference"
        Using sqlConnection As New MySqlConnection(gblConnectionString)
            Using sqlCmd = sqlConnection.CreateCommand
                sqlCmd.CommandText = sql

                sqlCmd.Parameters.AddWithValue("@EziPaymentId", $"{paymentResult.Id}")
                sqlCmd.Parameters.AddWithValue("@EziInvoiceId", $"{paymentResult.InvoiceId}")
                sqlCmd.Parameters.AddWithValue("@KMStatus", "pending")
                sqlCmd.Parameters.AddWithValue("@GatewayAdditionalReference", $"{paymentResult.AdditionalReference}")
                sqlCmd.Parameters.AddWithValue("@EziKmReference", $"{paymentResult.ReferenceCode}")

                sqlConnection.Open()
                sqlCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub CreateTransactionRecord(paymentRows As IEnumerable(Of GridEXRow), paymentRequest As PaymentRequest)
        For Each r In paymentRows
            CreateTransactionRecord(DirectCast(r.DataRow, DataRowView), paymentRequest)
        Next
    End Sub


    ''' <summary>
    ''' Written before the gateway is called. The request's reference code links this row to the
    ''' later update or cancel, and the gateway ids start as null until a successful result arrives.
    ''' </summary>
    Private Sub CreateTransactionRecord(paymentRow As DataRowView, paymentRequest As Primitives.PaymentRequest)
        Using sqlConnection As New MySqlConnection(gblConnectionString)
            Using sqlCmd = sqlConnection.CreateCommand
                sqlCmd.CommandText = "Insert Into EziDebitTransactions 
                        (ChildGuid, FamilyGuid, FamilyEziReference, 
                         KMStatus, UploadedAmount, UploadedDate, EziKmReference, 
                         EziPaymentId, EziInvoiceId,
                         ModifiedOn, ModifiedBy, GatewayType, EziPaymentMethod, EziPaymentMethodType, TransactionId)
                        Values
                        (@ChildGuid, @FamilyGuid, @FamilyEziReference, 
                         @KMStatus, @UploadedAmount, @UploadedDate, @EziKmReference, 
                         @EziPaymentId, @EziInvoiceId,
                         @ModifiedOn, @ModifiedBy, @GatewayType, @PaymentMethod, @PaymentMethodType, @TransactionId)"

                sqlCmd.Parameters.AddWithValue("@ChildGuid", $"{paymentRow("ChildGuid")}")
                sqlCmd.Parameters.AddWithValue("@FamilyGuid", $"{paymentRow("FamilyGuid")}")
                sqlCmd.Parameters.AddWithValue("@FamilyEziReference", paymentRequest.GatewayCustomerId)
                sqlCmd.Parameters.AddWithValue("@KMStatus", "pending")
                sqlCmd.Parameters.AddWithValue("@UploadedAmount", DecCheck(paymentRow("UploadAmount")))
                sqlCmd.Parameters.AddWithValue("@UploadedDate", Date.Today)
                sqlCmd.Parameters.AddWithValue("@EziKmReference", paymentRequest.ReferenceCode)
                sqlCmd.Parameters.AddWithValue("@EziPaymentId", DBNull.Value)
                sqlCmd.Parameters.AddWithValue("@EziInvoiceId", DBNull.Value)
                sqlCmd.Parameters.AddWithValue("@ModifiedOn", Date.Today)
                sqlCmd.Parameters.AddWithValue("@ModifiedBy", clsCentreDetails.KMLoginFullName)
                sqlCmd.Parameters.AddWithValue("@GatewayType", clsCentreDetails.PaymentGatewayType)
                sqlCmd.Parameters.AddWithValue("@PaymentMethod", If(paymentRequest.PaymentMethod, DBNull.Value))
                sqlCmd.Parameters.AddWithValue("@PaymentMethodType", If(paymentRequest.PaymentMethodType, DBNull.Value))
                sqlCmd.Parameters.AddWithValue("@TransactionId", paymentRequest.TransactionId)

                sqlConnection.Open()
                sqlCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub LoadList()
        dtFamilyList = gblDBConnector.GetDataTable("Select lf.* 
                                                    From ListFamily as lf
                                                    Inner Join List as l On lf.ListId = l.Id
                                                    Where l.Type = 2")

        Dim dtList As DataTable = gblDBConnector.GetDataTable("select * from List where Type = 2")

        ' The "None" entry sits at index 0, and cmbList_SelectedIndexChanged relies on that to
        ' disable Save List.
        Dim NoList As DataRow = dtList.NewRow
        NoList("Name") = "None"
        NoList("ID") = 0

        dtList.Rows.InsertAt(NoList, 0)

        cmbList.DataSource = dtList
        cmbList.DisplayMember = "Name"
        cmbList.ValueMember = "ID"
    End Sub

    Private Sub SelectAll()
        Dim dr As DataRow()

        Dim i As Integer
        If butSelect.Text = "Select All" Then
            ' Rows whose MaxAmountToUpload is 0 or less are never selected, which matches the rule
            ' in grdPayments_EditingCell.
            dr = dtDataDisplayed.Select("MaxAmountToUpload > 0")

            For i = 0 To dr.Length - 1
                dr(i)("Selected") = True
            Next

            butSelect.Text = "Deselect All"
        Else
            dr = dtDataDisplayed.Select("Selected = True")

            For i = 0 To dr.Length - 1
                dr(i)("Selected") = False
            Next

            butSelect.Text = "Select All"
        End If
    End Sub

    Private Sub butSelect_Click(sender As System.Object, e As System.EventArgs) Handles butSelect.Click
        SelectAll()
    End Sub

    Private Sub butDisplay_Click(sender As System.Object, e As System.EventArgs) Handles butDisplay.Click
        Try
            BeginLongTask()
            ' Holding Ctrl while clicking also includes balances of 5 or less.
            RefreshPaymentsList(My.Computer.Keyboard.CtrlKeyDown)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Sub RefreshPaymentsList(Optional DisplayZeroBalances As Boolean = False)
        Me.Invoke(New MethodInvoker(Sub()
                                lblFormCaption.Visible = True
                            End Sub))

        ' The balance filter applies to each child row. The family minimum is checked separately,
        ' at upload.
        Dim emptyHavingClause As String = If(DisplayZeroBalances, " ", " And AccountBalance.Balance > 5 ")
        Dim strSQL As String
        Dim yearWeekConditional As String = ""
        ' The filter applies only when the text has passed validation and the checkbox is ticked.
        If ValidYearWeekFilter Then
            If chkRestrictYearWeek.Checked Then
                yearWeekConditional = $"Where YearWeek <= '{txtYearWeekRestricted.Text}'"
            Else
                yearWeekConditional = ""
            End If
        End If

        ' Balance = AmountDue - (AmountPaid + StateFundingAmount) + RefundGiven, rounded to 2
        ' places. For example, 100 - (30 + 20) + 5 = 55. AmountUploaded counts only pending
        ' transactions, so cancelled requests do not reduce what can be requested again.
        strSQL = $"Select 
                             concat_ws(' ',f.GuardiansSurname, f.GuardiansFirstName) AS GuardiansName
                            ,f.GuardiansSurname, f.GuardiansFirstName
                            ,c.Surname as ChildSurname
                            ,c.Firstname as ChildFirstname
                            ,c.ChildrenGuid as ChildGuid
                            ,f.FamilyGuid
                            ,concat_ws(' ',c.Surname, c.Firstname) as ChildsName
                            ,AccountBalance.Balance
                            ,f.EziDebitMaxAmount as MaxPaymentAmount
                            ,pg.CustomerId as GatewayCustomerId
                            ,pg.PaymentMethod as FamilyPaymentMethod
                            ,pg.PaymentMethodType as FamilyPaymentMethodType
                            ,(Select Sum(UploadedAmount) From EziDebitTransactions Where FamilyGuid = f.FamilyGuid And ChildGuid = c.ChildrenGuid And KMStatus = '{"pending"}' Group By FamilyGuid, ChildGuid) as AmountUploaded
                            From (((Families as f 
                                    Inner Join Children as c On c.FamilyGuid = f.FamilyGuid)
                                    Inner Join FamilyPaymentGateway as pg On pg.FamilyGuid = f.FamilyGuid)
                                    Inner Join 
                                        (Select ChildGuid, Round(Sum(AmountDue -  (AmountPaid + StateFundingAmount) + RefundGiven), 2) as Balance 
                                            From AccountSummary {yearWeekConditional} Group By ChildGuid) As AccountBalance 
                                            On AccountBalance.ChildGuid = c.ChildrenGuid)
                            Where f.EziDebit = 1 {emptyHavingClause} And pg.GatewayType = '{clsCentreDetails.PaymentGatewayType}'
                            Order By f.GuardiansSurname, f.GuardiansFirstName"

        ' Rows are ordered by guardian name. UpdatePaymentsLimit hands out each family's cap in
        ' that row order.
        dtDataDisplayed = gblDBConnector.GetDataTable(strSQL)

        dtDataDisplayed.Columns.Add("UploadAmount", GetType(Decimal))
        dtDataDisplayed.Columns.Add("Selected", GetType(Boolean))
        dtDataDisplayed.Columns.Add("Status", GetType(String))
        dtDataDisplayed.Columns.Add("MaxAmountToUpload", GetType(Decimal))

        UpdatePaymentsLimit(dtDataDisplayed)

        Me.Invoke(New MethodInvoker(Sub()
                                txtYearWeekNo.DataSource = dtDataDisplayed
                                btnUpload.Enabled = True

                                lblFormCaption.Visible = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' Splits each family's MaxPaymentAmount across its children in row order. A cap of 0 or less
    ''' means no cap. For example, with a cap of 100, child A owing 80 gets 80 and child B owing 50
    ''' gets the remaining 20. B's MaxAmountToUpload is still min(50, 100) = 50, so staff may raise
    ''' B by hand.
    ''' </summary>
    Private Sub UpdatePaymentsLimit(paymentsTable As DataTable)
        Dim dtGrouped = paymentsTable.AsEnumerable().GroupBy(Function(row) $"{row("FamilyGuid")}")

        For Each g In dtGrouped
            Dim familyAmountToUpload = DecCheck(g.FirstOrDefault()("MaxPaymentAmount"))
            Dim availableToUpload = familyAmountToUpload
            Dim MaxUpload = familyAmountToUpload > 0

            For Each row In g
                Dim uploadedBefore = DecCheck(row("AmountUploaded"))
                Dim AmountDue = DecCheck(row("Balance"))
                ' Amounts already requested and still pending are taken off, and the result never
                ' goes below 0.
                Dim UploadAmount As Decimal = Math.Max(0, AmountDue - uploadedBefore)
                Dim maxAmountToUpload = UploadAmount
                If MaxUpload Then
                    UploadAmount = Math.Min(UploadAmount, availableToUpload)
                    availableToUpload = Math.Max(0, availableToUpload - UploadAmount)
                    maxAmountToUpload = Math.Min(maxAmountToUpload, familyAmountToUpload)
                End If
                ' Writes back the converted value so later arithmetic reads a number, not a null.
                row("AmountUploaded") = uploadedBefore
                row("UploadAmount") = UploadAmount
                row("MaxAmountToUpload") = maxAmountToUpload
                row("Selected") = False
            Next
        Next

    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = False
                                pnBottom.Enabled = False
                                txtYearWeekNo.Enabled = False

                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = True
                                pnBottom.Enabled = True
                                txtYearWeekNo.Enabled = True

                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub butSaveList_Click(sender As Object, e As EventArgs) Handles butSaveList.Click
        Dim ListID As Integer = cmbList.SelectedValue

        For Each r As GridEXRow In txtYearWeekNo.GetDataRows()
            Dim ChildGuid As String = $"{r.DataRow("ChildGuid")}"
            Dim selectedVal As Boolean = BoolCheck(r.DataRow("Selected"))

            ' CurrentRows leaves out rows deleted earlier in this session, so a removed child can
            ' be added again.
            Dim FamilyListRow As DataRow = dtFamilyList.Select($"ListId = {ListID} And ChildGuid = '{ChildGuid}'", Nothing, DataViewRowState.CurrentRows).FirstOrDefault

            ' Only children shown in the grid are synced. List members not in the grid stay in the
            ' list.
            If selectedVal = True AndAlso FamilyListRow IsNot Nothing Then 'Good
                Continue For
            ElseIf selectedVal = False AndAlso FamilyListRow IsNot Nothing Then 'Remove child from the family list
                FamilyListRow.Delete()
            ElseIf selectedVal = True Then 'Add child to the family list
                Dim NewRow As DataRow = dtFamilyList.NewRow
                NewRow("ListId") = ListID
                NewRow("ChildGuid") = ChildGuid
                dtFamilyList.Rows.Add(NewRow)
            End If
        Next

        DatabaseUtils.UpdateTableData(dtFamilyList, "ListFamily", Nothing)
        ' Marks the saved state as the baseline so the next save sends only new changes.
        dtFamilyList.AcceptChanges()
    End Sub

    Private Sub cmbList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbList.SelectedIndexChanged
        butSaveList.Enabled = If(cmbList.SelectedIndex > 0, True, False)

        Dim FamilyList() = dtFamilyList.Select($"ListId = {cmbList.SelectedItem("ID")}")

        For Each gridRow As GridEXRow In txtYearWeekNo.GetDataRows()
            Dim ChildGuid As String = $"{gridRow.DataRow("ChildGuid")}"
            ' Replaces the whole grid selection with the list's members, deselecting every child
            ' not in it.
            gridRow.DataRow("Selected") = FamilyList.Any(Function(r) ChildGuid = $"{r("ChildGuid")}")
        Next
    End Sub

    Private Sub frmEziDebitUpload_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If IsUploadingToEziDebit Then
            e.Cancel = True
            MessageBox.Show("Sorry, I am still working ;)", "Do not disturb me...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click
        Dim dsEziDebitCustomers As New dsEziPayments

        For Each r As GridEXRow In txtYearWeekNo.GetDataRows()
            Dim dr As DataRowView = DirectCast(r.DataRow, DataRowView)

            If BoolCheck(dr("Selected")) Then
                Dim EziDebitRow As dsEziPayments.EziCustomersReportRow

                EziDebitRow = dsEziDebitCustomers.EziCustomersReport.NewEziCustomersReportRow

                EziDebitRow.ChildName = $"{dr("ChildsName")}"
                EziDebitRow.Balance = DecCheck(dr("Balance"))
                EziDebitRow.GuardiansFirstName = $"{dr("GuardiansFirstName")}"
                EziDebitRow.GuardiansSurname = $"{dr("GuardiansSurname")}"
                EziDebitRow.UploadAmount = DecCheck(dr("UploadAmount"))

                dsEziDebitCustomers.EziCustomersReport.AddEziCustomersReportRow(EziDebitRow)
            End If
        Next

        If dsEziDebitCustomers.EziCustomersReport.Count = 0 Then
            Me.ShowErrorMessage("Select at least one customer.", "Unsuccessful")
            Return
        End If

        Dim crtEziDebitList As New crtEziSelectedList

        crtEziDebitList.SetDataSource(dsEziDebitCustomers)

        If cmbList.SelectedItem IsNot Nothing AndAlso cmbList.Text <> "None" Then
            ' The values are wrapped in single quotes because the formulas are string literals.
            crtEziDebitList.DataDefinition.FormulaFields("SelectedList").Text = "'" & Replace(cmbList.Text, "'", "''") & "'"
        End If

        crtEziDebitList.DataDefinition.FormulaFields("CentreName").Text = "'" & Replace(clsCentreDetails.CentreName, "'", "''") & "'"


        Dim frmReport As New frmReportsViewer(crtEziDebitList, "Customers Upload List")

        frmReport.ShowDialog()
        frmReport.Dispose()
    End Sub

    Private Sub grdPayments_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles txtYearWeekNo.EditingCell
        If e.Column.Key = "Selected" OrElse e.Column.Key = "UploadAmount" Then
            Dim drv = DirectCast(txtYearWeekNo.GetRow().DataRow, DataRowView)
            Dim amount = DecCheck(drv("MaxAmountToUpload"))
            ' Children with nothing left to request can be neither selected nor edited.
            If amount <= 0 Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub txtYearWeekRestricted_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeekRestricted.TextChanged

        If clsYearWeekDates.ValidYearWeek(txtYearWeekRestricted.Text) Then
            butDisplay.Enabled = True
            ValidYearWeekFilter = True
        Else
            butDisplay.Enabled = False
            ValidYearWeekFilter = False
        End If
    End Sub

    Private Async Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            For Each r As DataRow In dtDataDisplayed.Rows()
                r.ClearErrors()
                r("Status") = ""
                If BoolCheck(r("Selected")) Then
                    ' Checks every selected row first. One over-limit row stops the whole upload
                    ' before anything is sent.
                    If r("UploadAmount") > Math.Max(0, r("MaxAmountToUpload")) Then
                        r.SetColumnError("UploadAmount", $"You cannot upload amount greater than owing ({r("MaxAmountToUpload"):n2})")
                    End If
                End If
            Next
            If dtDataDisplayed.HasErrors Then
                MsgBox("You cannot upload amount greater than owing")
                Exit Sub
            End If

            IsUploadingToEziDebit = True
            BeginLongTask()
            ' Runs on a worker thread. The Finally still resets the flag and re-enables the form
            ' once the task completes or faults.
            Await Task.Run(AddressOf UploadToEziDebit)

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            IsUploadingToEziDebit = False
            FinishLongTask()
        End Try
    End Sub

    Private Async Function UpdateStatusToUploading(paymentRequest As IEnumerable(Of GridEXRow)) As Task
        Me.Invoke(New MethodInvoker(Sub()
                                           For Each r In paymentRequest
                                               r.DataRow("Status") = "Uploading..."
                                           Next
                                           txtYearWeekNo.SelectedItems.Clear()
                                           ' Moves the grid selection to the family being sent, so
                                           ' staff can follow progress.
                                           txtYearWeekNo.SelectedItems.Add(paymentRequest.Last().RowIndex)
                                       End Sub))
    End Function

    Private Async Function UpdateRowsWithErrorMessage(paymentRequest As IEnumerable(Of GridEXRow), message As String) As Task
        Me.Invoke(New MethodInvoker(Sub()
                                           For Each r As GridEXRow In paymentRequest
                                               Dim dr As DataRowView = DirectCast(r.DataRow, DataRowView)
                                               dr("Status") = message
                                               dr("Selected") = False
                                           Next
                                       End Sub))
    End Function

    ''' <summary>
    ''' Lazy iterator, so each family's request is built only when the upload loop reaches it. Rows
    ''' are grouped by FamilyGuid, and each group yields one request with a new TransactionId.
    ''' </summary>
    Private Iterator Function GetPaymentsToUpload() As IEnumerable(Of Tuple(Of Primitives.PaymentRequest, IEnumerable(Of GridEXRow)))
        Dim SelectedRows As IEnumerable(Of GridEXRow) = txtYearWeekNo.GetDataRows.Where(Function(r) BoolCheck(r.DataRow("Selected")))
        Dim PaymentsGrouped = SelectedRows.GroupBy(Function(r) r.DataRow("FamilyGuid")).ToList()
        For Each PaymentGroup In PaymentsGrouped
            Dim FirstPayment = PaymentGroup.First()
            Dim _gatewayCustomerId As String = $"{FirstPayment.DataRow("GatewayCustomerId")}"
            Dim _paymentMethod As String = $"{FirstPayment.DataRow("FamilyPaymentMethod")}"
            Dim _paymentMethodType As String = $"{FirstPayment.DataRow("FamilyPaymentMethodType")}"
            Dim _uploadAmount As Decimal = PaymentGroup.Sum(Function(dr) DecCheck(dr.DataRow("UploadAmount")))
            Dim _familyGuid As String = $"{FirstPayment.DataRow("FamilyGuid")}"

            'Amount must be greater than minimum threshold of eziDebit
            If _uploadAmount < MIN_AMOUNT_TO_UPLOAD Then
                Continue For
            End If

            Dim PaymentReq = New PaymentRequest With {
                .CustomerId = _familyGuid,
                .GatewayCustomerId = _gatewayCustomerId,
                .PaymentMethod = _paymentMethod,
                .PaymentMethodType = _paymentMethodType,
                .TransactionId = Guid.NewGuid.ToString
            }

            For Each dr In PaymentGroup
                Dim Item = New PaymentRequestItem()
                Dim paymentRow = dr.DataRow()
                Double.TryParse($"{paymentRow("UploadAmount")}", Item.Amount)
                ' Zero-amount children get no item, but their rows stay in the group, so their
                ' status still changes with the family's result.
                If (Item.Amount) <= 0 Then
                    Continue For
                End If

                Item.ReferenceCode = $"{paymentRow("ChildGuid")}"
                Item.Description = $"{paymentRow("ChildSurname")}, {paymentRow("ChildFirstname")}"
                PaymentReq.AddItem(Item)
            Next
            ' Generated after all items are added and trimmed to the gateway's length limit. Every
            ' transaction row of this family stores this code.
            PaymentReq.ReferenceCode = PaymentReq.GenerateReferenceCode(PaymentService.ReferenceCodeMaxLength)
            Yield Tuple.Create(PaymentReq, PaymentGroup.AsEnumerable())
        Next
    End Function

    Private Async Function UploadToEziDebit() As Task
        Dim errorOccurred As String = ""
        Dim txtKMLoginName As String
        txtKMLoginName = Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName, 1, 50)

        For Each paymentTuple In GetPaymentsToUpload()
            Dim PaymentReqest As PaymentRequest = paymentTuple.Item1
            Dim GridRows As IEnumerable(Of GridEXRow) = paymentTuple.Item2
            ' Reset for each family so one failure does not mark the families that follow.
            errorOccurred = Nothing
            Try
                Await UpdateStatusToUploading(GridRows)

                ' The pending rows are inserted before the gateway call, so a successful result
                ' always has a row to update and a failure has rows to cancel.
                CreateTransactionRecord(GridRows, PaymentReqest)

                Dim result As GatewayResult(Of Primitives.RequestPaymentResult) = Await PaymentService.RequestPaymentAsync(PaymentReqest)
                Await ProcessPaymentRequestResult(PaymentReqest, result, GridRows)
            Catch ex As Exception
                ' Any exception is caught per family, so the remaining families are still sent.
                ' Its message goes into the Status column of that family's rows.
                errorOccurred = ex.Message
            End Try

            If Not String.IsNullOrEmpty(errorOccurred) Then
                Await UpdateRowsWithErrorMessage(GridRows, errorOccurred)
            End If
        Next

        ' Also clears families that were skipped for being under the minimum, since they stayed
        ' selected.
        ResetGridSelection()

        Me.Invoke(New MethodInvoker(Sub()
                                ' Recomputes UploadAmount from the AmountUploaded values raised by
                                ' successful results, so the grid reflects the new totals without
                                ' running the query again.
                                UpdatePaymentsLimit(dtDataDisplayed)
                            End Sub))

    End Function

    Private Async Function ProcessPaymentRequestResult(paymentRequest As PaymentRequest, requestResult As GatewayResult(Of Primitives.RequestPaymentResult), paymentGridRows As IEnumerable(Of GridEXRow)) As Task
        ' On success, each row's AmountUploaded grows by its UploadAmount. On failure, the
        ' transaction rows are cancelled and the gateway's reason and code are shown on the rows.
        If (requestResult.WasSuccessful) Then
            Me.Invoke(New MethodInvoker(Sub()
                                               UpdateTransactionRecord(requestResult.Result)

                                               For Each dr As DataRowView In paymentGridRows.Select(Function(p) p.DataRow)
                                                   dr("Status") = "Uploaded"
                                                   dr("Selected") = False

                                                   Dim amountUploaded As Decimal = DecCheck(dr("AmountUploaded"))
                                                   amountUploaded += DecCheck(dr("UploadAmount"))
                                                   dr("AmountUploaded") = amountUploaded
                                               Next
                                           End Sub))
        Else
            CancelTransactionRecord(paymentRequest.ReferenceCode)

            Await UpdateRowsWithErrorMessage(paymentGridRows, $"{requestResult.ErrorReason} {requestResult.ErrorCode}")

        End If

    End Function
End Class
