' Keeps a centre's forecasts, programs and each program's weekly day records, working on tables
' held in ds_ProgramGroup and saving them through adapters from Vars.gblDBConnector or through
' direct MySql adapters. Selecting in the grids sets the shared fields SelectedQKFSForecastGuid
' and SelectedQKFSProgramGuid, which the add, refresh and save-week steps then read, so a forecast
' must be selected before a program is added to it. Adding a program to a forecast stores a link
' row and then calls CreateProgramDays, which seeds thirteen week rows starting at the forecast's
' StartYearWeek when that pair has none. Default forecasts are four periods of thirteen weeks,
' told apart by Year and Period, and FormStatus "Loading" makes the selection handlers do nothing.
Imports MySql.Data.MySqlClient

Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form

    Private Sub butAddProgramToForecast_Click(sender As Object, e As EventArgs) Handles butAddProgramToForecast.Click

        ' The first cell of the selected forecast row is taken as the forecast key; with no
        ' selection, whatever SelectedQKFSForecastGuid last held is used.
        If Me.dgvForecasts.SelectedRows.Count > 0 Then
            SelectedQKFSForecastGuid = Me.dgvForecasts.SelectedRows(0).Cells(0).Value.ToString

        End If

        ' A DBNull SelectedValue means no program is picked, so the method stops before any query
        ' runs.
        If IsDBNull(cboAddProgram.SelectedValue) Then
            MsgBox("Select a Program from the Program Dropdown ",, "Highlight Program")
            Exit Sub
        End If
        Dim SelectedProgramGuid = cboAddProgram.SelectedValue
        ' Both keys are formatted into the filter text, which matches any link already stored for
        ' this forecast and program pair.
        Dim sWhere = String.Format(" QKFSForecastGuid = '{0}' and QKFSProgramGuid = '{1}'", SelectedQKFSForecastGuid, SelectedProgramGuid)
        Dim dt = Vars.gblDBConnector.GetDataTable("Select * From QKFSForecastPrograms Where " & sWhere)
        ' A SelectedIndex of -1 skips all writing and day creation, even though the lookup above
        ' has already run.
        If cboAddProgram.SelectedIndex > -1 Then
            ' The link row is added only when no stored row matches, so adding the same program
            ' twice makes no second link.
            If dt.Rows.Count = 0 Then
                Dim dr As DataRow = ds_ProgramGroup.Tables("table_ForecastsPrograms").NewRow()
                ' The key is given here, so that Remove Program can delete the row it shows.
                dr("QKFSForecastProgramsGuid") = Guid.NewGuid.ToString
                dr("CreatedOn") = DateTime.Now
                dr("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                dr("ModifiedOn") = DateTime.Now
                dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                dr("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                dr("QKFSProgramGuid") = SelectedProgramGuid.ToString
                dr("QKFSForecastGuid") = SelectedQKFSForecastGuid.ToString
                dr("QKFSProgramName") = cboAddProgram.Text
                dr("QKFSForecastName") = txtForecastName.Text
                ds_ProgramGroup.Tables("table_ForecastsPrograms").Rows.Add(dr)
            End If
            ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
            Vars.gblDBConnector.GetDataAdapter()
            Dim objConnection As IDbConnection
            objConnection = Vars.gblDBConnector.GetDBConnection()
            ' Update on the adapter built from this select sends the pending inserts, changes and
            ' deletes in table_ForecastsPrograms to QKFSForecastPrograms.
            Vars.gblDBConnector.BuildDataAdapter(objConnection, "select * from QKFSForecastPrograms ", "QKFSForecastsPrograms").Update(ds_ProgramGroup, "table_ForecastsPrograms")
            ' This runs whether or not the link was new; CreateProgramDays adds week rows only
            ' when the pair has none, so a repeated add does not double them.
            CreateProgramDays(SelectedQKFSForecastGuid, SelectedProgramGuid)
        End If


    End Sub

    ''' <summary>
    ''' Writes one forecast row for each of the four periods of the year that table_Forecasts lacks,
    ''' then saves them all together.
    ''' </summary>
    Private Sub CreateDefaultForecasts()
        Dim EndYearWeek = ""
        Dim StartYearWeek = 0
        Dim StartWeekNumber = "01"
        Dim EndWeekNumber = "13"
        ' The year loop covers a single year, so exactly four Year and Period pairs are checked.
        For CurrentYear As Integer = 2023 To 2023
            For iSearchPeriod As Integer = 1 To 4
                ' Each period spans thirteen week numbers: 1 is 01 to 13, 2 is 14 to 26, 3 is 27
                ' to 39 and 4 is 40 to 52.
                Select Case iSearchPeriod
                    Case 1
                        StartWeekNumber = "01"
                        EndWeekNumber = "13"
                    Case 2
                        StartWeekNumber = "14"
                        EndWeekNumber = "26"
                    Case 3
                        StartWeekNumber = "27"
                        EndWeekNumber = "39"
                    Case 4
                        StartWeekNumber = "40"
                        EndWeekNumber = "52"

                End Select
                ' Mid takes characters 3 and 4 of the year, its last two digits, so 2023 and
                ' period 2 give "2314" to "2326"; StartYearWeek is an Integer, so it becomes 2314.
                StartYearWeek = Mid(CurrentYear, 3, 2) & StartWeekNumber
                EndYearWeek = Mid(CurrentYear, 3, 2) & EndWeekNumber

                ' Year and Period are matched as strings, the same form they are stored in below,
                ' so a period already in the table is skipped and repeated calls add nothing new.
                Dim iCount = ds_ProgramGroup.Tables("table_Forecasts").
                          Select(String.Format("Year = '{0}' and  Period = '{1}' ",
                          CStr(CurrentYear), CStr(iSearchPeriod))).Count

                If iCount = 0 Then
                    Dim dr As DataRow = ds_ProgramGroup.Tables("table_Forecasts").NewRow()
                    ' The key is given here: the grid keeps this row, and the database trigger's key
                    ' would not reach it.
                    dr("QKFSForecastsGuid") = Guid.NewGuid.ToString
                    dr("CreatedOn") = DateTime.Now
                    dr("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                    dr("ModifiedOn") = DateTime.Now
                    dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                    dr("Period") = CStr(iSearchPeriod)
                    dr("Year") = CStr(CurrentYear)
                    ' Gives names such as "2023 Term 3 Forecast ", with a trailing space.
                    dr("ForecastName") = CStr(CurrentYear & " Term " & iSearchPeriod & " Forecast ")
                    ' Every new row takes whatever description is in the text box at the time.
                    dr("YourDescription") = txtForecastDescription.Text
                    dr("Status") = "Not Submitted"
                    dr("SoftwareType") = "DordaNia"
                    dr("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                    dr("StartYearWeek") = StartYearWeek
                    dr("EndYearWeek") = EndYearWeek
                    ds_ProgramGroup.Tables("table_Forecasts").Rows.Add(dr)
                End If

            Next
        Next

        Vars.gblDBConnector.GetDataAdapter()
        Dim objConnection As IDbConnection
        objConnection = Vars.gblDBConnector.GetDBConnection()
        ' One Update writes all rows added by the loop, up to four.
        Vars.gblDBConnector.BuildDataAdapter(objConnection, "select * from QKFSForecasts ", "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")
    End Sub
    ''' <summary>
    ''' Looks for Year and Period pairs that have more than one row in table_Forecasts and deletes
    ''' one of those forecasts from the database.
    ''' </summary>
    Private Sub CheckForecastRecords()
        Dim StartYearWeek = ""
        Dim EndYearWeek = 0
        Dim StartWeekNumber = "01"
        Dim EndWeekNumber = "13"
        For CurrentYear As Integer = 2023 To 2023
            For iSearchPeriod As Integer = 1 To 4
                Select Case iSearchPeriod
                    Case 1
                        StartWeekNumber = "01"
                        EndWeekNumber = "13"
                    Case 2
                        StartWeekNumber = "14"
                        EndWeekNumber = "26"
                    Case 3
                        StartWeekNumber = "27"
                        EndWeekNumber = "39"
                    Case 4
                        StartWeekNumber = "40"
                        EndWeekNumber = "52"

                End Select
                EndYearWeek = Mid(CurrentYear, 3, 2) & StartWeekNumber
                StartYearWeek = Mid(CurrentYear, 3, 2) & EndWeekNumber

                Dim drResults() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").
                          Select(String.Format("Year = '{0}' and  Period = '{1}' ",
                          CStr(CurrentYear), CStr(iSearchPeriod)))

                ' Only drResults(0) is deleted, so three rows for one period leave two behind; the
                ' rows in table_Forecasts itself are not touched here.
                If drResults.Count > 1 Then
                    Dim iGuid = drResults(0).Item("QKFSForecastsGuid")
                    ' The forecast, its program links and its day rows are removed by the same
                    ' key, which the other two tables hold in a column named QKFSForecastGuid.
                    Vars.gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSForecasts Where QKFSForecastsGuid = '{0}' ", iGuid))
                    Vars.gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSForecastPrograms Where QKFSForecastGuid = '{0}' ", iGuid))
                    Vars.gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSProgramDays Where QKFSForecastGuid = '{0}' ", iGuid))
                End If

            Next
        Next


    End Sub
    ''' <summary>
    ''' Writes the description text box into the selected forecast row and saves it; a forecast row
    ''' must be selected, since SelectedRows(0) is read without checking the count.
    ''' </summary>
    Private Sub SaveForecastDescription()

        Dim iCount = dgvForecasts.SelectedRows.Count
        Dim drSelectedRow As DataRow = Nothing

        drSelectedRow = DirectCast(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row
        drSelectedRow("YourDescription") = txtForecastDescription.Text

        Vars.gblDBConnector.GetDataAdapter()
        Dim objConnection As IDbConnection
        objConnection = Vars.gblDBConnector.GetDBConnection()
        ' The select text is narrowed to the edited row's key, but Update is still given all of
        ' table_Forecasts, so any other pending changes in that table are sent too.
        Vars.gblDBConnector.BuildDataAdapter(objConnection, String.Format("select * from QKFSForecasts Where QKFSForecastsGuid = '{0}' ", drSelectedRow("QKFSForecastsGuid")), "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")
    End Sub

    ''' <summary>
    ''' Marks the selected forecast as deleted and saves table_Forecasts; program links and day rows
    ''' for that forecast are not removed by this method.
    ''' </summary>
    Private Sub btnDeleteForecast_Click(sender As Object, e As EventArgs)
        If Me.dgvForecasts.SelectedRows.Count > 0 Then
            Dim ForecastGuid = dgvForecasts.SelectedRows(0).Cells(0).Value
            ' The selected row's bound DataRow is marked as deleted, and the Update below sends
            ' that as a delete.
            CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        ' The save runs even with nothing selected, in which case no delete comes from this
        ' method.
        Vars.gblDBConnector.GetDataAdapter()
        Dim objConnection As IDbConnection
        objConnection = Vars.gblDBConnector.GetDBConnection()
        Vars.gblDBConnector.BuildDataAdapter(objConnection, "select * from QKFSForecasts ", "QKFSForecasts").Update(ds_ProgramGroup, "table_Forecasts")


    End Sub

    Private Sub dgvForecasts_SelectionChanged(sender As Object, e As EventArgs) Handles dgvForecasts.SelectionChanged
        ' Selection changes are ignored while the form loads or when the grid has no selected row.
        If FormStatus = "Loading" Or dgvForecasts.SelectedRows.Count = 0 Then Exit Sub
        Dim iCount = dgvForecasts.SelectedRows.Count
        Dim drSelectedRow As DataRow = Nothing

        drSelectedRow = DirectCast(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Row

        If drSelectedRow Is Nothing Then
            Exit Sub
        End If
        ' The bound row drives the text boxes and the shared keys through SelectForecastRow.
        SelectForecastRow(drSelectedRow)

    End Sub
    ''' <summary>
    ''' Copies the forecast row into the text boxes and resets the shared keys the program and day
    ''' steps use.
    ''' </summary>
    Private Sub SelectForecastRow(dr As DataRow)

        ' This key is read later by butAddProgramToForecast_Click and RefreshProgramDays.
        SelectedQKFSForecastGuid = dbNullCheck(dr("QKFSForecastsGuid").ToString)

        txtForecastName.Text = dbNullCheck(dr("Forecastname"))
        txtForecastDescription.Text = dbNullCheck(dr("YourDescription"))
        txtForecastStatus.Text = dbNullCheck(dr("Status"))
        txtStartYW.Text = dbNullCheck(dr("StartYearWeek"))
        txtEndYW.Text = dbNullCheck(dr("EndYearWeek"))

        Dim drSelectedRow As DataRow = Nothing

        ' The program key is taken from the forecast's program grid, or set to "" when nothing is
        ' selected there, so a program picked earlier is not carried over to another forecast.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            drSelectedRow = DirectCast(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Row
            SelectedQKFSProgramGuid = dbNullCheck(drSelectedRow("QKFSProgramGuid")).ToString
        Else
            SelectedQKFSProgramGuid = ""
        End If

    End Sub
    Private Sub txtForecastYear_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only characters Char.IsNumber accepts, and control keys, reach the box.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub
#Region "Programs"

    ''' <summary>
    ''' Same guard as the forecast grid: nothing happens while loading or when nothing is selected.
    ''' </summary>
    Private Sub dgvQKFSPrograms_SelectionChanged(sender As Object, e As EventArgs) Handles dgvQKFSPrograms.SelectionChanged
        If FormStatus = "Loading" Or dgvQKFSPrograms.SelectedRows.Count = 0 Then Exit Sub
        Dim iCount = dgvQKFSPrograms.SelectedRows.Count
        Dim drSelectedRow As DataRow = Nothing

        drSelectedRow = DirectCast(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Row

        If drSelectedRow Is Nothing Then
            Exit Sub
        End If
        SelectProgramsRow(drSelectedRow)

    End Sub
    ''' <summary>
    ''' Loads the selected program into the edit boxes and makes its key the one
    ''' butSaveProgram_Click updates.
    ''' </summary>
    Private Sub SelectProgramsRow(dr As DataRow)

        ' Program rows use the key column QKFSProgramsGuid, while link and day rows name the
        ' program column QKFSProgramGuid.
        SelectedQKFSProgramGuid = dbNullCheck(dr("QKFSProgramsGuid").ToString)

        txtProgramID.Text = dbNullCheck(dr("ProgramID"))
        txtprogramKnownEnrolments.Text = dbNullCheck(dr("programKnownEnrolments"))
        txtprogramUnknownEnrolments.Text = dbNullCheck(dr("programUnknownEnrolments"))
        txtprogramOutOfPocketFee.Text = dbNullCheck(dr("programOutOfPocketFee"))
        txtprogramUnknownFTB.Text = dbNullCheck(dr("programUnknownFTB"))
        ' The KFSPlus text box is filled from the programUnknownKindyPlus column, the same column
        ' butSaveProgram_Click writes it back to.
        txtprogramUnknownKFSPlus.Text = dbNullCheck(dr("programUnknownKindyPlus"))
        ' Hours are shown with two decimals, so a stored 7.5 shows as "7.50".
        txtProgramHours.Text = Format(DecCheck(dr("programHours")), "N2")
    End Sub
    ''' <summary>
    ''' Clears the edit boxes and sets the program key to the marker that makes the next save insert
    ''' a row.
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
        ' A name shorter than four characters, such as "abc", is rejected before anything is
        ' written.
        If txtProgramID.Text.Length < 4 Then
            MsgBox("Program Name",, "Invalid Entry")
            Exit Sub
        End If
        ' The empty-Guid marker or "" means insert; any other key updates the matching row already
        ' in table_Programs.
        If SelectedQKFSProgramGuid = Guid.Empty.ToString OrElse SelectedQKFSProgramGuid = "" Then
            Dim dr As DataRow = ds_ProgramGroup.Tables("table_Programs").NewRow()
            ' The key is given here: the program list keeps this row, and the database trigger's
            ' key would not reach it.
            dr("QKFSProgramsGuid") = Guid.NewGuid.ToString
            dr("CreatedOn") = DateTime.Now
            dr("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
            dr("ModifiedOn") = DateTime.Now
            dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
            dr("CentreGuid") = clsCentreDetails.CentreGUID.ToString
            dr("ProgramID") = txtProgramID.Text
            dr("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
            dr("programHours") = DecCheck(txtProgramHours.Text)
            dr("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
            dr("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
            dr("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
            dr("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
            ds_ProgramGroup.Tables("table_Programs").Rows.Add(dr)
        Else
            ' The key must belong to a row in table_Programs; FirstOrDefault returns Nothing
            ' otherwise, and the field writes after it then fail.
            Dim dr As DataRow = ds_ProgramGroup.Tables("table_Programs").Select(String.Format("QKFSProgramsGuid = '{0}'", SelectedQKFSProgramGuid)).FirstOrDefault
            dr("ModifiedOn") = DateTime.Now
            dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
            dr("ProgramID") = txtProgramID.Text
            dr("programOutOfPocketFee") = DecCheck(txtprogramOutOfPocketFee.Text)
            dr("programHours") = DecCheck(txtProgramHours.Text)
            dr("programknownEnrolments") = NumCheck(txtprogramKnownEnrolments.Text)
            dr("programUnknownEnrolments") = NumCheck(txtprogramUnknownEnrolments.Text)
            dr("programUnknownKindyPlus") = NumCheck(txtprogramUnknownKFSPlus.Text)
            dr("programUnknownFTB") = NumCheck(txtprogramUnknownFTB.Text)
        End If

        Vars.gblDBConnector.GetDataAdapter()
        Dim objConnection As IDbConnection
        objConnection = Vars.gblDBConnector.GetDBConnection()
        ' The Update sends the inserted or edited program row to QKFSPrograms.
        Vars.gblDBConnector.BuildDataAdapter(objConnection, "select * from QKFSPrograms ", "QKFSPrograms").Update(ds_ProgramGroup, "table_Programs")
    End Sub
    ''' <summary>
    ''' Deletes the selected program from QKFSPrograms and clears the edit boxes; link and day rows
    ''' that use the program are not touched here.
    ''' </summary>
    Private Sub butDeleteProgram_Click(sender As Object, e As EventArgs) Handles butDeleteProgram.Click
        If dgvQKFSPrograms.SelectedRows.Count > 0 Then
            ' The selected row's bound program DataRow is marked as deleted, so the following Update
            ' removes it from QKFSPrograms.
            CType(dgvQKFSPrograms.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        Vars.gblDBConnector.GetDataAdapter()
        Dim objConnection As IDbConnection
        objConnection = Vars.gblDBConnector.GetDBConnection()
        Vars.gblDBConnector.BuildDataAdapter(objConnection, "select * from QKFSPrograms ", "QKFSPrograms").Update(ds_ProgramGroup, "table_Programs")
        ' AcceptChanges runs after the Update, so the delete has already been written when the
        ' table's pending state is cleared.
        ds_ProgramGroup.Tables("table_Programs").AcceptChanges()
        txtProgramID.Text = ""
        txtprogramOutOfPocketFee.Text = ""
        txtprogramKnownEnrolments.Text = ""
        txtprogramUnknownEnrolments.Text = ""
        txtprogramUnknownKFSPlus.Text = ""
        txtprogramUnknownFTB.Text = ""
        ' Resetting to the marker makes the next save insert rather than update a row that no
        ' longer exists.
        SelectedQKFSProgramGuid = Guid.Empty.ToString
    End Sub

    ''' <summary>
    ''' Loads the day rows for the selected forecast and the program chosen in the terms grid,
    ''' sorted by YearWeek, into the days grid.
    ''' </summary>
    Private Sub RefreshProgramDays()

        If dgvQKFSProgramsTerms.SelectedRows.Count > 0 Then

            lblSelectAProgramMessage.Visible = False
            Dim aDataSet As DataSet = New DataSet()

            Dim aTable As DataTable = New DataTable()

            aTable.TableName = "dt_Days"
            Dim drSelectedRow As DataRow = Nothing
            drSelectedRow = DirectCast(dgvQKFSProgramsTerms.SelectedRows(0).DataBoundItem, DataRowView).Row
            ' The terms grid's selection overwrites the shared program key that butSaveWeek_Click
            ' uses later.
            SelectedQKFSProgramGuid = drSelectedRow("QKFSProgramGuid").ToString
            ' Both keys must be 36 characters, the length of a hyphenated Guid string; if either
            ' is not, the grid keeps what it showed before.
            If SelectedQKFSProgramGuid.ToString.Length = 36 And SelectedQKFSForecastGuid.ToString.Length = 36 Then
                Using conn1 As MySqlConnection = New MySqlConnection(Vars.gblDBConnector.GetConnectionString())

                    ' The keys are passed as parameters rather than formatted into the text.
                    Using adaptDays = New MySqlDataAdapter("Select * From QKFSProgramDays Where " &
                            "QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid " & " Order by YearWeek  ", conn1)
                        adaptDays.SelectCommand.Parameters.AddWithValue("@ForecastGuid", Convert.ToString(SelectedQKFSForecastGuid))
                        adaptDays.SelectCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedQKFSProgramGuid))
                        Using builder As MySqlCommandBuilder = New MySqlCommandBuilder(adaptDays)
                            adaptDays.Fill(aTable)
                            aDataSet.Tables.Add(aTable)
                            gridexQKFSProgramDays.DataSource = Nothing
                            gridexQKFSProgramDays.DataSource = aDataSet.Tables("dt_Days")
                            ' The create button appears only when the pair has no day rows yet.
                            butCreateProgramDays.Visible = If(aTable.Rows.Count = 0, True, False)
                            ' Leaving from inside the Using blocks still disposes the builder,
                            ' adapter and connection.
                            Exit Sub
                        End Using
                    End Using
                End Using

            End If


        Else
            ' With no program selected in the terms grid, the days grid is cleared.
            gridexQKFSProgramDays.DataSource = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the day rows for a forecast and program pair, seeds thirteen weeks when there are
    ''' none, saves them and shows the result in the days grid.
    ''' </summary>
    Private Sub CreateProgramDays(NewForecastGuid As String, NewProgramGuid As String)

        Dim drSelectedRow As DataRow = Nothing
        ' The forecast must exist in table_Forecasts, since its Year, StartYearWeek and Period are
        ' read without a null check.
        drSelectedRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", NewForecastGuid.ToString)).FirstOrDefault
        Dim iYear = drSelectedRow("Year")
        Dim aDataSet As DataSet = New DataSet()

        Dim aTable As DataTable = New DataTable()


        ' StartYearWeek is converted to a number, such as 2314, so it can be stepped week by week.
        Dim iYearWeek As Integer = drSelectedRow("StartYearWeek")
        Dim dDate = clsYearWeekDates.GetMondayDateFromYW(iYearWeek)
        ' Each week's label runs from its date to four days later, formatted dd/MM/yy.
        Dim sDisplayDate = Format(dDate, "dd/MM/yy") & " - " & Format(dDate.AddDays(4), "dd/MM/yy")

        aTable.TableName = "dt_Days"

        Using conn1 As MySqlConnection = New MySqlConnection(Vars.gblDBConnector.GetConnectionString())
            Using adaptDays = New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid ", conn1)
                adaptDays.SelectCommand.Parameters.AddWithValue("@ForecastGuid", NewForecastGuid)
                adaptDays.SelectCommand.Parameters.AddWithValue("@ProgramGuid", NewProgramGuid)
                Using builder As MySqlCommandBuilder = New MySqlCommandBuilder(adaptDays)
                    adaptDays.Fill(aTable)
                    aDataSet.Tables.Add(aTable)
                    Dim sPeriod = drSelectedRow("Period").ToString
                    ' Seeding happens only for an empty pair; existing rows are shown unchanged.
                    If aTable.Rows.Count = 0 Then
                        ' Thirteen rows match the thirteen weeks each default period spans.
                        For iCount = 1 To 13
                            Dim newDayRow As DataRow = aTable.NewRow
                            newDayRow("Year") = iYear
                            newDayRow("YearWeek") = iYearWeek
                            newDayRow("CreatedOn") = DateTime.Now
                            newDayRow("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                            newDayRow("ModifiedOn") = DateTime.Now
                            newDayRow("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                            newDayRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            ' Every seeded week starts with all five weekdays set to 1.
                            newDayRow("Monday") = 1
                            newDayRow("Tuesday") = 1
                            newDayRow("Wednesday") = 1
                            newDayRow("Thursday") = 1
                            newDayRow("Friday") = 1
                            newDayRow("QKFSProgramGuid") = NewProgramGuid
                            newDayRow("QKFSForecastGuid") = NewForecastGuid
                            newDayRow("DisplayDates") = sDisplayDate
                            newDayRow("PeriodNumber") = sPeriod
                            newDayRow("WeekNumber") = iCount
                            aTable.Rows.Add(newDayRow)
                            ' Str puts a leading space before positive numbers, which Trim
                            ' removes; a start of 2314 goes up to 2326 over the loop, and a start
                            ' of 2340 ends at 2352.
                            iYearWeek = Str(Int(iYearWeek) + 1).Trim()
                            ' The date moves seven days per week on its own, separate from the
                            ' YearWeek count.
                            dDate = dDate.AddDays(7)

                            sDisplayDate = Format(dDate, "dd/MM/yy") & " - " & Format(dDate.AddDays(4), "dd/MM/yy")
                        Next
                        ' The command builder supplies the insert statement the Update uses for
                        ' the new rows.
                        adaptDays.Update(aDataSet, aTable.TableName)
                    End If
                    ' Clearing the source first makes the grid rebind to the new table.
                    gridexQKFSProgramDays.DataSource = Nothing
                    gridexQKFSProgramDays.DataSource = aDataSet.Tables("dt_Days")

                End Using
            End Using
        End Using


    End Sub
    ''' <summary>
    ''' Copies the weekday values from the days grid into freshly loaded QKFSProgramDays rows and
    ''' saves them.
    ''' </summary>
    Private Sub butSaveWeek_Click(sender As Object, e As EventArgs) Handles butSaveWeek.Click

        Dim aDataSet As DataSet = New DataSet()

        Dim aTable As DataTable = New DataTable()
        aTable.TableName = "dt_Days"
        ' The forecast comes from cboForecastsTerms, whose SelectedValue must be set and match a
        ' row in table_Forecasts; the program comes from the shared key.
        Dim drSelectedRow As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", cboForecastsTerms.SelectedValue.ToString)).FirstOrDefault
        Dim QKFSForecastGuid = drSelectedRow("QKFSForecastsGuid").ToString
        Using conn1 As MySqlConnection = New MySqlConnection(Vars.gblDBConnector.GetConnectionString())
            Using adaptDays = New MySqlDataAdapter("Select * From QKFSProgramDays Where " &
                    "QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid " & "Order by YearWeek  ", conn1)
                adaptDays.SelectCommand.Parameters.AddWithValue("@ForecastGuid", QKFSForecastGuid)
                adaptDays.SelectCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedQKFSProgramGuid))
                Using builder As MySqlCommandBuilder = New MySqlCommandBuilder(adaptDays)
                    adaptDays.Fill(aTable)
                    aDataSet.Tables.Add(aTable)

                    For Each row In gridexQKFSProgramDays.GetRows

                        ' Grid rows are matched to stored rows by YearWeek, and a grid row with no
                        ' match is skipped.
                        drSelectedRow = aTable.Select(String.Format("YearWeek = '{0}' ", row.Cells("YearWeek").Value)).FirstOrDefault
                        If Not IsNothing(drSelectedRow) Then
                            drSelectedRow("Monday") = row.Cells("Monday").Value
                            drSelectedRow("Tuesday") = row.Cells("Tuesday").Value
                            drSelectedRow("Wednesday") = row.Cells("Wednesday").Value
                            drSelectedRow("Thursday") = row.Cells("Thursday").Value
                            drSelectedRow("Friday") = row.Cells("Friday").Value

                        End If

                    Next
                    ' Only rows changed in the loop are written, through the builder's update
                    ' statement.
                    adaptDays.Update(aDataSet, aTable.TableName)
                End Using
            End Using
        End Using
    End Sub
#End Region

End Class
