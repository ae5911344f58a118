' Keeps a centre's term forecasts, programs, weekly program-day patterns and child enrolments in
' the shared dataset ds_ProgramGroup, and writes changes back through gblDBConnector adapters or
' short-lived MySQL adapters with command builders. Selecting a row in the forecast or program
' grid copies its fields into the edit boxes and sets SelectedQKFSForecastGuid or
' SelectedQKFSProgramGuid. The day and enrolment handlers read those fields later, so a forecast
' and a program must be selected before days are loaded or children added. Program days are
' created as 13 weekly rows per forecast and program, shown in the GridEX grid and saved back by
' matching YearWeek. Adding a child also recounts enrolments into the program's known-enrolment
' figure.
Imports System.Data.SqlClient
Imports System.Linq
Imports DordaNia.Services.Classes
Imports MySql.Data.MySqlClient

Partial Public Class frmQKSFAcquittal
    Inherits Form

    ''' <summary>
    ''' Adds one forecast row for each year from 2023 to 2030 and each term 1 to 4, skipping any
    ''' year and term that already has a row, then sends table_Forecasts to QKFSForecasts. Each term
    ''' spans 13 year-weeks, and the four terms together cover weeks 01 to 52.
    ''' </summary>
    Private Sub CreateDefaltForcasts()
        Dim NewEndYW As String = ""
        Dim NewStartYW As Integer = 0
        Dim StartMonth As String = "01"
        Dim EndMonth As String = "13"
        For Year As Integer = 2023 To 2030
            For i As Integer = 1 To 4
                Select Case i
                    Case 1
                        StartMonth = "01"
                        EndMonth = "13"
                    Case 2
                        StartMonth = "14"
                        EndMonth = "26"
                    Case 3
                        StartMonth = "27"
                        EndMonth = "39"
                    Case 4
                        StartMonth = "40"
                        EndMonth = "52"
                End Select

                ' The year-week is the last two digits of the year followed by the two-digit week.
                ' For example, 2024 term 3 gives "24" & "27" = 2427 as the start and "2439" as the
                ' end. The start is held as an Integer, so the string concatenation is converted
                ' on assignment.
                NewStartYW = (Mid(Year, 3, 2) & StartMonth)
                NewEndYW = (Mid(Year, 3, 2) & EndMonth)
                Dim FilteredRows = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and  Period = '{1}' ", CStr(Year), CStr(i)))

                If FilteredRows.Count = 0 Then
                    Dim newrow As DataRow = ds_ProgramGroup.Tables("table_Forecasts").NewRow
                    With newrow
                        .Item("CreatedOn") = Date.Now
                        .Item("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                        .Item("ModifiedOn") = Date.Now
                        .Item("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                        .Item("Period") = CStr(i)
                        .Item("Year") = CStr(Year)
                        .Item("ForecastName") = Year & " Term " & i & " Forecast "
                        ' Every generated forecast takes whatever description is currently in the
                        ' text box.
                        .Item("YourDescription") = txtForecastDescription.Text
                        .Item("Status") = "Not Submitted"
                        .Item("SoftwareType") = "DordaNia"
                        .Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                        .Item("StartYearWeek") = NewStartYW
                        .Item("EndYearWeek") = NewEndYW
                    End With
                    ds_ProgramGroup.Tables("table_Forecasts").Rows.Add(newrow)
                End If
            Next
        Next

        ' The Update call is given the whole table_Forecasts, so other changes still pending in
        ' that table are sent along with the new rows.
        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        gblDBConnector.BuildDataAdapter(dbcon, "select * from QKFSForecasts ", "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")
    End Sub

    ''' <summary>
    ''' Writes the description box into the DataRow bound to the first selected forecast row and
    ''' then sends the table.
    ''' </summary>
    Private Sub SaveForecastDescription()
        Dim FirstSelectedRow = dgvForecasts.SelectedRows.Count
        Dim selectedRow As DataRow = Nothing

        ' SelectedRows(0) requires at least one selected grid row; with none it throws before
        ' anything is saved.
        selectedRow = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row

        selectedRow.Item("YourDescription") = txtForecastDescription.Text

        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        ' The adapter's select is narrowed to this row's guid, but Update still receives the whole
        ' table_Forecasts.
        gblDBConnector.BuildDataAdapter(dbcon, String.Format("select * from QKFSForecasts Where QKFSForecastsGuid = '{0}' ", selectedRow.Item("QKFSForecastsGuid")), "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")


    End Sub
    Private Sub btnDeleteForecast_Click(sender As Object, e As EventArgs)
        If dgvForecasts.SelectedRows.Count > 0 Then

            Dim ForecastId = dgvForecasts.SelectedRows(0).Cells.Item("").Value
            ' Deleting through the DataRowView marks the bound DataRow as deleted in
            ' table_Forecasts, so the Update below sends the delete.
            CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        ' This runs whether or not a row was selected, and then sends only the changes already
        ' pending.
        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        gblDBConnector.BuildDataAdapter(dbcon, "select * from QKFSForecasts ", "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")

    End Sub

    Private Sub dgvForecasts_SelectionChanged(sender As Object, e As EventArgs) Handles dgvForecasts.SelectionChanged
        ' Returns early while FormStatus is "Loading", so grid binding during load does not fill
        ' the edit boxes, and also returns when the selection is empty.
        If FormStatus = "Loading" Or dgvForecasts.SelectedRows.Count = 0 Then Exit Sub

        Dim FirstSelectedRow = dgvForecasts.SelectedRows.Count
        Dim selectedRow As DataRow = Nothing

        selectedRow = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row

        If Not selectedRow Is Nothing Then
            SelectForecastRow(selectedRow)
        End If

    End Sub

    ''' <summary>
    ''' Copies the forecast row into the edit boxes and records its guid. That guid is what
    ''' RefreshProgramDays checks before it loads any days.
    ''' </summary>
    Private Sub SelectForecastRow(ByVal dr As DataRow)

        SelectedQKFSForecastGuid = dbNullCheck(dr("QKFSForecastsGuid").ToString)
        txtForecastName.Text = dbNullCheck(dr("Forecastname"))
        txtForecastDescription.Text = dbNullCheck(dr("YourDescription"))
        txtForecastStatus.Text = dbNullCheck(dr("Status"))
        txtStartYW.Text = dbNullCheck(dr("StartYearWeek"))
        txtEndYW.Text = dbNullCheck(dr("EndYearWeek"))
        Dim selectedRow As DataRow = Nothing

        ' The program guid is taken from the program grid's current selection, or cleared to ""
        ' when nothing is selected there. A cleared guid stops RefreshProgramDays from querying.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            selectedRow = CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Row
            SelectedQKFSProgramGuid = dbNullCheck(selectedRow("QKFSProgramGuid")).ToString
        Else
            SelectedQKFSProgramGuid = ""
        End If
    End Sub

    ''' <summary>
    ''' Cancels any keystroke that Char.IsNumber rejects, so only numeric characters reach the box.
    ''' </summary>
    Private Sub txtForecastYear_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub dgvQKFSPrograms_SelectionChanged(sender As Object, e As EventArgs) Handles dgvQKFSPrograms.SelectionChanged
        ' Same guard as the forecast grid: no work while loading or when the selection is empty.
        If FormStatus = "Loading" Or dgvQKFSPrograms.SelectedRows.Count = 0 Then Exit Sub

        Dim FirstSelectedRow = dgvQKFSPrograms.SelectedRows.Count
        Dim selectedRow As DataRow = Nothing

        selectedRow = CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Row

        If Not selectedRow Is Nothing Then
            SelectProgramsRow(selectedRow)
        End If
    End Sub
    ''' <summary>
    ''' Loads the chosen program into the edit boxes. Its guid column here is QKFSProgramsGuid, the
    ''' key that butSaveProgram_Click later looks up.
    ''' </summary>
    Private Sub SelectProgramsRow(ByVal dr As DataRow)

        SelectedQKFSProgramGuid = dbNullCheck(dr("QKFSProgramsGuid").ToString)
        txtProgramID.Text = dbNullCheck(dr("ProgramID"))
        txtprogramKnownEnrolments.Text = dbNullCheck(dr("programKnownEnrolments"))
        txtprogramUnknownEnrolments.Text = dbNullCheck(dr("programUnknownEnrolments"))
        txtprogramUnknownFTB.Text = dbNullCheck(dr("programUnknownFTB"))
        txtprogramUnknownKFSPlus.Text = dbNullCheck(dr("programUnknownKindyPlus"))
        ' Hours are shown with two decimals, so 15 displays as "15.00" in the current culture's
        ' format.
        txtProgramHours.Text = Format(DecCheck(dr("programHours")), "N2")

    End Sub

    ''' <summary>
    ''' Clears the program boxes and sets the guid to the empty-guid marker, which
    ''' butSaveProgram_Click treats as a request to insert a new row.
    ''' </summary>
    Private Sub butNewProgram_Click(sender As Object, e As EventArgs) Handles butNewProgram.Click
        txtProgramID.text = ""
        txtprogramOutOfPocketFee.text = ""
        txtProgramHours.text = ""
        txtprogramKnownEnrolments.text = ""
        txtprogramUnknownEnrolments.text = ""
        txtprogramUnknownKFSPlus.text = ""
        txtprogramUnknownFTB.text = ""
        SelectedQKFSProgramGuid = Guid.Empty.ToString
    End Sub
    Private Sub butSaveProgram_Click(sender As Object, e As EventArgs) Handles butSaveProgram.Click
        ' A program ID shorter than four characters is rejected before anything is written.
        If txtProgramID.Text.Length < 4 Then
            MsgBox("Program Name", MsgBoxStyle.OkOnly, "Invalid Entry")
            Exit Sub
        End If
        ' An empty-guid marker or "" means no program is loaded, so a new row with a fresh guid is
        ' added. Otherwise the existing row with that guid is edited in place.
        If SelectedQKFSProgramGuid = Guid.Empty.ToString OrElse SelectedQKFSProgramGuid = "" Then

            Dim newrow As DataRow = ds_ProgramGroup.Tables("table_Programs").NewRow
            newrow("QKFSProgramsGuid") = Guid.NewGuid.ToString
            With newrow
                .Item("CreatedOn") = Format(Date.Now, "yyyy/MM/ddThh:mm:ssZ")
                .Item("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                .Item("ModifiedOn") = Format(Date.Now, "yyyy/MM/ddThh:mm:ssZ")
                .Item("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                .Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                .Item("ProgramID") = txtProgramID.Text
                .Item("programHours") = DecCheck(txtProgramHours.Text)
                .Item("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                .Item("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                .Item("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                .Item("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)

            End With

            ds_ProgramGroup.Tables("table_Programs").Rows.Add(newrow)

        Else
            ' Finds the loaded program in table_Programs by the guid recorded by SelectProgramsRow
            ' or by an earlier save.
            Dim selectedRow = ds_ProgramGroup.Tables("table_Programs").Select((String.Format("QKFSProgramsGuid = '{0}'", SelectedQKFSProgramGuid))).FirstOrDefault
            With selectedRow
                .Item("ModifiedOn") = Format(Date.Now, "yyyy/MM/ddThh:mm:ssZ")
                .Item("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                .Item("ProgramID") = txtProgramID.Text
                .Item("programHours") = DecCheck(txtProgramHours.Text)
                .Item("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                .Item("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                .Item("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                .Item("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
            End With
        End If

        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        ' One Update sends both the insert path and the edit path, together with any other pending
        ' table_Programs changes.
        gblDBConnector.BuildDataAdapter(dbcon, "select * from QKFSPrograms ", "QKFSPrograms").Update(ds_ProgramGroup, "table_Programs")


    End Sub

    Private Sub butDeleteProgram_Click(sender As Object, e As EventArgs) Handles butDeleteProgram.Click
        If dgvQKFSPrograms.SelectedRows.Count > 0 Then
            ' The selected row's bound DataRow is marked deleted, and the Update below sends
            ' the delete. Update runs even when nothing is selected, sending only what is already
            ' pending.
            CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        gblDBConnector.BuildDataAdapter(dbcon, "select * from QKFSPrograms ", "QKFSPrograms").Update(ds_ProgramGroup, "table_Programs")

        ' AcceptChanges on table_Programs alone: accepting the whole set would clear the
        ' selection of the combos bound to its other tables under Mono.
        ds_ProgramGroup.Tables("table_Programs").AcceptChanges()

        ' Clearing the boxes and resetting the guid to the marker means a following save inserts a
        ' new program instead of editing the deleted one.
        txtProgramID.text = ""
        txtprogramOutOfPocketFee.text = ""
        txtprogramKnownEnrolments.text = ""
        txtprogramUnknownEnrolments.text = ""
        txtprogramUnknownKFSPlus.text = ""
        txtprogramUnknownFTB.text = ""
        SelectedQKFSProgramGuid = Guid.Empty.ToString
    End Sub

    ''' <summary>
    ''' Loads the QKFSProgramDays rows for the current forecast and the program selected in the
    ''' terms grid, in YearWeek order, and shows them in the GridEX grid. With no program selected,
    ''' the grid is unbound.
    ''' </summary>
    Private Sub RefreshProgramDays()

        If dgvQKFSProgramsTerms.SelectedRows.Count > 0 Then
            lblSelectAProgramMessage.Visible = False
            Dim DS_Days = New DataSet()
            Dim dt_Days As DataTable = New DataTable()
            dt_Days.TableName = "dt_Days"
            Dim selectedRow As DataRow = Nothing
            selectedRow = CType(dgvQKFSProgramsTerms.SelectedRows(0).DataBoundItem, DataRowView).Row
            ' Overwrites SelectedQKFSProgramGuid with the terms grid's program, so any later use
            ' of that field refers to this program.
            SelectedQKFSProgramGuid = selectedRow("QKFSProgramGuid").ToString
            ' Both guids must be 36-character strings, the length of a hyphenated guid. An empty
            ' or cleared value skips the query and leaves the grid showing its previous data.
            If SelectedQKFSProgramGuid.ToString.Length = 36 And SelectedQKFSForecastGuid.ToString.Length = 36 Then

                Using quickConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
                    Using quickAdapter As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid  Order by YearWeek  ", quickConnection)
                        ' The guids are passed as parameters rather than formatted into the SQL
                        ' text.
                        quickAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", SelectedQKFSForecastGuid)
                        quickAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", SelectedQKFSProgramGuid)
                        Using quickBuilder As New MySqlCommandBuilder(quickAdapter)
                            quickAdapter.Fill(dt_Days)
                            DS_Days.Tables.Add(dt_Days)
                            ' Setting DataSource to Nothing first makes the grid rebind to the
                            ' freshly filled table.
                            gridexQKFSProgramDays.DataSource = Nothing
                            gridexQKFSProgramDays.DataSource = DS_Days.Tables("dt_Days")
                            ' The create button is offered only when this forecast and program
                            ' pair has no day rows yet.
                            If dt_Days.Rows.Count = 0 Then
                                butCreateProgramDays.Visible = True
                            Else
                                butCreateProgramDays.Visible = False
                            End If
                        End Using
                    End Using
                End Using
            End If

        Else
            gridexQKFSProgramDays.DataSource = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Builds 13 weekly QKFSProgramDays rows for a forecast and program, but only when none exist
    ''' yet, then saves them and shows them in the grid. The first week is the forecast's
    ''' StartYearWeek.
    ''' </summary>
    Private Sub CreateProgramDays(ByVal NewForecastGuid As String, ByVal NewProgramGuid As String)

        ' Reads the forecast row for its Year, StartYearWeek and Period. The guid must exist in
        ' table_Forecasts, because dr is used without a check.
        Dim dr = ds_ProgramGroup.Tables("table_Forecasts").Select((String.Format("QKFSForecastsGuid = '{0}' ", NewForecastGuid.ToString))).FirstOrDefault
        Dim NewForecastYear = dr("Year")

        Dim DS_Days = New DataSet()
        Dim dt_Days As DataTable = New DataTable()

        Dim NewYW As Integer = dr("StartYearWeek")

        Dim NewStartDate As Date
        Dim NewDisplayDates As String = ""
        NewStartDate = clsYearWeekDates.GetMondayDateFromYW(CStr(NewYW))
        ' The display range runs from Monday to Friday, four days later, in dd/MM/yy form.
        NewDisplayDates = Format(NewStartDate, "dd/MM/yy").ToString & " - " & Format(NewStartDate.AddDays(4), "dd/MM/yy").ToString

        dt_Days.TableName = "dt_Days"
        Using quickConnection As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using quickAdapter As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid ", quickConnection)
                quickAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", NewForecastGuid)
                quickAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", NewProgramGuid)
                Using quickBuilder As New MySqlCommandBuilder(quickAdapter)
                    ' Fills the table with any existing rows so the command builder can derive the
                    ' insert from the same select, and so existing days are not duplicated.
                    quickAdapter.Fill(dt_Days)
                    DS_Days.Tables.Add(dt_Days)

                    Dim dtPeriodNumber = dr("Period").ToString
                    If dt_Days.Rows.Count = 0 Then
                        ' For example, a forecast starting at 2427 gets rows for year-weeks 2427
                        ' through 2439, with WeekNumber 1 to 13, each week's dates seven days
                        ' after the previous one.
                        For intWeekNumber As Integer = 1 To 13
                            Dim drNew As DataRow = dt_Days.NewRow

                            drNew("Year") = NewForecastYear
                            drNew("YearWeek") = NewYW
                            drNew("CreatedOn") = Format(Date.Now, "yyyy/MM/ddThh:mm:ssZ")
                            drNew("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                            drNew("ModifiedOn") = Format(Date.Now, "yyyy/MM/ddThh:mm:ssZ")
                            drNew("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                            drNew("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            ' New weeks start with all five weekdays set to 1.
                            drNew("Monday") = 1
                            drNew("Tuesday") = 1
                            drNew("Wednesday") = 1
                            drNew("Thursday") = 1
                            drNew("Friday") = 1

                            drNew("QKFSProgramGuid") = NewProgramGuid
                            drNew("QKFSForecastGuid") = NewForecastGuid
                            drNew("DisplayDates") = NewDisplayDates
                            drNew("PeriodNumber") = dtPeriodNumber
                            drNew("WeekNumber") = intWeekNumber

                            dt_Days.Rows.Add(drNew)

                            ' Str puts a leading space before positive numbers, so Trim removes it
                            ' before the value is converted back into the Integer year-week.
                            NewYW = (Str(Int(NewYW) + 1)).Trim
                            NewStartDate = NewStartDate.AddDays(7)
                            NewDisplayDates = Format(NewStartDate, "dd/MM/yy").ToString & " - " & Format(NewStartDate.AddDays(4), "dd/MM/yy").ToString
                        Next

                        ' Only the newly added rows are sent. When rows already existed, nothing
                        ' is written and the existing rows are simply shown.
                        quickAdapter.Update(DS_Days, dt_Days.TableName)

                    End If

                    gridexQKFSProgramDays.DataSource = Nothing
                    gridexQKFSProgramDays.DataSource = DS_Days.Tables("dt_Days")

                End Using
            End Using
        End Using


    End Sub
    ''' <summary>
    ''' Saves the weekday values edited in the GridEX grid. It reloads the program's day rows from
    ''' the database and copies the Monday to Friday cells onto the row with the same YearWeek.
    ''' </summary>
    Private Sub butSaveWeek_Click(sender As Object, e As EventArgs) Handles butSaveWeek.Click
        Dim DS_Days = New DataSet()
        Dim dt_Days As DataTable = New DataTable()
        dt_Days.TableName = "dt_Days"

        Dim NewForecastGuid As String = ""

        ' The forecast comes from the terms combo, not from SelectedQKFSForecastGuid. The row
        ' lookup returns the same guid that the combo holds.
        Dim dr = ds_ProgramGroup.Tables("table_Forecasts").Select((String.Format("QKFSForecastsGuid = '{0}' ", cboForecastsTerms.SelectedValue.ToString))).FirstOrDefault
        NewForecastGuid = dr("QKFSForecastsGuid").ToString

        Using quickConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using quickAdapter As New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid Order by YearWeek  ", quickConnection)
                quickAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", NewForecastGuid)
                quickAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", SelectedQKFSProgramGuid)
                Using quickBuilder As New MySqlCommandBuilder(quickAdapter)
                    quickAdapter.Fill(dt_Days)
                    DS_Days.Tables.Add(dt_Days)
                    For Each r As Janus.Windows.GridEX.GridEXRow In gridexQKFSProgramDays.GetRows

                        ' Grid rows with no matching YearWeek in the reloaded table are skipped.
                        Dim selectedRow = dt_Days.Select((String.Format("YearWeek = '{0}' ", r.Cells("YearWeek").Value))).FirstOrDefault
                        If Not IsNothing(selectedRow) Then
                            selectedRow("Monday") = r.Cells("Monday").Value
                            selectedRow("Tuesday") = r.Cells("Tuesday").Value
                            selectedRow("Wednesday") = r.Cells("Wednesday").Value
                            selectedRow("Thursday") = r.Cells("Thursday").Value
                            selectedRow("Friday") = r.Cells("Friday").Value
                        End If
                    Next
                    ' Only rows whose day values were assigned are marked modified and sent as
                    ' updates.
                    quickAdapter.Update(DS_Days, dt_Days.TableName)
                End Using
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Enrols the selected child in the program selected in the enrolments grid for the forecast
    ''' chosen in the combo. It then stores the program's new enrolment count as its known
    ''' enrolments.
    ''' </summary>
    Private Sub butAddChild_Click(sender As Object, e As EventArgs) Handles butAddChild.Click

        Dim NewYear As String = ""
        Dim NewPeriod As String = ""


        ' Returns silently when either combo has no value bound.
        If IsDBNull(cboChildren.SelectedValue) OrElse IsDBNull(cboForecastsEnrolments.SelectedValue) Then Exit Sub
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            ' The program guid is read from the second cell of the selected enrolments-grid row.
            SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
        Else
            MsgBox("Program Not Selected", MsgBoxStyle.OkOnly, "Opps - No Program")
            Exit Sub
        End If
        Dim SelectedChild As Object = cboChildren.SelectedValue
        Dim ForecastGuuid As String = cboForecastsEnrolments.SelectedValue.ToString
        ' Year and Period come from the forecast chosen in the enrolments combo, and are stamped
        ' on the enrolment and used for the count below.
        Dim selectedRows() = ds_ProgramGroup.Tables("table_Forecasts").Select($"QKFSForecastsGuid = '{ForecastGuuid}'")

        If selectedRows.Length > 0 Then

            NewYear = selectedRows(0).Item("Year")
            NewPeriod = selectedRows(0).Item("Period")
        Else
            MsgBox("Forecast Not Selected", MsgBoxStyle.OkOnly, "Forecast?")
            Exit Sub
        End If

        ' The child's date of birth is read from the first matching Children row, so the child
        ' guid must exist there.
        Dim dt_ChildrenData As DataTable = gblDBConnector.GetDataTable("Select * From Children Where ChildrenGuid = '" & SelectedChild.ToString() & "'")

        ' The duplicate check looks at program and child only. A child already enrolled in the
        ' program is refused whatever the forecast.
        Dim selectedChildEnrolledRow = ds_ProgramGroup.Tables("table_Enrolments").Select($"QKFSProgramGuid = '{SelectedQKFSProgramsGuid}' and ChildrenGuid  =  '{SelectedChild.ToString()}'").FirstOrDefault
        If Not IsNothing(selectedChildEnrolledRow) Then
            MsgBox("Child Already Enrolled", MsgBoxStyle.OkOnly, "Opps - No Change")
            Exit Sub
        End If

        Dim newEnrolledChildRow As DataRow = ds_ProgramGroup.Tables("table_Enrolments").NewRow
        newEnrolledChildRow.Item("QKFSProgramEnrolmentsGuid") = Guid.NewGuid.ToString
        newEnrolledChildRow.Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        newEnrolledChildRow.Item("ChildrenGuid") = cboChildren.SelectedValue.ToString
        newEnrolledChildRow.Item("QKFSProgramGuid") = SelectedQKFSProgramsGuid
        newEnrolledChildRow.Item("ChildsFullName") = cboChildren.Text
        newEnrolledChildRow.Item("ChildsDOB") = dt_ChildrenData.Rows(0).Item("DOB")
        ' The forecast guid stored on the enrolment is SelectedQKFSForecastGuid, set when a
        ' forecast row was selected, not the combo value used for Year and Period.
        newEnrolledChildRow.Item("QKFSForecastsGuid") = SelectedQKFSForecastGuid
        newEnrolledChildRow.Item("Period") = NewPeriod
        newEnrolledChildRow.Item("Year") = NewYear
        newEnrolledChildRow.Item("CreatedBy") = clsCentreDetails.KMLoginFullName
        newEnrolledChildRow.Item("CreatedOn") = Date.Now
        newEnrolledChildRow.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName
        newEnrolledChildRow.Item("ModifiedOn") = Date.Now
        ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(newEnrolledChildRow)

        gblDBConnector.GetDataAdapter()
        Dim dbcon As IDbConnection = gblDBConnector.GetDBConnection()
        ' Update is given the whole ds_ProgramGroup through an adapter named for table_Enrolments,
        ' which carries the new row to QKFSProgramEnrolments.
        gblDBConnector.BuildDataAdapter(dbcon, "Select * from QKFSProgramEnrolments", "table_Enrolments").Update(ds_ProgramGroup)

        Dim dtUpdatePrograms = New DataTable()
        dtUpdatePrograms.TableName = "dtUpdatePrograms"

        ' Runs after the insert, so the count includes the new child. For example, two existing
        ' enrolments for that program, year and period give 3.
        Dim SQLValue As Object = gblDBConnector.GetSQLValue($"Select Count(*) As NoOfEnrolments from QKFSProgramEnrolments Where QKFSProgramGuid  = '{SelectedQKFSProgramsGuid}' and Year = '{NewYear}' and Period = '{NewPeriod}' ")
        Dim ds = New DataSet()
        Using quickConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            ' Loads every QKFSPrograms row, changes only the selected program's known-enrolment
            ' figure, and sends that single modified row.
            Using quickAdapter As New MySqlDataAdapter("Select * From QKFSPrograms", quickConnection)
                Using quickBuilder As New MySqlCommandBuilder(quickAdapter)
                    quickAdapter.Fill(dtUpdatePrograms)
                    ds.Tables.Add(dtUpdatePrograms)
                    Dim selectedRow = dtUpdatePrograms.Select($"QKFSProgramsGuid  = '{SelectedQKFSProgramsGuid}'").FirstOrDefault
                    If Not IsNothing(selectedRow) Then
                        selectedRow.Item("programKnownEnrolments") = SQLValue
                    End If
                    quickAdapter.Update(ds, "dtUpdatePrograms")
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the cell's format style with a new one that holds only the given back colour, so
    ''' any earlier styling on that cell is dropped.
    ''' </summary>
    Private Sub SetCellBackColor(ByVal cell As Janus.Windows.GridEX.GridEXCell, ByVal color As Color)
        cell.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle()
        cell.FormatStyle.BackColor = color
    End Sub

    ''' <summary>
    ''' Each of the five buttons sets SelectedProgramType to its own number, 0 to 4, and tints the
    ''' days group box with that button's colour, so the box shows which type is active.
    ''' </summary>
    Private Sub but0_Click(sender As Object, e As EventArgs) Handles but0.Click
        SelectedProgramType = 0
        gbxDays.BackColor = but0.BackColor
    End Sub

    Private Sub but1_Click(sender As Object, e As EventArgs) Handles but1.Click
        SelectedProgramType = 1
        gbxDays.BackColor = but1.BackColor
    End Sub

    Private Sub but2_Click(sender As Object, e As EventArgs) Handles but2.Click
        SelectedProgramType = 2
        gbxDays.BackColor = but2.BackColor
    End Sub

    Private Sub but3_Click(sender As Object, e As EventArgs) Handles but3.Click
        SelectedProgramType = 3
        gbxDays.BackColor = but3.BackColor
    End Sub

    Private Sub but4_Click(sender As Object, e As EventArgs) Handles but4.Click
        SelectedProgramType = 4
        gbxDays.BackColor = but4.BackColor
    End Sub
End Class
