' Keeps quarterly forecasts and their programs in ds_ProgramGroup in step with MySQL for this
' form. Combos are filled by direct adapter queries, each with a blank first row. Grid selection
' handlers copy the chosen row into the text boxes and into the shared fields
' SelectedQKFSForecastGuid and SelectedQKFSProgramGuid, which the later button handlers read.
' Edits are made on DataRows of ds_ProgramGroup and sent with da.Update through adapters built by
' gblDBConnector. Link counts and cascading deletes run as parameterised commands on their own
' short-lived connections. Program days are loaded only when both shared keys hold full-length
' values.
Imports MySql.Data.MySqlClient

Imports VALLANOR.CCS.Client

Partial Public Class frmQKFSAcquittal2024
    Inherits Form

    ''' <summary>
    ''' Fills cboChildren with every visible child, shown as "Surname FirstName" and keyed by
    ''' ChildrenGuid, sorted by surname and then first name.
    ''' </summary>
    Private Sub LoadChildrenToCombo()
        Dim dt As New DataTable
        dt.TableName = "dt_Children"
        ' The connection and adapter live only for the Fill, and the rows stay in dt after both
        ' are disposed.
        Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                adapterClients As MySqlDataAdapter = New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, DOB, ChildrenGuid  From Children Where Visible = 1 Order by Surname, Firstname ", connection)
            adapterClients.Fill(dt)
        End Using

        ' A new row with no values is placed at index 0, so the combo's first entry is empty and
        ' the list can start with no child chosen.
        Dim rowItem = dt.NewRow
        dt.Rows.InsertAt(rowItem, 0)

        cboChildren.DataSource = dt
        cboChildren.DisplayMember = "ChildsFullName"
        cboChildren.ValueMember = "ChildrenGuid"

        ' The year is the first four characters of the enrolments combo text, so that text is
        ' expected to begin with a four-digit year.
        Dim StartYear = Mid(cboForecastsEnrolments.Text, 1, 4)
        Dim DefaultReportYear = NumCheck(StartYear)
        Dim ForecastViewFilter As String

        Dim MinYr As Integer = DefaultReportYear - 5
        Dim MaxYR As Integer = DefaultReportYear - 4
        Dim pastSixYears = ""

        Dim SqlStartYear = ""
        Dim SqlEndYear = ""

        SqlStartYear = Mid(cboForecastsEnrolments.Text, 1, 4) & "06/30"
        SqlEndYear = Mid(cboForecastsEnrolments.Text, 1, 4)

        Dim Brithdate2020 = "Dateadd(year, -6, '2020-7-1'"

        Select Case SqlStartYear
            Case "2020"
                'As of 2020 the census date needs a specific range instead of the subtractions above to account for leap year
                pastSixYears = String.Format(" DOB Between {0} and {1}", SqlDate(SqlStartYear), SqlDate(SqlEndYear))

            Case "2019"
            Case "2018"
            Case "2017"

        End Select
    End Sub
    ''' <summary>
    ''' Fills cboTeachers with the visible employees flagged as kindergarten teachers, shown as
    ''' "Firstname Surname" and keyed by CentreEmployeesGuid.
    ''' </summary>
    Private Sub LoadTeachersToCombo()
        Dim dt As New DataTable

        Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                adapterClients As MySqlDataAdapter = New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Firstname), Trim(Surname))) as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus  From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Firstname, Surname ", connection)
            adapterClients.Fill(dt)
        End Using
        ' As with the children combo, an empty row is inserted at the top so the first entry shows
        ' no teacher.
        Dim rowItem = dt.NewRow

        dt.Rows.InsertAt(rowItem, 0)

        cboTeachers.DataSource = dt
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"

    End Sub

    Private Sub btnNewForecast_Click(sender As Object, e As EventArgs)
        txtForecastName.Text = ""
        txtForecastDescription.Text = ""
        txtForecastName.Text = ""
        txtForecastStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Links the program chosen in cboAddProgram to the current forecast, saves the link, and then
    ''' builds the program's days.
    ''' </summary>
    Private Sub butAddProgramToForecast_Click(sender As Object, e As EventArgs) Handles butAddProgramToForecast.Click
        ' When no forecast row is selected, the key already held in SelectedQKFSForecastGuid from
        ' an earlier selection is used.
        If dgvForecasts.SelectedRows.Count > 0 Then
            SelectedQKFSForecastGuid = dgvForecasts.SelectedRows(0).Cells(0).Value.ToString
        End If
        ' The handler stops before any query when the selected program value is DBNull.
        If IsDBNull(cboAddProgram.SelectedValue) Then
            MsgBox("Select a Program from the Program Dropdown ", vbOKOnly, "Close and Reopen Screen")
            Exit Sub
        End If
        Dim SelectedQKFSProgramGuid = cboAddProgram.SelectedValue
        Dim dtForecastPrograms As New DataTable
        ' The database is checked for an existing link for this forecast and program pair, so the
        ' same pair is not added twice.
        Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                adapterForecastPrograms As MySqlDataAdapter = New MySqlDataAdapter("Select * From QKFSForecastPrograms Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid", connection)
            adapterForecastPrograms.SelectCommand.Parameters.AddWithValue("@ForecastGuid", Convert.ToString(SelectedQKFSForecastGuid))
            adapterForecastPrograms.SelectCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedQKFSProgramGuid))
            adapterForecastPrograms.Fill(dtForecastPrograms)
        End Using
        If cboAddProgram.SelectedIndex > -1 Then
            ' A new link row is added only when the query found none. The names are copied in from
            ' the combo and the forecast text box.
            If dtForecastPrograms.Rows.Count = 0 Then
                Dim NewForecastsProgramRow = ds_ProgramGroup.Tables("table_ForecastsPrograms").NewRow
                NewForecastsProgramRow("QKFSForecastProgramsGuid") = Guid.NewGuid.ToString
                NewForecastsProgramRow("CreatedOn") = Date.Now()
                NewForecastsProgramRow("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                NewForecastsProgramRow("ModifiedOn") = Date.Now()
                NewForecastsProgramRow("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                NewForecastsProgramRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                NewForecastsProgramRow("QKFSProgramGuid") = SelectedQKFSProgramGuid.ToString
                NewForecastsProgramRow("QKFSForecastGuid") = SelectedQKFSForecastGuid.ToString
                NewForecastsProgramRow("QKFSProgramName") = cboAddProgram.Text
                NewForecastsProgramRow("QKFSForecastName") = txtForecastName.Text
                ds_ProgramGroup.Tables("table_ForecastsPrograms").Rows.Add(NewForecastsProgramRow)
            End If

            ' Update sends every pending insert, change and delete in table_ForecastsPrograms
            ' through an adapter built on QKFSForecastPrograms.
            gblDBConnector.GetDataAdapter()
            Dim dbconn = gblDBConnector.GetDBConnection()
            Dim da = gblDBConnector.BuildDataAdapter(dbconn, "select * from QKFSForecastPrograms ", "QKFSForecastsPrograms")
            ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
            da.Update(ds_ProgramGroup, "table_ForecastsPrograms")

            ' Days are created after the link is saved, and this also runs when the link already
            ' existed.
            CreateProgramDays(SelectedQKFSForecastGuid, SelectedQKFSProgramGuid)

        End If
    End Sub

    ''' <summary>
    ''' Makes sure the in-memory forecast table has one row for each term of each year in the loop's
    ''' range, adding only the missing ones, and then saves them in a single Update.
    ''' </summary>
    Private Sub CreateDefaultForecasts()
        Dim YearWeekEnd As String = ""
        Dim YearWeekStart As Integer = 0
        Dim WeekStart = "01"
        Dim WeekEnd = "13"

        For ForecastYear As Integer = 2024 To 2030

            For Term As Integer = 1 To 4
                ' Each term covers 13 weeks: 01-13, 14-26, 27-39 and 40-52.
                Select Case Term
                    Case 1
                        WeekStart = "01"
                        WeekEnd = "13"
                    Case 2
                        WeekStart = "14"
                        WeekEnd = "26"
                    Case 3
                        WeekStart = "27"
                        WeekEnd = "39"
                    Case 4
                        WeekStart = "40"
                        WeekEnd = "52"
                End Select
                ' The year-week is the last two digits of the year followed by the two-digit week.
                ' For example, 2025 term 2 gives "25" & "14", which is stored as 2514, and an end
                ' of "2526".
                YearWeekStart = Mid(ForecastYear, 3, 2) & WeekStart
                YearWeekEnd = Mid(ForecastYear, 3, 2) & WeekEnd

                ' Year and Period are compared as strings, so a term counts as present when a row
                ' matches both text values.
                If ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and  Period = '{1}' ",
                    CStr(ForecastYear), CStr(Term))).Count = 0 Then
                    Dim NewForecastRow = ds_ProgramGroup.Tables("table_Forecasts").NewRow
                    ' The key is given here: the grid keeps this row, and the database trigger's key
                    ' would not reach it.
                    NewForecastRow("QKFSForecastsGuid") = Guid.NewGuid.ToString
                    NewForecastRow("CreatedOn") = Date.Now()
                    NewForecastRow("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                    NewForecastRow("ModifiedOn") = Date.Now()
                    NewForecastRow("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                    NewForecastRow("Period") = CStr(Term)
                    NewForecastRow("Year") = CStr(ForecastYear)
                    NewForecastRow("ForecastName") = ForecastYear & " Term " & Term & " Forecast "
                    NewForecastRow("YourDescription") = txtForecastDescription.Text
                    NewForecastRow("Status") = "Not Submitted"
                    NewForecastRow("SoftwareType") = "DordaNia"
                    NewForecastRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                    NewForecastRow("StartYearWeek") = YearWeekStart
                    NewForecastRow("EndYearWeek") = YearWeekEnd
                    ds_ProgramGroup.Tables("table_Forecasts").Rows.Add(NewForecastRow)
                End If
            Next
        Next

        ' One Update writes all the rows added by the loops above to QKFSForecasts.
        gblDBConnector.GetDataAdapter()
        Dim dbconn = gblDBConnector.GetDBConnection()
        Dim da = gblDBConnector.BuildDataAdapter(dbconn, "select * from QKFSForecasts ", "QKFSForecasts")
        da.Update(ds_ProgramGroup, "table_Forecasts")

    End Sub
    ''' <summary>
    ''' Looks in the in-memory forecast table for terms that have more than one row. For each such
    ''' term it removes the first matching forecast from the database, together with its program
    ''' links and program days.
    ''' </summary>
    Private Sub CheckForecastRecords()
        Dim YearWeekEnd As String = ""
        Dim YearWeekStart As Integer = 0
        Dim WeekStart = "01"
        Dim WeekEnd = "13"

        For ForecastYear As Integer = 2024 To 2030

            For Term As Integer = 1 To 4
                Select Case Term
                    Case 1
                        WeekStart = "01"
                        WeekEnd = "13"
                    Case 2
                        WeekStart = "14"
                        WeekEnd = "26"
                    Case 3
                        WeekStart = "27"
                        WeekEnd = "39"
                    Case 4
                        WeekStart = "40"
                        WeekEnd = "52"
                End Select
                YearWeekStart = Mid(ForecastYear, 3, 2) & WeekStart
                YearWeekEnd = Mid(ForecastYear, 3, 2) & WeekEnd

                Dim ForecastRows = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and  Period = '{1}' ",
                    CStr(ForecastYear), CStr(Term)))
                ' A single row per term is expected, so only a count above one triggers the
                ' deletes.
                If ForecastRows.Count > 1 Then
                    Dim ForecastGuid = ForecastRows(0)("QKFSForecastsGuid")
                    Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                            deleteCommand As MySqlCommand = New MySqlCommand("Delete From QKFSForecasts Where QKFSForecastsGuid = @ForecastGuid ", connection)
                        ' One command and its @ForecastGuid parameter are reused for all three
                        ' deletes on the same open connection, and only CommandText changes
                        ' between them.
                        deleteCommand.Parameters.AddWithValue("@ForecastGuid", Convert.ToString(ForecastGuid))
                        connection.Open()
                        deleteCommand.ExecuteNonQuery()

                        deleteCommand.CommandText = "Delete From QKFSForecastPrograms Where QKFSForecastGuid = @ForecastGuid "
                        deleteCommand.ExecuteNonQuery()

                        deleteCommand.CommandText = "Delete From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid "
                        deleteCommand.ExecuteNonQuery()
                    End Using
                End If
            Next
        Next


    End Sub
    ''' <summary>
    ''' Writes the description box into the first selected forecast row and saves it. At least one
    ''' row must be selected, because SelectedRows(0) is read directly.
    ''' </summary>
    Private Sub SaveForecastDescription()
        Dim rowcount = dgvForecasts.SelectedRows.Count
        Dim ForecastRow As DataRow = Nothing
        ForecastRow = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row
        ForecastRow("YourDescription") = txtForecastDescription.Text

        gblDBConnector.GetDataAdapter()
        Dim dbconn = gblDBConnector.GetDBConnection()
        ' The adapter's select is narrowed to this forecast's key, but Update still sends every
        ' pending change in table_Forecasts.
        Dim da = gblDBConnector.BuildDataAdapter(dbconn, $"select * from QKFSForecasts Where QKFSForecastsGuid = '{ForecastRow("QKFSForecastsGuid")}' ", "QKFSForecasts")
        da.Update(ds_ProgramGroup, "table_Forecasts")

    End Sub

    ''' <summary>
    ''' Marks the selected forecast's bound row as deleted. The Update that follows then removes it
    ''' from QKFSForecasts.
    ''' </summary>
    Private Sub btnDeleteForecast_Click(sender As Object, e As EventArgs)
        If dgvForecasts.SelectedRows.Count > 0 Then
            Dim ForecastGuid = dgvForecasts.SelectedRows(0).Cells("").Value
            CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        ' Update runs even when no row was selected, in which case it sends whatever changes are
        ' already pending in table_Forecasts.
        gblDBConnector.GetDataAdapter()
        Dim dbconn = gblDBConnector.GetDBConnection()
        Dim da = gblDBConnector.BuildDataAdapter(dbconn, "select * from QKFSForecasts ", "QKFSForecasts")
        da.Update(ds_ProgramGroup, "table_Forecasts")


    End Sub

    ''' <summary>
    ''' Pushes the newly selected forecast into the form's fields.
    ''' </summary>
    Private Sub dgvForecasts_SelectionChanged(sender As Object, e As EventArgs) Handles dgvForecasts.SelectionChanged
        Dim rowcount As Integer
        Dim dr As DataRow

        ' Nothing happens while FormStatus is "Loading", so binding the grid during form load does
        ' not fire the selection logic.
        If FormStatus = "Loading" Or dgvForecasts.SelectedRows.Count = 0 Then Exit Sub
        rowcount = dgvForecasts.SelectedRows.Count
        dr = Nothing
        dr = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row
        If dr Is Nothing Then Exit Sub

        SelectForecastRow(dr)


    End Sub
    ''' <summary>
    ''' Copies a forecast row into the text boxes and records its key in SelectedQKFSForecastGuid,
    ''' which the add-program and program-days code read later.
    ''' </summary>
    Private Sub SelectForecastRow(ByVal dr As DataRow)
        Dim FCDescription As String = ""

        ' When YourDescription is empty or only spaces, the forecast name is shown as the
        ' description instead.
        If Trim(dbNullCheck(dr.Item("YourDescription"))).Length = 0 Then
            FCDescription = dbNullCheck(dr.Item("Forecastname"))
        Else
            FCDescription = dbNullCheck(dr.Item("YourDescription"))
        End If
        SelectedQKFSForecastGuid = dbNullCheck(dr.Item("QKFSForecastsGuid").ToString)

        txtForecastGuid.Text = SelectedQKFSForecastGuid

        txtForecastName.Text = dbNullCheck(dr.Item("Forecastname"))
        txtForecastDescription.Text = FCDescription
        txtForecastStatus.Text = dbNullCheck(dr.Item("Status"))

        txtStartYW.Text = dbNullCheck(dr.Item("StartYearWeek"))
        txtEndYW.Text = dbNullCheck(dr.Item("EndYearWeek"))

        Dim SelectedProgramRow As DataRow = Nothing
        ' The program key follows the row selected in dgvDisplayProgramsForecast. It is cleared to
        ' "" when nothing is selected there.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            SelectedProgramRow = CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Row
            SelectedQKFSProgramGuid = dbNullCheck(SelectedProgramRow.Item("QKFSProgramGuid")).ToString
        Else
            SelectedQKFSProgramGuid = ""

        End If
    End Sub

    Private Sub txtForecastYear_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Setting Handled to True drops any keystroke that Char.IsNumber does not accept.
        If Char.IsNumber(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same guard as the forecast grid: no work during loading or when no row is selected.
    ''' </summary>
    Private Sub dgvQKFSPrograms_SelectionChanged(sender As Object, e As EventArgs) Handles dgvQKFSPrograms.SelectionChanged
        Dim rowcount As Integer
        Dim dr As DataRow

        If FormStatus = "Loading" Or dgvQKFSPrograms.SelectedRows.Count = 0 Then Exit Sub
        rowcount = dgvQKFSPrograms.SelectedRows.Count
        dr = Nothing
        dr = CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Row
        If dr Is Nothing Then Exit Sub
        SelectProgramsRow(dr)
    End Sub
    ''' <summary>
    ''' Copies a program row into the edit fields and makes it the target of the next save through
    ''' SelectedQKFSProgramGuid.
    ''' </summary>
    Private Sub SelectProgramsRow(ByVal dr As DataRow)
        SelectedQKFSProgramGuid = dbNullCheck(dr.Item("QKFSProgramsGuid").ToString)

        txtProgramID.Text = dbNullCheck(dr.Item("ProgramID"))
        txtprogramKnownEnrolments.Text = dbNullCheck(dr.Item("programKnownEnrolments"))
        txtprogramUnknownEnrolments.Text = dbNullCheck(dr.Item("programUnknownEnrolments"))
        txtprogramOutOfPocketFee.Text = dbNullCheck(dr.Item("programOutOfPocketFee"))
        txtprogramUnknownFTB.Text = dbNullCheck(dr.Item("programUnknownFTB"))
        txtprogramUnknownKFSPlus.Text = dbNullCheck(dr.Item("programUnknownKindyPlus"))
        ' Null or missing times fall back to the value from GetTodayTime(0, 0, 0).
        dtpEndTime.Value = DBToTimeDTP(dr.Item("ProgramFinishTime"), GetTodayTime(0, 0, 0))
        dtpStartTime.Value = DBToTimeDTP(dr.Item("ProgramStartTime"), GetTodayTime(0, 0, 0))
        ' Hours are shown with two decimals, so 6.5 displays as "6.50".
        txtProgramHours.Text = Format(DecCheck(dr.Item("programHours")), "N2")
    End Sub
    ''' <summary>
    ''' Recomputes program hours from the two time pickers. It leaves the hours unchanged and warns
    ''' when the start is after the finish.
    ''' </summary>
    Private Sub StartFinishChanged(sender As Object, e As EventArgs)
        Dim tspn As TimeSpan
        If dtpStartTime.Value > dtpEndTime.Value Then
            MsgBox("Start time can not be greater the end time", vbOKOnly, "Invalid Times")
            Exit Sub
        End If
        tspn = dtpEndTime.Value.Subtract(dtpStartTime.Value)

        ' TotalHours is rounded to two places. For example, 08:30 to 14:45 gives 6.25. Equal times
        ' give 0, which the save handler later rejects.
        txtProgramHours.Text = Math.Round(tspn.TotalHours, 2)

    End Sub

    ''' <summary>
    ''' Clears the program fields and sets the key to Guid.Empty, so the next save takes the insert
    ''' branch.
    ''' </summary>
    Private Sub butNewProgram_Click(sender As Object, e As EventArgs) Handles butNewProgram.Click

        txtProgramID.Text = ""
        txtprogramOutOfPocketFee.Text = ""
        txtProgramHours.Text = ""
        txtprogramKnownEnrolments.Text = ""
        txtprogramUnknownEnrolments.Text = ""
        txtprogramUnknownKFSPlus.Text = ""
        txtprogramUnknownFTB.Text = ""

        SelectedQKFSProgramGuid = Guid.Empty.ToString

    End Sub

    Private Sub butSaveProgram_Click(sender As Object, e As EventArgs) Handles butSaveProgram.Click
        Dim NewProgramRow As DataRow
        ' Program names shorter than four characters are rejected.
        If txtProgramID.Text.Length < 4 Then
            MsgBox("Program Name", vbOKOnly, "Invalid Entry")
            Exit Sub
        End If
        ' A time in the midnight hour (Hour = 0) is refused for both start and finish.
        If dtpStartTime.Value.Hour = 0 Then
            MsgBox("Please enter a valid start time")
            Exit Sub
        End If
        If dtpEndTime.Value.Hour = 0 Then
            MsgBox("Please enter a valid end time")
            Exit Sub
        End If
        ' Unlike the hours calculation, saving also refuses equal start and finish times.
        If dtpStartTime.Value >= dtpEndTime.Value Then
            MsgBox("End time must be after start time")
            Exit Sub
        End If

        ' An empty or Guid.Empty key means a new program, and a new row with a fresh key is added.
        ' Any other key edits the matching row already in table_Programs.
        Select Case SelectedQKFSProgramGuid
            Case Guid.Empty.ToString, ""
                NewProgramRow = ds_ProgramGroup.Tables("table_Programs").NewRow
                NewProgramRow("QKFSProgramsGuid") = Guid.NewGuid.ToString
                NewProgramRow("CreatedOn") = Date.Now()
                NewProgramRow("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                NewProgramRow("ModifiedOn") = Date.Now()
                NewProgramRow("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                NewProgramRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                NewProgramRow("ProgramID") = txtProgramID.Text
                NewProgramRow("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
                ' New rows store the picker DateTime values directly.
                NewProgramRow("ProgramStartTime") = dtpStartTime.Value
                NewProgramRow("ProgramFinishTime") = dtpEndTime.Value
                NewProgramRow("programHours") = DecCheck(txtProgramHours.Text)
                NewProgramRow("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                NewProgramRow("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                NewProgramRow("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                NewProgramRow("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
                ds_ProgramGroup.Tables("table_Programs").Rows.Add(NewProgramRow)
            Case Else
                NewProgramRow = ds_ProgramGroup.Tables("table_Programs").Select(String.Format("QKFSProgramsGuid = '{0}'", SelectedQKFSProgramGuid)).FirstOrDefault
                NewProgramRow("ModifiedOn") = Date.Now()
                NewProgramRow("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                NewProgramRow("ProgramID") = txtProgramID.Text
                NewProgramRow("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
                ' Edited rows store the times as "HH:mm" text.
                NewProgramRow("ProgramStartTime") = Format(dtpStartTime.Value, "HH:mm")
                NewProgramRow("ProgramFinishTime") = Format(dtpEndTime.Value, "HH:mm")
                NewProgramRow("programHours") = DecCheck(txtProgramHours.Text)
                NewProgramRow("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
                NewProgramRow("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
                NewProgramRow("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
                NewProgramRow("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
        End Select

        gblDBConnector.GetDataAdapter()
        Dim dbconn = gblDBConnector.GetDBConnection()
        ' Update sends the added or modified program row, along with any other pending changes in
        ' table_Programs, to QKFSPrograms.
        Dim da = gblDBConnector.BuildDataAdapter(dbconn, "select * from QKFSPrograms ", "QKFSPrograms")
        da.Update(ds_ProgramGroup, "table_Programs")
        cboAddProgram.Refresh()

    End Sub

    ''' <summary>
    ''' Deletes the selected program, but only when no forecast still links to it.
    ''' </summary>
    Private Sub butDeleteProgram_Click(sender As Object, e As EventArgs) Handles butDeleteProgram.Click
        'Checking programid
        Dim SelectedProgramGuid As Object
        Dim ProgramCount As Object
        ' All the work is inside this check, so with no row selected the click does nothing.
        If dgvQKFSPrograms.SelectedRows.Count > 0 Then
            SelectedProgramGuid = dgvQKFSPrograms.SelectedRows(0).Cells("QKFSProgramsGuid").Value
            Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                    countCommand As MySqlCommand = New MySqlCommand("Select count(*) as pCount From QKFSForecastPrograms Where QKFSProgramGuid = @ProgramGuid", connection)
                countCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedProgramGuid))
                connection.Open()
                ' ExecuteScalar returns the count as an Object, and it is compared with zero below
                ' without an explicit cast.
                ProgramCount = countCommand.ExecuteScalar()
            End Using
            ' Any remaining link in QKFSForecastPrograms blocks the delete, and the user is told
            ' to unlink the program first.
            If ProgramCount > 0 Then
                MsgBox("Program is still connected to a Forecast" & vbCrLf & "Remove the Program from the Forecast first.", vbOKOnly, "Program cannot be deleted")
                Exit Sub
            End If
            Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                    deleteCommand As MySqlCommand = New MySqlCommand("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = @ProgramGuid ", connection)
                deleteCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedProgramGuid))
                connection.Open()
                deleteCommand.ExecuteNonQuery()
            End Using

            ' Deleting the selected grid row's bound DataRow leaves the pending delete that the
            ' Update below sends to QKFSPrograms.
            CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            gblDBConnector.GetDataAdapter()
            Dim dbconn = gblDBConnector.GetDBConnection()


            Dim da = gblDBConnector.BuildDataAdapter(dbconn, "select * from QKFSPrograms ", "QKFSPrograms")
            da.Update(ds_ProgramGroup, "table_Programs")
            ' AcceptChanges on table_Programs alone: accepting the whole set would clear the
            ' selection of the combos bound to its other tables under Mono.
            ds_ProgramGroup.Tables("table_Programs").AcceptChanges()

            ' The edit fields are cleared and the key is reset to Guid.Empty, so a following save
            ' creates a new program.
            txtProgramID.Text = ""

            txtprogramOutOfPocketFee.Text = ""
            txtprogramKnownEnrolments.Text = ""
            txtprogramUnknownEnrolments.Text = ""
            txtprogramUnknownKFSPlus.Text = ""
            txtprogramUnknownFTB.Text = ""
            SelectedQKFSProgramGuid = Guid.Empty.ToString
        End If

    End Sub

    ''' <summary>
    ''' Loads the days for the program selected in dgvQKFSProgramsTerms under the current forecast
    ''' into gridexQKFSProgramDays, or clears that grid when no program row is selected.
    ''' </summary>
    Private Sub RefreshProgramDays()
        If dgvQKFSProgramsTerms.SelectedRows.Count > 0 Then
            lblSelectAProgramMessage.Visible = False
            Dim ds As New DataSet
            Dim dt As New DataTable
            dt.TableName = "dt_Days"

            Dim SelectedProgramRow As DataRow = Nothing
            SelectedProgramRow = CType(dgvQKFSProgramsTerms.SelectedRows(0).DataBoundItem, DataRowView).Row

            ' This selection also overwrites the shared SelectedQKFSProgramGuid used by the other
            ' handlers.
            SelectedQKFSProgramGuid = SelectedProgramRow("QKFSProgramGuid").ToString

            If SelectedQKFSProgramGuid.ToString.Length = 36 And SelectedQKFSForecastGuid.ToString.Length = 36 Then
                Using connection As MySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString()),
                adapterClients As MySqlDataAdapter = New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid  Order by YearWeek  ", connection),
                sqlBuilder As MySqlCommandBuilder = New MySqlCommandBuilder(adapterClients)
                    adapterClients.SelectCommand.Parameters.AddWithValue("@ForecastGuid", SelectedQKFSForecastGuid.ToString)
                    adapterClients.SelectCommand.Parameters.AddWithValue("@ProgramGuid", SelectedQKFSProgramGuid.ToString)
                    ' Rows come back ordered by YearWeek, so the grid lists the days in week
                    ' order.
                    adapterClients.Fill(dt)
                    ds.Tables.Add(dt)
                    ' The DataSource is cleared before the new table is assigned, which makes the
                    ' grid rebind even when the table shape is unchanged.
                    gridexQKFSProgramDays.DataSource = Nothing
                    gridexQKFSProgramDays.DataSource = ds.Tables("dt_Days")
                    ' The create-days button is shown only when this forecast and program pair has
                    ' no days yet.
                    butCreateProgramDays.Visible = dt.Rows.Count = 0
                End Using
            End If
        Else
            gridexQKFSProgramDays.DataSource = Nothing
        End If

    End Sub


End Class
