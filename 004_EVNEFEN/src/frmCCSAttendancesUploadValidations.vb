' Lets the user pick a year week, then in the background optionally syncs enrolments through
' CCSEnrolmentClient, assigns an enrolment to each fee-generated attendance of that week, and
' rewrites the session hours and times of make-up-day attendances, saving both sets back to
' AccountTransactions. The Run button locks the form, awaits RunValidationCheck through Task.Run
' and unlocks the form in Finally, and closing is refused while it is locked. Every progress and
' state helper goes through the form's Invoke, so the background code touches controls only on the
' UI thread. The enrolment sync runs at most once per form instance once it has succeeded.
Imports System.Windows.Threading
Imports MySql.Data.MySqlClient

Public Class frmCCSAttendancesUploadValidations

    Dim EnrolmentService As New CCSEnrolmentClient

    ' Makes it possible to avoid re-syncing enrolments if a user 
    ' runs the validation process more than once and the enrolments 
    ' have already been synced.
    Dim SkipSyncEnrolments As Boolean = False

    ''' <summary>
    ''' Written only inside LockForm and UnlockForm's Invoke callbacks and read by FormClosing, so
    ''' it is only touched on the UI thread.
    ''' </summary>
    Dim isFormLocked As Boolean = False

    Private Sub frmCCSAttendancesUploadValidations_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This is captured on the UI thread so that the background work can marshal back to it.
        ' Invoke is synchronous, so each update is shown before the work continues.
        ' Defaults to the week before the centre's current year week.
        txtYearWeek.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -1)

    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        ' Only the text's length is checked here, so any four-character value enables the run and
        ' its content is not validated.
        btnRunCheck.Enabled = (txtYearWeek.Text.Length = 4)

        If txtYearWeek.Text.Length = 4 Then
            ' When the length is not four, the label keeps whatever dates it showed last.
            lblYWStartEndDates.Text = clsYearWeekDates.GetStartEndDatesForYearWeek(txtYearWeek.Text, "dd/MM/yyyy", False)
        End If
    End Sub

