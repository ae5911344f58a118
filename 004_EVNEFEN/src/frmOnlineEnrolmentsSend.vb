''' <summary>
''' Sends a family the link to the centre's online enrolment form by e-mail. The link carries the
''' centre's web login ID, kept in the administration database (see frmOnlineEnrolmentsSettings).
''' </summary>
Public Class frmOnlineEnrolmentsSend

    Private Sub frmOnlineEnrolmentsSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim centreWebLoginID As String = ""
        Try
            centreWebLoginID = $"{clsAdminManager.GetCentreDetailsFromAdministrationDataTable(clsCentreDetails.CentreGUID)?("CentreWebLoginID")}"
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Centre ID")
        End Try
        If centreWebLoginID = "" Then lblStatus.Text = "The centre has no web ID yet: set it in Online Enrolments > Settings and Options."
        txtSubject.Text = $"{clsCentreDetails.CentreName} - Online Enrolment"
        txtMessage.Text = $"Hello,{Environment.NewLine}{Environment.NewLine}Please complete your child's enrolment with {clsCentreDetails.CentreName} online at:{Environment.NewLine}" &
                          $"https://www.signup-two.example/{centreWebLoginID}{Environment.NewLine}{Environment.NewLine}Kind regards,{Environment.NewLine}{clsCentreDetails.CentreName}"
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        Dim address = txtEmail.Text.Trim()
        If Not (address.Contains("@") AndAlso address.Contains(".")) Then
            Me.ShowErrorMessage("Please check the e-mail address.", "E-mail")
            Exit Sub
        End If
        Try
            UseWaitCursor = True
            SendMail(clsCentreDetails.EmailAddress, address, txtSubject.Text, txtMessage.Text, {})
            lblStatus.Text = $"Enrolment link sent to {address}."
            txtEmail.Text = ""
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            UseWaitCursor = False
        End Try
    End Sub
End Class
