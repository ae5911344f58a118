' Sends refreshed session details to CCS for each current CWA enrolment in bulk and records the
' outcome for each enrolment in a grid. On load the form reads enrolments, enrolment sessions and
' sessions into three DataTables that the rest of the code shares. The update button runs
' StartUpdate on a worker task. That task first copies session data into the enrolment-session
' rows and saves them. It then validates, builds and submits one notice per enrolment in turn,
' writing each result into the grid through Invoke. Unless the run is cancelled, enrolments are
' then pulled back from CCS and synchronised locally, after which the grid can be exported to
' Excel.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Windows.Threading
Imports DordaNia.Reports.GenericReports
Imports DordaNia.Reports.GenericReports.Models
Imports VALLANOR.CCS
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants

Public Class frmCCSEnrolmentsBulkSessionUpdateAuto

    ''' <summary>
    ''' Status codes written to the UpdateStatusCode column. Pending is set when an enrolment starts
    ''' processing and is then replaced by fail or success.
    ''' </summary>
    Private Const UPDATE_STATUS_CODE_PENDING As String = "pending"
    Private Const UPDATE_STATUS_CODE_FAIL As String = "fail"
    Private Const UPDATE_STATUS_CODE_SUCCESS As String = "success"

    ''' <summary>
    ''' Filled once on load and reused by every update run. dtEnrolments is the grid's data source,
    ''' so status written to its rows shows in the grid.
    ''' </summary>
    Private dtEnrolments, dtEnrolmentSessions, dtSessions As DataTable
    Dim EnrolmentClient As CCSEnrolmentClient
    ''' <summary>
    ''' Non-Nothing only while an update run is active. FormClosing uses it to refuse closing, and
    ''' StartUpdate polls it between enrolments.
    ''' </summary>
    Private tokenSource As CancellationTokenSource

    Private Sub frmCCSEnrolmentsBulkSessionUpdateAuto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        EnrolmentClient = New CCSEnrolmentClient()

        ' Loading runs once the form is loaded. An error from any of the three loads is shown as a
        ' message, and FinishLongTask re-enables the update button either way.
        RunOnLoaded(Me, Sub()
                            Try
                                BeginLongTask()
                                LoadEnrolments()
                                LoadEnrolmentSessions()
                                LoadSessions()

                            Catch ex As Exception
                                ShowErrorMessage(Me, ex, "Unsuccessful")
                            Finally
                                FinishLongTask()
                            End Try
                        End Sub)

    End Sub

    Private Sub LoadEnrolments()

        ' Ordering by EnrolmentId, then OccurrenceNumber descending, puts each enrolment's latest
        ' occurrence first, and that is the row the loop below keeps.
        Dim sql As String = String.Format("Select concat_ws(' ', e.individualLastName, e.individualFirstName) as IndividualName,
                                    concat_ws(' ' ,c.Surname, c.FirstName) as ChildName,
                                   e.*
                                From CCSEnrolments as e
                                    Inner Join Children as c On e.ChildGuid = c.ChildrenGuid
                                Where e.enrolmentid is not null And c.Visible = true 
                                    And e.arrangementType = '{0}'
                                    And e.latestStatus In ('{1}', '{2}', '{3}')
                                Order by e.EnrolmentId, e.OccurrenceNumber Desc", "CWA",
                                "CONFIR",
                                "PENDIN",
                                "PENDEL")

        dtEnrolments = gblDBConnector.GetDataTable(sql)
        dtEnrolments.Columns.Add("UpdateStatus", GetType(String))
        dtEnrolments.Columns.Add("UpdateStatusCode", GetType(String))
        dtEnrolments.Columns.Add("EnrolmentStatus", GetType(String))

        ' For example, rows for one enrolment with occurrences 3, 2 and 1 arrive in that order.
        ' Occurrence 3 is kept and the other two are marked deleted.
        Dim seenEnrolments = New List(Of String)

        For Each row As DataRow In dtEnrolments.Rows
            Dim enrolmentId As String = String.Format("{0}", row("EnrolmentId"))

            If seenEnrolments.Contains(enrolmentId) Then
                row.Delete()
                Continue For
            End If

            ' Maps the raw status code to its display text, falling back to the code itself when
            ' the lookup has no entry.
            row("EnrolmentStatus") = CCSConstants.Enrolments.Statuses.All.GetOrDefault(
                String.Format("{0}", row("latestStatus")), String.Format("{0}", row("latestStatus")))

            seenEnrolments.Add(enrolmentId)
        Next
        ' Commits the deletions so that duplicate rows are gone before the table is bound to the
        ' grid.
        dtEnrolments.AcceptChanges()

        ' Invoke keeps the binding on the form's thread whatever thread this runs on.
        Me.Invoke(New MethodInvoker(Sub()
                                grdEnrolments.DataSource = dtEnrolments
                            End Sub))
    End Sub


    Private Sub LoadEnrolmentSessions()

        dtEnrolmentSessions = gblDBConnector.GetDataTable("Select * From CCSEnrolmentSessions Where EnrolmentId Is Not null")

    End Sub


    Private Sub LoadSessions()

        dtSessions = gblDBConnector.GetDataTable("Select * From Sessions")

    End Sub

    ''' <summary>
    ''' For each session, overwrites cost, times, name and hours on every enrolment-session row
    ''' linked to it by SessionsGuid, then saves the table to CCSEnrolmentSessions. StartUpdate
    ''' calls this before building payloads because casual hours and descriptions in the payload are
    ''' read from these rows.
    ''' </summary>
    Private Sub UpdateEnrolmentSessions()
        For Each row As DataRow In dtSessions.Rows
            Dim sessionGuid As String = String.Format("{0}", row("SessionsGuid"))
            Dim sessionCost = DecCheck(row("Cost"))
            Dim sessionStart = DateCheck(row("Start"))
            Dim sessionFinish = DateCheck(row("Finish"))
            Dim sessionName = String.Format("{0}", row("Name"))
            Dim sessionHours = row("Hours")

            Dim sessionEnrolmentSessions = dtEnrolmentSessions.Select(String.Format("SessionsGuid = '{0}'", sessionGuid))

            For Each enrolmentSessionRow As DataRow In sessionEnrolmentSessions
                enrolmentSessionRow("standardAmount") = sessionCost
                ' A DateCheck result of DateTime.MinValue is stored as DBNull rather than as a
                ' date.
                enrolmentSessionRow("startTime") = If(sessionStart = DateTime.MinValue, DBNull.Value, CObj(sessionStart))
                enrolmentSessionRow("endTime") = If(sessionFinish = DateTime.MinValue, DBNull.Value, CObj(sessionFinish))
                enrolmentSessionRow("casualSessionDescription") = sessionName
                enrolmentSessionRow("hoursInCasualSession") = sessionHours
            Next
        Next

        DatabaseUtils.UpdateTableData(dtEnrolmentSessions, "CCSEnrolmentSessions", Nothing)
        ' Marks the saved edits as committed so they are not treated as pending changes again on a
        ' later run.
        dtEnrolmentSessions.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which is reported on both the status
    ''' label and the row. The checks are: no linked sessions, an empty sessionIndicator (DBNull
    ''' formats as an empty string), and any linked session whose SessionsGuid is missing from
    ''' dtSessions.
    ''' </summary>
    Private Function CanEnrolmentBeUpdated(enrolmentRow As DataRow, enrolmentSessions() As DataRow) As Boolean
        If enrolmentSessions.Count = 0 Then
            Dim message As String = "Need to add sessions to enrolment."
            UpdateStatusMessage(message)
            UpdateRowStatus(enrolmentRow, message, UPDATE_STATUS_CODE_FAIL)
            Return False
        End If

        If String.IsNullOrEmpty(String.Format("{0}", enrolmentRow("sessionIndicator"))) Then
            Dim message As String = "Missing Session Indicator on Enrolment Notice, fix it on Enrolment Screen."
            UpdateStatusMessage(message)
            UpdateRowStatus(enrolmentRow, message, UPDATE_STATUS_CODE_FAIL)
            Return False
        End If

        For Each row As DataRow In enrolmentSessions
            Dim sessionGuid As String = String.Format("{0}", row("SessionsGuid"))
            If dtSessions.Select(String.Format("SessionsGuid = '{0}'", sessionGuid)).Length = 0 Then
                Dim message As String = "Session is missing, enrolment cannot be updated."
                UpdateStatusMessage(message)
                UpdateRowStatus(enrolmentRow, message, UPDATE_STATUS_CODE_FAIL)
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Builds a 200D notice from the enrolment row and its linked session rows, stamped with
    ''' today's date and the centre's service ID.
    ''' </summary>
    Private Function GenerateEnrolmentPayload(enrolmentRow As DataRow, enrolmentSessionsRows() As DataRow) As Client.Entities.Enrolments.CcsEnrolmentNotice
        Dim enrolment = New Client.Entities.Enrolments.CcsEnrolmentNotice()

        enrolment.ServiceId = clsCentreDetails.CCSServiceID
        enrolment.EnrolmentId = String.Format("{0}", enrolmentRow("EnrolmentId"))
        enrolment.NoticeType = "200D"
        enrolment.OccurrenceNumber = CInt(NumCheck(enrolmentRow("OccurrenceNumber")))
        enrolment.ArrangementType = String.Format("{0}", enrolmentRow("arrangementType"))
        enrolment.DateOfEvent = Date.Today
        enrolment.StartDate = DateCheck(enrolmentRow("arrangementStartDate"))
        Dim endDate = DateCheck(enrolmentRow("arrangementEndDate"))
        enrolment.EndDate = If(endDate = DateTime.MinValue, DateTime.MinValue, endDate)

        enrolment.ChildFirstName = GetStringOrNull(enrolmentRow("childFirstName"))
        enrolment.ChildLastName = GetStringOrNull(enrolmentRow("childLastName"))
        enrolment.ChildDateOfBirth = DateTimeUtils.ParseDateOrDefault(String.Format("{0:yyyy-MM-dd}", enrolmentRow("ChildDateOfBirth")), Nothing)
        enrolment.ChildCrn = GetStringOrNull(enrolmentRow("childCRN"))
        enrolment.IndividualCrn = GetStringOrNull(enrolmentRow("individualCRN"))
        enrolment.IndividualDateOfBirth = DateTimeUtils.ParseDateOrDefault(String.Format("{0:yyyy-MM-dd}", enrolmentRow("individualDateOfBirth")), Nothing)
        enrolment.IndividualFirstName = GetStringOrNull(enrolmentRow("individualFirstName"))
        enrolment.IndividualLastName = GetStringOrNull(enrolmentRow("individualLastName"))
        enrolment.SessionIndicator = GetStringOrNull(enrolmentRow("sessionIndicator"))
        enrolment.SigningPartyIndividualFirstName = GetStringOrNull(enrolmentRow("signingPartyIndividualFirstName"))
        enrolment.SigningPartyIndividualLastName = GetStringOrNull(enrolmentRow("signingPartyIndividualLastName"))
        enrolment.SigningPartyOrganisationName = GetStringOrNull(enrolmentRow("signingPartyOrganisationName"))
        enrolment.LateSubmissionReason = GetStringOrNull(enrolmentRow("lateSubmissionReason"))

        Dim howManyWeeksInCcsCycle = 0
        ' An empty or non-numeric numberOfWeeksCycle leaves zero, and that zero is sent unchanged
        ' in the notice.
        Integer.TryParse(String.Format("{0}", enrolmentRow("numberOfWeeksCycle")), howManyWeeksInCcsCycle)
        enrolment.NumberOfWeeksCycle = howManyWeeksInCcsCycle

        Dim sessions = New List(Of Client.Entities.Enrolments.EnrolmentSession)

        ' The week loop needs at least one pass, so for building sessions a zero is treated as a
        ' one-week cycle.
        If howManyWeeksInCcsCycle = 0 Then howManyWeeksInCcsCycle = 1

        For cycleWeek As Integer = 1 To howManyWeeksInCcsCycle

            Dim query = cycleWeek.ToString()

            ' A row matches the current week through its cycleWeekNumber, or matches every week
            ' when that field is blank. With a two-week cycle, one week-1 row, one week-2 row and
            ' one blank row give four sessions, because the blank row is added once in each week.
            For Each sessionRow In enrolmentSessionsRows.Where(Function(r) query.Equals(String.Format("{0}", r("cycleWeekNumber"))) OrElse String.IsNullOrEmpty(String.Format("{0}", r("cycleWeekNumber"))))

                Dim session = New Client.Entities.Enrolments.EnrolmentSession()

                session.SessionType = GetStringOrNull(sessionRow("sessionType"))
                session.SessionUnitOfMeasure = GetStringOrNull(sessionRow("sessionUnitOfMeasure"))

                ' Casual sessions carry a description, plus their hours only when measured per
                ' session (SESSIO). All other sessions carry the cycle week, the day and the
                ' times.
                If session.SessionType = "CASUAL" Then
                    If session.SessionUnitOfMeasure = "SESSIO" Then
                        session.HoursInCasualSession = DecCheck(sessionRow("hoursInCasualSession"))
                    End If

                    session.CasualSessionDescription = GetStringOrNull(sessionRow("casualSessionDescription"))
                Else
                    ' For a blank-week row this stamps the current loop week, so each copy gets
                    ' its own week number.
                    session.CycleWeekNumber = CInt(NumCheck(query))
                    ' Despite the variable names, EndTime is parsed from the endTime column and
                    ' StartTime from startTime. A value that fails to parse leaves that TimeSpan
                    ' at zero.
                    Dim sessionStartTime = String.Format("{0: HH:mm:ss}", sessionRow("endTime"))
                    TimeSpan.TryParse(sessionStartTime, session.EndTime)
                    Dim sessionEndTime = String.Format("{0:HH:mm:ss}", sessionRow("startTime"))
                    TimeSpan.TryParse(sessionEndTime, session.StartTime)
                    session.SessionDay = GetStringOrNull(sessionRow("sessionDay"))
                End If

                ' The cost comes from the live Sessions row, not from the enrolment-session row. A
                ' zero cost leaves StandardAmount at the value the new EnrolmentSession already
                ' holds.
                Dim sessionRecord = dtSessions.Select(String.Format("SessionsGuid = '{0}'", sessionRow("SessionsGuid"))).FirstOrDefault()
                Dim enrolmentStandardAmount = DecCheck(sessionRecord?("Cost"))
                session.StandardAmount = If(enrolmentStandardAmount = Decimal.Zero, session.StandardAmount, enrolmentStandardAmount)

                sessions.Add(session)
            Next
        Next

        enrolment.Sessions = sessions.ToArray()

        Return enrolment
    End Function

    ''' <summary>
    ''' Only signals the token, so StartUpdate stops before the next enrolment and the one in flight
    ''' still finishes. DoEvents lets the disabled button repaint first.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        btnCancel.Enabled = False
        Application.DoEvents()
        UpdateStatusMessage("Cancel requested...")
        tokenSource.Cancel()
    End Sub

    ''' <summary>
    ''' Called from the worker task, so the row write and the grid refresh go through Invoke onto
    ''' the form's thread.
    ''' </summary>
    Private Sub UpdateRowStatus(row As DataRow, message As String, statusCode As String)
        Me.Invoke(New MethodInvoker(Sub()
                                row("UpdateStatus") = message
                                row("UpdateStatusCode") = statusCode
                                grdEnrolments.Refresh()
                            End Sub))
    End Sub

    ''' <summary>
    ''' Switches the progress bar to an indeterminate marquee.
    ''' </summary>
    Private Sub SetProgressAsContinuous()
        Me.Invoke(New MethodInvoker(Sub()
                                pgProgress.Style = ProgressBarStyle.Marquee
                                pgProgress.MarqueeAnimationSpeed = 1
                            End Sub))
    End Sub

    ''' <summary>
    ''' Resets the bar to zero with the given maximum. IncrementProgress then advances it and shows
    ''' "value / maximum" on the counter label.
    ''' </summary>
    Private Sub SetProgressBar(maxValue As Integer)
        Me.Invoke(New MethodInvoker(Sub()
                                pgProgress.Style = ProgressBarStyle.Continuous
                                pgProgress.Maximum = maxValue
                                pgProgress.Value = 0
                            End Sub))
    End Sub

    Private Sub IncrementProgress(Optional byValue As Integer = 1)
        Me.Invoke(New MethodInvoker(Sub()
                                pgProgress.Increment(byValue)
                                lbProgressCounter.Text = $"{pgProgress.Value} / {pgProgress.Maximum}"
                            End Sub))
    End Sub

    Private Sub UpdateStatusMessage(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lblProgressText.Text = message
                            End Sub))
    End Sub

    ''' <summary>
    ''' BeginLongTask and FinishLongTask bracket both the initial load and each update run.
    ''' FinishLongTask also hides the cancel button.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                btnUpdate.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                btnCancel.Visible = False
                                btnUpdate.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' tokenSource is set only from the start to the end of btnUpdate_Click, so closing is refused
    ''' while an update is running.
    ''' </summary>
    Private Sub frmCCSEnrolmentsBulkSessionUpdateAuto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If tokenSource Is Nothing Then Exit Sub

        e.Cancel = True
        ShowErrorMessage(Me, "Please wait until the process finishes or press Cancel button.", "Unsuccessful")
    End Sub

    ''' <summary>
    ''' Exports the grid as shown: one header per grid column caption and one report row per record
    ''' row. Non-record grid rows are skipped.
    ''' </summary>
    Private Sub btnSaveReport_Click(sender As Object, e As EventArgs) Handles btnSaveReport.Click
        btnSaveReport.Enabled = False
        Application.DoEvents()

        Dim fileDialog = New SaveFileDialog With {
            .FileName = "Enrolment Update Report.xlsx",
            .Filter = "Excel File|*.xlsx",
            .AddExtension = True
        }

        If fileDialog.ShowDialog() <> DialogResult.OK Then
            btnSaveReport.Enabled = True
            Exit Sub
        End If

        Try

            'generate report
            Dim report = New ReportTable()

            For Each column As Janus.Windows.GridEX.GridEXColumn In grdEnrolments.RootTable.Columns
                report.Headers.Add(column.Caption)
            Next

            For Each row As Janus.Windows.GridEX.GridEXRow In grdEnrolments.GetRows()
                If Not row.RowType = Janus.Windows.GridEX.RowType.Record Then Continue For
                Dim reportRow = New ReportRow()

                For Each cell As Janus.Windows.GridEX.GridEXCell In row.Cells
                    reportRow.Columns.Add(New ReportColumn With {
                        .ColumnValue = cell.Value,
                        .ValueType = ReportColumnValueType.ColumnHeader
                    })
                Next

                report.Rows.Add(reportRow)
            Next

            Dim file = New FileInfo(fileDialog.FileName)

            ' OpenWrite does not truncate, so without this delete an existing longer file would
            ' keep trailing bytes of its old content.
            If file.Exists Then file.Delete()

            Using stream = file.OpenWrite()
                Dim renderer = New GenericExcelReport()
                Dim content = renderer.Generate(report)
                content.CopyTo(stream)
            End Using

            MessageBox.Show("Report Generated.")
            ' Opens the saved workbook with the system's default handler for .xlsx.
            Process.Start(fileDialog.FileName)

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            btnSaveReport.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Runs StartUpdate off the form's thread. Unless cancel was pressed, it then synchronises
    ''' enrolments from CCS and shows the report button, which stays hidden after a cancelled run.
    ''' </summary>
    Private Async Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click

        btnUpdate.Enabled = False
        tokenSource = New CancellationTokenSource()
        btnCancel.Visible = True
        btnCancel.Enabled = True
        btnSaveReport.Visible = False
        Application.DoEvents()

        Try

            BeginLongTask()
            Await Task.Run(AddressOf StartUpdate)

            ' Exit Try still runs the Finally block, so the UI is restored and the cancel message
            ' below is shown.
            If tokenSource.IsCancellationRequested Then Exit Try

            Me.Invoke(New MethodInvoker(Sub() btnCancel.Visible = False))

            UpdateStatusMessage("Synchronizing enrolments...")
            Await SyncEnrolments()

            Me.Invoke(New MethodInvoker(Sub() btnSaveReport.Visible = True))
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

        If tokenSource.IsCancellationRequested Then UpdateStatusMessage("Process cancelled...")

        ' Clearing the token marks that no run is active, which lets the form close again.
        tokenSource = Nothing

    End Sub

    Private Async Function StartUpdate() As Task

        ' The bar counts every enrolment, including those that fail validation, because progress
        ' advances before validating.
        SetProgressBar(dtEnrolments.Rows.Count)
        UpdateStatusMessage("Updating enrolment session costs.")
        UpdateEnrolmentSessions()
        UpdateStatusMessage("Begin upload")

        For Each enrolmentRow As DataRow In dtEnrolments.Rows

            ' Cancellation is checked only between enrolments.
            If tokenSource.IsCancellationRequested Then Exit For
            IncrementProgress()

            Dim enrolmentId = String.Format("{0}", enrolmentRow("enrolmentId"))
            Dim childName = String.Format("{0}", enrolmentRow("ChildName"))
            Dim enrolmentGuid = String.Format("{0}", enrolmentRow("CCSEnrolmentsGuid"))

            UpdateRowStatus(enrolmentRow, "Validating To be processed", UPDATE_STATUS_CODE_PENDING)
            UpdateStatusMessage($"Processing enrolment {enrolmentId} For child {childName}")

            ' Session rows are linked to the enrolment by enrolmentGuid.
            Dim enrolmentSessionRows As DataRow() = dtEnrolmentSessions.Select(String.Format("enrolmentGuid = '{0}'", enrolmentGuid))
            If Not CanEnrolmentBeUpdated(enrolmentRow, enrolmentSessionRows) Then Continue For

            ' Enrolments are submitted one at a time, each waiting for the previous server
            ' response.
            Await UpdateEnrolment(enrolmentRow, enrolmentSessionRows)
        Next
    End Function

    ''' <summary>
    ''' Any exception while building or submitting is caught here and recorded as a failure on that
    ''' row, so the loop in StartUpdate moves on to the next enrolment.
    ''' </summary>
    Private Async Function UpdateEnrolment(enrolmentRow As DataRow, enrolmentSessions() As DataRow) As Task

        Try
            UpdateStatusMessage("Generating Enrolment Payload...")
            Dim enrolment = GenerateEnrolmentPayload(enrolmentRow, enrolmentSessions)

            UpdateStatusMessage("Submiting enrolment to CCS.")
            Dim result = Await SubmitToServer(enrolment)

            If result.Item1 Then
                UpdateStatusMessage("Enrolment updated successfully")
                UpdateRowStatus(enrolmentRow, "Enrolment updated successfully", UPDATE_STATUS_CODE_SUCCESS)
            Else
                UpdateStatusMessage(result.Item2)
                UpdateRowStatus(enrolmentRow, result.Item2, UPDATE_STATUS_CODE_FAIL)
            End If

        Catch ex As Exception
            UpdateStatusMessage(ex.Message)
            UpdateRowStatus(enrolmentRow, ex.Message, UPDATE_STATUS_CODE_FAIL)
        End Try

    End Function

    ''' <summary>
    ''' Returns (True, empty) on success, otherwise (False, the server's error messages joined with
    ''' ", ").
    ''' </summary>
    Private Async Function SubmitToServer(enrolment As Client.Entities.Enrolments.CcsEnrolmentNotice) As Task(Of Tuple(Of Boolean, String))

        Dim response = Await EnrolmentClient.SubmintEnrolmentAsync(enrolment)

        If response.Success Then
            Return Tuple.Create(True, String.Empty)
        Else
            Dim errors = String.Join(", ", response.Errors.Select(Function(e) e.Message))
            Return Tuple.Create(False, errors)
        End If

    End Function

    ''' <summary>
    ''' Fetches enrolments from CCS (passing Nothing, two DateTime.MinValue values and False) and
    ''' hands them to the account generator to update local records, with progress shown on the
    ''' status label. Errors are shown here and not rethrown, so btnUpdate_Click still reveals the
    ''' report button.
    ''' </summary>
    Private Async Function SyncEnrolments() As Task
        Dim client = New CCSEnrolmentClient()
        Try
            Dim enrolments = Await client.GetEnrolmentsAsync(Nothing, DateTime.MinValue, DateTime.MinValue, False)

            ' When CCS returns no enrolments, nothing is saved and the status label keeps its last
            ' message.
            If enrolments.Any Then
                UpdateStatusMessage("Saving enrolments...")
                Dim result = clsAccountGenerator.SynchronizeEnrolmentsWithCCS(enrolments.ToList(), Sub(status) UpdateStatusMessage(status))
                UpdateStatusMessage($"{result.EnrolmentsUpdated} enrolment(s) updated.")
            End If

        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        End Try
    End Function

End Class