#Region " Run Validations "

    ''' <summary>
    ''' Runs after the enrolment step, so the bar is switched back to marquee while the query runs
    ''' and its row total is still unknown.
    ''' </summary>
    Private Sub RunMakeUpDaysValidations()
        SetProgressAsMarquee()
        AddProgressMessage("Fetching makeup days bookings.")

        Dim dtMakeUpAttendances = FetchAttendancesWithMakeUpDays(txtYearWeek.Text)
        AddProgressMessage(String.Format("Found {0} attendance(s)", dtMakeUpAttendances.Rows.Count))

        InitProgressBar(dtMakeUpAttendances.Rows.Count)
        UpdateSessionHoursForMakeUpDays(dtMakeUpAttendances)

        AddProgressMessage("Saving the changes...")
        ' ChildName comes from Children and SessionName from the Sessions join, not from
        ' AccountTransactions, so both are dropped before the table is passed to UpdateTableData.
        dtMakeUpAttendances.Columns.Remove("ChildName")
        dtMakeUpAttendances.Columns.Remove("SessionName")
        DatabaseUtils.UpdateTableData(dtMakeUpAttendances, "AccountTransactions", Nothing)
    End Sub

    Private Sub RunEnrolmentValidations()
        AddProgressMessage("Fetching the generated attendances for this year week.")
        Dim dtAttendances = FetchAttendances(txtYearWeek.Text)
        AddProgressMessage(String.Format("Found {0} attendance(s)", dtAttendances.Rows.Count))

        InitProgressBar(dtAttendances.Rows.Count)
        AssignEnrolmentIdsForAttendances(dtAttendances)

        AddProgressMessage("Saving the changes...")
        SaveChanges(dtAttendances)
    End Sub

    ''' <summary>
    ''' Only entry type 2, fee-generated rows whose ChildGuid is longer than five characters are
    ''' returned, so null or short child guids are excluded. The year week is escaped before it is
    ''' placed in the SQL. ChildName is joined with single spaces, giving "Surname , FirstName".
    ''' </summary>
    Private Function FetchAttendances(yearWeek As String) As DataTable
        Dim query = String.Format("Select t.ID, t.AccountTransactionsGuid, t.TransDate, t.ChildGuid, t.EnrolmentGuid, t.SessionName
	                      ,(Select concat_ws(' ',Children.Surname,',', Children.FirstName) From Children Where ChildrenGuid = t.ChildGuid) as ChildName
                    From AccountTransactions as t
                    Where t.EntryType = 2
                      And t.FeeGenerated = True
                      And IF(t.ChildGuid is null, 0, length(t.ChildGuid)) > 5
                      And YearWeek = '{0}'", MySqlHelper.EscapeString(yearWeek))
        Return Vars.gblDBConnector.GetDataTable(query)
    End Function

    ''' <summary>
    ''' Same filters as FetchAttendances, plus an inner join keeping only attendances whose session
    ''' name contains "makeup"; here SessionName comes from Sessions rather than from the
    ''' transaction.
    ''' </summary>
    Private Function FetchAttendancesWithMakeUpDays(yearWeek As String) As DataTable
        Dim query = String.Format("Select t.ID, t.AccountTransactionsGuid, t.TransDate, t.ChildGuid, t.EnrolmentGuid
                          ,t.SessionHours, t.SessionTimeIn, t.SessionTimeOut, s.Name as SessionName
	                      ,(Select concat_ws(' ',Surname, ',', FirstName) From Children Where ChildrenGuid = t.ChildGuid) as ChildName
                    From AccountTransactions as t Inner Join Sessions as s On t.EntryGuid = s.SessionsGuid
                    Where t.EntryType = 2
                      And t.FeeGenerated = True
                      And s.Name like '%makeup%'
                      And IF(t.ChildGuid is null, 0, length(t.ChildGuid)) > 5
                      And YearWeek = '{0}'", MySqlHelper.EscapeString(yearWeek))
        Return Vars.gblDBConnector.GetDataTable(query)
    End Function

    Private Sub AssignEnrolmentIdsForAttendances(dtAttendances As DataTable)

        ' Sessions matched by BookingManager.IsISSSession are skipped and never counted on the
        ' bar, so it can stop short of its maximum. Guid.Parse throws on a malformed ChildGuid,
        ' which ends the run in the click handler's Catch before anything is saved.
        For Each grpAttendanceRecords In dtAttendances.AsEnumerable().Where(Function(row) Not BookingManager.IsISSSession($"{row("SessionName")}")).GroupBy(Function(row) Guid.Parse($"{row("ChildGuid")}"))

            ' Enrolment Id is used as the primary id in the Enrolment Table but 
            ' can also be used as a business column in which case for a child 
            ' it must be a unique number (contained in the Guid). It is also used as the
            ' CCS External Group id to ID a child in a CCS report(AO/MOA allocation report).
            ' A child can have up to 5 enrolments before children are arranged into different groups.
            Dim childEnrolments = clsAccountGenerator.GetChildEnrolmentsByChildGuid(grpAttendanceRecords.Key)
            ' ChildName comes from the group's first row and is used only in progress messages.
            Dim childName = grpAttendanceRecords.Select(Function(row) row("ChildName")).FirstOrDefault()

            AddProgressMessage($" == Processing attendances for {childName}")

            If childEnrolments.Count = 0 Then
                AddProgressMessage("Child does not have any valid enrolment.")
                ' The whole group is counted at once, so skipping a child keeps the counter in
                ' step with the rows.
                IncrementProgressValue(grpAttendanceRecords.Count)
                Continue For
            End If

            For Each row In grpAttendanceRecords

                ' Counted before any check, so rows that are skipped below still advance the bar.
                IncrementProgressValue()

                ' Parse the current attendance trans date
                Dim transDate As Date
                ' A row whose date cannot be parsed keeps its existing EnrolmentGuid.
                If Not Date.TryParse($"{row("TransDate")}", transDate) Then
                    AddProgressMessage("Found an invalid transaction record.")
                    Continue For
                End If

                ' Search appropriate enrolment for current transaction
                Dim validEnrolmentsForDate = childEnrolments.Where(Function(e) e.IsValidForThisDate(transDate))

                ' validEnrolmentsForDate is a lazy query, evaluated again by each Count and Where
                ' below. With no match the row's EnrolmentGuid is left unchanged.
                If validEnrolmentsForDate.Count = 0 Then
                    AddProgressMessage($"Child does not have any valid enrolment for {transDate:dd/MM/yyyy}.")
                    Continue For
                ElseIf validEnrolmentsForDate.Count > 1 Then
                    AddProgressMessage($"Multiple enrolments found for {transDate:dd/MM/yyyy}.")
                    ' CWA and PEA enrolments win over other types. For example, with one CWA and
                    ' one other enrolment both valid on the date, the CWA one is assigned. Among
                    ' several of the same kind, the first in the list is taken.
                    Dim enrolment = validEnrolmentsForDate.Where(Function(e) e.ArrangementType.StringIn("CWA", "PEA")).FirstOrDefault()
                    Dim otherEnrolment = validEnrolmentsForDate.Where(Function(e) e.ArrangementType.StringNotIn("CWA", "PEA")).FirstOrDefault()
                    If enrolment Is Nothing Then enrolment = otherEnrolment
                    If enrolment Is Nothing Then
                        AddProgressMessage($"No valid enrolment found.")
                    Else
                        AddProgressMessage($"The enrolment #{enrolment.EnrolmentId} ({enrolment.ArrangementType}) will be assigned.")
                        row("EnrolmentGuid") = $"{enrolment.EnrolmentGuid}"
                    End If
                Else
                    ' We have only one enroment for the current date so let's 
                    ' assign it to the attendance record.
                    Dim enrolment = validEnrolmentsForDate.FirstOrDefault()
                    AddProgressMessage($"Enrolment assigned {enrolment.EnrolmentId} ({enrolment.ArrangementType}) for date {transDate:dd/MM/yyyy}.")
                    ' The guid is written in its string form, as are the other values read with
                    ' interpolation.
                    row("EnrolmentGuid") = $"{enrolment.EnrolmentGuid}"
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Every make-up attendance is set to 0.02 hours with a one-minute session; the rows stay in
    ''' dtAttendances and are saved by RunMakeUpDaysValidations.
    ''' </summary>
    Private Sub UpdateSessionHoursForMakeUpDays(dtAttendances As DataTable)
        ' Grouping by child only serves the per-child progress message; each row is updated on its
        ' own.
        For Each grpAttendanceRecords In dtAttendances.AsEnumerable().GroupBy(Function(r) $"{r("ChildGuid")}")
            Dim childName = $"{grpAttendanceRecords.FirstOrDefault()("ChildName")}"

            AddProgressMessage($"Updating session times for '{childName}'")

            For Each row In grpAttendanceRecords
                Dim transDate = row("TransDate")
                Try
                    ' SessionHours is set before the time is parsed, so if the parse throws, the
                    ' row keeps the new hours with its old times and is still saved.
                    row("SessionHours") = 0.02D
                    Dim sessionTime As Date = DateTimeUtils.ParseDateOrDefault(row("SessionTimeIn"), row("TransDate"))
                    row("SessionTimeIn") = sessionTime
                    row("SessionTimeOut") = sessionTime.AddMinutes(1) ' Add 1 min to compensate with 0.02 hour
                Catch ex As Exception
                    AddProgressMessage($"Fail to update session times for {transDate}. Error: {ex.Message}")
                    Continue For
                End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' The adapter's select names the same five AccountTransactions columns, and DataTable.Copy
    ''' keeps each row's state, so Update writes only the rows changed in
    ''' AssignEnrolmentIdsForAttendances. Copying leaves the caller's table with its ChildName
    ''' column.
    ''' </summary>
    Private Sub SaveChanges(dtAttendances As DataTable)
        Using dbconnection = New MySqlConnection(gblConnectionString)
            Dim da = Vars.gblDBConnector.BuildDataAdapter(dbconnection, "Select ID, AccountTransactionsGuid, TransDate, ChildGuid, EnrolmentGuid From AccountTransactions", "AccountTransactions")
            Dim dtUpdatedAttendances = dtAttendances.Copy()
            dtUpdatedAttendances.Columns.Remove("ChildName")
            ' Renamed to the table name that was also passed to BuildDataAdapter.
            dtUpdatedAttendances.TableName = "AccountTransactions"
            Dim ds = New DataSet()
            ds.Tables.Add(dtUpdatedAttendances)
            da.Update(ds)
        End Using
    End Sub

#End Region

#Region " Form State Control "

    ''' <summary>
    ''' Clears the previous run's messages and counter and returns the bar to zero before a new run.
    ''' </summary>
    Private Sub ResetForm()
        Me.Invoke(New MethodInvoker(Sub()
                                lsbProgressStatus.Items.Clear()
                                lblProgressCounter.Text = ""
                                pgbProgressStatus.Style = ProgressBarStyle.Blocks
                                pgbProgressStatus.Value = 0
                            End Sub))
    End Sub

    ''' <summary>
    ''' Disabling pnTop and setting isFormLocked together keeps the user from starting a second run
    ''' or closing the form mid-run.
    ''' </summary>
    Private Sub LockForm()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = False
                                Me.UseWaitCursor = True
                                isFormLocked = True
                            End Sub))
    End Sub

    Private Sub UnlockForm()
        Me.Invoke(New MethodInvoker(Sub()
                                pnTop.Enabled = True
                                Me.UseWaitCursor = False
                                isFormLocked = False
                            End Sub))
    End Sub

#End Region

#Region " Progress "

    ''' <summary>
    ''' Zeroes the value as well, so the later InitProgressBar starts its count from 0.
    ''' </summary>
    Private Sub SetProgressAsMarquee()
        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgressStatus.Value = 0
                                pgbProgressStatus.Style = ProgressBarStyle.Marquee
                                pgbProgressStatus.MarqueeAnimationSpeed = 5
                            End Sub))
    End Sub

    ''' <summary>
    ''' Value is not reset here; it depends on ResetForm or SetProgressAsMarquee having zeroed it
    ''' first.
    ''' </summary>
    Private Sub InitProgressBar(maxValue As Integer)
        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgressStatus.Style = ProgressBarStyle.Continuous
                                pgbProgressStatus.Maximum = maxValue
                                lblProgressCounter.Text = String.Format("0 / {0}", maxValue)
                            End Sub))
    End Sub

    Private Sub IncrementProgressValue(Optional incrementValue As Integer = 1)
        Me.Invoke(New MethodInvoker(Sub()
                                ' ProgressBar.Increment stays within Maximum, so extra increments
                                ' do not throw.
                                pgbProgressStatus.Increment(incrementValue)
                                lblProgressCounter.Text = String.Format("{0} / {1}", pgbProgressStatus.Value, pgbProgressStatus.Maximum)
                            End Sub))
    End Sub

    Private Sub AddProgressMessage(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                Dim index = lsbProgressStatus.Items.Add(message)
                                ' Selecting the newest line scrolls the list so the latest message
                                ' stays in view.
                                lsbProgressStatus.SelectedIndex = index
                            End Sub))
    End Sub

