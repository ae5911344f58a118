Imports Newtonsoft.Json.Linq

''' <summary>
''' Uploads a week's bookings, with their children, families, contacts, classes and sessions, to the
''' kiosk server, and removes from it the week's bookings that no longer stand here. The counterpart
''' of frmKioskDownload; frmKioskSingleUpdate uploads one child's week the same way.
''' </summary>
Public Class frmKioskUpload

    Private kioskApiClient As AdminApiClient

    Private Sub frmKioskUpload_Load(sender As Object, e As EventArgs) Handles Me.Load
        kioskApiClient = NewKioskClient()
        If My.Settings.KM_KioskTrainingModeActivated Then Me.BackColor = Color.OrangeRed
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek
    End Sub

    ''' <summary>
    ''' The kiosk server of frmKioskDownload, the training one in training mode.
    ''' </summary>
    Friend Shared Function NewKioskClient() As AdminApiClient
        Return New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated, "https://admin-testing.kiosk-service.example", "https://admin.kiosk-service.example"))
    End Function

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        lblWeekDates.Text = If(clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text), clsYearWeekDates.GetStartEndDatesForYearWeek(txtYearWeek.Text, "dd/MM/yyyy", True), "")
        btnStart.Enabled = lblWeekDates.Text <> ""
    End Sub

    Private Async Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        btnStart.Enabled = False
        lstLog.Items.Clear()
        Try
            Await UploadWeekAsync(kioskApiClient, txtYearWeek.Text, Nothing, Sub(message) lstLog.Items.Add(message))
        Catch ex As Exception
            lstLog.Items.Add($"Upload failed: {ex.Message}")
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            btnStart.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the week's bookings (of one child when childGuid is given) and then deletes on the
    ''' server the bookings of that week that are no longer bookings here. Progress goes to log.
    ''' </summary>
    Friend Shared Async Function UploadWeekAsync(client As AdminApiClient, yearWeek As String, childGuid As String, log As Action(Of String)) As Task
        If String.IsNullOrEmpty(clsCentreDetails.KmKioskDigitalKey) Then
            Throw New InvalidOperationException($"The digital key to connect with KM Kiosk Server is missing.{Environment.NewLine}{Environment.NewLine}Please go to Settings > Centre Details > Integration and fill up the field KM Kiosk Digital Key with your key.")
        End If
        log("Connecting to the kiosk server...")
        Dim token = Await client.KioskAuthenticate()

        Dim where = " Where t.EntryType = 2 And t.YearWeek = @yearWeek And Children.Visible = True" &
                    If(childGuid Is Nothing, "", " And t.ChildGuid = @childGuid")
        Using generator As New KioskBookingsPayloadGenerator(where, "@yearWeek", yearWeek, "@childGuid", childGuid)
            Dim payload = generator.Generate()
            Dim bookings = CType(payload("bookings"), JArray)
            log($"{bookings.Count} booking(s) to upload for week {yearWeek}.")
            If bookings.Count > 0 Then
                CheckResult(Await client.UploadBookingsV2(token, payload))
                log("Bookings uploaded.")
            End If

            Dim serverWeek = Await client.GetWeekWithoutSignatureData(token, yearWeek)
            Dim localIds As New HashSet(Of String)(ParamSql.Table("Select AccountTransactionsGuid From AccountTransactions Where EntryType = 2 And YearWeek = @yw", "@yw", yearWeek).
                                                   AsEnumerable().Select(Function(r) $"{r(0)}"), StringComparer.OrdinalIgnoreCase)
            Dim stale = CType(serverWeek("bookings"), JArray).Where(Function(b) Not localIds.Contains($"{b("id")}")).ToList()
            If stale.Count > 0 Then
                CheckResult(Await client.UploadBookingsV2(token, generator.GenerateDeleteBookingsPayload(New JArray(stale))))
                log($"{stale.Count} booking(s) no longer booked here removed from the kiosk.")
            End If
        End Using
        log("Upload complete.")
    End Function

    ''' <summary>
    ''' The server answers a refused upload (400) with its reasons instead of an error status.
    ''' </summary>
    Private Shared Sub CheckResult(result As JObject)
        If result?("wasSuccessful") IsNot Nothing AndAlso Not result("wasSuccessful").ToObject(Of Boolean)() Then
            Throw New Exception($"{If(result("data")?("errorMessage"), result("message"))}")
        End If
    End Sub
End Class
