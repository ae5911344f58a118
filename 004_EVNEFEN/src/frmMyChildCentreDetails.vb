' Lets the user edit a childcare centre's contact details, weekly opening hours per service, and
' session fees with their inclusions, then upload them through the CCS client's CareVacancy
' service. Grid edits are held in two in-memory DataSets, which LoadForm creates and binds and
' LoadFromDatabase then fills from the local MyChild tables once the form has loaded. Grid event
' handlers check each row before it is committed and pre-fill new rows. On upload, UploadDetails
' turns the DataSets and text boxes into a MyChildData request. Only when that request succeeds
' does SaveToDatabase overwrite the local tables with the same data.
Imports System.Windows.Threading
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.CareVacancy
Imports Microsoft.Extensions.DependencyInjection
Public Class frmMyChildCentreDetails

    ''' <summary>
    ''' The first DataSet holds one "OperationDetails" table. The second holds "Fees" and its child
    ''' "FeeInclusions", linked by FeeKey. LoadForm creates both, and the load, parse and save
    ''' methods all work on these same instances.
    ''' </summary>
    Private dsOperationDetailsDataSet, dsOperationSessionsDataSet As DataSet
    ''' <summary>
    ''' Resolved once on load and used only by UploadDetails.
    ''' </summary>
    Private _ccsClient As ICCSClient

    Private Sub frmMyChildCentreDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' GetService returns Nothing when no ICCSClient is registered.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)

        LoadForm()

        ' The callback runs once, after the form's load. LoadFromDatabase adds rows to the datasets that LoadForm created, so
        ' LoadForm must run before this.
        Me.RunOnLoaded(Sub()
                                                                                                          ' Invoke runs LoadFromDatabase on the form's UI
                                                                                                          ' thread, because it writes to bound grids and text
                                                                                                          ' boxes.
                                                                                                          Me.Invoke(New MethodInvoker(Sub() LoadFromDatabase()))
                                                                                                      End Sub)
    End Sub

    Private Sub LoadForm()
        gdOperationDetails.DropDowns("ddDaysOfWeek").DataSource = VALLANOR.CCS.Client.Constants.CCSConstants.CareProvidedVacancy.DaysOfWeek.All.ToDataTable()

        Dim servicesOffered = VALLANOR.CCS.Client.Constants.CCSConstants.CareProvidedVacancy.ServicesBeingOffered.All.ToDataTable()

        Dim servicesTable As DataTable = servicesOffered

        ' PreSchool centres can only offer the NONOSH service, and all other centres get every
        ' service except NONOSH. This matches the default service chosen in
        ' CreateCentreOperationDaysTemplate.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            ' ToList takes a snapshot of the rows first, so deleting rows does not change the
            ' collection being enumerated.
            For Each row As DataRow In servicesTable.AsEnumerable.ToList
                ' String.Equals(Object) is True only when the cell holds a String equal to
                ' "NONOSH".
                If "NONOSH".Equals(row("Key")) = False Then
                    row.Delete()
                End If
            Next
        Else
            For Each row As DataRow In servicesTable.AsEnumerable.ToList
                If "NONOSH".Equals(row("Key")) = True Then
                    row.Delete()
                End If
            Next
        End If

        gdOperationDetails.DropDowns("ddServices").DataSource = servicesTable

        dsOperationDetailsDataSet = GenerateOperationDetailsDataSet()
        gdOperationDetails.SetDataBinding(dsOperationDetailsDataSet, "OperationDetails")

        gdFeeDetails.DropDowns("ddSessions").DataSource = VALLANOR.CCS.Client.Constants.CCSConstants.CareProvidedVacancy.SessionTypes.All.ToDataTable()

        gdFeeDetails.DropDowns("ddAgeGroups").DataSource = VALLANOR.CCS.Client.Constants.CCSConstants.CareProvidedVacancy.AgeGroups.All.ToDataTable()

        gdFeeDetails.DropDowns("ddInclusions").DataSource = VALLANOR.CCS.Client.Constants.CCSConstants.CareProvidedVacancy.AgeGroupInclusions.All.ToDataTable()

        dsOperationSessionsDataSet = GenerateFeeDetailsDataSet()
        gdFeeDetails.SetDataBinding(dsOperationSessionsDataSet, "Fees")
    End Sub

    Private Function GenerateOperationDetailsDataSet() As DataSet
        Dim ds = New DataSet
        'Operational days
        Dim dataTable As DataTable = New DataTable("OperationDetails")
        dataTable.Columns.Add("Day")
        dataTable.Columns.Add("ServiceOffered")
        dataTable.Columns.Add("IsCentreOpen", GetType(Boolean))
        dataTable.Columns.Add("OpenTime")
        dataTable.Columns.Add("CloseTime")

        ' The composite key lets one row exist per day and service pair, so a repeated pair raises
        ' a constraint error. The grid's AddingRecord handler checks the same pair first so it can
        ' show a readable message instead.
        dataTable.PrimaryKey = New DataColumn() {dataTable.Columns("Day"), dataTable.Columns("ServiceOffered")}

        ds.Tables.Add(dataTable)

        Return ds
    End Function

    Private Function GenerateFeeDetailsDataSet() As DataSet
        Dim ds = New DataSet

        'Fees
        Dim dataTable As DataTable = New DataTable("Fees")
        dataTable.Columns.Add("FeeKey")
        dataTable.Columns.Add("SessionType")
        dataTable.Columns.Add("AgeGroup")
        dataTable.Columns.Add("FeeAmount", GetType(Decimal))

        ' Each fee row is identified by a GUID string that gdFeeDetails_GetNewRow assigns.
        dataTable.PrimaryKey = New DataColumn() {dataTable.Columns("FeeKey")}

        'FeeInclusions
        Dim dataTable2 As DataTable = New DataTable("FeeInclusions")
        dataTable2.Columns.Add("FeeKey")
        dataTable2.Columns.Add("InclusionKey")

        ds.Tables.Add(dataTable)
        ds.Tables.Add(dataTable2)

        ' This overload also creates constraints, so every FeeInclusions row needs a matching Fees
        ' row. For that reason LoadFromDatabase adds the parent fee before its inclusions.
        ds.Relations.Add("Fees_Inclusions", New DataColumn() {dataTable.Columns("FeeKey")}, New DataColumn() {dataTable2.Columns("FeeKey")})

        Return ds
    End Function

    ''' <summary>
    ''' This method is not Async. It hands back the task from SubmitAsync, and
    ''' btnUploadDetails_Click awaits it.
    ''' </summary>
    Private Function UploadDetails() As Task(Of ServiceResponse)
        Dim operationDays As IList(Of OperationalDay) = ParseCentreOperationDays()

        Dim sessionFees As New VALLANOR.CCS.Client.Entities.CareVacancy.Fees With {.DateOfEvent = Date.Today}
        ' The fee URL and the itemised session fees are mutually exclusive, so only one of them is
        ' set on the request.
        If chkFeeUrl.Checked Then
            sessionFees.FeeUrl = txtFeeUrl.Text
        Else
            sessionFees.SessionFees = ParseOperationSessionsFee()
        End If

        Dim myChildDetails As New MyChildData With {.ServiceId = clsCentreDetails.CCSServiceID}
        myChildDetails.Fees = sessionFees
        myChildDetails.OperationDetails = New OperationalDetails With {.DateOfEvent = Date.Today, .OperationalDays = operationDays}
        myChildDetails.Contacts = New MyChildContact With {.ServiceUrl = txtContactServiceUrl.Text, .Email = txtContactEmail.Text, .Phone = txtContactPhone.Text, .Mobile = txtContactMobile.Text}

        Return _ccsClient.CareVacancy.SubmitAsync(myChildDetails)
    End Function

    ''' <summary>
    ''' Builds seven entries with Day "1" to "7", each holding a single closed entry for the
    ''' centre's default service. Days that have no grid rows are therefore still sent, marked as
    ''' closed.
    ''' </summary>
    Private Function CreateCentreOperationDaysTemplate() As IList(Of OperationalDay)
        Dim service = If(clsCentreDetails.CentreType = TypeOfCentre.PreSchool, "NONOSH", "OSHVAC")

        Dim weekDays = New List(Of OperationalDay)
        For d = 1 To 7
            weekDays.Add(New OperationalDay With {
                                             .Day = d.ToString(),
                                             .OpenCloses = New List(Of OpenCloses) From {
                                                 New OpenCloses With {
                                                      .IsCentreOpen = False,
                                                      .ServiceOffered = service
                                                 }
                                             }
                                        })
        Next

        Return weekDays
    End Function

    Private Function ParseCentreOperationDays() As IList(Of OperationalDay)
        Dim weekDays = CreateCentreOperationDaysTemplate()

        Dim dataTable As DataTable = dsOperationDetailsDataSet.Tables(0)

        'Parse service days
        For Each group In (From row As DataRow In dataTable Group By dayOfWeek = $"{row("Day")}" Into Fees = Group)
            ' The match is on the string value, so a grid Day value only lands on a template day
            ' if it equals "1" to "7" exactly.
            Dim day = weekDays.FirstOrDefault(Function(d) d.Day = group.dayOfWeek)

            Dim openCloses = New List(Of OpenCloses)
            For Each row In group.Fees
                Dim isCentreOpen As Boolean = BoolCheck(row("IsCentreOpen"))
                Dim openTime As String = $"{row("OpenTime")}"
                Dim closeTime As String = $"{row("CloseTime")}"
                Dim serviceOffered As String = $"{row("ServiceOffered")}"

                Dim openClose = New OpenCloses
                openClose.IsCentreOpen = isCentreOpen
                openClose.ServiceOffered = serviceOffered

                ' Times are only parsed for open entries, so a closed entry is sent with no open
                ' or close time.
                If isCentreOpen Then
                    openClose.OpenTime = CCSHelpers.ParseHours(openTime)
                    openClose.CloseTime = CCSHelpers.ParseHours(closeTime)
                End If

                openCloses.Add(openClose)
            Next

            day.OpenCloses = openCloses
        Next

        Return weekDays
    End Function

    Public Function ParseOperationSessionsFee() As IList(Of SessionFees)
        ' UpdateData commits any row the user is still editing into the DataSet, so that row is
        ' included in what is read below.
        gdFeeDetails.UpdateData()

        Dim sessions = New List(Of SessionFees)

        Dim dataTable As DataTable = DataTableUtils.FlattenDataSet(dsOperationSessionsDataSet)

        ' Fee rows are grouped in two levels, first by session type and then by age group. For
        ' example, three rows for one session type and age group with inclusions A, B and blank
        ' produce one SessionFees holding one FeeAgeGroup with inclusions A and B.
        For Each group In (From row As DataRow In dataTable Group By sessionType = $"{row("SessionType")}" Into Fees = Group)
            Dim feeSession As New SessionFees
            feeSession.SessionType = group.sessionType

            Dim ageGroups = New List(Of FeeAgeGroup)
            For Each subGroup In (From row As DataRow In group.Fees Group By ageGroupKey = $"{row("AgeGroup")}" Into Fees = Group)
                Dim ageGroup As New FeeAgeGroup
                ageGroup.AgeGroup = subGroup.ageGroupKey
                ' Each row in an age group repeats the same fee, so the first row's amount is
                ' taken. FirstOrDefault gives 0 when the group is empty.
                ageGroup.UsualFeeAmount = (From row As DataRow In subGroup.Fees Select DecCheck(row("FeeAmount"))).FirstOrDefault
                ' Blank inclusion keys are dropped. An age group whose rows carry no inclusion
                ' therefore gets an empty list.
                ageGroup.Inclusions = (From row As DataRow In subGroup.Fees Select $"{row("InclusionKey")}").
                                       Where(Function(i As String) Not String.IsNullOrWhiteSpace(i)).
                                       Select(Function(inclusion As String) New FeeInclusion(inclusion)).ToList()

                ageGroups.Add(ageGroup)
            Next

            feeSession.AgeGroups = ageGroups

            sessions.Add(feeSession)
        Next

        ' When there are no fee rows, the request gets Nothing rather than an empty list.
        If Not sessions.Any Then Return Nothing

        Return sessions
    End Function

    Private Sub chkFeeUrl_CheckedChanged(sender As Object, e As EventArgs) Handles chkFeeUrl.CheckedChanged
        ' Switching between URL mode and itemised mode throws away the other mode's data.
        ' DataSet.Clear empties both the Fees and FeeInclusions tables.
        gdFeeDetails.Enabled = Not chkFeeUrl.Checked
        dsOperationSessionsDataSet.Clear()
        txtFeeUrl.Text = ""
        txtFeeUrl.Enabled = chkFeeUrl.Checked
    End Sub

    ''' <summary>
    ''' MyChildDetails is kept as a single row that is updated in place. The operational and fee
    ''' tables are fully replaced on every save with the current grid contents.
    ''' </summary>
    Private Sub SaveToDatabase()

        '========================================
        'Create new data record or load existing
        '========================================
        Dim dataTable As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildDetails")
        Dim datarow As DataRow
        ' If there is no saved record yet, a new row is added. Otherwise the first row is
        ' overwritten.
        If dataTable.Rows.Count = 0 Then
            datarow = dataTable.NewRow
            dataTable.Rows.Add(datarow)
        Else
            datarow = dataTable.Rows(0)
        End If
        datarow("ContactPhone") = txtContactPhone.Text
        datarow("ContactMobile") = txtContactMobile.Text
        datarow("ContactEmail") = txtContactEmail.Text
        datarow("ContactWebsite") = txtContactServiceUrl.Text
        datarow("FeeUrlChecked") = chkFeeUrl.Checked
        ' When fee URL mode is off, the URL is stored as a database null instead of leftover text.
        datarow("FeeUrl") = If(chkFeeUrl.Checked = False, DBNull.Value, txtFeeUrl.Text)

        DatabaseUtils.UpdateTableData(dataTable, "MyChildDetails", Nothing)

        '======================================
        'Create new Operational Details record
        '======================================
        Dim dataTable2 As DataTable = dsOperationDetailsDataSet.Tables(0)

        ' Clears the old rows first so the table ends up matching exactly what is in the grid.
        Vars.gblDBConnector.ExecuteNonQuery("Delete From MyChildOperationalDetails")

        ' Because this query runs after the delete, it returns an empty table with the right
        ' columns, which is then used as a template for the new rows.
        Dim dataTable2b As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildOperationalDetails")

        For Each x In dataTable2.Rows
            Dim drZ As DataRow = dataTable2b.NewRow
            drZ("OperationDay") = x("Day")
            drZ("ServiceKey") = x("ServiceOffered")
            drZ("IsCentreOpen") = x("IsCentreOpen")
            drZ("OpenTime") = x("OpenTime")
            drZ("CloseTime") = x("CloseTime")

            dataTable2b.Rows.Add(drZ)
        Next

        DatabaseUtils.UpdateTableData(dataTable2b, "MyChildOperationalDetails", Nothing)


        '========================================
        'Create new Fee Details record
        '========================================
        Dim dataTable3 As DataTable = DataTableUtils.FlattenDataSet(dsOperationSessionsDataSet)

        ' The old fee rows are deleted in both modes, so saving in URL mode leaves
        ' MyChildFeeDetails empty.
        Vars.gblDBConnector.ExecuteNonQuery("Delete From MyChildFeeDetails")

        If chkFeeUrl.Checked = False Then
            Dim dataTable3b As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildFeeDetails")

            ' Each flattened row is written as one stored row, so a fee appears once for each
            ' inclusion and LoadFromDatabase later regroups those rows by FeeKey.
            For Each x In dataTable3.Rows
                Dim drZ As DataRow = dataTable3b.NewRow
                drZ("FeeKey") = x("FeeKey")
                drZ("SessionType") = x("SessionType")
                drZ("AgeGroup") = x("AgeGroup")
                drZ("FeeAmount") = x("FeeAmount")
                drZ("InclusionKey") = x("InclusionKey")

                dataTable3b.Rows.Add(drZ)
            Next

            DatabaseUtils.UpdateTableData(dataTable3b, "MyChildFeeDetails", Nothing)
        End If
    End Sub

    Private Sub LoadFromDatabase()
        '========================================
        'Current data record
        '========================================
        Dim dataTable As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildDetails")

        ' Only the first MyChildDetails row is read, which matches the single row that
        ' SaveToDatabase keeps.
        If dataTable.Rows.Count > 0 Then
            Dim datarow = dataTable.Rows(0)
            txtContactPhone.Text = $"{datarow("ContactPhone")}"
            txtContactMobile.Text = $"{datarow("ContactMobile")}"
            txtContactEmail.Text = $"{datarow("ContactEmail")}"
            txtContactServiceUrl.Text = $"{datarow("ContactWebsite")}"
            ' Setting Checked can fire chkFeeUrl_CheckedChanged, which clears the fee rows and
            ' txtFeeUrl. That is why the checkbox is set before the URL text here and before the
            ' fee rows are loaded below. Doing it the other way round would wipe the loaded
            ' values.
            chkFeeUrl.Checked = BoolCheck(datarow("FeeUrlChecked"))
            txtFeeUrl.Text = $"{datarow("FeeUrl")}"
        Else
            ' With no saved record, the contact fields start from the centre's own email and
            ' phone.
            txtContactEmail.Text = clsCentreDetails.EmailAddress
            txtContactPhone.Text = clsCentreDetails.Phone
        End If

        '=================================================
        'Current Operational Details based on data record
        '=================================================
        Dim dataTable2 As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildOperationalDetails")

        For Each x As DataRow In dataTable2.Rows
            Dim dr As DataRow = dsOperationDetailsDataSet.Tables(0).NewRow
            dr("Day") = x("OperationDay")
            dr("IsCentreOpen") = BoolCheck(x("IsCentreOpen"))
            dr("OpenTime") = $"{x("OpenTime")}"
            dr("CloseTime") = $"{x("CloseTime")}"
            ' Only the first comma-separated key is kept. For example, "A,B" loads as "A", and an
            ' empty value loads as an empty string.
            dr("ServiceOffered") = $"{x("ServiceKey")}".Split(",").FirstOrDefault

            dsOperationDetailsDataSet.Tables(0).Rows.Add(dr)
        Next

        '=================================================
        'Current Fee+Inclusions based on data record
        '=================================================
        Dim dataTable3 As DataTable = Vars.gblDBConnector.GetDataTable("Select * From MyChildFeeDetails")

        ' Stored fee rows repeat a fee once for each inclusion. Grouping by FeeKey rebuilds one
        ' Fees row from the first stored row, plus one FeeInclusions row for each stored row. For
        ' example, three stored rows that share a key become one fee with three inclusion rows.
        For Each g In (From row As DataRow In dataTable3 Group By feeKey = $"{row("FeeKey")}" Into Fees = Group)
            Dim dr As DataRow = dsOperationSessionsDataSet.Tables(0).NewRow

            Dim feeKey = g.feeKey
            ' Stored rows without a FeeKey are skipped, because they cannot be linked to an
            ' inclusion.
            If Not String.IsNullOrEmpty(feeKey) Then
                Dim sessionType = g.Fees.First()("SessionType")
                Dim ageGroup = g.Fees.First()("AgeGroup")

                dr("FeeKey") = feeKey
                dr("SessionType") = sessionType
                dr("AgeGroup") = ageGroup
                dr("FeeAmount") = DecCheck(g.Fees.First()("FeeAmount"))
                ' The parent row must be added before its inclusions to satisfy the
                ' Fees_Inclusions relation.
                dsOperationSessionsDataSet.Tables(0).Rows.Add(dr)

                For Each row As DataRow In g.Fees
                    Dim dr2 As DataRow = dsOperationSessionsDataSet.Tables(1).NewRow
                    dr2("FeeKey") = feeKey
                    ' Blank inclusion keys are still loaded here. ParseOperationSessionsFee
                    ' filters them out when the request is built.
                    dr2("InclusionKey") = row("InclusionKey")
                    dsOperationSessionsDataSet.Tables(1).Rows.Add(dr2)
                Next
            End If
        Next
    End Sub

    Private Sub BeginLongTask()
        ' Going through Invoke lets this be called from any thread while still touching the
        ' controls on the UI thread.
        Me.Invoke(New MethodInvoker(Sub()
                                gboxContactDetails.Enabled = False
                                gboxFeeDetails.Enabled = False
                                gboxOperationalDetails.Enabled = False
                                pnBottom.Enabled = False
                                UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                gboxContactDetails.Enabled = True
                                gboxFeeDetails.Enabled = True
                                gboxOperationalDetails.Enabled = True
                                pnBottom.Enabled = True
                                UseWaitCursor = False
                            End Sub))
    End Sub

    ''' <summary>
    ''' Runs for both new and edited rows. Setting e.Cancel keeps the row in edit mode until the
    ''' user fixes it or presses Escape.
    ''' </summary>
    Private Sub gdOperationDetails_AddingRecord(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gdOperationDetails.AddingRecord,
        gdOperationDetails.UpdatingRecord

        Dim currentRow = gdOperationDetails.GetRow()

        Dim day As String = $"{currentRow.Cells("Day").Value}"
        ' Emptiness is checked on the displayed Text, but the duplicate check below compares the
        ' underlying key in Value.
        Dim service As String = $"{currentRow.Cells("ServiceOffered").Text}"
        Dim isOpen As Boolean = BoolCheck(currentRow.Cells("IsCentreOpen").Value)
        Dim openTime As String = currentRow.Cells("OpenTime").Text
        Dim closeTime As String = currentRow.Cells("CloseTime").Text

        Dim validationFeedback = New List(Of String)

        If String.IsNullOrEmpty(day) Then
            validationFeedback.Add(" - Select the day.")
        End If

        If String.IsNullOrEmpty(service) Then
            validationFeedback.Add(" - Select at least on service.")
        End If

        If isOpen Then
            If String.IsNullOrEmpty(openTime) OrElse String.IsNullOrEmpty(closeTime) Then
                validationFeedback.Add(" - You need to specify the Open / Close times when the centre is open.")
            End If
        Else
            ' Closed rows have their times cleared, so stale times are never saved for a closed
            ' service.
            currentRow.Cells("OpenTime").Value = DBNull.Value
            currentRow.Cells("CloseTime").Value = DBNull.Value
        End If

        ' The current row is excluded by RowIndex so that an edited row is not counted as a
        ' duplicate of itself.
        Dim otherRows = From gr As GridEXRow In gdOperationDetails.GetDataRows Where Not gr.RowIndex = currentRow.RowIndex

        Dim serviceKey As String = $"{currentRow.Cells("ServiceOffered").Value}"
        ' This mirrors the Day and ServiceOffered primary key on the OperationDetails table.
        If Not String.IsNullOrEmpty(day) AndAlso Not String.IsNullOrEmpty(serviceKey) AndAlso
            otherRows.Any(Function(gr) $"{gr.Cells("Day").Value}" = day AndAlso $"{gr.Cells("ServiceOffered").Value}" = serviceKey) Then
            validationFeedback.Add(" - This service is already listed for the selected day.")
        End If

        If validationFeedback.Count > 0 Then
            e.Cancel = True

            ' The blank line before the hint separates it from the list of problems.
            validationFeedback.Add($"{Environment.NewLine}Or press Escape (ESC) to cancel...")

            Me.ShowErrorMessage(String.Join(Environment.NewLine, validationFeedback), "Unsuccessful")
        End If

    End Sub

    ''' <summary>
    ''' When a new row is marked open and both times are empty, it is pre-filled with the centre's
    ''' configured opening and closing times.
    ''' </summary>
    Private Sub gdOperationDetails_GetNewRow(sender As Object, e As Janus.Windows.GridEX.GetNewRowEventArgs) Handles gdOperationDetails.GetNewRow
        Dim isOpen As Boolean = BoolCheck(gdOperationDetails.GetRow().Cells("IsCentreOpen").Value)
        Dim openTime As String = gdOperationDetails.GetRow().Cells("OpenTime").Text
        Dim closeTime As String = gdOperationDetails.GetRow().Cells("CloseTime").Text

        If isOpen AndAlso String.IsNullOrEmpty(openTime) AndAlso String.IsNullOrEmpty(closeTime) Then
            gdOperationDetails.GetRow().Cells("OpenTime").Value = clsCentreDetails.OpeningTime
            gdOperationDetails.GetRow().Cells("CloseTime").Value = clsCentreDetails.ClosingTime
        End If
    End Sub

    ''' <summary>
    ''' Gives each new fee row its own GUID key. LoadFromDatabase relies on this key to regroup
    ''' stored fee and inclusion rows.
    ''' </summary>
    Private Sub gdFeeDetails_GetNewRow(sender As Object, e As GetNewRowEventArgs) Handles gdFeeDetails.GetNewRow
        If String.IsNullOrEmpty(gdFeeDetails.GetRow().Cells("FeeKey").Text) Then
            gdFeeDetails.GetRow().Cells("FeeKey").Value = Guid.NewGuid.ToString()
        End If
    End Sub

    Private Sub gdFeeDetails_AddingRecord(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles gdFeeDetails.AddingRecord,
        gdFeeDetails.UpdatingRecord
        Dim currentRow = gdFeeDetails.GetRow

        Dim sessionType As String = currentRow.Cells("SessionType").Text
        Dim ageGroup As String = currentRow.Cells("AgeGroup").Text
        ' DecCheck turns the cell value into a Decimal, so an empty amount is checked against the
        ' greater-than-zero rule below.
        Dim feeAmount As Decimal = DecCheck(currentRow.Cells("FeeAmount").Value)

        Dim validationFeedback = New List(Of String)

        If String.IsNullOrEmpty(sessionType) Then
            validationFeedback.Add(" - Select the session type.")
        End If

        If String.IsNullOrEmpty(ageGroup) Then
            validationFeedback.Add(" - Select the age group.")
        End If

        If feeAmount <= 0 Then
            validationFeedback.Add(" - Fee Amount should be greater than zero.")
        End If

        If validationFeedback.Count > 0 Then
            e.Cancel = True

            validationFeedback.Add($"{Environment.NewLine}Or press Escape (ESC) to cancel...")

            Me.ShowErrorMessage(String.Join(Environment.NewLine, validationFeedback), "Unsuccessful")
        End If
    End Sub

    Private Async Sub btnUploadDetails_Click(sender As Object, e As EventArgs) Handles btnUploadDetails.Click
        ' In kiosk training mode, only an explanation is shown and nothing is uploaded or saved.
        If My.Settings.KM_KioskTrainingModeActivated Then
            MessageBox.Show("Uploads Centre Details - Only used if Centre Details have changed.")
            Exit Sub
        End If

        Try
            ' Disables the input groups and the bottom panel so the data cannot change while the
            ' request is running.
            BeginLongTask()

            Dim response = Await UploadDetails()

            ' The service's message is shown whether the upload succeeded or failed.
            response.ShowMessage()

            ' The local tables are only overwritten after a successful upload, so after a failure
            ' they still hold the last uploaded data. Exceptions from SaveToDatabase are also
            ' caught below.
            If response.Success Then SaveToDatabase()

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Finally re-enables the form whether the upload succeeded, failed or threw an
            ' exception.
            FinishLongTask()
        End Try
    End Sub

End Class