#End Region

#Region " Commands "

    Private Sub frmCCSAttendancesUploadValidations_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is blocked while the background task can still push updates to this form's
        ' controls through the form's Invoke.
        If isFormLocked Then
            e.Cancel = True
            ShowErrorMessage(Me, $"Hey, I am doing some work still.{Environment.NewLine}Go grab a coffee and come back soon.", "Coffee Time ^-^")
        End If
    End Sub

    Private Async Sub btnRunCheck_Click(sender As Object, e As EventArgs) Handles btnRunCheck.Click

        ' In kiosk training mode the button only describes the check and runs nothing.
        If My.Settings.KM_KioskTrainingModeActivated Then
            MessageBox.Show("Checks all attendances for a validate Enrolment ID and that each attendance has a Time In and Time Out")
            Exit Sub
        End If

        ResetForm()
        LockForm()
        SetProgressAsMarquee()

        ' The success message is shown only after Finally has unlocked the form and no exception
        ' was caught.
        Dim success = True
        Try
            ' RunValidationCheck runs on a thread-pool thread. Every UI update inside it goes
            ' through the form's Invoke.
            Await Task.Run(AddressOf RunValidationCheck)

        Catch ex As Exception
            success = False
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            ' Unlocking in Finally lets the form close again even after a failed run.
            UnlockForm()
        End Try


        If success Then
            MessageBox.Show("Validation done.", "Good job ;)", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' The three steps run in order and each saves its own changes, so a failure in the make-up
    ''' step leaves the enrolment assignments already saved.
    ''' </summary>
    Private Async Function RunValidationCheck() As Task
        If Not SkipSyncEnrolments Then
            AddProgressMessage("Downloading and syncing the latest enrolments changes.")
            Dim res = Await EnrolmentService.SyncEnrolments(chkIncludeHistory.Checked)
            AddProgressMessage($"{res.EnrolmentsUpdated} enrolment(s) synchronised.")
            ' Set only after SyncEnrolments returns, so a failed sync is tried again on the next
            ' run.
            SkipSyncEnrolments = True
        End If
        RunEnrolmentValidations()
        RunMakeUpDaysValidations()
        AddProgressMessage("All done, work saved.")
    End Function


#End Region

End Class
