' Shows a modal dialog that lists the items of a refund request for a family and, once confirmed,
' sends that request through the configured payment gateway. Callers use the shared
' ShowRefundDialog, which sets the private fields before ShowDialog so that Load can copy them
' into the controls. On load, the gateway service is resolved from the centre's gateway type key
' through RunOnLoaded, and a missing or unregistered key closes the dialog with Abort. Clicking
' Request disables the main panel and runs RequestRefund on a pool thread. On success, each
' matching transaction row gets its refund amount and a pending status before the dialog closes
' with OK.
Imports System.Threading.Tasks
Imports System.Windows.Forms
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Primitives
Imports System.Windows.Threading
Imports MySql.Data.MySqlClient

Public Class frmGatewayRefundPaymentDialog

    Private PaymentService As IPaymentGatewayService
    Private PaymentManager As New PaymentManager
    Private refundRequest As RefundRequest
    Private familyName As String
    Private familyGuid As String
    Private paymentReferenceCode As String

    Private Sub frmGatewayRefundPaymentDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captured here, on the UI thread, so that work running on a pool thread can marshal
        ' control changes back through it.
        ' The service lookup waits until the form is shown. Any failure closes the dialog with
        ' Abort.
        Me.RunOnLoaded(Sub()
                           Try
                               LoadPaymentService()
                           Catch ex As Exception
                               Me.ShowErrorMessage(ex, "Unsuccessful")
                               DialogResult = DialogResult.Abort
                               Me.Close()
                           End Try
                       End Sub)

        LoadForms()

    End Sub

    ''' <summary>
    ''' Reads the fields set by ShowRefundDialog, so refundRequest must be assigned before Load
    ''' runs. Both amount boxes start at the request total in currency format, and each item is
    ''' listed with its description and its amount to two decimals.
    ''' </summary>
    Private Sub LoadForms()
        txtFamilyName.Text = familyName
        txtAmountPaid.Text = refundRequest.TotalAmount.ToString("c2")
        txtRefundAmount.Text = refundRequest.TotalAmount.ToString("c2")

        For Each ri In refundRequest.Items
            lstRefundItems.Items.Add($" - {ri.Description}: $ {ri.Amount:n2}")
        Next

    End Sub

    ''' <summary>
    ''' Throws rather than returning a flag, so the handler in Load can show the message and close
    ''' the dialog with Abort.
    ''' </summary>
    Private Sub LoadPaymentService()
        Dim gatewayKeyName = EVNEFEN.clsCentreDetails.PaymentGatewayType
        If String.IsNullOrEmpty(gatewayKeyName) Then
            Throw New InvalidOperationException("Payment Gateway Type not specified, please set it up on Centre Details.")
        End If

        PaymentService = Bootstrap.GetServiceByKeyName(Of IPaymentGatewayService)(gatewayKeyName)
        If PaymentService Is Nothing Then
            Throw New InvalidOperationException($"Payment Gateway {gatewayKeyName} is not registed. Please contact support.")
        End If
    End Sub

    Private Sub UpdateTransactionRecord()

        Dim refundDescription As String = Nothing
        ' The text box is read through Invoke because this method is reached from RequestRefund on
        ' a pool thread.
        Me.Invoke(New MethodInvoker(Sub() refundDescription = txtRefundDescription.Text))
        ' Issues one UPDATE per refund item, matched by the payment reference and the item's
        ' ReferenceCode as the child GUID. Each row gets its own item's amount, so a request with
        ' three items runs three statements sharing one description.
        For Each item In refundRequest.Items
            Dim updateTransactionSql = $"Update EziDebitTransactions 
                    Set RefundAmount = {item.Amount}
                        ,KMStatus = 'pending'
                        ,RefundDescription = '{MySqlHelper.EscapeString(If(refundDescription, ""))}'
                    Where EziKmReference = '{MySqlHelper.EscapeString(If(paymentReferenceCode, ""))}' And ChildGuid = '{item.ReferenceCode}'"

            gblDBConnector.ExecuteNonQuery(updateTransactionSql)
        Next

    End Sub

    Private Function CreateRefundRecord() As RefundProcessResult
        Dim details = New RefundDetails With {
            .Amount = refundRequest.TotalAmount,
            .RefundDate = Today(),
            .FamilyGuid = familyGuid
        }

        Return PaymentManager.ProcessRefund(details)

    End Function


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Displays a form for requesting a refund of a gateway payment.
    ''' </summary>
    Public Shared Function ShowRefundDialog(familyGuid As String,
                                                  familyName As String,
                                                  paymentReferenceCode As String,
                                                  refundRequest As RefundRequest) As DialogResult

        ' The initializer fills the private fields before ShowDialog raises Load, which depends on
        ' them.
        Dim frm As New frmGatewayRefundPaymentDialog With {
            .familyGuid = familyGuid,
            .familyName = familyName,
            .refundRequest = refundRequest,
            .paymentReferenceCode = paymentReferenceCode
        }

        Return frm.ShowDialog()
    End Function


    ''' <summary>
    ''' Invoke keeps these control changes on the UI thread whichever thread calls the method.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' Runs on a pool thread through Task.Run, so closing the form goes through Invoke.
    ''' </summary>
    Private Async Function RequestRefund() As Task
        Dim result = Await PaymentService.RequestRefundAsync(refundRequest)
        If result.WasSuccessful Then

            'update transaction records
            UpdateTransactionRecord()
            ' The message, the OK result and Close run together on the UI thread, and only after
            ' every transaction row has been updated.
            Me.Invoke(New MethodInvoker(Sub()
                                    MessageBox.Show($"Refund requested.{Environment.NewLine}Credit card should be processed in a few minutes.{Environment.NewLine}Bank account might take up to 3 days.")
                                    DialogResult = DialogResult.OK
                                    Me.Close()
                                End Sub))

        Else
            Me.ShowErrorMessage($"{result.ErrorReason} {result.ErrorCode}", "Unsuccessful")
        End If
    End Function

    Private Async Sub btnRequest_Click(sender As Object, e As EventArgs) Handles btnRequest.Click
        Try
            ' Exceptions thrown inside RequestRefund on the pool thread surface at this Await and
            ' are shown by the Catch. FinishLongTask sits in Finally, so the panel is re-enabled
            ' after success, a gateway failure or an exception.
            BeginLongTask()
            Await Task.Run(AddressOf RequestRefund)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class
