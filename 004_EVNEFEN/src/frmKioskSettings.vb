Imports Newtonsoft.Json.Linq

''' <summary>
''' The centre's kiosk settings on the kiosk server: the settings PIN, skipping pending signatures
''' and the e-mail notifications, the kiosk user's password, and the devices connected to it.
''' </summary>
Public Class frmKioskSettings

    Private kioskApiClient As AdminApiClient
    Private authToken As String

    Private Sub frmKioskSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        kioskApiClient = frmKioskUpload.NewKioskClient()
        If My.Settings.KM_KioskTrainingModeActivated Then Me.BackColor = Color.OrangeRed
        Me.RunOnLoaded(AddressOf LoadSettings)
    End Sub

    Private Async Function LoadSettings() As Task
        pnMain.Enabled = False
        Try
            If String.IsNullOrEmpty(clsCentreDetails.KmKioskDigitalKey) Then
                Throw New InvalidOperationException($"The digital key to connect with KM Kiosk Server is missing.{Environment.NewLine}{Environment.NewLine}Please go to Settings > Centre Details > Integration and fill up the field KM Kiosk Digital Key with your key.")
            End If
            authToken = Await kioskApiClient.KioskAuthenticate()
            Dim settings = Await kioskApiClient.FetchKioskSettingsAsync(authToken, clsCentreDetails.CentreGUID)
            txtUserName.Text = $"{settings("userName")}"
            txtPinNumber.Text = $"{settings("settingsPinNumber")}"
            chkAllowSkipPendingSignature.Checked = Flag(settings("allowSkipPendingSignature"))
            Dim notification = settings("notification")
            txtEmail.Text = $"{notification?("email")}"
            chkWeeklyReport.Checked = Flag(notification?("weeklyReport"))
            chkWeekCompleted.Checked = Flag(notification?("weekCompleted"))

            ' One row per device, one column per property the server sends.
            Dim devices As New DataTable
            For Each device As JObject In Await kioskApiClient.FetchConnetedDevices(authToken, clsCentreDetails.CentreGUID)
                Dim row = devices.NewRow()
                For Each p In device.Properties()
                    If Not devices.Columns.Contains(p.Name) Then devices.Columns.Add(p.Name, GetType(String))
                    row(p.Name) = $"{p.Value}"
                Next
                devices.Rows.Add(row)
            Next
            grdDevices.DataSource = devices
            pnMain.Enabled = True
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function

    Private Shared Function Flag(value As JToken) As Boolean
        Return value IsNot Nothing AndAlso value.Type = JTokenType.Boolean AndAlso value.Value(Of Boolean)()
    End Function

    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim message = Await kioskApiClient.UpdateKioskDeviceSettings(authToken, clsCentreDetails.CentreGUID, New KioskSettings With {
                .SettingsPinNumber = txtPinNumber.Text,
                .AllowSkipPendingSignature = chkAllowSkipPendingSignature.Checked,
                .Email = txtEmail.Text,
                .WeeklyReport = chkWeeklyReport.Checked,
                .WeekCompleted = chkWeekCompleted.Checked})
            MessageBox.Show(If(String.IsNullOrEmpty(message), "Kiosk settings saved.", message), "Kiosk Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Async Sub btnChangePassword_Click(sender As Object, e As EventArgs) Handles btnChangePassword.Click
        If String.IsNullOrWhiteSpace(txtNewPassword.Text) Then
            Me.ShowErrorMessage("Please type the new password.", "Kiosk Password")
            Exit Sub
        End If
        Try
            Dim message = Await kioskApiClient.UpdateKioskUserPassword(authToken, clsCentreDetails.CentreGUID, txtUserName.Text, txtNewPassword.Text)
            txtNewPassword.Text = ""
            MessageBox.Show(If(String.IsNullOrEmpty(message), "Kiosk password changed.", message), "Kiosk Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub
End Class
