Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.Debts
Imports Microsoft.Extensions.DependencyInjection

''' <summary>
''' Submits an alternative payment arrangement for a provider debt: instalments over a number of
''' months, or withholding a percentage of a service's payments.
''' </summary>
Public Class frmCCSDebtSubmitAlternativePaymentDialog

    Private mOriginalAmount As Decimal
    Private mOutstandingBalance As Decimal
    Private mServiceId As String
    Private _ccsClient As ICCSClient

    Private Sub frmCCSDebtSubmitAlternativePaymentDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        txtOriginalAmount.Text = mOriginalAmount.ToString("c")
        txtOutstandingBalance.Text = mOutstandingBalance.ToString("c")
        txtOffsettingServiceId.Text = mServiceId

        cboxArrangementType.ValueMember = "Key"
        cboxArrangementType.DisplayMember = "Value"
        cboxArrangementType.DataSource = CCSConstants.Debts.AlternativeArrangementTypes.All.ToDataTableWithSelectOnFirstRow("")
        cboxPaymentPeriod.ValueMember = "Key"
        cboxPaymentPeriod.DisplayMember = "Value"
        cboxPaymentPeriod.DataSource = CCSConstants.Debts.PaymentPeriods.All.ToDataTableWithSelectOnFirstRow("")
        dtpStartDate.Value = Date.Today
        UpdateArrangementFields()
    End Sub

    ''' <summary>
    ''' Instalments take a payment period; withholding takes the service and its percentage.
    ''' </summary>
    Private Sub UpdateArrangementFields()
        Dim arrangementType As String = $"{cboxArrangementType.SelectedValue}"
        cboxPaymentPeriod.Enabled = arrangementType = CCSConstants.Debts.AlternativeArrangementTypes.Instalments
        txtOffsettingServiceId.Enabled = arrangementType = CCSConstants.Debts.AlternativeArrangementTypes.Withholding
        nudOffsettingPercentage.Enabled = txtOffsettingServiceId.Enabled
    End Sub

    Private Sub cboxArrangementType_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboxArrangementType.SelectedValueChanged
        UpdateArrangementFields()
    End Sub

    Private Function IsFormValid() As Boolean
        Dim errorMessages As New List(Of String)
        Dim arrangementType As String = $"{cboxArrangementType.SelectedValue}"
        If arrangementType = "" Then
            errorMessages.Add(" - Arrangement type is mandatory.")
        End If
        If arrangementType = CCSConstants.Debts.AlternativeArrangementTypes.Instalments AndAlso $"{cboxPaymentPeriod.SelectedValue}" = "" Then
            errorMessages.Add(" - Payment period is mandatory for instalments.")
        End If
        If arrangementType = CCSConstants.Debts.AlternativeArrangementTypes.Withholding AndAlso String.IsNullOrWhiteSpace(txtOffsettingServiceId.Text) Then
            errorMessages.Add(" - Service ID is mandatory for withholding.")
        End If

        If errorMessages.Count > 0 Then
            Me.ShowErrorMessage(String.Join(Environment.NewLine, errorMessages), "Unsuccessful")
        End If

        Return errorMessages.Count = 0
    End Function

    Private Function CreateArrangement() As CcsDebtAlternativePaymentArrangement
        Dim arrangement As New CcsDebtAlternativePaymentArrangement With {
            .ProviderId = clsCentreDetails.CCSProviderId,
            .PaymentArrangementType = $"{cboxArrangementType.SelectedValue}",
            .ArrangementStartDate = dtpStartDate.Value.Date
        }
        If arrangement.PaymentArrangementType = CCSConstants.Debts.AlternativeArrangementTypes.Instalments Then
            arrangement.EvenAmountsPaymentPeriod = $"{cboxPaymentPeriod.SelectedValue}"
        Else
            arrangement.OffsettingArrangementServiceId = txtOffsettingServiceId.Text.Trim()
            arrangement.OffsettingArrangementPercentage = CInt(nudOffsettingPercentage.Value)
        End If
        Return arrangement
    End Function

    Public Shared Function ShowSubmitDialog(originalAmount As Decimal, outstandingBalance As Decimal, serviceId As String) As DialogResult
        Return New frmCCSDebtSubmitAlternativePaymentDialog() With {
            .mOriginalAmount = originalAmount,
            .mOutstandingBalance = outstandingBalance,
            .mServiceId = serviceId
        }.ShowDialog()
    End Function

    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        If Not IsFormValid() Then
            Return
        End If

        Panel1.Enabled = False
        Me.UseWaitCursor = True
        Try
            Dim response = Await _ccsClient.Debt.SubmitAlternativePaymentArrangement(CreateArrangement())
            response.ShowMessage()
            ' On failure the dialog stays open so the arrangement can be corrected.
            If response.Success Then
                DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            Panel1.Enabled = True
            Me.UseWaitCursor = False
        End Try
    End Sub

End Class
