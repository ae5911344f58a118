' Shows a modal dialog with the details of one payment fetched from the current payment gateway,
' and lets the user mark that transaction as cancelled in the local database.
' ShowPaymentDetailsDialog sets the payment id, reference code and additional reference before the
' form loads. On Load the gateway client is taken from Bootstrap, LoadPaymentAsync fills
' _paymentObject, and LoadUi then copies its fields into the text boxes. The panel is disabled
' during the fetch, and any failure while fetching or rendering shows an error and closes the
' form.
Imports System.Windows.Threading
Imports DordaNia.Services.PaymentGateways

Imports DordaNia.Services.PaymentGateways.Primitives
Imports Newtonsoft.Json.Formatting
Imports Newtonsoft.Json.Linq

Public Class frmCCEasyPayPaymentDetails
    ''' <summary>
    ''' Set only by LoadPaymentAsync and read by LoadUi, which also dumps the whole object into the
    ''' payload box.
    ''' </summary>
    Private _paymentObject As JObject
    Private _gatewayClient As ChildcareEasyPayPaymentGateway

#Region "Private Helpers"

    ''' <summary>
    ''' These three are set by ShowPaymentDetailsDialog; the reference code both picks the batch
    ''' entry and keys the database update.
    ''' </summary>
    Private _paymentReferenceCode As String
    Private _paymentAdditionalReference As String
    Private _paymentId As String

    Private Sub LoadUi()
        ' Code and reason are joined by a space and trimmed, so a missing part leaves no stray
        ' space and both missing leave the box empty.
        txtFailedPaymentReason.Text = $"{_paymentObject.GetValue("failureCode")} {_paymentObject.GetValue("failureReason")}".Trim()
        txtPaymentId.Text = $"{_paymentObject.GetValue("paymentReference")}"
        txtReferenceCode.Text = $"{_paymentObject.GetValue("merchantUniquePaymentId")}"
        txtSettlementDate.Text = $"{_paymentObject.GetValue("settlementDate").ParseDateOrDefault(Nothing):dd/MM/yyyy}"
        txtPaymentDate.Text = $"{_paymentObject.GetValue("processingDate").ParseDateOrDefault(Nothing):dd/MM/yyyy HH:mm}"
        txtPaymentMethod.Text = $"{_paymentObject.GetValue("paymentCard")}"
        txtCustomer.Text = $"{_paymentObject.GetValue("customerName")}"
        txtPaymentAmount.Text = $"$ {_paymentObject.GetValue("paymentAmount")}"
        txtBaseAmount.Text = $"$ {_paymentObject.GetValue("baseAmount")}"

        Dim txtStatusValue = $"{_paymentObject.GetValue("paymentStatus")}"
        ' A blank status counts as "pending"; any other value goes through the gateway's mapper to
        ' get the status word used by the colour switch below.
        Dim normalizedStatus = If(String.IsNullOrWhiteSpace(txtStatusValue), "pending", _gatewayClient.StatusCodeMapper.PaymentStatusFromGateway(txtStatusValue))
        txtStatus.Text = normalizedStatus

        ' A status outside these five cases keeps the box's current colour.
        Select Case normalizedStatus
            Case "paid"
                txtStatus.BackColor = Color.LightGreen
            Case "failed"
                txtStatus.BackColor = Color.MistyRose
            Case "cancelled"
                txtStatus.BackColor = Color.PeachPuff
            Case "pending"
                txtStatus.BackColor = Color.LightSkyBlue
            Case "refunded"
                txtStatus.BackColor = Color.Lavender
        End Select

        txtAllFieldsPayload.Text = _paymentObject.ToString(Indented)
        ' The button shows only for cancelled payments, so the database update below can only be
        ' started from a payment in that state.
        btnMarkTransactionAsCancelled.Visible = normalizedStatus = "cancelled"
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the form closes, and the caller sees OK after the cancellation has
    ''' been saved.
    ''' </summary>
    Public Shared Function ShowPaymentDetailsDialog(
            ByVal paymentId As String, ByVal referenceCode As String,
            ByVal additionalReference As String) As DialogResult
        Return (New frmCCEasyPayPaymentDetails With {
                   ._paymentReferenceCode = referenceCode,
                   ._paymentId = paymentId,
                   ._paymentAdditionalReference = additionalReference,
                   .DialogResult = DialogResult.None
               }).ShowDialog()
    End Function


    ''' <summary>
    ''' Invoke runs the change on the UI thread, because LoadPaymentAsync may call this after
    ''' resuming on another thread.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                 pnMain.Enabled = False
                                 UseWaitCursor = True
                             End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                 pnMain.Enabled = True
                                 UseWaitCursor = False
                             End Sub))
    End Sub

    Private Sub btnMarkTransactionAsCancelled_Click(sender As Object, e As EventArgs) Handles btnMarkTransactionAsCancelled.Click
        Try
            ' Sets KMStatus to "cancelled" on rows whose EziKmReference matches the reference
            ' code, which is passed through EscapeToSql before going into the SQL text.
            Vars.gblDBConnector.ExecuteNonQuery($"Update EziDebitTransactions Set KMStatus = '{"cancelled"}' Where EziKmReference = '{_paymentReferenceCode.EscapeToSql}'")
            MessageBox.Show("Transaction marked as cancelled.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            ' On failure the form stays open and DialogResult is not set to OK.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

#End Region

#Region "Form events"

    Private Sub frmCCEasyPayPaymentDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The client must be set here, before RunOnLoaded, because both LoadPaymentAsync and
        ' LoadUi use it.
        _gatewayClient = Bootstrap.GetCurrentPaymentGateway()

        Me.RunOnLoaded(Async Function()
                           Try
                               Await LoadPaymentAsync()

                               Me.Invoke(New MethodInvoker(Sub()
                                                                   Try
                                                                       LoadUi()
                                                                   Catch ex As Exception
                                                                       ' Control.Invoke passes this exception back to the
                                                                       ' calling code, so the outer catch shows it and
                                                                       ' closes the form.
                                                                       Throw New InvalidOperationException("Error on load the UI. The data structure was modified since last release.",
                                                                                                           ex)
                                                                   End Try
                                                               End Sub))
                           Catch ex As Exception
                               Me.ShowErrorMessage(ex, "Unsuccessful")
                               ' The catch may run off the UI thread, so Close goes through
                               ' Invoke.
                               Me.Invoke(New MethodInvoker(Sub() Close()))
                           End Try
                       End Function)
    End Sub

    Private Async Function LoadPaymentAsync() As Task
        Try
            ' The Finally below re-enables the panel whether the fetch succeeds or throws.
            BeginLongTask()

            Dim paymentRes = Await _gatewayClient.GetPaymentObjectByIdAsync(_paymentId)

            If paymentRes.WasSuccessful Then
                _paymentObject = paymentRes.Result
            Else
                ' With no additional reference there is no fallback, and the lookup failure
                ' becomes a not-found error.
                If Not String.IsNullOrWhiteSpace(_paymentAdditionalReference) Then
                    Dim batchRes = Await _gatewayClient.GetBatchPaymentsAsync(_paymentAdditionalReference)

                    If Not batchRes.WasSuccessful Then _
                        Throw New InvalidOperationException("Payment could not be found.")

                    ' Only the batch payment whose reference code matches is shown.
                    _paymentObject = batchRes.Result.FirstOrDefault(Function(p) $"{p("merchantUniquePaymentId")}" = _paymentReferenceCode)

                    ' For example, if no batch entry's merchantUniquePaymentId equals the
                    ' reference code, this raises the same not-found error as the other failure
                    ' paths.
                    If _paymentObject Is Nothing Then _
                        Throw New InvalidOperationException("Payment could not be found.")
                Else
                    Throw New InvalidOperationException("Payment could not be found.")
                End If
            End If
        Finally
            FinishLongTask()
        End Try
    End Function

#End Region

End Class
