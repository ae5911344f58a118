Imports Newtonsoft.Json.Linq

''' <summary>
''' Send bookings to KindyHub: the children flagged for KindyHub, their guardians and the bookings
''' of the chosen weeks go to the integration server in one upload.
''' </summary>
Public Class frmBookingsIntergration

    Private Sub frmBookingsIntergration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFromWeek.Text = clsCentreDetails.CentreYearWeek
        txtToWeek.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, 1)
    End Sub

    Private Async Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            Me.ShowErrorMessage("Please enter valid weeks (YYWW), the first not after the last.", "Weeks")
            Exit Sub
        End If
        btnSend.Enabled = False
        UseWaitCursor = True
        Try
            Dim bookings = ThirdPartyIntegrationHelper.GetBookings(txtFromWeek.Text, txtToWeek.Text)
            Dim payload As New JObject From {
                {"centreId", clsCentreDetails.CentreGUID},
                {"children", JArray.FromObject(ThirdPartyIntegrationHelper.GetChildren())},
                {"guardians", JArray.FromObject(ThirdPartyIntegrationHelper.GetGuardians())},
                {"bookings", JArray.FromObject(bookings)}
            }
            Dim result = Await New AdminApiClient().UploadIntegrationData(payload)
            If result?("wasSuccessful") IsNot Nothing AndAlso Not result("wasSuccessful").ToObject(Of Boolean)() Then
                Throw New Exception($"{If(result("data")?("errorMessage"), result("message"))}")
            End If
            lblStatus.Text = $"{bookings.Rows.Count} booking(s) of weeks {txtFromWeek.Text} to {txtToWeek.Text} sent."
        Catch ex As Exception
            lblStatus.Text = ""
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnSend.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub
End Class
