' Lets the user pick a year week and, on request, matches each fee-generated attendance
' transaction in that week to an approved Inclusion Support case, then writes the chosen case ID
' back to AccountTransactions. The click handler locks the form and runs RunValidationCheck on a
' worker thread. That method syncs cases, loads the approved cases and the week's attendances,
' fills in missing enrolments, then calls AssignISCasesIdsForAttendances and SaveChanges in that
' order. The progress helpers marshal onto the UI thread with Invoke because they are called from
' that worker. The attendance DataTable is edited in memory and only reaches the database in
' SaveChanges.
Imports System.Data.Common
Imports Microsoft.Extensions.DependencyInjection
Imports MySql.Data.MySqlClient

Public Class frmCCMSInclusionSupportValidation
    ''' <summary>
    ''' Maps the numeric TypeOfCare of an attendance to the text stored in ISCase.ISCaseType, so
    ''' attendances and cases can be compared by care type; the entry for key 0 also serves as the
    ''' fallback.
    ''' </summary>
    Public Shared dicCareTypesMapper As IReadOnlyDictionary(Of Integer, String) =
        New Dictionary(Of Integer, String) From {
            {0, "CBDC"},
            {2, "ASC"},
            {1, "BSC"},
            {5, "OCC"},
            {3, "VAC"}
        }.AsReadOnly()
    Private Sub frmCCMSInclusionSupportValidation_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starts one week back from the centre's current year week, since AddToYearWeek is given
        ' an offset of -1; setting Text also fires TextChanged, which enables the button and fills
        ' the date label.
        txtYearWeek.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -1)
    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        ' The run button is usable only while the text is a valid year week; the date label is
        ' refreshed only then, so an invalid entry leaves the last valid range showing.
        btnRunCheck.Enabled = clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text)
        If btnRunCheck.Enabled Then
            lblYWStartEndDates.Text = clsYearWeekDates.GetStartEndDatesForYearWeek(txtYearWeek.Text, "dd/MM/yyyy", False)
        End If
    End Sub

    ''' <summary>
    ''' Loads fee-generated attendance transactions for the given year week: EntryType 2, positive
    ''' IS hours, an enrolment set and a ChildGuid longer than five characters. Each row also
    ''' carries the child's display name and the enrolment ID with the highest OccurrenceNumber for
    ''' its enrolment.
    ''' </summary>
    Private Function FetchAttendances(yearWeek As String) As DataTable
        Dim sql = $"Select t.ID, t.AccountTransactionsGuid, t.ISCaseID, t.LatestAttendanceUploadToGovDate, t.ChildGuid, t.TransDate, t.TypeOfCare, EnrolmentGuid
	                      ,(Select concat(Surname,', ', FirstName) From Children Where ChildrenGuid = t.ChildGuid) as ChildName
                          ,(Select EnrolmentID From CCSEnrolments Where CCSEnrolmentsGuid = t.EnrolmentGuid Order By OccurrenceNumber DESC limit 1) as EnrolmentId
                    From AccountTransactions as t
                    Where t.EntryType = 2
                      And t.FeeGenerated = True
                      And IF(t.ChildGuid is null, 0, length(t.ChildGuid)) > 5
                      And t.ISHours > 0
                      And t.EnrolmentGuid is not null
                      And YearWeek = '{yearWeek}'"
        Return gblDBConnector.GetDataTable(sql)
    End Function

    ''' <summary>
    ''' Keeps only the approved cases whose EnrolmentId appears among a child's attendance rows,
    ''' then picks, for each attendance, a case of the same care type whose dates include the
    ''' transaction date. The bar advances once per attendance row in every case; a child with no
    ''' cases adds its whole row count at once. A ChildGuid that is not a GUID makes Guid.Parse
    ''' throw, which ends the run through the click handler's Catch.
    ''' </summary>
    Private Sub AssignISCasesIdsForAttendances(dtAttendances As DataTable, listOfIsCases As EnumerableRowCollection(Of DataRow))
        ' Group attendances per child
        ' For each child group, check if the child is enrolled in any service that uses IS Case.
        ' If the child is enrolled in any service with valid IS Case,
        '     load the attendance records as a collection and process the attendance record one by one
        For Each childAttendances In dtAttendances.AsEnumerable().GroupBy(Function(row) Guid.Parse($"{row.Item("ChildGuid")}"))
            Dim childName = childAttendances.Select(Function(row) row.Item("ChildName")).FirstOrDefault()
            AddProgressMessage($" == Processing IS Cases for {childName}")

            Dim listOfEnrolmentIds = childAttendances.Select(Function(c) $"{c.Item("EnrolmentId")}")
            Dim listOfISCasesForChild = listOfIsCases.Where(Function(row) listOfEnrolmentIds.Contains($"{row.Item("EnrolmentId")}"))
            If listOfISCasesForChild.Count = 0 Then
                AddProgressMessage($"Child does not have any valid IS Case.")
                IncrementProgressValue(childAttendances.Count)
                Continue For
            End If

            ' Process the attendance records for the child
            For Each attendance In childAttendances
                ' Counted before the date check so that skipped rows still bring the bar to its
                ' maximum.
                IncrementProgressValue(1)
                Dim transDate As Date
                If Not Date.TryParse($"{attendance.Item("TransDate")}", transDate) Then
                    AddProgressMessage("Found an invalid transaction record.")
                    Continue For
                End If
                Dim careTypeValue = CInt(NumCheck(attendance.Item("TypeOfCare")))
                ' Example: TypeOfCare 2 selects ASC; a value missing from the map, such as 4, is
                ' given the entry for 0, CBDC, as the fallback.
                Dim careType = dicCareTypesMapper.GetOrDefault(careTypeValue, dicCareTypesMapper(0))

                ' Find the IS cases that contains a specific date
                Dim isCasesMatchingAttendanceDate = listOfISCasesForChild.Where(Function(row) $"{row.Item("ISCaseType")}".Equals(careType) AndAlso
                                                                                                DateCheck(row.Item("ISCaseStartDate")) <= transDate AndAlso
                                                                                                DateCheck(row.Item("ISCaseEndDate")) >= transDate)
                If isCasesMatchingAttendanceDate.Count = 0 Then
                    AddProgressMessage($"Child does not have any valid IS Cases for {transDate:dd/MM/yyyy}")
                    ' Clearing the ID means an attendance that no longer falls in any case loses
                    ' its stored case ID when saved.
                    attendance.Item("ISCaseID") = DBNull.Value
                ElseIf isCasesMatchingAttendanceDate.Count > 1 Then
                    AddProgressMessage($"Multiple IS Cases found for {transDate:dd/MM/yyyy}.")
                    ' When several cases overlap, the result is whichever one the approved-case
                    ' table lists first, since no ordering is applied.
                    Dim isCase As DataRow = isCasesMatchingAttendanceDate.FirstOrDefault
                    AddProgressMessage($"The first IS Case ID ({isCase("ISCaseId")}) will be assigned for {transDate:dd/MM/yyyy}")
                    attendance.Item("ISCaseID") = isCase("ISCaseId")
                Else
                    Dim isCase As DataRow = isCasesMatchingAttendanceDate.FirstOrDefault
                    AddProgressMessage($"The IS Case ID ({isCase("ISCaseId")}) will be assigned for {transDate:dd/MM/yyyy}")
                    attendance.Item("ISCaseID") = isCase("ISCaseId")
                End If

                ' This only logs a message; the row is still assigned and saved.
                If attendance.Item("LatestAttendanceUploadToGovDate") Is DBNull.Value Then
                    AddProgressMessage("[WARN] The attendance for this date was not uploaded.")
                End If
            Next
        Next
    End Sub

    Private Sub SaveChanges(dtAttendances As DataTable)
        ' The adapter works on a copy, so the form's table keeps its row states; Copy carries the
        ' modified states across, which is what lets Update find the rows to write.
        Dim dtChangedAttendances = dtAttendances.Copy()
        Using connection As New MySqlConnection(gblConnectionString)
            ' Download data table with database schema info. The schema is used to generate Insert, Update and Delete
            ' sql statements by the DataAdapater as the part of the save (update) process.
            Dim sql = $"Select  t.ID, t.AccountTransactionsGuid, t.ISCaseID, t.LatestAttendanceUploadToGovDate, 
                            t.ChildGuid, t.TransDate, t.EnrolmentGuid 
                    From    AccountTransactions as t 
                    Where   t.EntryType = 2
                      And   t.FeeGenerated = True
                      And   IF(t.ChildGuid is null, 0, length(t.ChildGuid)) > 5
                      And   t.ISHoursUploadedDate is null And t.ISHours > 0
                      And   t.EnrolmentGuid is not null
                      And   YearWeek = '{txtYearWeek.Text}'"

            ' The adapter's select sets the columns and key used to build the update commands. The
            ' copy is renamed to the same table name before it is added to the dataset so that
            ' Update maps onto it.
            Dim adapter As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(connection, sql, "AccountTransactions")
            dtChangedAttendances.TableName = "AccountTransactions"
            Dim dataSetChangedAttendances = New DataSet()
            dataSetChangedAttendances.Tables.Add(dtChangedAttendances)
            adapter.Update(dataSetChangedAttendances)
        End Using
    End Sub

    Private Sub ResetForm()
        lsbProgressStatus.Items.Clear()
        lblProgressCounter.Text = ""
        pgbProgressStatus.Style = ProgressBarStyle.Blocks
        pgbProgressStatus.Value = 0
    End Sub

    ''' <summary>
    ''' Disabling the top panel blocks a second run, and any edit to the year week, while the worker
    ''' is busy.
    ''' </summary>
    Private Sub LockForm()
        pnTop.Enabled = False
        Me.UseWaitCursor = True
    End Sub

    Private Sub UnlockForm()
        pnTop.Enabled = True
        Me.UseWaitCursor = False
    End Sub

    ''' <summary>
    ''' Shows an indeterminate bar while the case sync and queries run, before the row count is
    ''' known.
    ''' </summary>
    Private Sub SetProgressAsMarquee()
        Me.Invoke(New MethodInvoker(
        Sub()
            pgbProgressStatus.Value = 0
            pgbProgressStatus.Style = ProgressBarStyle.Marquee
            pgbProgressStatus.MarqueeAnimationSpeed = 5
        End Sub))
    End Sub

    ''' <summary>
    ''' Switches to a counting bar once the number of attendances is known; the increments made in
    ''' AssignISCasesIdsForAttendances add up to this maximum.
    ''' </summary>
    Private Sub InitProgressBar(maxValue As Integer)
        Me.Invoke(New MethodInvoker(
        Sub()
            pgbProgressStatus.Style = ProgressBarStyle.Continuous
            pgbProgressStatus.Maximum = maxValue
            lblProgressCounter.Text = $"0 / {maxValue}"
        End Sub))
    End Sub

    Private Sub IncrementProgressValue(Optional incrementValue As Integer = 1)
        Me.Invoke(New MethodInvoker(
        Sub()
            pgbProgressStatus.Increment(incrementValue)
            lblProgressCounter.Text = $"{pgbProgressStatus.Value} / {pgbProgressStatus.Maximum}"
        End Sub))

    End Sub

    Private Sub AddProgressMessage(message As String)
        Me.Invoke(New MethodInvoker(
        Sub()
            Dim index = lsbProgressStatus.Items.Add(message)
            lsbProgressStatus.SelectedIndex = index
        End Sub))
    End Sub

    Private Sub lblProgressCounter_Click(sender As Object, e As EventArgs) Handles lblProgressCounter.Click

    End Sub

    ''' <summary>
    ''' Async Sub keeps the UI responsive while the work runs on a pool thread. Any exception from
    ''' the run, including one from the case sync, is caught here, shown, and stops the success box
    ''' from appearing. Finally re-enables the form whether or not the run failed.
    ''' </summary>
    Private Async Sub btnRunCheck_Click(sender As Object, e As EventArgs) Handles btnRunCheck.Click
        ResetForm()
        LockForm()
        SetProgressAsMarquee()
        Dim checkWasSuccessful = True
        Try
            Await Task.Run(AddressOf RunValidationCheck)
        Catch ex As Exception
            checkWasSuccessful = False
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            UnlockForm()
        End Try
        If (checkWasSuccessful) Then
            MessageBox.Show("Validation done.", "Good job ;)", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Order matters: cases are synced before they are read, enrolment gaps are filled before
    ''' matching, and the progress bar is sized before matching starts.
    ''' </summary>
    Private Async Function RunValidationCheck() As Task
        AddProgressMessage("Downloading and sync the latest Inclusion Support Cases.")
        Await Bootstrap.ServiceProvider.GetService(Of CCMSv2Operations)().SynchroniseISCases()

        ' Download all ISCases which actually has Approved status
        Dim dtIsCases = gblDBConnector.GetDataTable($"Select ISCaseId, EnrolmentId, ISCaseStartDate, ISCaseEndDate, ISCaseType From ISCase Where Status = 'Approved' And ServiceId = '{clsCentreDetails.CCSServiceID}'")
        ' With no approved cases for this service, the method returns before loading attendances,
        ' so nothing is saved, yet the click handler still reports success.
        If (dtIsCases.Rows.Count = 0) Then
            AddProgressMessage("There is no IS Case ID with Approved Status available.")
            Exit Function
        End If
        AddProgressMessage($"{dtIsCases.Rows.Count} IS cases(s) found.")

        ' Fetch all attendance for the specified year week
        Dim dtAttendances = FetchAttendances(txtYearWeek.Text)

        ' Make sure that all attendance rows has the latest EnrolmentID and EnrolmentGuid populated.
        For Each attendance In dtAttendances.Rows
            ' A row whose enrolment lookup gave no EnrolmentID takes the first active CCS
            ' enrolment found for the child, so it can still be matched to a case; a child with no
            ' active enrolment keeps no ID.
            If IsDBNull(attendance.item("EnrolmentID")) Then
                Dim checkEnrolmentSql = $"Select * From CCSEnrolments Where ChildGuid = '{attendance.item("ChildGuid")}' and (IsNull(IsInactiveInKm) or IsInactiveInKm = 0)  "
                Dim dtCheckEnrolment = gblDBConnector.GetDataTable(checkEnrolmentSql)
                If dtCheckEnrolment.Rows.Count > 0 Then
                    Dim ID = dtCheckEnrolment.Rows(0).Item("EnrolmentID")
                    Dim enrolmentGuid = dtCheckEnrolment.Rows(0).Item("CCSEnrolmentsGuid")
                    attendance.item("EnrolmentGuid") = enrolmentGuid
                    attendance.item("EnrolmentID") = ID
                End If
            End If
        Next
        AddProgressMessage($"Found {dtAttendances.Rows.Count} attendance(s)")

        InitProgressBar(dtAttendances.Rows.Count)
        AssignISCasesIdsForAttendances(dtAttendances, dtIsCases.AsEnumerable)

        AddProgressMessage("Saving the changes...")
        ' The EnrolmentGuid values filled in above count as changes too and are written through
        ' the same Update.
        SaveChanges(dtAttendances)
        AddProgressMessage("All done, work saved.")
    End Function

End Class
