Imports System.Windows.Threading
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.Enrolments

Partial Public Class frmCCSEnrolmentArrangement
    Inherits Form

    Private Sub frmCCSEnrolmentArrangement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        uiDispatcher = Dispatcher.CurrentDispatcher
        Try
            LoadLists()
            LoadEnrolment()
            IsFormChanged = False
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub LoadLists()
        BindList(cboxNoticeType, GetNoticeType)
        BindList(cboxArrangementType, GetEnrolmentArrangementType)
        BindList(cBoxReasonForPEA, GetReasonForPEAType)
        BindList(cboxSessionIndicator, GetSessionIndicator)
    End Sub

    Private Shared Sub BindList(combo As ComboBox, values As List(Of clsMetadataValue))
        combo.ValueMember = "ShortCode"
        combo.DisplayMember = "Description"
        combo.DataSource = values
        combo.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Reads the child, the enrolment it was opened for (a new one when enrolmentGUID is empty) and
    ''' its sessions, split into the week 1 and week 2 grids.
    ''' </summary>
    Private Sub LoadEnrolment()
        childDatatable = GetTable("Select c.*, f.GuardiansFirstName, f.GuardiansSurname, f.GuardiansDOB, f.CRN as GuardiansCRN From Children c Left Join Families f On c.FamilyGuid = f.FamilyGuid Where c.ChildrenGuid = @p0", childGuid)
        childDataRow = childDatatable.AsEnumerable().FirstOrDefault()
        familyGuid = $"{childDataRow?("FamilyGuid")}"
        lblEnrolmentDetails.Text = $"Enrolment Details: {childDataRow?("FirstName")} {childDataRow?("Surname")}"

        enrolmentDatatable = GetTable("Select * From CCSEnrolments Where CCSEnrolmentsGuid = @p0", $"{enrolmentGUID}")
        enrolmentDataRow = enrolmentDatatable.AsEnumerable().FirstOrDefault()
        If enrolmentDataRow Is Nothing Then
            enrolmentGUID = Guid.NewGuid().ToString()
            enrolmentDataRow = enrolmentDatatable.NewRow()
            enrolmentDataRow("CCSEnrolmentsGuid") = enrolmentGUID
            enrolmentDataRow("childGuid") = childGuid
            ' The table's default (active), which the row would otherwise overwrite with NULL.
            enrolmentDataRow("IsInactiveInKm") = False
            enrolmentDatatable.Rows.Add(enrolmentDataRow)
            CopyChildDetails()
            CopyGuardianDetails()
        Else
            ShowEnrolment()
        End If

        enrolmentID = If(IsDBNull(enrolmentDataRow("enrolmentID")), Nothing, CStr(enrolmentDataRow("enrolmentID")))
        occurrenceNumber = CInt(NumCheck(enrolmentDataRow("OccurrenceNumber")))
        txtEnrolmentID.Text = enrolmentID
        lblOccurrenceNumber.Text = $"Occurrence Number: {occurrenceNumber}"
        cboxNoticeType.SelectedValue = If(String.IsNullOrEmpty(enrolmentID), NoticeTypeInitialNotice, NoticeTypeSubsequentUpdate)
        txtStartDate.ReadOnly = Not String.IsNullOrEmpty(enrolmentID)
        btnDeleteEnrolment.Visible = enrolmentDatatable.Rows(0).RowState <> DataRowState.Added AndAlso (String.IsNullOrEmpty(enrolmentID) OrElse clsCentreDetails.IsIxririoPassword)
        btnReenrol.Visible = CCSConstants.Enrolments.Statuses.Ceased.Equals($"{enrolmentDataRow("latestStatus")}")

        bookingDataTable = GetTable("Select * From CCSEnrolmentSessions Where enrolmentGuid = @p0", enrolmentGUID)
        enrolmentSessionsDataset = New DataSet()
        For Each week In {Week1TableName, Week2TableName}
            Dim weekTable = bookingDataTable.Clone()
            weekTable.TableName = week
            For Each row As DataRow In bookingDataTable.Rows
                If WeekOf(row) = week Then weekTable.ImportRow(row)
            Next
            enrolmentSessionsDataset.Tables.Add(weekTable)
        Next
        BindWeekGrid(grdWeek1, Week1TableName)
        BindWeekGrid(grdWeek2, Week2TableName)
        SetWeeksInCycle()
    End Sub

    Private Shared Function WeekOf(row As DataRow) As String
        Return If($"{row("cycleWeekNumber")}" = "2", Week2TableName, Week1TableName)
    End Function

    Private Sub ShowEnrolment()
        Dim row = enrolmentDataRow
        cboxArrangementType.SelectedValue = $"{row("arrangementType")}"
        cBoxReasonForPEA.SelectedValue = $"{row("reasonForPEA")}"
        txtStartDate.Text = DateText(row("arrangementStartDate"))
        txtEndDate.Text = DateText(row("arrangementEndDate"))
        txtChildFirstName.Text = $"{row("childFirstName")}"
        txtChildLastName.Text = $"{row("childLastName")}"
        txtChildDateOfBirth.Text = DateText(row("childDateOfBirth"))
        txtChildCRN.Text = $"{row("childCRN")}"
        txtIndividualFirstName.Text = $"{row("individualFirstName")}"
        txtIndividualLastName.Text = $"{row("individualLastName")}"
        txtIndividualDateOfBirth.Text = DateText(row("individualDateOfBirth"))
        txtIndividualCRN.Text = $"{row("individualCRN")}"
        txtSigningPartyFirstName.Text = $"{row("signingPartyIndividualFirstName")}"
        txtSigningPartyLastName.Text = $"{row("signingPartyIndividualLastName")}"
        txtSigningPartyOrganisation.Text = $"{row("signingPartyOrganisationName")}"
        ckbIsChildInStateCare.Checked = BoolCheck(row("isChildInStateCare"))
        txtLateSubmissionReason.Text = $"{row("lateSubmissionReason")}"
        cboxSessionIndicator.SelectedValue = $"{row("sessionIndicator")}"
        rbtnWeek2.Checked = $"{row("numberOfWeeksCycle")}" = "2"
        rbtnWeek1.Checked = Not rbtnWeek2.Checked
        If IsDate(row("lastEnrolmentSubmittedTime")) Then lastEnrolmentSubmittedDate = CDate(row("lastEnrolmentSubmittedTime"))
    End Sub

    Private Shared Function DateText(value As Object) As String
        Return If(IsDate(value), CDate(value).ToShortDateString(), "")
    End Function

    Private Shared Function DateValue(text As String) As Object
        Dim d As Date
        Return If(Date.TryParse(text, d), CObj(d), DBNull.Value)
    End Function

    ''' <summary>
    ''' The session grids show the enrolment session columns, with lists for the coded ones; picking
    ''' a centre session fills in its times and cost.
    ''' </summary>
    Private Sub BindWeekGrid(grid As GridEX, tableName As String)
        grid.DataSource = enrolmentSessionsDataset.Tables(tableName)
        For Each key In {"CCSEnrolmentSessionsGuid", "enrolmentGuid", "childGuid", "enrolmentID", "cycleWeekNumber", "ID", "ModifiedOn", "ModifiedBy", "CreatedOn", "CreatedBy"}
            If HasColumn(grid, key) Then grid.RootTable.Columns(key).Visible = False
        Next
        FillValueList(grid, "sessionType", GetSessionType)
        FillValueList(grid, "sessionDay", GetSessionDays)
        FillValueList(grid, "sessionUnitOfMeasure", GetsessionUnitOfMeasure)
        FillValueList(grid, "SessionsGuid", GetTable("Select SessionsGuid, Name From Sessions Order By Name").AsEnumerable().Select(Function(r) New clsMetadataValue($"{r("SessionsGuid")}", $"{r("Name")}")).ToList())
    End Sub

    Private Shared Sub FillValueList(grid As GridEX, key As String, values As List(Of clsMetadataValue))
        If Not HasColumn(grid, key) Then Return
        Dim column = grid.RootTable.Columns(key)
        column.ValueList.Clear()
        For Each value In values
            column.ValueList.Add(value.ShortCode, value.Description)
        Next
    End Sub

    Private Shared Function HasColumn(grid As GridEX, key As String) As Boolean
        Return grid.RootTable.Columns.Any(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Sub grdWeek_CellValueChanged(sender As Object, e As ColumnActionEventArgs) Handles grdWeek1.CellValueChanged, grdWeek2.CellValueChanged
        IsFormChanged = True
        If e.Column.Key <> "SessionsGuid" Then Return
        Dim row = TryCast(CType(sender, GridEX).GetRow()?.DataRow, DataRowView)
        Dim session = GetTable("Select * From Sessions Where SessionsGuid = @p0", $"{row?("SessionsGuid")}").AsEnumerable().FirstOrDefault()
        If session Is Nothing Then Return
        ' The session's times and cost are the enrolment session's, as frmCCSEnrolmentsBulkSessionUpdateAuto copies them.
        row("standardAmount") = DecCheck(session("Cost"))
        row("startTime") = session("Start")
        row("endTime") = session("Finish")
        row("casualSessionDescription") = session("Name")
        row("hoursInCasualSession") = session("Hours")
        row.EndEdit()
    End Sub

    Private Sub butWeek1Insert_Click(sender As Object, e As EventArgs) Handles butWeek1Insert.Click
        InsertSession(grdWeek1, Week1TableName)
    End Sub

    Private Sub butWeek2Insert_Click(sender As Object, e As EventArgs) Handles butWeek2Insert.Click
        InsertSession(grdWeek2, Week2TableName)
    End Sub

    Private Sub butWeek1Delete_Click(sender As Object, e As EventArgs) Handles butWeek1Delete.Click
        grdWeek1.GetRow()?.Delete()
        IsFormChanged = True
    End Sub

    Private Sub butWeek2Delete_Click(sender As Object, e As EventArgs) Handles butWeek2Delete.Click
        grdWeek2.GetRow()?.Delete()
        IsFormChanged = True
    End Sub

    Private Sub butWeek1DeleteAll_Click(sender As Object, e As EventArgs) Handles butWeek1DeleteAll.Click
        DeleteAll(grdWeek1, Week1TableName)
    End Sub

    Private Sub butWeek2DeleteAll_Click(sender As Object, e As EventArgs) Handles butWeek2DeleteAll.Click
        DeleteAll(grdWeek2, Week2TableName)
    End Sub

    Private Function InsertSession(grid As GridEX, tableName As String) As DataRow
        Dim table = enrolmentSessionsDataset.Tables(tableName)
        Dim row = table.NewRow()
        row("CCSEnrolmentSessionsGuid") = Guid.NewGuid().ToString()
        row("sessionType") = If($"{cboxSessionIndicator.SelectedValue}" = SessionIndicatorCasual, SessionTypeCasual, SessionTypeRoutine)
        table.Rows.Add(row)
        grid.MoveToRowIndex(grid.RowCount - 1)
        IsFormChanged = True
        Return row
    End Function

    Private Sub DeleteAll(grid As GridEX, tableName As String)
        For Each row As DataRow In enrolmentSessionsDataset.Tables(tableName).Rows.Cast(Of DataRow)().ToList()
            If row.RowState <> DataRowState.Deleted Then row.Delete()
        Next
        grid.Refetch()
        IsFormChanged = True
    End Sub

    ''' <summary>
    ''' Fills a week's grid from the child's bookings template: one routine session a booked day.
    ''' </summary>
    Private Function FillWeekFromTemplate(grid As GridEX, tableName As String) As Boolean
        Dim template = GetTable("Select t.DayOfWeekNo, s.* From BookingsTemplate t Inner Join Sessions s On t.SessionGuid = s.SessionsGuid Where t.ChildGuid = @p0 Order By t.DayOfWeekNo", childGuid)
        lblNoTemplateAvailableMessage.Visible = template.Rows.Count = 0
        If template.Rows.Count = 0 Then Return False

        DeleteAll(grid, tableName)
        For Each booking As DataRow In template.Rows
            Dim row = InsertSession(grid, tableName)
            row("sessionType") = SessionTypeRoutine
            row("sessionDay") = $"{booking("DayOfWeekNo")}"
            row("sessionUnitOfMeasure") = UnitOfMessageSESSIO
            row("SessionsGuid") = booking("SessionsGuid")
            row("standardAmount") = DecCheck(booking("Cost"))
            row("startTime") = booking("Start")
            row("endTime") = booking("Finish")
            row("casualSessionDescription") = booking("Name")
            row("hoursInCasualSession") = booking("Hours")
        Next
        grid.Refetch()
        Return True
    End Function

    Private Sub btnBookingsWeek1_Click(sender As Object, e As EventArgs) Handles btnBookingsWeek1.Click
        FillWeekFromTemplate(grdWeek1, Week1TableName)
    End Sub

    Private Sub btnBookingsWeek2_Click(sender As Object, e As EventArgs) Handles btnBookingsWeek2.Click
        FillWeekFromTemplate(grdWeek2, Week2TableName)
    End Sub

    ''' <summary>
    ''' A routine arrangement of one week, built from the child's bookings template.
    ''' </summary>
    Private Sub btnGeneAutom_Click(sender As Object, e As EventArgs) Handles btnGeneAutom.Click
        If Not FillWeekFromTemplate(grdWeek1, Week1TableName) Then Return
        DeleteAll(grdWeek2, Week2TableName)
        cboxSessionIndicator.SelectedValue = SessionIndicatorRoutine
        rbtnWeek1.Checked = True
        SetWeeksInCycle()
    End Sub

    ''' <summary>
    ''' The sessions of a week grid as CCS takes them. A regular or mixed arrangement numbers each
    ''' session with its week of the cycle.
    ''' </summary>
    Private Function GetSessionList(grid As GridEX, sessionIndicator As String) As List(Of EnrolmentSession)
        Dim sessions As New List(Of EnrolmentSession)
        Dim table = enrolmentSessionsDataset.Tables(If(grid Is grdWeek2, Week2TableName, Week1TableName))
        For Each row As DataRow In table.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim session As New EnrolmentSession With {
                .SessionType = $"{row("sessionType")}",
                .SessionUnitOfMeasure = $"{row("sessionUnitOfMeasure")}",
                .StandardAmount = DecCheck(row("standardAmount"))}
            If $"{sessionIndicator}".StringIn(SessionIndicatorRoutine, SessionIndicatorBoth) Then session.CycleWeekNumber = If(table.TableName = Week2TableName, 2, 1)
            If session.SessionType = SessionTypeCasual Then
                session.CasualSessionDescription = $"{row("casualSessionDescription")}"
                If session.SessionUnitOfMeasure = UnitOfMessageSESSIO Then session.HoursInCasualSession = DecCheck(row("hoursInCasualSession"))
            Else
                session.SessionDay = $"{row("sessionDay")}"
                If IsDate(row("startTime")) Then session.StartTime = CDate(row("startTime")).TimeOfDay
                If IsDate(row("endTime")) Then session.EndTime = CDate(row("endTime")).TimeOfDay
            End If
            sessions.Add(session)
        Next
        Return sessions
    End Function

    Private Async Function SubmitToServer(notice As CcsEnrolmentNotice) As Task
        If EnrolmentClient Is Nothing Then EnrolmentClient = New CCSEnrolmentClient()
        Dim response = Await EnrolmentClient.SubmintEnrolmentAsync(notice)
        response.ShowMessage()
        If Not response.Success Then
            lblProcessStatus.Text = "Not submitted"
            Return
        End If

        enrolmentID = If(response.Result?.EnrolmentId, notice.EnrolmentId)
        occurrenceNumber = If(response.Result?.OccurrenceNumber, notice.OccurrenceNumber).GetValueOrDefault()
        lastEnrolmentSubmittedDate = Date.Now
        enrolmentDataRow("lastEnrolmentSubmittedTime") = lastEnrolmentSubmittedDate
        If Not String.IsNullOrEmpty(response.Result?.Status) Then enrolmentDataRow("latestStatus") = response.Result.Status
        SaveEnrolment()
        lblProcessStatus.Text = "Submitted"
        DialogResult = DialogResult.OK
    End Function

    ''' <summary>
    ''' Writes the arrangement and the sessions of both weeks to the database.
    ''' </summary>
    Private Sub SaveEnrolment()
        Dim row = enrolmentDataRow
        row("ModifiedOn") = Date.Now
        row("ModifiedBy") = clsCentreDetails.KMLoginFullName
        row("enrolmentID") = If(String.IsNullOrEmpty(enrolmentID), DBNull.Value, CObj(enrolmentID))
        row("OccurrenceNumber") = occurrenceNumber
        row("noticeType") = $"{cboxNoticeType.SelectedValue}"
        row("arrangementType") = $"{cboxArrangementType.SelectedValue}"
        row("reasonForPEA") = If($"{cboxArrangementType.SelectedValue}" = "PEA", $"{cBoxReasonForPEA.SelectedValue}", "")
        row("arrangementStartDate") = DateValue(txtStartDate.Text)
        row("arrangementEndDate") = DateValue(txtEndDate.Text)
        row("childFirstName") = txtChildFirstName.Text
        row("childLastName") = txtChildLastName.Text
        row("childDateOfBirth") = DateValue(txtChildDateOfBirth.Text)
        row("childCRN") = txtChildCRN.Text
        row("individualFirstName") = txtIndividualFirstName.Text
        row("individualLastName") = txtIndividualLastName.Text
        row("individualDateOfBirth") = DateValue(txtIndividualDateOfBirth.Text)
        row("individualCRN") = txtIndividualCRN.Text
        row("signingPartyIndividualFirstName") = txtSigningPartyFirstName.Text
        row("signingPartyIndividualLastName") = txtSigningPartyLastName.Text
        row("signingPartyOrganisationName") = txtSigningPartyOrganisation.Text
        row("isChildInStateCare") = ckbIsChildInStateCare.Checked
        row("lateSubmissionReason") = txtLateSubmissionReason.Text
        row("sessionIndicator") = $"{cboxSessionIndicator.SelectedValue}"
        row("numberOfWeeksCycle") = If(rbtnWeek2.Checked, "2", "1")
        DatabaseUtils.UpdateTableData(enrolmentDatatable, "CCSEnrolments", {"CCSEnrolmentsGuid"})
        enrolmentDatatable.AcceptChanges()

        grdWeek1.UpdateData()
        grdWeek2.UpdateData()
        For Each weekTable As DataTable In enrolmentSessionsDataset.Tables
            For Each session As DataRow In weekTable.Rows
                If session.RowState = DataRowState.Deleted Then Continue For
                session("enrolmentGuid") = enrolmentGUID
                session("childGuid") = childGuid
                session("enrolmentID") = row("enrolmentID")
                session("cycleWeekNumber") = If(weekTable.TableName = Week2TableName, "2", "1")
            Next
            DatabaseUtils.UpdateTableData(weekTable.Copy(), "CCSEnrolmentSessions", {"CCSEnrolmentSessionsGuid"})
            weekTable.AcceptChanges()
        Next

        txtEnrolmentID.Text = enrolmentID
        lblOccurrenceNumber.Text = $"Occurrence Number: {occurrenceNumber}"
        IsFormChanged = False
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            SaveEnrolment()
            lblProcessStatus.Text = "Saved"
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        SubmitEnrolment()
    End Sub

    ''' <summary>
    ''' A ceased enrolment is enrolled again as a new enrolment notice for the same child.
    ''' </summary>
    Private Sub btnReenrol_Click(sender As Object, e As EventArgs) Handles btnReenrol.Click
        If Me.ShowConfirm("Do you like to re-enrol this child with a new enrolment?") <> DialogResult.Yes Then Return
        enrolmentID = Nothing
        occurrenceNumber = 0
        txtEnrolmentID.Text = ""
        cboxNoticeType.SelectedValue = NoticeTypeInitialNotice
        ' The new enrolment starts on the start date on the form and has no end date.
        txtEndDate.Text = ""
        ' The new enrolment is a row of its own, with copies of the sessions shown.
        enrolmentGUID = Guid.NewGuid().ToString()
        Dim previous = enrolmentDataRow
        enrolmentDatatable = enrolmentDatatable.Clone()
        enrolmentDataRow = enrolmentDatatable.NewRow()
        enrolmentDataRow.ItemArray = previous.ItemArray
        enrolmentDataRow("CCSEnrolmentsGuid") = enrolmentGUID
        enrolmentDataRow("latestStatus") = DBNull.Value
        enrolmentDataRow("lastEnrolmentSubmittedTime") = DBNull.Value
        enrolmentDataRow("IsInactiveInKm") = False
        enrolmentDatatable.Rows.Add(enrolmentDataRow)
        For Each weekTable As DataTable In enrolmentSessionsDataset.Tables
            weekTable.AcceptChanges()
            For Each session As DataRow In weekTable.Rows
                session.SetAdded()
                session("CCSEnrolmentSessionsGuid") = Guid.NewGuid().ToString()
            Next
        Next
        btnReenrol.Visible = False
        SubmitEnrolment(True)
    End Sub

    Private Sub btnDeleteEnrolment_Click(sender As Object, e As EventArgs) Handles btnDeleteEnrolment.Click
        If Me.ShowConfirm("Do you like to delete this enrolment and its sessions?") <> DialogResult.Yes Then Return
        Try
            ExecuteSql("Delete From CCSEnrolmentSessions Where enrolmentGuid = @p0", enrolmentGUID)
            ExecuteSql("Delete From CCSEnrolments Where CCSEnrolmentsGuid = @p0", enrolmentGUID)
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub cboxArrangementType_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboxArrangementType.SelectedValueChanged
        Dim arrangementType = $"{cboxArrangementType.SelectedValue}"
        lblReasonForPEA.Visible = arrangementType = "PEA"
        cBoxReasonForPEA.Visible = arrangementType = "PEA"
        lkCopySigningPartyFromGuardian.Visible = arrangementType.StringIn("CWA", "RA")
        IsFormChanged = True
    End Sub

    Private Sub cboxSessionIndicator_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboxSessionIndicator.SelectedValueChanged
        SetWeeksInCycle()
        IsFormChanged = True
    End Sub

    Private Sub cboxNoticeType_Click(sender As Object, e As EventArgs) Handles cboxNoticeType.Click
        IsNoticeTypeChangedByUser = True
    End Sub

    Private Sub rbtnWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnWeek1.CheckedChanged, rbtnWeek2.CheckedChanged
        SetWeeksInCycle()
        IsFormChanged = True
    End Sub

    ''' <summary>
    ''' The weeks in the cycle are asked only of regular or mixed arrangements, and week 2 takes
    ''' sessions only in a two week cycle.
    ''' </summary>
    Private Sub SetWeeksInCycle()
        pnWeeksInCycle.Visible = $"{cboxSessionIndicator.SelectedValue}".StringIn(SessionIndicatorRoutine, SessionIndicatorBoth)
        Dim week2 = pnWeeksInCycle.Visible AndAlso rbtnWeek2.Checked
        For Each control As Control In {grdWeek2, butWeek2Insert, butWeek2Delete, butWeek2DeleteAll, btnBookingsWeek2}
            control.Enabled = week2
        Next
    End Sub

    Private Sub txtStartDate_TextChanged(sender As Object, e As EventArgs) Handles txtStartDate.TextChanged
        IsFormChanged = True
    End Sub

    Private Sub lkUnlockEnrolmentId_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkUnlockEnrolmentId.LinkClicked
        txtEnrolmentID.ReadOnly = False
    End Sub

    Private Sub lkUnlockNoticeType_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkUnlockNoticeType.LinkClicked
        cboxNoticeType.Enabled = True
    End Sub

    Private Sub lkUnlockStartDate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkUnlockStartDate.LinkClicked
        txtStartDate.ReadOnly = False
    End Sub

    Private Sub lblUpdateChildDetails_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUpdateChildDetails.LinkClicked
        CopyChildDetails()
        IsFormChanged = True
    End Sub

    Private Sub lblUpdateGuardianDetails_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUpdateGuardianDetails.LinkClicked
        CopyGuardianDetails()
        IsFormChanged = True
    End Sub

    Private Sub lkCopySigningPartyFromGuardian_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lkCopySigningPartyFromGuardian.LinkClicked
        txtSigningPartyFirstName.Text = $"{childDataRow?("GuardiansFirstName")}"
        txtSigningPartyLastName.Text = $"{childDataRow?("GuardiansSurname")}"
        IsFormChanged = True
    End Sub

    ''' <summary>
    ''' The child's details as the child's record holds them.
    ''' </summary>
    Private Sub CopyChildDetails()
        If childDataRow Is Nothing Then Return
        txtChildFirstName.Text = $"{childDataRow("FirstName")}"
        txtChildLastName.Text = $"{childDataRow("Surname")}"
        txtChildDateOfBirth.Text = DateText(childDataRow("DOB"))
        txtChildCRN.Text = $"{childDataRow("CRN")}"
    End Sub

    ''' <summary>
    ''' The individual of the arrangement is the family's guardian.
    ''' </summary>
    Private Sub CopyGuardianDetails()
        If childDataRow Is Nothing Then Return
        txtIndividualFirstName.Text = $"{childDataRow("GuardiansFirstName")}"
        txtIndividualLastName.Text = $"{childDataRow("GuardiansSurname")}"
        txtIndividualDateOfBirth.Text = DateText(childDataRow("GuardiansDOB"))
        txtIndividualCRN.Text = $"{childDataRow("GuardiansCRN")}"
    End Sub

    Private Shared Function GetTable(sql As String, ParamArray values() As Object) As DataTable
        Using adapter As New MySqlDataAdapter(sql, gblConnectionString)
            For i = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue($"@p{i}", values(i))
            Next
            Dim table As New DataTable
            adapter.Fill(table)
            Return table
        End Using
    End Function

    Private Shared Sub ExecuteSql(sql As String, ParamArray values() As Object)
        Using conn As New MySqlConnection(gblConnectionString)
            Using cmd As New MySqlCommand(sql, conn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue($"@p{i}", values(i))
                Next
                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
