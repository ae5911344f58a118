' Lists the visible families marked for direct debit together with their stored payment-gateway
' record, and lets staff send one family's details and a bank account or credit card to the
' configured payment gateway, then save the gateway's reply. On load the gateway service is
' resolved from the centre's configured gateway key, and the families table is loaded, cut to one
' row per family, and bound to the grid. Selecting a row fills the detail fields. Upload creates
' or updates the gateway customer, optionally adds a payment method, then SaveFamilyDetails reads
' the customer back and upserts FamilyPaymentGateway and the grid row. Long tasks run between
' BeginLongTask and FinishLongTask, and label updates go through Invoke.
Imports Microsoft.Extensions.DependencyInjection
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives
Imports System.Windows.Threading

Public Class frmEziDebitCustomers
    Dim dispatcherTimer As DispatcherTimer
    ''' <summary>
    ''' Grid data source; SaveFamilyDetails writes into its rows through the selected DataRowView,
    ''' so the grid shows new gateway values without a reload.
    ''' </summary>
    Dim dtFamilies As DataTable
    ''' <summary>
    ''' Set once by LoadPaymentService; every gateway lookup, validation and upload goes through it,
    ''' so it must be resolved before any button is used.
    ''' </summary>
    Private PaymentService As IPaymentGatewayService
    Private Sub frmEziDebitCustomers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any failure while resolving the service or loading families shows the error and closes
        ' the form, because none of its actions work without a gateway service.
        RunOnLoaded(
            Sub()
                Try
                    Me.LoadPaymentService()
                    Me.RefreshFamilies()
                Catch ex As Exception
                    Me.ShowErrorMessage(ex, "Unsuccessful")
                    Me.Close()
                    Exit Sub
                End Try

            End Sub)
    End Sub

    ''' <summary>
    ''' Both a missing gateway key and a key with no registered service throw, and the load handler
    ''' turns either into closing the form.
    ''' </summary>
    Private Sub LoadPaymentService()
        Dim serviceKey = clsCentreDetails.PaymentGatewayType
        If String.IsNullOrEmpty(serviceKey) Then
            Throw New InvalidOperationException("Payment Gateway Type not specified, please set it up on Centre Details.")
        Else
            PaymentService = Bootstrap.GetServiceByKeyName(Of IPaymentGatewayService)(serviceKey)
            If PaymentService Is Nothing Then
                Throw New InvalidOperationException($"Payment Gateway {serviceKey} is not registed. Please contact support.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The left joins keep a family with no gateway record as one row with null gateway columns,
    ''' while a family with records for several gateway types comes back once per record; the loop
    ''' below reduces this to one row per family.
    ''' </summary>
    Private Sub RefreshFamilies()
        ' StatusReason falls back to GatewayStatus only when the reason is an empty string; a null
        ' reason fails the comparison and stays null.
        Dim strSQL = "Select f.*
                               ,concat_ws(', ',f.GuardiansSurname,f.GuardiansFirstname) as GuardiansName
                               ,Classifications.Name as Suburb
                               ,Classifications.Text1 as State
                               ,Classifications.Text2 as PostCode
                               ,IF(EziPhone is null, 0, length(EziPhone)) > 0 as HasMobile
                               ,fpg.KMStatus
                               ,fpg.GatewayStatus
                               ,IF(fpg.GatewayStatusReason = '', fpg.GatewayStatus, fpg.GatewayStatusReason) as StatusReason
                               ,fpg.CustomerId as GatewayCustomerId
                               ,fpg.CustomerReference as GatewayGeneralReference
                               ,fpg.GatewayType
                               ,fpg.PaymentMethod as PaymentMethodToken
                        From (Families as f
                            left join Classifications on f.GuardiansSuburbGuid = Classifications.ClassificationsGuid)
                            Left Join FamilyPaymentGateway as fpg On fpg.FamilyGuid = f.FamilyGuid 
                        Where f.Visible = True and f.EziDebit = True 
                        Order by f.GuardiansSurname, f.GuardiansFirstname"

        dtFamilies = gblDBConnector.GetDataTable(strSQL)

        Dim gatewayTypeFilter = clsCentreDetails.PaymentGatewayType
        ' Groups are keyed by FamilyGuid as text, so each group holds every joined row of one
        ' family.
        For Each g In dtFamilies.AsEnumerable.GroupBy(Function(r) String.Format("{0}", r("FamilyGuid")))
            ' A lone row with no gateway record already carries the blank gateway columns the grid
            ' expects.
            If g.Count = 1 AndAlso (g.First()("GatewayType") Is DBNull.Value) Then Continue For
            Dim rowsToDelete = New List(Of DataRow)
            ' When a row matches the configured gateway type, the rows of the other types are
            ' dropped; for example, rows of types A and B with B configured leave only the B row.
            If g.Any(Function(r) String.Format("{0}", r("GatewayType")) = gatewayTypeFilter) Then
                rowsToDelete.AddRange(g.Where(Function(r) String.Format("{0}", r("GatewayType")) <> gatewayTypeFilter))
            Else
                ' Otherwise the first row is kept with its gateway columns blanked, so another
                ' gateway's status is not shown as this one's, nor its payment token sent to it.
                Dim row = g.FirstOrDefault
                row("KMStatus") = DBNull.Value
                row("GatewayStatus") = DBNull.Value
                row("StatusReason") = DBNull.Value
                row("GatewayCustomerId") = DBNull.Value
                row("GatewayGeneralReference") = DBNull.Value
                row("GatewayType") = DBNull.Value
                row("PaymentMethodToken") = DBNull.Value

                ' With rows of types A and C and B configured, the first row is kept and blanked
                ' and the second is deleted.
                rowsToDelete.AddRange(g.Skip(1))
            End If

            ' Deletions come from a separate list, so the grouping being walked is not changed
            ' while it is read.
            For Each row In rowsToDelete
                row.Delete()
            Next
        Next
        ' Removes the deleted rows and marks the blanking edits unchanged, so the bound table
        ' starts with no pending changes.
        dtFamilies.AcceptChanges()

        ' Binding is done on the UI thread, and the selection is cleared so no family is selected
        ' after a reload.
        Me.Invoke(New MethodInvoker(
            Sub()
                grdCustomers.DataSource = dtFamilies
                grdCustomers.SelectedItems.Clear()
            End Sub))
    End Sub

    ''' <summary>
    ''' Returns the first selected grid row, or Nothing when nothing is selected.
    ''' </summary>
    Private Function GetSelectedRow() As Janus.Windows.GridEX.GridEXRow
        If grdCustomers.SelectedItems.Count = 0 Then Return Nothing
        Return grdCustomers.SelectedItems(0).GetRow()
    End Function

    Private Sub RefreshFamilyDetailsFromSelectedRow()
        ' With no selection drView is Nothing, so each field below formats Nothing and is set to
        ' an empty string.
        Dim drView = DirectCast(GetSelectedRow()?.DataRow, DataRowView)

        txtSurname.Text = String.Format("{0}", drView?("GuardiansSurname"))
        txtFirstname.Text = String.Format("{0}", drView?("GuardiansFirstname"))
        ' The KM reference box shows the family's FamilyGuid, which is also the customer reference
        ' sent to the gateway.
        txtKMReference.Text = String.Format("{0}", drView?("FamilyGuid"))
        txtEziReference.Text = String.Format("{0}", drView?("GatewayCustomerId"))
        txtGeneralReference.Text = String.Format("{0}", drView?("GatewayGeneralReference"))
        txtEmail.Text = String.Format("{0}", drView?("EMail"))

        ' The payment choice and its fields are reset on every selection change, so card or bank
        ' details typed for one family are never sent for another.
        rbCreditCard.Checked = False
        rbBankAccount.Checked = False
        gbBankDetails.Visible = False
        gbCCDetails.Visible = False
        ResetControls(gbBankDetails)
        ResetControls(gbCCDetails)
    End Sub

    ''' <summary>
    ''' Checks only that the fields of the checked payment method are filled, not their format; with
    ''' neither method checked the form is valid and Upload updates only the customer.
    ''' </summary>
    Private Function IsFormValid() As Boolean
        Dim messages = New List(Of String)
        If rbBankAccount.Checked Then
            If String.IsNullOrWhiteSpace(txtBankAccName.Text) Then messages.Add(" - Bank Account Name Is required.")
            If String.IsNullOrWhiteSpace(txtBankAccNo.Text) Then messages.Add(" - Bank Account Number Is required.")
            If String.IsNullOrWhiteSpace(txtBSB.Text) Then messages.Add(" - Bank BSB Is required.")
        End If

        If rbCreditCard.Checked Then
            If String.IsNullOrWhiteSpace(txtCCExpiryMonth.Text) Then messages.Add(" - Credit Card Expiry Month Is required.")
            If String.IsNullOrWhiteSpace(txtCCExpiryYear.Text) Then messages.Add(" - Credit Card Expiry Year Is required.")
            If String.IsNullOrWhiteSpace(txtCCNo.Text) Then messages.Add(" - Credit Card Number Is required.")
            If String.IsNullOrWhiteSpace(txtCCName.Text) Then messages.Add(" - Credit Card Holder Name Is required.")
        End If

        ' Every missing field is listed in one dialog, one per line.
        If messages.Count > 0 Then ShowErrorMessage(String.Join(Environment.NewLine, messages), "Unsuccessful")
        Return messages.Count = 0
    End Function

    ''' <summary>
    ''' Builds a general reference from "UPDATED:" plus the current time, "FGuid:" plus the first 8
    ''' characters of FamilyGuid, and " BN-" or " CC-" plus the last three account or card digits.
    ''' For example, 8 + 16 + 7 + 8 + 7 gives 46 characters, inside the 50-character cut.
    ''' </summary>
    Private Function GenerateEziDebitGeneralReference(familyRow As DataRowView)
        Dim additionalInfo = ""
        If rbBankAccount.Checked AndAlso txtBankAccNo.Text.Length >= 3 Then
            additionalInfo = $" BN-{Microsoft.VisualBasic.Right(txtBankAccNo.Text, 3)}"
        End If

        ' This check runs second, so if both options were checked the card suffix would replace
        ' the bank one; numbers shorter than three characters add no suffix.
        If rbCreditCard.Checked AndAlso txtCCNo.Text.Length >= 3 Then
            additionalInfo = $" CC-{Microsoft.VisualBasic.Right(txtCCNo.Text, 3)}"
        End If
        Return Microsoft.VisualBasic.Mid($"UPDATED:{DateTime.Now:dd/MM/yyyy HH:mm} FGuid:{Microsoft.VisualBasic.Mid($"{familyRow("FamilyGuid")}", 1, 8)}{additionalInfo}", 1, 50)
    End Function

    ''' <summary>
    ''' Disables the detail panel, button bar and grid while a gateway call runs, so the selection
    ''' and payment fields cannot change mid-upload.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                pnRight.Enabled = False
                pnBottom.Enabled = False
                grdCustomers.Enabled = False
                Me.UseWaitCursor = True
            End Sub))

    End Sub

    ''' <summary>
    ''' Called from Finally blocks, so the form is enabled again whether the task succeeds or
    ''' throws.
    ''' </summary>
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                pnRight.Enabled = True
                pnBottom.Enabled = True
                grdCustomers.Enabled = True
                Me.UseWaitCursor = False
            End Sub))
    End Sub

    ''' <summary>
    ''' The detail panel and sync button are usable only while a row is selected, and any earlier
    ''' result message is hidden when a row is picked.
    ''' </summary>
    Private Sub grdCustomers_SelectionChanged(sender As Object, e As EventArgs) Handles grdCustomers.SelectionChanged
        If grdCustomers.SelectedItems.Count > 0 Then
            Call HideMessage()
            pnRight.Enabled = True
            btnSingleSynchronize.Enabled = True
            gbEziOptions.Enabled = True
        Else
            pnRight.Enabled = False
            btnSingleSynchronize.Enabled = False
            gbEziOptions.Enabled = False
        End If

        Call RefreshFamilyDetailsFromSelectedRow()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons; each switch clears both holder names and prefills the visible
    ''' one as "First Surname" from the detail fields, overwriting any name typed before.
    ''' </summary>
    Private Sub rbBankAccount_CheckedChanged(sender As Object, e As EventArgs) Handles rbBankAccount.CheckedChanged, rbCreditCard.CheckedChanged
        gbBankDetails.Visible = rbBankAccount.Checked
        gbCCDetails.Visible = rbCreditCard.Checked
        txtBankAccName.Text = ""
        txtCCName.Text = ""

        If gbBankDetails.Visible Then
            txtBankAccName.Text = $"{txtFirstname.Text} {txtSurname.Text}"
        ElseIf gbCCDetails.Visible Then
            txtCCName.Text = $"{txtFirstname.Text} {txtSurname.Text}"
        End If
    End Sub

    ''' <summary>
    ''' This and the next two methods differ only in the label colour: black for progress, green for
    ''' success, red for errors.
    ''' </summary>
    Private Sub UpdateInfoMessage(message As String)
        Me.Invoke(New MethodInvoker(
            Sub()
                lblReturnMessage.Text = message
                lblReturnMessage.Visible = True
                lblReturnMessage.ForeColor = Color.Black
            End Sub))
    End Sub

    Private Sub UpdateSuccessMessage(message As String)
        Me.Invoke(New MethodInvoker(
            Sub()
                lblReturnMessage.Text = message
                lblReturnMessage.Visible = True
                lblReturnMessage.ForeColor = Color.Green
            End Sub))
    End Sub

    Private Sub UpdateErrorMessage(message As String)
        Me.Invoke(New MethodInvoker(
            Sub()
                lblReturnMessage.Text = message
                lblReturnMessage.Visible = True
                lblReturnMessage.ForeColor = Color.Red
            End Sub))
    End Sub

    Private Sub HideMessage()
        Me.Invoke(New MethodInvoker(
            Sub()
                lblReturnMessage.Visible = False
            End Sub))
    End Sub

    ''' <summary>
    ''' Builds the report from Families rows with a non-empty EziReference, not from the gateway
    ''' table the grid shows.
    ''' </summary>
    Private Sub btnPrintActiveList_Click(sender As Object, e As EventArgs) Handles btnPrintActiveList.Click
        Dim datEzi As New dsEziPayments

        gblDBConnector.FillDataTable(datEzi.EziCustomersReport, "select ID,GuardiansSurname,GuardiansFirstName,EziDebitMaxAmount,EziStatusDescription from Families" & _
                            " Where Visible = True " & _
                            " and (EziReference is not null and EziReference <> '') " & _
                            " order by GuardiansSurname,GuardiansFirstName")


        Dim rpt As New crtEziCustomers
        rpt.SetDataSource(datEzi)

        Dim viewer As New frmReportsViewer(rpt, "Customers")
        ' The viewer is modal, so it is disposed only after it is closed.
        viewer.ShowDialog()
        viewer.Dispose()

    End Sub

    ''' <summary>
    ''' Validation runs before the form is disabled, so the user can correct the fields straight
    ''' away.
    ''' </summary>
    Private Async Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        If Not Me.IsFormValid Then Exit Sub
        Try
            BeginLongTask()
            Await UpdateCustomerDetails()
        Catch ex As Exception
            ShowErrorMessage(ex, "Unsuccessful")
            UpdateErrorMessage(ex.Message)
        Finally
            FinishLongTask()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, as the sync does: it reads the selection, the payment choice and its
    ''' fields, and its awaits resume there.
    ''' </summary>
    Private Async Function UpdateCustomerDetails() As Task
        ' liveRow is the grid's own row view, so values written to it later appear in the grid.
        Dim liveRow = DirectCast(GetSelectedRow().DataRow, DataRowView)
        Dim gatewayCustomerId = String.Format("{0}", liveRow("GatewayCustomerId"))
        ' The stored token is read before the upload so it can be passed to the gateway as the
        ' current payment method.
        Dim paymentMethodToken = String.Format("{0}", liveRow("PaymentMethodToken"))
        UpdateInfoMessage("Uploading customers details...")
        Try
            gatewayCustomerId = Await CreateOrUpdateEziDebitCustomer(liveRow)
            UpdateInfoMessage($"Customer uploaded - EziDebit Customer Id: {gatewayCustomerId}")
        Catch ex As Exception
            ShowErrorMessage(ex, "Unsuccessful")
            Exit Function
        End Try

        ' Empty tells SaveFamilyDetails that no payment method was created, so the stored
        ' PaymentMethod columns are left unchanged.
        Dim paymentMethodResult = CreatePaymentMethodResult.Empty
        Try
            If rbBankAccount.Checked Then
                UpdateInfoMessage("Uploading the bank details...")
                paymentMethodResult = Await UpdateBankDetails(gatewayCustomerId, paymentMethodToken)
            End If
            If rbCreditCard.Checked Then
                UpdateInfoMessage("Uploading the credit card details...")
                paymentMethodResult = Await UpdateCreditCardDetails(gatewayCustomerId, paymentMethodToken)
            End If
        Catch ex As Exception
            ShowErrorMessage(ex, "Unsuccessful")
        End Try

        ' The new gateway id is written into the row first, because SaveFamilyDetails uses it to
        ' look up the customer.
        liveRow("GatewayCustomerId") = gatewayCustomerId
        Await SaveFamilyDetails(liveRow, paymentMethodResult)
        ' Refreshes the detail fields and redraws the grid so they show the values just saved.
        Me.Invoke(New MethodInvoker(
            Sub()
                RefreshFamilyDetailsFromSelectedRow()
                grdCustomers.Refresh()
            End Sub))
        UpdateSuccessMessage("Customer Details Updated...")
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes for use inside a single-quoted SQL literal; for
    ''' example, O'Brien becomes O''Brien and a\b becomes a\\b, and Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return String.Format("{0}", value).Replace("\", "\\").Replace("'", "''")
    End Function

    Private Async Function SaveFamilyDetails(familyRow As DataRowView, paymentMethod As CreatePaymentMethodResult) As Task
        Dim gatewayCustomerId = String.Format("{0}", familyRow("GatewayCustomerId"))
        Dim gatewayGeneralReference = String.Format("{0}", familyRow("FamilyGuid"))

        ' Ids that are empty or shorter than 36 characters are searched by id; longer ids give
        ' Nothing.
        Dim search = If(String.IsNullOrEmpty(gatewayCustomerId) OrElse gatewayCustomerId.Length < 36, gatewayCustomerId, Nothing)
        ' In Visual Basic a string compared with Nothing equals the empty string, so both an empty
        ' id and a long id search by FamilyGuid here.
        Dim searchRefer = If(search = Nothing, gatewayGeneralReference, Nothing)
        ' Traced: an id of "" looks up by FamilyGuid reference, a short id such as "12345" looks
        ' up by id, and a 36-character id looks up by FamilyGuid reference.
        Dim result = Await If(String.IsNullOrEmpty(search), PaymentService.GetCustomerByReferenceAsync(searchRefer), PaymentService.GetCustomerByIdAsync(search))
        ' A failed lookup throws before anything is written, so the database keeps its previous
        ' record.
        If Not result.WasSuccessful Then
            Throw New InvalidOperationException($"Customer ({gatewayCustomerId}) does not exist in the Payment Gateway Server.")
        End If
        Dim gatewayCustomer As CustomerGateway = result.Result
        ' Holds at most the one record for this family and the configured gateway type; a new row
        ' is made when none exists.
        Dim savingRows = gblDBConnector.GetDataTable($"Select * From FamilyPaymentGateway Where FamilyGuid = '{SqlText(gatewayGeneralReference)}' And GatewayType = '{SqlText(clsCentreDetails.PaymentGatewayType)}'")
        Dim savingRow = If(savingRows.Rows.Count = 0, savingRows.NewRow(), savingRows.Rows(0))
        savingRow("FamilyGuid") = gatewayGeneralReference
        savingRow("CustomerId") = gatewayCustomer.GatewayCustomerId
        savingRow("KMStatus") = "active"
        savingRow("GatewayStatus") = gatewayCustomer.Status
        savingRow("GatewayStatusReason") = gatewayCustomer.StatusReason
        savingRow("CustomerReference") = gatewayCustomer.GeneralReference
        savingRow("FamilyName") = $"{familyRow("GuardiansSurname")}, {familyRow("GuardiansFirstName")}"
        ' A missing contract start date is stored as a database null.
        savingRow("ContractStartDate") = If(gatewayCustomer.ContractStartDate, DBNull.Value)
        savingRow("GatewayType") = clsCentreDetails.PaymentGatewayType

        ' Compared by reference with the shared Empty instance, so only a real upload result
        ' replaces the stored token and type.
        If paymentMethod IsNot CreatePaymentMethodResult.Empty Then
            savingRow("PaymentMethod") = paymentMethod.PaymentToken
            savingRow("PaymentMethodType") = paymentMethod.PaymentType
        End If

        ' Only a newly made row is added; an existing row is already in the table and is updated
        ' in place.
        If savingRow.RowState = DataRowState.Detached Then
            savingRows.Rows.Add(savingRow)
        End If

        DatabaseUtils.UpdateTableData(savingRows, "FamilyPaymentGateway", Nothing)

        ' Mirrors the saved values into the grid row; StatusReason falls back to the status when
        ' the reason is null or empty.
        familyRow("KMStatus") = savingRow("KMStatus")
        familyRow("StatusReason") = If(String.IsNullOrEmpty(gatewayCustomer.StatusReason), gatewayCustomer.Status, gatewayCustomer.StatusReason)
        familyRow("GatewayCustomerId") = savingRow("CustomerId")
        familyRow("GatewayGeneralReference") = savingRow("CustomerReference")
        ' Without a new payment method this copies back the token already stored.
        familyRow("PaymentMethodToken") = savingRow("PaymentMethod")
    End Function

    ''' <summary>
    ''' The BSB is sent as the bank number, and terms agreement is always sent as true; a failed
    ''' result throws with the gateway's code and reason.
    ''' </summary>
    Private Async Function UpdateBankDetails(gatewayCustomerId As String, currentPaymentMethodToken As String) As Task(Of CreatePaymentMethodResult)
        Dim paymentMethod = New Primitives.BankPaymentMethod() With {
            .AccountName = txtBankAccName.Text,
            .AccountNumber = txtBankAccNo.Text,
            .BankNumber = txtBSB.Text,
            .GatewayCustomerId = gatewayCustomerId,
            .IsTermAndConditionAgreed = True,
            .CurrentPaymentMethodToken = currentPaymentMethodToken}
        Dim result = Await PaymentService.CreatePaymentMethodAsync(paymentMethod)
        If Not result.WasSuccessful Then
            Throw New InvalidOperationException($"Error on upload bank details: {result.ErrorCode} {result.ErrorReason}")
        End If
        Return result.Result
    End Function

    Private Async Function UpdateCreditCardDetails(gatewayCustomerId As String, currentPaymentMethodToken As String) As Task(Of CreatePaymentMethodResult)
        ' The expiry is day 1 of the entered month, with a two- or four-digit year; for example
        ' month 07 and year 27 give "01/07/27".
        Dim expiryDate As Date = CDate(DateTimeUtils.ParseFormattedDateOrDefault($"01/{txtCCExpiryMonth.Text}/{txtCCExpiryYear.Text}", DateTime.MinValue, New String() {"dd/MM/yy", "dd/MM/yyyy"}))
        ' MinValue is the default passed in, so it marks an unparseable expiry and stops before
        ' any gateway call.
        If expiryDate = DateTime.MinValue Then
            Throw New InvalidOperationException("Invalid credit card expiry date. Please check it and try again.")
        End If

        Dim paymentMethod = New Primitives.CreditCardPaymentMethod() With {
            .AccountName = txtCCName.Text,
            .AccountNumber = txtCCNo.Text,
            .ExpiryDate = expiryDate,
            .GatewayCustomerId = gatewayCustomerId,
            .IsTermAndConditionAgreed = True,
            .CurrentPaymentMethodToken = currentPaymentMethodToken}
        ' A failed result throws with the gateway's code and reason, which UpdateCustomerDetails
        ' shows without stopping the save.
        Dim result = Await PaymentService.CreatePaymentMethodAsync(paymentMethod)
        If Not result.WasSuccessful Then
            Throw New InvalidOperationException($"Error On upload credit card details: {result.ErrorCode} {result.ErrorReason}")
        End If
        Return result.Result
    End Function

    ''' <summary>
    ''' Builds the gateway customer from the family row, using FamilyGuid as the customer id and the
    ''' generated text as the general reference, and returns the id the gateway reports back.
    ''' </summary>
    Private Async Function CreateOrUpdateEziDebitCustomer(familyRow As DataRowView) As Task(Of String)
        Dim calculatedGeneralReference = String.Format("{0}", familyRow("FamilyGuid"))
        Dim calculatedAdditionalInfo = GenerateEziDebitGeneralReference(familyRow)
        Dim parsedEziCustomerId As String = String.Format("{0}", familyRow("GatewayCustomerId"))
        Dim gatewayCustomer = New CustomerGateway() With {
            .FirstName = String.Format("{0}", familyRow("GuardiansFirstname")),
            .LastName = String.Format("{0}", familyRow("GuardiansSurname")),
            .ContractStartDate = dtpStartContract.Value
        }
        gatewayCustomer.Address.StreetLine1 = String.Format("{0}", familyRow("GuardiansStreet"))
        gatewayCustomer.Address.Suburb = String.Format("{0}", familyRow("Suburb"))
        gatewayCustomer.Address.State = String.Format("{0}", familyRow("State"))
        gatewayCustomer.Address.PostCode = String.Format("{0}", familyRow("PostCode"))
        gatewayCustomer.Email = String.Format("{0}", familyRow("EMail"))
        gatewayCustomer.MobileNumber = String.Format("{0}", familyRow("GuardiansMobilePhone"))
        gatewayCustomer.GeneralReference = CStr(calculatedAdditionalInfo)
        gatewayCustomer.CustomerId = calculatedGeneralReference
        ' A blank stored gateway id is sent as Nothing rather than as an empty string.
        gatewayCustomer.GatewayCustomerId = If(String.IsNullOrWhiteSpace(parsedEziCustomerId), Nothing, parsedEziCustomerId)
        gatewayCustomer.BirthDate = DateTimeUtils.ParseDateOrDefault(familyRow("GuardiansDOB"), Nothing)

        ' The gateway's own validator runs first, so a customer that fails it is never sent; its
        ' errors are shown one per line.
        Dim validateResult = PaymentService.GetValidator().Validate(gatewayCustomer)
        If Not validateResult.IsValid Then
            Throw New InvalidOperationException(String.Join(Environment.NewLine, validateResult.ValidationErrors))
        End If

        Dim result = Await PaymentService.UpdateOrCreateCustomerAsync(gatewayCustomer)
        If result.WasSuccessful Then
            ' This id is then used by UpdateCustomerDetails for the payment-method upload and the
            ' save.
            Return result.Result.GatewayCustomerId
        Else
            Throw New InvalidOperationException($"{result.ErrorCode}: {result.ErrorReason}")
        End If
    End Function

    ''' <summary>
    ''' Sync sends nothing and needs no form validation; any failure is shown as a dialog and in red
    ''' on the label.
    ''' </summary>
    Private Async Sub btnSingleSynchronize_Click(sender As Object, e As EventArgs) Handles btnSingleSynchronize.Click
        BeginLongTask()
        Try
            Await SyncSelectedCustomerDetails()
        Catch ex As Exception
            ShowErrorMessage(ex, "Unsuccessful")
            UpdateErrorMessage(ex.Message)
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Async Function SyncSelectedCustomerDetails() As Task
        Call UpdateInfoMessage("Syncing the selected customer details.")
        Dim liveRow = DirectCast(GetSelectedRow().DataRow, DataRowView)
        ' Passing Empty keeps the stored payment method while status, reason, reference and
        ' contract date are refreshed from the gateway.
        Await SaveFamilyDetails(liveRow, CreatePaymentMethodResult.Empty)
        UpdateSuccessMessage("Customer synchronised...")
        ' Refreshes the detail fields and redraws the grid after the saved values have been copied
        ' into the row.
        Me.Invoke(New MethodInvoker(
            Sub()
                RefreshFamilyDetailsFromSelectedRow()
                grdCustomers.Refresh()
            End Sub))
    End Function

End Class
