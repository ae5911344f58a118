''' <summary>
''' Sign in and sign out for one day: every booking of the day (EntryType 2) with its signed times
''' and absence. Sign In / Sign Out stamp the chosen booking with the time now; times can also be
''' typed as HH:mm. Save writes the changed bookings back; an absent booking keeps no times, as in
''' the week entry screen.
''' </summary>
Public Class frmAttendancesTimes

    Private dtAttendances As DataTable

    Private Sub frmAttendancesTimes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpDate.Value = Date.Today
        LoadDay()
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged
        If dtAttendances IsNot Nothing Then LoadDay()
    End Sub

    Private Sub LoadDay()
        dtAttendances = ParamSql.Table("Select t.AccountTransactionsGuid, concat(c.Surname, ', ', c.FirstName) as ChildName
                                               ,(Select Name From Sessions Where SessionsGuid = t.EntryGuid) as Session
                                               ,concat(time_format(t.SessionTimeIn, '%H:%i'), ' - ', time_format(t.SessionTimeOut, '%H:%i')) as SessionTimes
                                               ,time_format(t.SignedTimeIn, '%H:%i') as SignIn
                                               ,time_format(t.SignedTimeOut, '%H:%i') as SignOut
                                               ,t.Absent
                                        From AccountTransactions as t Inner Join Children as c On c.ChildrenGuid = t.ChildGuid
                                        Where t.EntryType = 2 And t.TransDate = @day And c.Visible = True
                                        Order By c.Surname, c.FirstName", "@day", dtpDate.Value.Date)
        For Each col As DataColumn In dtAttendances.Columns
            col.ReadOnly = False
        Next
        ' A booking never marked either way shows as present.
        For Each row As DataRow In dtAttendances.Rows
            If IsDBNull(row("Absent")) Then row("Absent") = False
        Next
        dtAttendances.AcceptChanges()
        grdAttendances.DataSource = dtAttendances
        grdAttendances.RootTable.Columns("AccountTransactionsGuid").Visible = False
        For Each key In {"ChildName", "Session", "SessionTimes"}
            grdAttendances.RootTable.Columns(key).EditType = Janus.Windows.GridEX.EditType.NoEdit
        Next
        lblCount.Text = $"{dtAttendances.Rows.Count} booking(s)"
    End Sub

    Private Function SelectedRow() As DataRowView
        Return TryCast(grdAttendances.GetRow()?.DataRow, DataRowView)
    End Function

    Private Sub btnSignIn_Click(sender As Object, e As EventArgs) Handles btnSignIn.Click
        Dim row = SelectedRow()
        If row Is Nothing Then Exit Sub
        row("SignIn") = Date.Now.ToString("HH:mm")
        row("Absent") = False
        row.EndEdit()
    End Sub

    Private Sub btnSignOut_Click(sender As Object, e As EventArgs) Handles btnSignOut.Click
        Dim row = SelectedRow()
        If row Is Nothing Then Exit Sub
        row("SignOut") = Date.Now.ToString("HH:mm")
        row.EndEdit()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        grdAttendances.UpdateData()
        Dim changed = dtAttendances.Rows.Cast(Of DataRow).Where(Function(r) r.RowState = DataRowState.Modified).ToList()
        Try
            For Each row In changed
                Dim absent = BoolCheck(row("Absent"))
                Dim timeIn = If(absent, Nothing, ToTime(row("SignIn")))
                Dim timeOut = If(absent, Nothing, ToTime(row("SignOut")))
                ParamSql.Execute("Update AccountTransactions Set SignedTimeIn = @in, SignedTimeOut = @out, Absent = @absent, ModifiedOn = @now, ModifiedBy = @user Where AccountTransactionsGuid = @guid",
                                 "@in", timeIn, "@out", timeOut, "@absent", absent, "@now", Date.Now, "@user", clsCentreDetails.KMLoginFullName,
                                 "@guid", $"{row("AccountTransactionsGuid")}")
            Next
            LoadDay()
            lblCount.Text = $"{changed.Count} attendance(s) saved"
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    ''' <summary>
    ''' A typed time such as 8:05 or 08:05 becomes that time on the chosen day; blank is no time.
    ''' </summary>
    Private Function ToTime(value As Object) As Object
        Dim text = $"{value}".Trim()
        If text = "" Then Return Nothing
        Dim time As TimeSpan
        If Not TimeSpan.TryParse(text, time) OrElse time < TimeSpan.Zero OrElse time.TotalHours >= 24 Then
            Throw New FormatException($"'{text}' is not a time (HH:mm).")
        End If
        Return dtpDate.Value.Date.Add(time)
    End Function
End Class
