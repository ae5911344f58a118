''' <summary>
''' Manage bookings: the booking requests parents made online. Confirming a request books the child
''' into the requested session of its class on that day (unless already booked) and tells the
''' server; Unavailable refuses it; Undo sets confirmed or refused requests back to pending.
''' </summary>
Public Class frmBookingRequests

    Private requests As New List(Of KmApi.BookingDto)
    Private dtRequests As DataTable

    Private Sub frmBookingRequests_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.RunOnLoaded(AddressOf LoadRequests)
    End Sub

    Private Async Function LoadRequests() As Task
        UseWaitCursor = True
        Try
            requests = If(Await New KmApi.OnlineBookingsManager().GetBookingRequests(), New List(Of KmApi.BookingDto))
            dtRequests = New DataTable
            dtRequests.Columns.Add("Selected", GetType(Boolean))
            dtRequests.Columns.Add("Index", GetType(Integer))
            dtRequests.Columns.Add("BookingDate", GetType(Date))
            dtRequests.Columns.Add("FamilyName", GetType(String))
            dtRequests.Columns.Add("StudentName", GetType(String))
            dtRequests.Columns.Add("ClassName", GetType(String))
            dtRequests.Columns.Add("SessionName", GetType(String))
            dtRequests.Columns.Add("Recurring", GetType(Boolean))
            dtRequests.Columns.Add("Status", GetType(String))
            dtRequests.Columns.Add("Notes", GetType(String))
            For i = 0 To requests.Count - 1
                Dim r = requests(i)
                If chkPendingOnly.Checked AndAlso r.Status <> "Pending" Then Continue For
                dtRequests.Rows.Add(False, i, r.BookingDate, r.FamilyName, r.StudentName, r.ClassName, r.SessionName, r.Recurring, r.Status, r.Notes)
            Next
            grdRequests.DataSource = dtRequests
            grdRequests.RootTable.Columns("Index").Visible = False
            For Each column In grdRequests.RootTable.Columns
                If column.Key <> "Selected" Then column.EditType = Janus.Windows.GridEX.EditType.NoEdit
            Next
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            UseWaitCursor = False
        End Try
    End Function

    Private Function TickedRequests() As List(Of KmApi.BookingDto)
        grdRequests.UpdateData()
        If dtRequests Is Nothing Then Return New List(Of KmApi.BookingDto)
        Return (From row In dtRequests.AsEnumerable() Where BoolCheck(row("Selected")) Select requests(CInt(row("Index")))).ToList()
    End Function

    Private Async Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Dim ticked = TickedRequests()
        If ticked.Count = 0 Then Exit Sub
        Try
            For Each request In ticked
                AddBooking(request)
                request.Status = "Confirmed"
            Next
            Await New KmApi.OnlineBookingsManager().UpdateBookingRequest(ticked)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
        Await LoadRequests()
    End Sub

    Private Async Sub btnUnavailable_Click(sender As Object, e As EventArgs) Handles btnUnavailable.Click
        Dim ticked = TickedRequests()
        If ticked.Count = 0 Then Exit Sub
        ticked.ForEach(Sub(r) r.Status = "Unavailable")
        Await SendStatus(ticked, False)
    End Sub

    Private Async Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Dim ticked = TickedRequests()
        If ticked.Count = 0 Then Exit Sub
        Await SendStatus(ticked, True)
    End Sub

    Private Async Function SendStatus(ticked As List(Of KmApi.BookingDto), rollback As Boolean) As Task
        Try
            Await New KmApi.OnlineBookingsManager().UpdateBookingRequest(ticked, rollback)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
        Await LoadRequests()
    End Function

    Private Async Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Await LoadRequests()
    End Sub

    Private Async Sub chkPendingOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkPendingOnly.CheckedChanged
        If dtRequests IsNot Nothing Then Await LoadRequests()
    End Sub

    ''' <summary>
    ''' Books the child into the requested session (by name, else the class's first session) on the
    ''' requested day, with the session's times, hours and cost, as a booking from the template is.
    ''' </summary>
    Private Shared Sub AddBooking(request As KmApi.BookingDto)
        Dim session = ParamSql.Table("Select s.SessionsGuid, s.Name, s.Start, s.Finish, s.Hours, s.Cost, c.TypeOfCare
                                      From Sessions as s Inner Join Classifications as c On c.ClassificationsGuid = s.ClassGuid
                                      Where s.ClassGuid = @class And s.Visible = True
                                      Order By (s.Name = @name) Desc, s.Name Limit 1",
                                     "@class", request.ClassId.ToString, "@name", If(request.SessionName, "")).AsEnumerable().FirstOrDefault()
        If session Is Nothing Then Throw New InvalidOperationException($"The class {request.ClassName} has no session to book {request.StudentName} into.")

        Dim booked = ParamSql.Value("Select Count(*) From AccountTransactions Where EntryType = 2 And ChildGuid = @child And EntryGuid = @session And TransDate = @day",
                                    "@child", request.StudentId.ToString, "@session", $"{session("SessionsGuid")}", "@day", request.BookingDate.Date)
        If booked > 0 Then Exit Sub
        ParamSql.Execute("Insert Into AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, CentreGuid, YearWeek, TransDate, EntryType, Amount, SessionHours,
                                 SessionTimeIn, SessionTimeOut, SessionName, EntryGuid, TypeOfCare, ModifiedOn, ModifiedBy)
                          Values (@guid, @child, @family, @centre, @yw, @day, 2, @cost, @hours, @start, @finish, @name, @session, @care, @now, @user)",
                         "@guid", Guid.NewGuid.ToString, "@child", request.StudentId.ToString, "@family", request.FamilyId.ToString, "@centre", $"{clsCentreDetails.CentreGUID}",
                         "@yw", clsYearWeekDates.GetYWFromDate(request.BookingDate), "@day", request.BookingDate.Date, "@cost", session("Cost"), "@hours", session("Hours"),
                         "@start", session("Start"), "@finish", session("Finish"), "@name", session("Name"), "@session", $"{session("SessionsGuid")}",
                         "@care", session("TypeOfCare"), "@now", Date.Now, "@user", clsCentreDetails.KMLoginFullName)
    End Sub
End Class
