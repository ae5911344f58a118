Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.PaymentGateways.Gateways.EzyPay.Models

''' <summary>
''' EzyPay's outstanding collections report for a period, saved to a file of the user's choice.
''' </summary>
Public Class frmEzyPayOutstandingReport

    Private Sub frmEzyPayOutstandingReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpFrom.Value = Date.Today.AddMonths(-1)
        dtpTo.Value = Date.Today
    End Sub

    Private Async Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Dim service = Bootstrap.GetServiceByKeyName(Of EzyPayPaymentGatewayService)("ezypay")
        btnGenerate.Enabled = False
        UseWaitCursor = True
        Try
            lblStatus.Text = "Generating the report..."
            Dim result = Await service.GenerateOutstandingReport(New OutstandingReportPayload With {.From = dtpFrom.Value.Date, .Until = dtpTo.Value.Date})
            If Not result.WasSuccessful Then Throw New Exception($"{result.ErrorReason} {result.ErrorCode}".Trim())
            Using dialog As New SaveFileDialog With {.Filter = "CSV files|*.csv|All files|*.*", .FileName = $"EzyPay Outstanding {dtpFrom.Value:yyyyMMdd}-{dtpTo.Value:yyyyMMdd}.csv"}
                If dialog.ShowDialog(Me) = DialogResult.OK Then
                    IO.File.WriteAllBytes(dialog.FileName, result.Result)
                    lblStatus.Text = $"Report saved to {dialog.FileName}"
                Else
                    lblStatus.Text = ""
                End If
            End Using
        Catch ex As Exception
            lblStatus.Text = ""
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnGenerate.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub
End Class
