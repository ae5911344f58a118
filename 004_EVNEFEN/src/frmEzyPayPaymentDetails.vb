' A dialog that shows one EzyPay payment and lets the user write off its fees, retry a failed
' payment, or add its transaction fees to the family account as a surcharge. The form is opened
' through a ShowPaymentDialog overload, which supplies either the payment itself or only its id.
' On load, LoadForms fetches the payment by id when none was given, then runs Init on the UI
' thread to fill the fields. Each button handler locks the main panel with BeginLongTask, runs its
' work on a background task and unlocks the panel in Finally. The write-off and retry handlers
' also replace _payment with the gateway's result and re-run Init.
Imports System.Windows.Threading
Imports Janus.Windows.GridEX
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Gateways.EzyPay.Models
Imports DordaNia.Services.PaymentGateways.Primitives
Imports Newtonsoft.Json.Linq

Public Class frmEzyPayPaymentDetails
    ''' <summary>
    ''' Set before showing by the Payment overload, or later by LoadForms from _paymentId; Init and
    ''' every handler read it.
    ''' </summary>
    Private _payment As Payment
    Private _paymentId As String
    Private _paymentService As EzyPayPaymentGatewayService

    Private Sub frmEzyPayPaymentDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The service must be assigned here, before the deferred LoadForms call uses it.
        _paymentService = Bootstrap.GetCurrentPaymentGateway()

        Me.RunOnLoaded(AddressOf LoadForms)
    End Sub

    Private Sub Init()
        ' A missing provider response yields Nothing, which interpolates as empty, and Trim drops
        ' the leftover newline; for code "X1" and reason "Declined" with no response, the text is
        ' "X1 Declined".
        txtFailedPaymentReason.Text = $"{_payment.FailedPaymentCode} {_payment.FailedPaymentReason}{Environment.NewLine}{GetPaymentProviderResponse()}".Trim()
        txtInvoiceId.Text = _payment.InvoiceId
        txtPaymentId.Text = _payment.Id
        txtReferenceCode.Text = _payment.ReferenceCode
        txtSettlementDate.Text = $"{_payment.SettlementDate:dd/MM/yyyy}"
        txtPaymentDate.Text = $"{_payment.Date:dd/MM/yyyy}"
        txtDocumentNumber.Text = _payment.DocumentNumber
        txtPaymentMethod.Text = _payment.PaymentMethod
        txtStatus.Text = _payment.Status

        '# Manual Retry

        Dim manualRetryPossible = String.Compare("true", CStr(_payment.AdditionalData.GetOrDefault("manualRetryPossible", Nothing)), True)
        ' With ignoreCase set, Compare returns 0 only for "true" in any casing, so "True" shows
        ' Yes; a missing key gives CStr(Nothing), which compares as greater than "true", so it
        ' shows No.
        Dim paymentMethodInvalid = String.Compare("true", CStr(_payment.AdditionalData.GetOrDefault("paymentMethodInvalid", Nothing)), True)

        txtManualRetryPossible.Text = If(manualRetryPossible = 0, "Yes", "No")
        txtPaymentMethodInvalid.Text = If(paymentMethodInvalid = 0, "Yes", "No")

        ' Set background color of the status field according to the value.         
        Select Case _payment.Status
            ' An unlisted status leaves the back colour unchanged, including any colour set by an
            ' earlier Init.
            Case "paid" : txtStatus.BackColor = Color.LightGreen
            Case "failed" : txtStatus.BackColor = Color.MistyRose
            Case "cancelled" : txtStatus.BackColor = Color.PeachPuff
            Case "pending" : txtStatus.BackColor = Color.LightSkyBlue
            Case "refunded" : txtStatus.BackColor = Color.Lavender
        End Select

        ' Because Init re-runs after a retry or write-off, button visibility follows the new
        ' status.
        btnTransferFees.Visible = _payment.Status <> "pending"
        btnRetry.Visible = _payment.Status = "failed"
        btnWriteOff.Visible = _payment.Status = "failed"

        grdPayments.DataSource = _payment.Items
        grdTransactionFee.DataSource = _payment.Fees
    End Sub

    Private Function GetPaymentProviderResponse() As String
        Dim obj As JObject = Nothing

        ' A missing key leaves obj as Nothing and the method returns Nothing.
        If Not _payment.AdditionalData.TryGetValue("paymentProviderResponse", obj) Then Return Nothing

        Dim code = obj.GetValue("code")?.ToString()
        Dim description = obj.GetValue("description")?.ToString()

        ' An absent code or description becomes empty through ?., giving for example " -
        ' Declined".
        Return $"{code} - {description}".ToString()
    End Function

    Public Shared Function ShowPaymentDialog(payment As Payment) As DialogResult
        Dim dialog As New frmEzyPayPaymentDetails

        dialog._payment = payment

        ' Because only _payment is set, LoadForms skips the gateway fetch.
        Return dialog.ShowDialog()
    End Function

    Public Shared Function ShowPaymentDialog(paymentId As String) As DialogResult
        Dim dialog As New frmEzyPayPaymentDetails

        dialog._paymentId = paymentId

        ' Because _payment stays Nothing, LoadForms fetches the payment by this id.
        Return dialog.ShowDialog()
    End Function

    Private Sub BeginLongTask()
        ' Invoke runs the change on the UI thread, whichever thread the handler resumes on.
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.pnMain.Enabled = False
                Me.UseWaitCursor = True
            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.pnMain.Enabled = True
                Me.UseWaitCursor = False
            End Sub))
    End Sub

    Private Sub TransferSurchargeToParentsAccount()
        ' Fees of 1.50 and 0.75 sum to 2.25; a sum of zero or less throws, and the caller's Catch
        ' shows the message.
        Dim feeAmount = _payment.Fees.Sum(Function(f) f.Amount)

        If feeAmount <= 0 Then Throw New InvalidOperationException("There is no transaction fee to be transferred.")

        ' Single quotes are doubled so the reference can sit inside the SQL string literal, so
        ' O'Neil becomes O''Neil.
        Dim referenceCode = Replace(_payment.ReferenceCode, "'", "''")
        Dim dt = gblDBConnector.GetDataTable($"Select ChildGuid, FamilyGuid From EziDebitTransactions Where EziKmReference = '{referenceCode}'")

        If dt.Rows.Count = 0 Then Throw New InvalidOperationException("Family could not be found.")

        Dim comments = InputBox("Add a comment to the surcharge or left empty.", "Surcharge Comments")
        ' Only the first matching transaction row is used to choose the family and child.
        Dim dr = dt.Rows(0)
        Dim familyGuid = $"{dr("FamilyGuid")}"
        Dim childGuid = $"{dr("ChildGuid")}"

        Dim surcharge = New SurchargeItem With {
            .Amount = feeAmount,
            .ChildGuid = childGuid,
            .Description = "(EzyPay Surcharge)",
            .EntryGuid = ClassificationsManager.GetEzyPaySurchargeId(),
            .FamilyGuid = familyGuid,
            .TransDate = Date.Today,
            .Comments = comments
        }

        CreditAndSurchargeManagement.AddSurchargeRecord(surcharge)

        Dim surchargeManager = New AccountFeeGenerator

        ' The account summary for the current year-week is run after the surcharge record is
        ' added.
        surchargeManager.SummariseAccount(childGuid, familyGuid, clsYearWeekDates.GetYWFromDate(Date.Today))
    End Sub

    Private Async Sub LoadForms()
        ' A payment passed in directly skips the fetch and goes straight to Init.
        If _payment Is Nothing Then
            Try
                BeginLongTask()

                Await Task.Run(Async Function()
                                   Dim result = Await _paymentService.GetPaymentAsync(GetPaymentFilter.FromPaymentId(_paymentId))

                                   ' A failed result is turned into an exception so the Catch
                                   ' below handles it the same way as a thrown error.
                                   If result.WasSuccessful Then _payment = result.Result Else Throw New InvalidOperationException(result.ErrorReason)
                               End Function)
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
                ' Return skips Init after closing, but Finally still runs FinishLongTask.
                Me.Close()
                Return
            Finally
                FinishLongTask()
            End Try
        End If

        Me.Invoke(New MethodInvoker(AddressOf Init))
    End Sub

    Private Async Sub btnWriteOff_Click(sender As Object, e As EventArgs) Handles btnWriteOff.Click
        ' Answering No returns before the panel is locked or the gateway is called.
        If Me.ShowConfirm($"All transactions fees included in this payment will be absorbed by the Centre.{Environment.NewLine}Do you wish to continue?", "Confirmation") = DialogResult.No Then Return

        Try
            BeginLongTask()

            Dim gatewayResult = Await Task.Run(Async Function() Await _paymentService.WriteOffInvoiceAsync(_payment.Id))

            If gatewayResult.WasSuccessful Then
                _payment = gatewayResult.Result

                Me.Invoke(New MethodInvoker(AddressOf Init))

                MessageBox.Show("Payment written off successfully.")
            Else
                Me.ShowErrorMessage($"An error occurred: {gatewayResult.ErrorCode} {gatewayResult.ErrorReason}", "Unsuccessful")
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Async Sub btnRetry_Click(sender As Object, e As EventArgs) Handles btnRetry.Click
        If Me.ShowConfirm($"A new transaction for this invoice will be created which might include extra fees.{Environment.NewLine}Do you wish to continue?", "Confirmation") = DialogResult.No Then Return

        Try
            BeginLongTask()

            ' OneOff is set to False on the retry request.
            Dim retryRequest = New RetryPaymentRequest() With {.PaymentId = _payment.Id, .OneOff = False}
            Dim gatewayResult = Await Task.Run(Async Function() Await _paymentService.RetryPaymentAsync(retryRequest))

            If gatewayResult.WasSuccessful Then
                _payment = gatewayResult.Result

                Me.Invoke(New MethodInvoker(AddressOf Init))

                MessageBox.Show("Retry payment sent successfully, please wait the payment.")
            Else
                Me.ShowErrorMessage($"An error occurred: {gatewayResult.ErrorCode} {gatewayResult.ErrorReason}", "Unsuccessful")
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Async Sub BtnTransferFees_Click(sender As Object, e As EventArgs) Handles btnTransferFees.Click
        Try
            BeginLongTask()

            ' An exception thrown in TransferSurchargeToParentsAccount, such as a missing family,
            ' surfaces at this Await and reaches the Catch.
            Await Task.Run(AddressOf TransferSurchargeToParentsAccount)

            MessageBox.Show("Surcharge added to the parent accounts.")
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class
