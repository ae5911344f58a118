''' <summary>
''' Upload bookings: sends the centre's families, children, classes and the bookings of the chosen
''' weeks to the online bookings server, where parents see them and request more.
''' </summary>
Public Class frmBookingsToOnlineRequests

    Private Sub frmBookingsToOnlineRequests_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim weeksToUpload As Integer = CInt(CentreSettingsManager.GetAll(False).GetOrDefault("WeeksToUploadOnlineBookings", 1))
        txtFromWeek.Text = clsYearWeekDates.GetYWFromDate(Date.Today)
        txtToWeek.Text = clsYearWeekDates.getYearWeekNumber(Date.Now, weeksToUpload)
    End Sub

    Private Async Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            Me.ShowErrorMessage("Please enter valid weeks (YYWW), the first not after the last.", "Weeks")
            Exit Sub
        End If
        btnUpload.Enabled = False
        UseWaitCursor = True
        lblStatus.Text = "Uploading..."
        Try
            Await New KmApi.OnlineBookingsManager().Sync(txtFromWeek.Text, txtToWeek.Text)
            lblStatus.Text = $"Bookings of weeks {txtFromWeek.Text} to {txtToWeek.Text} uploaded."
        Catch ex As Exception
            lblStatus.Text = ""
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnUpload.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub
End Class
