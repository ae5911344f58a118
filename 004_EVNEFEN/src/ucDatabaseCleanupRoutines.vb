' A maintenance panel that runs selected database cleanup jobs in the background while keeping the
' user interface responsive. On load it maps each checkbox to a job. The Start button then runs
' each checked job on a worker thread with Task.Run, waiting for one to finish before starting the
' next. Jobs never touch controls directly: progress bars, the status label and enabled state go
' through helpers that marshal onto the dispatcher captured at load. The host is told when a run
' starts and ends through OnProcessStatusChanged.
Imports System.Runtime.CompilerServices

Public Class ucDatabaseCleanupRoutines

    Public Event OnProcessStatusChanged(ByVal isExecuting As Boolean)
    ''' <summary>
    ''' Each checkbox is paired with the job it enables; btnStart_Click walks this map and runs only
    ''' the entries whose checkbox is checked.
    ''' </summary>
    Private TasksList As New Dictionary(Of CheckBox, Action)
    ''' <summary>
    ''' Captured on the UI thread at load so worker-thread jobs can push control updates back to
    ''' that thread; Invoke blocks the worker until the update has run.
    ''' </summary>
    Dim uiDispatcher As System.Windows.Threading.Dispatcher

    Private Sub ucDatabaseCleanupRoutines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must run on the UI thread before any job starts, otherwise the helpers would marshal to
        ' the wrong thread.
        uiDispatcher = Windows.Threading.Dispatcher.CurrentDispatcher
        TasksList.Add(chkReceiptDates, AddressOf ReceiptDatesFix)
        TasksList.Add(chkCCSBCPPayments, AddressOf FixCCSBCPPayments)
        TasksList.Add(chkRemoveBCPSupport, AddressOf RemoveBCPSupport)
        LoadForm()
    End Sub

    Private Sub LoadForm()
        ' Fallback start week, also reused by ReceiptDatesFix when the typed value fails
        ' validation.
        txtReceiptDateStartWeek.Text = "1827"
    End Sub

    Private Sub RaiseProgressStatus(isExecuting As Boolean)
        RaiseEvent OnProcessStatusChanged(isExecuting)
    End Sub

    ''' <summary>
    ''' CallerMemberName fills in the calling method, so UpdateStatus("Loading Receipts...") inside
    ''' ReceiptDatesFix shows "[ReceiptDatesFix] Loading Receipts...".
    ''' </summary>
    Private Sub UpdateStatus(message As String, <CallerMemberName> Optional callerMemberName As String = "")
        uiDispatcher.Invoke(Sub() lblProgressStatus.Text = String.Format("[{0}] {1}", callerMemberName, message))
    End Sub

    Private Sub BeginLongTask()
        uiDispatcher.Invoke(Sub()
                                Me.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub)

    End Sub

    Private Sub FinishLongTask()
        uiDispatcher.Invoke(Sub()
                                Me.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub)
    End Sub

    ''' <summary>
    ''' Switches the bar to an indeterminate marquee, used while a query of unknown length is
    ''' running.
    ''' </summary>
    Private Sub SetProgressAsContinuous(progressBar As ProgressBar)
        uiDispatcher.Invoke(Sub()
                                progressBar.Style = ProgressBarStyle.Marquee
                                progressBar.MarqueeAnimationSpeed = 1
                            End Sub)


    End Sub

    Private Sub SetProgressLimit(progressBar As ProgressBar, maxValue As Integer)
        uiDispatcher.Invoke(Sub()
                                progressBar.Style = ProgressBarStyle.Continuous
                                ' Value is zeroed before Maximum changes so it can never sit above
                                ' a smaller new maximum; a count of zero rows gives a maximum of
                                ' zero.
                                progressBar.Value = 0
                                progressBar.Maximum = maxValue
                            End Sub)
    End Sub

    Private Sub IncrementProgress(progressBar As ProgressBar, Optional amount As Integer = 1)
        uiDispatcher.Invoke(Sub() progressBar.Increment(amount))
    End Sub

    Private Sub ResetProgress(progressBar As ProgressBar)
        uiDispatcher.Invoke(Sub()
                                progressBar.Style = ProgressBarStyle.Continuous
                                progressBar.Value = 0
                                progressBar.Maximum = 1
                            End Sub)
    End Sub

    ''' <summary>
    ''' Realigns each receipt's stored year-week with the week derived from its transaction date,
    ''' then re-summarises every account week touched by a move.
    ''' </summary>
    Private Sub ReceiptDatesFix()
        SetProgressAsContinuous(pgbReceiptDates)
        UpdateStatus("Loading Receipts...")

        ' An invalid start week falls back to the default rather than aborting the job.
        Dim receiptStartWeek As String = If(clsYearWeekDates.ValidateYearWeek(txtReceiptDateStartWeek.Text.Trim), txtReceiptDateStartWeek.Text.Trim, "1827")

        Dim sql As String = $"Select t.Id, t.YearWeek, t.TransDate, t.Amount, t.EntryGuid, concat_ws(', ', c.Surname, c.FirstName) as ChildName, t.FamilyGuid, t.ChildGuid
                From AccountTransactions as t
                Inner Join Children as c on t.ChildGuid = c.ChildrenGuid
                Where c.Visible = True And t.EntryType = 1 And t.YearWeek >= '{receiptStartWeek}'"

        Dim receiptRecords As DataTable = Vars.gblDBConnector.GetDataTable(sql)
        UpdateStatus($"Found {receiptRecords.Rows.Count} record(s).")
        SetProgressLimit(pgbReceiptDates, receiptRecords.Rows.Count)

        Dim list = New List(Of String)

        For Each dr As DataRow In receiptRecords.Rows
            Dim transDate As DateTime = DateCheck(dr("TransDate"))
            Dim yearWeek = $"{dr("YearWeek")}"
            Dim childName = $"{dr("ChildName")}"
            Dim familyGuid = $"{dr("FamilyGuid")}"
            Dim childGuid = $"{dr("ChildGuid")}"
            Dim entryGuid = $"{dr("EntryGuid")}"

            UpdateStatus($"Checking receipt for {childName} at YW: {yearWeek}")
            Dim definedYearWeek = clsYearWeekDates.GetYWFromDate(transDate)
            ' When a row moves, both its old and new week are queued, because one week loses the
            ' receipt and the other gains it.
            If definedYearWeek <> yearWeek Then
                UpdateStatus($"Update YearWeek from {yearWeek} to {definedYearWeek}")
                dr.Item("YearWeek") = definedYearWeek
                gblDBConnector.ExecuteNonQuery($"Update Receipt Set YearWeek = '{definedYearWeek}' Where ReceiptGuid = '{entryGuid}'")

                ' Keys are "week@child@family"; the loop near the end splits on '@', so part 0 is
                ' the week, part 1 the child and part 2 the family.
                Dim acctKey = $"{yearWeek}@{childGuid}@{familyGuid}"
                Dim newAcctKey = $"{definedYearWeek}@{childGuid}@{familyGuid}"
                ' Duplicate checks make each account week summarise only once, however many
                ' receipts moved in or out of it.
                If list.Contains(acctKey) = False Then
                    list.Add(acctKey)
                End If

                If list.Contains(newAcctKey) = False Then
                    list.Add(newAcctKey)
                End If

            End If

            IncrementProgress(pgbReceiptDates)

        Next

        Application.DoEvents()

        UpdateStatus("Saving records")
        ' ChildName comes from the join with Children, not from AccountTransactions, so it is
        ' dropped before the table is written back.
        receiptRecords.Columns.Remove("ChildName")
        DatabaseUtils.UpdateTableData(receiptRecords, "AccountTransactions", Nothing)

        UpdateStatus("Summarising accounts...")
        Dim acc = New AccountFeeGenerator
        ' For example, "W@c1@f1" becomes SummariseAccount("c1", "f1", "W").
        For Each keyParts As String() In list.Select(Function(k) k.Split("@"c))
            acc.SummariseAccount(keyParts(1), keyParts(2), keyParts(0))
        Next
        UpdateStatus($"Receipt record updated")
    End Sub

    Private Sub FixCCSBCPPayments()
        Try
            SetProgressAsContinuous(pgbCCSBCPPayments)
            Application.DoEvents()

            ' One delete, so the progress bar is just given a limit of one and filled once it
            ' returns.
            gblDBConnector.ExecuteNonQuery("Delete From CCSPayments Where SubTransactionCode = 'P060'")
            SetProgressLimit(pgbCCSBCPPayments, 1)
            IncrementProgress(pgbCCSBCPPayments)

            Application.DoEvents()

        Catch ex As Exception
            ' Rethrowing lets the error reach btnStart_Click, which shows it and skips the
            ' remaining checked jobs.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Three stages run in order: clear the fee from matching type-2 entries, delete matching
    ''' type-4 entries, then recalculate the affected accounts. A stage that fails shows its error
    ''' and exits, so later stages never run on a partial result.
    ''' </summary>
    Private Sub RemoveBCPSupport()

        ' Single quotes are doubled because the week values are placed inside SQL string literals.
        Dim firstWeek As String = txtRemoveBCPSupportWeekStart.Text.Replace("'", "''")
        Dim lastWeek As String = txtRemoveBCPSupportWeekEnd.Text.Replace("'", "''")


        SetProgressAsContinuous(pgbRemoveBCPSupport)
        Try
            UpdateStatus("Removing additional fee for week range")

            Dim additionalFeeGuid As String = ClassificationsManager.GetBcpPaymentSupportTypeId

            gblDBConnector.ExecuteNonQuery($"Update AccountTransactions Set AdditionalFeeGuid = Null, AdditionalFeeAmount = 0
                    Where EntryType = 2 
                        And YearWeek >= '{firstWeek}'
                        And YearWeek <= '{lastWeek}' 
                        And AdditionalFeeGuid = '{additionalFeeGuid}'")
        Catch ex As Exception
            ResetProgress(pgbRemoveBCPSupport)
            ParentForm.ShowErrorMessage(ex, "Error on removing additional fee for week range.")
            Exit Sub
        End Try

        Try
            UpdateStatus("Removing additional fee for week range")
            gblDBConnector.ExecuteNonQuery($"Delete From AccountTransactions 
                            Where EntryType = 4 
                                 And YearWeek >= '{firstWeek}'
                                 And YearWeek <= '{lastWeek}' 
                                 And GeneralReference = '(Do Not Estimate Fee Relief)'")
        Catch ex As Exception
            ResetProgress(pgbRemoveBCPSupport)
            ParentForm.ShowErrorMessage(ex, "Removing additional fee for week range")
            Exit Sub
        End Try

        Try
            UpdateStatus("Recalculating Accounts")

            ' Only week-range entries with generated fees are recalculated, one row per child,
            ' family and week.
            Dim result As DataTable = gblDBConnector.GetDataTable($"Select distinct ChildGuid, FamilyGuid, YearWeek From AccountTransactions 
                            Where EntryType = 2 
                                 And FeeGenerated = True
                                 And YearWeek >= '{firstWeek}'
                                 And YearWeek <= '{lastWeek}'")
            SetProgressLimit(pgbRemoveBCPSupport, result.Rows.Count)

            Dim accountGen As New AccountFeeGenerator

            Dim reviewedStoredKeys As New List(Of String)

            ' Counts every row, including ones skipped below, so the status shows the row's
            ' position in the full result.
            Dim ctr As Integer = 0
            For Each dr As DataRow In result.Rows
                ctr += 1
                IncrementProgress(pgbRemoveBCPSupport)

                Dim childId As String = $"{dr("ChildGuid")}"
                Dim familyId As String = $"{dr("FamilyGuid")}"
                Dim yearWeek As String = $"{dr("YearWeek")}"
                Dim currentCycle As List(Of String) = clsCCSCalculator.GetWeeksCycle(yearWeek)
                ' Rows are grouped by child and fee cycle: if GetWeeksCycle returns weeks A and B,
                ' the key is "child@A-B". Every week of that cycle then shares one recalculation.
                Dim acctKey As String = $"{childId}@{String.Join("-", currentCycle)}"

                If reviewedStoredKeys.Contains(acctKey) = False Then
                    reviewedStoredKeys.Add(acctKey)
                    UpdateStatus($"Recalculating Account {ctr} of {result.Rows.Count}: {childId}#{yearWeek}")

                    Dim feeReliefList As List(Of FeeReliefCalculationResult) = clsCCSCalculator.CalculateFeeRelief(childId, yearWeek)

                    ' Fee relief can span several weeks, so each returned week is summarised for
                    ' this child and family.
                    For Each fr As FeeReliefCalculationResult In feeReliefList
                        accountGen.SummariseAccount(childId, familyId, fr.YearWeek)
                    Next

                End If

            Next


        Catch ex As Exception
            ' Handled here rather than rethrown, so a failure in this stage does not stop the
            ' Start loop.
            ParentForm.ShowErrorMessage(ex, "Removing additional fee for week range")
            Exit Sub

        End Try
        UpdateStatus("Finished")
    End Sub

    Private Sub chkRemoveBCPSupport_Click(sender As Object, e As EventArgs) Handles chkRemoveBCPSupport.Click
        ' The week range only applies to this job, so its boxes are editable only while it is
        ' ticked.
        txtRemoveBCPSupportWeekStart.Enabled = chkRemoveBCPSupport.Checked
        txtRemoveBCPSupportWeekEnd.Enabled = chkRemoveBCPSupport.Checked
    End Sub

    Private Async Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Try
            RaiseProgressStatus(True)

            BeginLongTask()

            ' Each job is awaited before the next one starts, so jobs never run at the same time.
            ' An exception from any job leaves the loop and skips the rest.
            For Each kvp In TasksList
                If kvp.Key.Checked Then
                    Await Task.Run(kvp.Value)
                End If
            Next

        Catch ex As Exception
            ParentForm.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Runs on success or failure, so the panel is always re-enabled and the host told that
            ' processing stopped.
            FinishLongTask()
            RaiseProgressStatus(False)
        End Try

    End Sub

End Class
