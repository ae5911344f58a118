''' <summary>
''' Lists the payments that the EziDebit PaymentExchange (the CCMS account, modEziPayments) holds
''' for the picked payment dates.
''' </summary>
Public Class frmEziDownload

    Private Sub frmEziDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpTo.Value = Today
        dtpFrom.Value = Today.AddDays(-7)
    End Sub

    Private Sub butDownload_Click(sender As Object, e As EventArgs) Handles butDownload.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dgvPayments.DataSource = GetPaymentsSince(dtpFrom.Value.Date, dtpTo.Value.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Ezi Debit")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
