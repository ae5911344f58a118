''' <summary>
''' A week of bookings as an online booking list holds them (the provider given by the menu), with
''' their sign in / sign out times and signatures. Times typed in the list are saved back to the
''' server; signatures can be shown and, where the provider allows, removed. Download and upload
''' open the provider's own dialogs.
''' </summary>
Public Class frmWeekAttendanceFromServer

    Private ReadOnly provider As IBookingListFormProvider
    Private bookings As List(Of BookingListFormItem)
    ''' <summary>
    ''' The times as fetched, by booking id, to find the ones changed in the list.
    ''' </summary>
    Private fetchedTimes As New Dictionary(Of String, Tuple(Of String, String))

    Public Sub New(provider As IBookingListFormProvider)
        InitializeComponent()
        Me.provider = provider
    End Sub

    Private Sub frmWeekAttendanceFromServer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = provider.FormTitle
        pnTop.BackColor = provider.BackgroundColor
        pnButtons.BackColor = provider.GridColor
        For Each button In {btnRemoveSignIn, btnRemoveSignOut, btnRemoveAbsence}
            button.Visible = provider.EnableRemoveSignature
        Next
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek
        If Not provider.IsDigialKeyProvided Then
            Me.ShowErrorMessage(provider.DigitalKeyMissingMessage, "Digital Key")
            Return
        End If
        Me.RunOnLoaded(AddressOf LoadWeek)
    End Sub

    Private Async Function LoadWeek() As Task
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then Return
        UseWaitCursor = True
        Try
            lblWeekDates.Text = clsYearWeekDates.GetStartEndDatesForYearWeek(txtYearWeek.Text, "dd/MM/yyyy", True)
            bookings = (Await provider.FetchWeek(txtYearWeek.Text)).OrderBy(Function(b) b.AttendanceDate).ThenBy(Function(b) b.ChildName).ToList()
            fetchedTimes = bookings.ToDictionary(Function(b) b.Id, Function(b) Tuple.Create(b.SignInTime, b.SignOutTime))
            grdBookings.DataSource = bookings
            For Each key In {"Id", "YearWeek", "SignInSignature", "SignOutSignature", "AbsentSignature"}
                grdBookings.RootTable.Columns(key).Visible = False
            Next
            For Each column In grdBookings.RootTable.Columns
                If column.Key <> "SignInTime" AndAlso column.Key <> "SignOutTime" Then column.EditType = Janus.Windows.GridEX.EditType.NoEdit
            Next
            lblPending.Visible = provider.ShouldShowPendingDownload()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            UseWaitCursor = False
        End Try
    End Function

    Private Function SelectedBooking() As BookingListFormItem
        Return TryCast(grdBookings.GetRow()?.DataRow, BookingListFormItem)
    End Function

    Private Async Sub btnWeek_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click, btnNext.Click, btnRefresh.Click
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) AndAlso sender IsNot btnRefresh Then
            txtYearWeek.Text = clsYearWeekDates.AddToYW(txtYearWeek.Text, If(sender Is btnPrevious, -1, 1))
        End If
        Await LoadWeek()
    End Sub

    ''' <summary>
    ''' Shows the signature of the column double-clicked: sign out, absence, or else sign in.
    ''' </summary>
    Private Sub grdBookings_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdBookings.RowDoubleClick
        Dim booking = TryCast(e.Row.DataRow, BookingListFormItem)
        If booking Is Nothing Then Exit Sub
        Dim key = grdBookings.RootTable.Columns(grdBookings.Col).Key
        If key.StartsWith("SignOut") Then
            provider.ShowSignatureAsync(booking.SignOutSignature, $"Sign out - {booking.ChildName}", booking.SignOutIdentifyName, booking.SignOutIdentifyPhone)
        ElseIf key.Contains("Absent") Then
            provider.ShowSignatureAsync(booking.AbsentSignature, $"Absent - {booking.ChildName}", booking.SignAbsentIdentifyName, booking.SignAbsentIdentifyPhone)
        Else
            provider.ShowSignatureAsync(booking.SignInSignature, $"Sign in - {booking.ChildName}", booking.SignInIdentifyName, booking.SignInIdentifyPhone)
        End If
    End Sub

    Private Async Sub btnSaveTimes_Click(sender As Object, e As EventArgs) Handles btnSaveTimes.Click
        grdBookings.UpdateData()
        If bookings Is Nothing Then Exit Sub
        Try
            For Each booking In bookings
                Dim fetched = fetchedTimes(booking.Id)
                Dim newIn = If(booking.SignInTime <> fetched.Item1, booking.SignInTime, Nothing)
                Dim newOut = If(booking.SignOutTime <> fetched.Item2, booking.SignOutTime, Nothing)
                If newIn IsNot Nothing OrElse newOut IsNot Nothing Then
                    Await provider.UpdateBookingDetails(booking.Id, newIn, newOut)
                End If
            Next
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
        Await LoadWeek()
    End Sub

    Private Async Sub btnRemoveSignature_Click(sender As Object, e As EventArgs) Handles btnRemoveSignIn.Click, btnRemoveSignOut.Click, btnRemoveAbsence.Click
        Dim booking = SelectedBooking()
        If booking Is Nothing Then Exit Sub
        If Me.ShowConfirm($"Remove this signature of {booking.ChildName}?") <> DialogResult.Yes Then Exit Sub
        Try
            Dim removed As Boolean
            If sender Is btnRemoveSignIn Then
                removed = Await provider.RemoveSignIn(booking.Id)
            ElseIf sender Is btnRemoveSignOut Then
                removed = Await provider.RemoveSignOut(booking.Id)
            Else
                removed = Await provider.RemoveAbsenceSignature(booking.Id)
            End If
            If Not removed Then Me.ShowErrorMessage("The server did not remove the signature.", "Unsuccessful")
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
        Await LoadWeek()
    End Sub

    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.Click
        provider.OpenDownloadDialog(txtYearWeek.Text, True)
    End Sub

    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        provider.OpenUploadDialog(txtYearWeek.Text, False)
    End Sub
End Class
