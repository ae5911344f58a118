' Sends one SMS from the form's text boxes through a service resolved at load time, then shows the
' result to the user.
Imports DordaNia.Services.Sms

Public Class frmSmsSingleSend
    Private smsService As ISmsService
    Private Sub frmSmsSingleSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        smsService = Bootstrap.ServiceProvider.GetService(Of ISmsService)
    End Sub

    Private Async Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Dim destination = Me.txtDestination.Text
        ' Mid is 1-based, so this drops the first character: "+4412" becomes "4412".
        destination = Mid(destination, 2)
        Dim body = Me.txtBody.Text

        Dim sms = New clsSMSManager
        Try
            Await smsService.SendTextAsync(body, destination, Nothing)

            MessageBox.Show("Message Sent")
            ' Runs only if the send completes without throwing.
            sms.UpdateSMSRegister(1)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try

    End Sub
End Class
