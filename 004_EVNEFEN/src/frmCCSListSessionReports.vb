' Lists CCS session reports downloaded for a chosen year week and reconciles them with local
' attendance transactions. A load runs on a background task: it downloads the reports, looks up
' child and guardian names for their enrolment ids in the local database, fills a DataTable shaped
' by CreateDataTemplate and binds it to the grid. The downloaded reports and their year week are
' kept in fields that synchronisation later reads, and each load enables the Synchronise button
' only when reports came back. Synchronising stamps or clears upload dates on matching
' AccountTransactions rows, writes them back, then resummarises the affected accounts. Background
' code reaches controls through UpdateStatusMessage and Me.Invoke.
Imports DordaNia
Imports VALLANOR.CCS.Client.Configuration
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSListSessionReports

  ''' <summary>
  ''' Set by each load and read by synchronisation and the row double-click; it stays Nothing until
  ''' the first load, which is what the double-click handler checks for.
  ''' </summary>
  Private LatestSessionReports As IList(Of SessionReport)
  ''' <summary>
  ''' The year week the reports in LatestSessionReports belong to, taken when they were downloaded,
  ''' so synchronisation uses that week even if the text box has since been edited.
  ''' </summary>
  Private LatestSessionReportsYearWeek As String
  Private _ccsClient As VALLANOR.CCS.Client.ICCSClient

  Private Sub frmCCSListSessionReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' This must be captured here, on the UI thread. UpdateStatusMessage and the grid binding are
    ' later invoked through it from Task.Run threads.
    ' The form opens on the week before the centre's current year week.
    txtYearWeek.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -1)
    ' Resolved from the bootstrap service provider and used only by
    ' DownloadCurrentSessionsReportForYearWeek.
    _ccsClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)
  End Sub

  Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
    ' The lower bound is compared as text, not as a number, and only after ValidateYearWeek
    ' accepts the value.
    If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) AndAlso txtYearWeek.Text >= "1827" Then
      btnDisplayAttendances.Enabled = True
      Me.lblAttendanceDates.Text = clsYearWeekDates.GetStartEndDatesForYearWeek(txtYearWeek.Text, "dd/MM/yyyy", True)
    Else
      btnDisplayAttendances.Enabled = False
    End If

  End Sub

  ''' <summary>
  ''' Opens the details dialog for a record row; it does nothing before a first load or when the
  ''' row's start date could not be parsed and was stored as DBNull.
  ''' </summary>
  Private Sub grdReports_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdReports.RowDoubleClick
    If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
      If LatestSessionReports Is Nothing Then
        Exit Sub
      End If
      Dim row As DataRowView = e.Row.DataRow
      Dim encid As String = $"{row("EnrolmentId")}"
      If IsDBNull(row("sessionStartDate")) Then
        Exit Sub
      End If
      Dim reportstartDate As Date = row("sessionStartDate")
      Dim sessiondetails As New frmCCSSessionReportDetailsDialog.SessionDetails() With {
        .ChildName = $"{row("ChildName")}",
        .GuardianName = $"{row("GuardianName")}",
        .EnrolmentId = encid,
        .ReportStartDate = reportstartDate
      }

      frmCCSSessionReportDetailsDialog.ShowDetailsDialog(sessiondetails, False)
    End If
  End Sub

  ''' <summary>
  ''' Column names here are also what the grid, the double-click and the history button read; later
  ''' lookups such as "enrolmentId" still resolve because DataTable column lookup falls back to a
  ''' case-insensitive match.
  ''' </summary>
  Private Function CreateDataTemplate() As DataTable

    Dim dt = New DataTable
    dt.Columns.Add("EnrolmentId", GetType(String))
    dt.Columns.Add("SessionStartDate", GetType(DateTime))
    dt.Columns.Add("ChildName", GetType(String))
    dt.Columns.Add("GuardianName", GetType(String))
    dt.Columns.Add("FeeReductionAmount", GetType(Decimal))
    dt.Columns.Add("FeeWithdrawal", GetType(Decimal))
    dt.Columns.Add("IsFeeReductionReduced", GetType(Boolean))
    dt.Columns.Add("LatestStatus", GetType(String))
    dt.Columns.Add("UpdatedTime", GetType(DateTime))
    dt.Columns.Add("FirstSubmissionTime", GetType(DateTime))
    dt.Columns.Add("IsLocked", GetType(Boolean))
    dt.Columns.Add("ResponseDueFor204C", GetType(DateTime))
    Return dt
  End Function

  ''' <summary>
  ''' Returns one row per matching enrolment with the child and guardian names joined as "surname ,
  ''' firstname".
  ''' </summary>
  Private Function LoadEnrolmentsDetails(enrolments As IEnumerable(Of String)) As DataTable
    ' Each id is escaped with MySqlHelper.EscapeString before being quoted, so ids A and B give in
    ' ('A','B'); an empty sequence gives in ('').
    Dim sqlEnrolments = $"Select 
                             e.EnrolmentId
	                        , concat_ws(' ',c.Surname,',', c.Firstname) as ChildName
	                        ,concat_ws(' ',f.GuardiansSurname,',',f.GuardiansFirstname) as GuardianName
                    From (CCSEnrolments as e 
	                        Inner Join Children as c On e.ChildGuid = c.ChildrenGuid)
	                        Inner Join Families as f On c.FamilyGuid = f.FamilyGuid
                    Where e.EnrolmentId in ('{String.Join("','", enrolments.Select(Function(id) MySql.Data.MySqlClient.MySqlHelper.EscapeString($"{id}")))}')"

    Return gblDBConnector.GetDataTable(sqlEnrolments)

  End Function

  ''' <summary>
  ''' Runs on a background thread after a load; it only changes AccountTransactions rows of
  ''' EntryType 2 with FeeGenerated set for LatestSessionReportsYearWeek.
  ''' </summary>
  Private Sub SynchroniseSessionReports()

    UpdateStatusMessage("Loading local transactions...")

    ' EnrolmentId is pulled in through a subquery so rows can be matched to reports by enrolment
    ' id below.
    Dim localTransactions =
      gblDBConnector.GetDataTable($"Select t.Id, t.TransDate, t.EntryGuid, t.LatestAttendanceUploadToGovDate
                                                            ,t.AccountTransactionsGuid, t.ChildGuid, t.FamilyGuid
                                                            ,(Select EnrolmentId From CCSEnrolments Where CCSEnrolmentsGuid = t.EnrolmentGuid) as EnrolmentId
                                                    From AccountTransactions as t Where t.EntryType = 2 And t.YearWeek = '{LatestSessionReportsYearWeek}' And t.FeeGenerated = True")

    Dim accountFeeGenerator As New AccountFeeGenerator()
    ' Each entry holds child guid, family guid and enrolment id; accounts are summarised only
    ' after all rows have been written back.
    Dim accountsToSummarise As New List(Of Tuple(Of String, String, String))

    UpdateStatusMessage("Synchronising session report with local attendances...")

    For Each sessionReport In LatestSessionReports
      Dim enrolmentId = sessionReport.EnrolmentId

      'loading timesheet entries in local attendances for the enrolment
      Dim localTimeSheetEntriesRows As DataRow() = localTransactions.Select($"EnrolmentId = '{enrolmentId}'")

      ' A report with no local rows for its enrolment is skipped and triggers no account summary.
      If localTimeSheetEntriesRows.Count = 0 Then
        'no entries so there is no association with local data
        Continue For
      End If

      'check if the withdrawal was sent to GOV
      Dim isSessionReportWithdrawAlreadySentToGov = False
      ' For a withdrawn report every local upload date is cleared and the account is always queued
      ' for summarising.
      Dim sessionReportWithdrawn = CCSConstants.SessionReport.Rules.WasSessionReportWithdrawn(sessionReport.Statuses)
      If sessionReportWithdrawn Then

        isSessionReportWithdrawAlreadySentToGov = True
        UpdateStatusMessage($"Processing withdrawn record for enrolment {enrolmentId}.")
        For Each entryRow In localTimeSheetEntriesRows
          entryRow("LatestAttendanceUploadToGovDate") = DBNull.Value
        Next

      Else
        UpdateStatusMessage($"Synchronising session report with local attendances for enrolment: {enrolmentId}.")

        'checking if none of the local attendances has an upload date yet
        isSessionReportWithdrawAlreadySentToGov = localTimeSheetEntriesRows.All(Function(row) row("LatestAttendanceUploadToGovDate") Is DBNull.Value)
        'updating gov uploaded attendances date locally
        For Each transactionRow In localTimeSheetEntriesRows
          Dim row = transactionRow
          Dim entrydate As Date = DateCheck(row("TransDate"))
          Dim entryGuid = $"{row("EntryGuid")}"
          Dim latestUploadToGov As String = $"{row("LatestAttendanceUploadToGovDate")}"
          ' A care matches on date; if its fee description contains "@", the text after the last
          ' "@" must also equal the entry guid, so "Fee@abc" matches only entry "abc", while a
          ' description without "@" matches on date alone.
          Dim existsInReport = sessionReport.SessionOfCares.Any(Function(care) care.Date = entrydate AndAlso If(($"{care.SessionFeeDescription}").Contains("@"), care.SessionFeeDescription.Split("@"c).LastOrDefault() = entryGuid, True))
          ' Rows that already have an upload date keep it; only unstamped rows found in the report
          ' get the report's update time in UTC.
          If existsInReport AndAlso String.IsNullOrEmpty(latestUploadToGov) Then
            'there is no latest upload so we are going to adjust for the existing attendances.
            transactionRow("LatestAttendanceUploadToGovDate") = sessionReport.UpdatedDateTime.UtcDateTime
          End If
        Next

      End If

      If isSessionReportWithdrawAlreadySentToGov Then
        'all the attendances in gov are set to null so accounts will need updating
        accountsToSummarise.Add(
          New Tuple(Of String, String, String)($"{localTimeSheetEntriesRows.First()("ChildGuid")}", $"{localTimeSheetEntriesRows.First()("FamilyGuid")}", enrolmentId))
      End If
    Next

    ' EnrolmentId came from a subquery rather than from AccountTransactions, so it is dropped
    ' before the table is written back.
    localTransactions.Columns.Remove("EnrolmentId")
    DatabaseUtils.UpdateTableData(localTransactions, "AccountTransactions", Nothing)

    For Each accountKey In accountsToSummarise
      UpdateStatusMessage($"Summaring account for {accountKey.Item3}..")
      accountFeeGenerator.SummariseAccount(accountKey.Item1, accountKey.Item2, LatestSessionReportsYearWeek)
    Next

    UpdateStatusMessage("Accounts Synchronised successfully.")

  End Sub

  ''' <summary>
  ''' Opens the history view for the current record row, passing the start date formatted as
  ''' yyyy-MM-dd.
  ''' </summary>
  Private Sub grdReports_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdReports.ColumnButtonClick
    If grdReports.GetRow Is Nothing Then
      Exit Sub
    End If

    If grdReports.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
      frmCCSSessionReportHistoryView.ShowHistoryDialog(
        $"{grdReports.GetRow.DataRow("enrolmentId")}",
        $"{grdReports.GetRow.DataRow("sessionStartDate"):yyyy-MM-dd}",
        $"{grdReports.GetRow.DataRow("ChildName")}",
        $"{grdReports.GetRow.DataRow("GuardianName")}")
    End If
  End Sub

  ''' <summary>
  ''' Locks the panels and grid while a background task runs; FinishLongTaskRequested, called from
  ''' Finally blocks, undoes each step.
  ''' </summary>
  Private Sub BeginLongTaskRequested()
    pnBottom.Enabled = False
    pnTop.Enabled = False
    grdReports.Enabled = False
    Me.UseWaitCursor = True
  End Sub

  Private Sub FinishLongTaskRequested()
    pnBottom.Enabled = True
    pnTop.Enabled = True
    grdReports.Enabled = True
    Me.UseWaitCursor = False
  End Sub

  Private Sub UpdateStatusMessage(message As String)
    ' Invoke runs the update on the UI thread and waits for it, so status messages appear in
    ' order.
    Me.Invoke(New MethodInvoker(Sub() lblStatusMessage.Text = message))
  End Sub

  Private Async Sub btnDisplayAttendances_Click(sender As Object, e As EventArgs) Handles btnDisplayAttendances.Click
    BeginLongTaskRequested()
    Try
      ' Task.Run unwraps the async function's task, so the await lasts until the load has finished
      ' and its exceptions reach the Catch.
      Await Task.Run(AddressOf LoadSessionReportsForSelectedWeek)
    Catch ex As Exception
      Me.ShowErrorMessage(ex, "Unsuccessful")
    Finally
      FinishLongTaskRequested()
    End Try
  End Sub

  Private Async Function LoadSessionReportsForSelectedWeek() As Task
    Dim dt As DataTable
    'loading session reports for year week

    UpdateStatusMessage($"Downloading session reports for week {txtYearWeek.Text}")
    Dim loadedYearWeek As String = txtYearWeek.Text
    ' A download failure is reported inside the download method and yields an empty list, so the
    ' load continues with an empty grid.
    Dim sessionReports = Await DownloadCurrentSessionsReportForYearWeek(loadedYearWeek)
    LatestSessionReports = sessionReports
    LatestSessionReportsYearWeek = loadedYearWeek
    UpdateStatusMessage("Loading enrolment details.")

    dt = CreateDataTemplate()
    Dim enrolmentDetails As DataTable = LoadEnrolmentsDetails(sessionReports.Select(Function(s) s.EnrolmentId))

    ' Synchronisation is only possible when this load returned at least one report.
    Me.Invoke(New MethodInvoker(Sub() btnSynchroniseAttendances.Enabled = sessionReports.Count > 0))
    For Each sessionReport In sessionReports
      Dim EnrolmentDetailsRow = enrolmentDetails.Select($"EnrolmentId = '{sessionReport.EnrolmentId}'").FirstOrDefault()
      Dim row = dt.NewRow()
      row("enrolmentId") = sessionReport.EnrolmentId
      ' Start dates that fail to parse become DBNull, which the double-click handler skips.
      row("sessionStartDate") = DateTimeUtils.ParseDateOrDefault(sessionReport.SessionReportStartDate, DBNull.Value)
      row("FeeReductionAmount") = sessionReport.FeeReductionAmount
      row("FeeWithdrawal") = sessionReport.FeeReductionWithdrawalAmount
      row("IsFeeReductionReduced") = sessionReport.IsFeeReductionAmountReduced
      row("LatestStatus") = CCSConstants.SessionReport.Rules.GetLatestStatusDescription(sessionReport.Statuses)
      row("UpdatedTime") = sessionReport.UpdatedDateTime.LocalDateTime
      row("FirstSubmissionTime") = sessionReport.InitialSubmittedDateTime.LocalDateTime
      ' The locked flag is true only for the exact text "Y".
      row("IsLocked") = sessionReport.IsSessionReportLocked = "Y"
      row("ResponseDueFor204C") = DateTimeUtils.ParseDateOrDefault(sessionReport.ResponseDueDate204C, DBNull.Value)
      ' Reports whose enrolment is not found locally still get a row, with a placeholder in both
      ' name columns.
      row("ChildName") = If(EnrolmentDetailsRow Is Nothing, "Child Not Found", EnrolmentDetailsRow("ChildName"))
      row("GuardianName") = If(EnrolmentDetailsRow Is Nothing, "Child Not Found", EnrolmentDetailsRow("GuardianName"))
      dt.Rows.Add(row)
    Next

    If sessionReports.Count = 0 Then
      UpdateStatusMessage($"There are none session reports for the year week.")
      MessageBox.Show("There are none session reports for the year week.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else
      UpdateStatusMessage("")
    End If

    ' The table is built off the UI thread and bound through Invoke, then the grid moves to its
    ' first row.
    Me.Invoke(New MethodInvoker(Sub()
                          grdReports.DataSource = dt
                          grdReports.MoveFirst()
                        End Sub))
  End Function

  Private Async Function DownloadCurrentSessionsReportForYearWeek(yearweek As String) As Task(Of IList(Of SessionReport))
    Dim monday = clsYearWeekDates.GetMondayDateFromYW(yearweek)
    Try

      ' Reports are requested for the Monday of the week, with Statuses and SessionOfCares named
      ' in the request; synchronisation reads both collections.
      Dim response = Await _ccsClient.SessionReport.GetSessionReportsAsync(Nothing, monday, False,
                                                                           New String() {"Statuses", "SessionOfCares"}, Nothing)
      Return response.ToList()
    Catch ex As Exception
      Me.ShowErrorMessage(ex, "Unsuccessful")
      Return New List(Of SessionReport)
    End Try
  End Function

  Private Async Sub btnSynchroniseAttendances_Click(sender As Object, e As EventArgs) Handles btnSynchroniseAttendances.Click
    Try
      ' Unlike the display button, the UI is locked inside the Try, but the Finally unlocks it in
      ' both cases.
      BeginLongTaskRequested()
      Await Task.Run(AddressOf SynchroniseSessionReports)
    Catch ex As Exception
      Me.ShowErrorMessage(ex, "Unsuccessful")
    Finally
      FinishLongTaskRequested()
    End Try
  End Sub

End Class
