' Maintains, for a chosen forecast and program, the weekly schedule of program days, the children
' enrolled and the teachers allocated, reading and writing MySQL tables through data adapters and
' the gblDBConnector helper. The handlers share the dataset ds_ProgramGroup (tables
' table_Forecasts, table_Enrolments and table_Teachers) and the fields SelectedQKFSForecastGuid,
' SelectedQKFSProgramsGuid, SelectedQKFSProgramGuid, SelectedProgramType and FormStatus. Combo and
' grid selections store GUIDs in those fields and then reload the day and enrolment grids. The
' numbered buttons choose a value that a click on a weekday cell writes into the day grid, and
' butSaveWeek copies the grid back to the database. Seeding the weeks happens only when a forecast
' and program pair has no day rows yet.
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient
Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the day rows for the forecast and program pair and, when there are none, first creates
    ''' 13 weekly rows; either way it binds the result to gridexQKFSProgramDays.
    ''' </summary>
    Private Sub CreateProgramDays(NewForecastGuid As String, NewProgramGuid As String)

        ' Year, StartYearWeek and Period are read from this forecast row in the in-memory
        ' forecasts table, so the forecast must already be loaded there.
        Dim drPeriods As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", NewForecastGuid.ToString)).FirstOrDefault
        Dim IntYear = drPeriods.Item("Year")

        Dim ds_ForecastDays As DataSet = New DataSet
        Dim dt_ForecastDays As DataTable = New DataTable
        Dim NewStartYearWeek As Integer = drPeriods.Item("StartYearWeek")
        Dim WeeksStartDate As Date = clsYearWeekDates.GetMondayDateFromYW(NewStartYearWeek)
        ' The label runs from the week's start date to four days later, so a start of 05/02/24
        ' gives "05/02/24 - 09/02/24".
        Dim TextWeek = Format(WeeksStartDate, "dd/MM/yy").ToString + " - " + Format((WeeksStartDate.AddDays(4)), "dd/MM/yy").ToString
        dt_ForecastDays.TableName = "dt_Days"
        Using mySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString())
            Using mySqlDataAdapter = New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid ", mySqlConnection)
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", NewForecastGuid)
                ' A Nothing program GUID is sent as an empty string, so the query then matches
                ' only rows whose program GUID is empty.
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", If(NewProgramGuid, ""))
                ' The command builder derives the INSERT used by Update below from this
                ' single-table SELECT.
                Using mySqlCommandBuilder = New MySqlCommandBuilder(mySqlDataAdapter)
                    mySqlDataAdapter.Fill(dt_ForecastDays)
                    ds_ForecastDays.Tables.Add(dt_ForecastDays)
                    Dim Period = drPeriods.Item("Period").ToString

                    ' Seeding only when the pair has no rows means that running this again shows
                    ' the existing weeks instead of adding a second set.
                    If dt_ForecastDays.Rows.Count = 0 Then
                        For i = 1 To 13
                            Dim nrDay As DataRow = dt_ForecastDays.NewRow
                            nrDay.Item("Year") = IntYear
                            nrDay.Item("YearWeek") = NewStartYearWeek
                            nrDay.Item("CreatedOn") = Date.Now
                            nrDay.Item("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                            nrDay.Item("ModifiedOn") = Date.Now
                            nrDay.Item("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                            nrDay.Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            ' Every weekday starts at 1, on the same scale as the 0 to 4 values
                            ' the numbered buttons put into SelectedProgramType.
                            nrDay.Item("Monday") = 1
                            nrDay.Item("Tuesday") = 1
                            nrDay.Item("Wednesday") = 1
                            nrDay.Item("Thursday") = 1
                            nrDay.Item("Friday") = 1
                            nrDay.Item("QKFSProgramGuid") = NewProgramGuid
                            nrDay.Item("QKFSForecastGuid") = NewForecastGuid
                            nrDay.Item("DisplayDates") = TextWeek
                            nrDay.Item("PeriodNumber") = Period
                            ' WeekNumber counts 1 to 13 within the forecast, while YearWeek
                            ' carries the calendar week.
                            nrDay.Item("WeekNumber") = i

                            dt_ForecastDays.Rows.Add(nrDay)
                            ' Str turns the sum into text with a leading space, Trim removes it
                            ' and the assignment converts it back to Integer, so 202410 becomes
                            ' 202411 for the next row.
                            NewStartYearWeek = Str(Int(NewStartYearWeek) + 1).Trim
                            ' The date and its label move on after the row is added, so row i
                            ' shows week i and row i+1 starts seven days later.
                            WeeksStartDate = WeeksStartDate.AddDays(7)
                            TextWeek = Format(WeeksStartDate, "dd/MM/yy").ToString + " - " + Format((WeeksStartDate.AddDays(4)), "dd/MM/yy").ToString

                        Next
                        ' Only the rows created in the loop are pending, so this sends one INSERT
                        ' per new week.
                        mySqlDataAdapter.Update(ds_ForecastDays, dt_ForecastDays.TableName)
                    End If
                    ' Clearing DataSource first makes the grid rebuild its binding for the new
                    ' table object.
                    gridexQKFSProgramDays.DataSource = Nothing
                    gridexQKFSProgramDays.DataSource = ds_ForecastDays.Tables("dt_Days")


                End Using
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Writes the five weekday values shown in the day grid back to the stored day rows of the
    ''' current forecast and program.
    ''' </summary>
    Private Sub butSaveWeek_Click(sender As Object, e As EventArgs) Handles butSaveWeek.Click

        Dim ds_ForecastDays As New DataSet
        Dim dt_ForecastDays As New DataTable
        dt_ForecastDays.TableName = "dt_Days"

        ' The forecast is taken from cboForecastsTerms and the program from
        ' SelectedQKFSProgramGuid, the same field butCreateProgramDays passes when it seeds the
        ' weeks.
        Dim drPeriods As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}' ", cboForecastsTerms.SelectedValue.ToString)).FirstOrDefault
        Dim ChosenForecast As String = drPeriods.Item("QKFSForecastsGuid").ToString

        Using mySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString())
            Using mySqlDataAdapter = New MySqlDataAdapter("Select * From QKFSProgramDays Where QKFSForecastGuid = @ForecastGuid and QKFSProgramGuid = @ProgramGuid Order by YearWeek  ", mySqlConnection)
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", ChosenForecast)
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", If(SelectedQKFSProgramGuid, "").ToString)
                Using mySqlCommandBuilder = New MySqlCommandBuilder(mySqlDataAdapter)
                    mySqlDataAdapter.Fill(dt_ForecastDays)
                    ds_ForecastDays.Tables.Add(dt_ForecastDays)

                    Dim ProgramDaysRows As GridEXRow() = gridexQKFSProgramDays.GetRows
                    For Each gridRow As GridEXRow In ProgramDaysRows
                        ' Grid rows are matched to stored rows by YearWeek; a grid row with no
                        ' stored match is skipped and nothing is inserted for it.
                        Dim dr As DataRow = dt_ForecastDays.Select(String.Format("YearWeek = '{0}' ", gridRow.Cells("YearWeek").Value)).FirstOrDefault

                        If Not IsNothing(dr) Then
                            dr.Item("Monday") = gridRow.Cells("Monday").Value
                            dr.Item("Tuesday") = gridRow.Cells("Tuesday").Value
                            dr.Item("Wednesday") = gridRow.Cells("Wednesday").Value
                            dr.Item("Thursday") = gridRow.Cells("Thursday").Value
                            dr.Item("Friday") = gridRow.Cells("Friday").Value
                        End If
                    Next
                    ' The command builder supplies the UPDATE for the rows changed above.
                    mySqlDataAdapter.Update(ds_ForecastDays, dt_ForecastDays.TableName)
                End Using
            End Using
        End Using



    End Sub

    ''' <summary>
    ''' Adds the selected child to the selected program under the chosen forecast, then recounts
    ''' that program's enrolments for the forecast's year and period and stores the count on the
    ''' program.
    ''' </summary>
    Private Sub butAddChild_Click(sender As Object, e As EventArgs) Handles butAddChild.Click

        Dim ForecastYear As String = ""
        Dim ForecastPeriod As String = ""
        ' The checks are nested so that a missing child, forecast or program row ends the handler
        ' before anything is written.
        If Not (IsDBNull(cboChildren.SelectedValue) Or IsNothing(cboChildren.SelectedValue)) Then
            If Not IsDBNull(cboForecastsEnrolments.SelectedValue) Then
                If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
                    ' Cell 1 of the program grid holds the program GUID, as it does in the other
                    ' handlers that read this grid.
                    SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
                Else
                    MsgBox("Program Not Selected", , "Opps - No Program")
                    Exit Sub
                End If

                Dim NewCentreChild As String = cboChildren.SelectedValue.ToString
                Dim NewQKFSFormsGuid As String = cboForecastsEnrolments.SelectedValue.ToString
                Dim foundForecast As DataRow() = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", NewQKFSFormsGuid))

                If foundForecast.Length > 0 Then
                    ' Year and Period come from the forecast picked in cboForecastsEnrolments,
                    ' while the row's forecast GUID below comes from SelectedQKFSForecastGuid.
                    ForecastYear = foundForecast(0)("Year")
                    ForecastPeriod = foundForecast(0)("Period")
                Else
                    MsgBox("Forecast Not Selected", , "Forecast?")
                    Exit Sub
                End If

                ' The duplicate check only sees what RefreshEnroledChildren last loaded into
                ' table_Enrolments, which is limited to the stored forecast and program.
                Dim DTFound As DataRow = ds_ProgramGroup.Tables("table_Enrolments").Select(String.Format("QKFSProgramGuid = '{0}' and ChildrenGuid  =  '{1}'", SelectedQKFSProgramsGuid, NewCentreChild)).FirstOrDefault

                If Not IsNothing(DTFound) Then
                    MsgBox("Child Already Enrolled", , "Opps - No Change")
                Else

                    Dim dtChilddt As DataTable = gblDBConnector.GetDataTable(String.Format("Select * From Children Where ChildrenGuid = '{0}'", NewCentreChild))
                    Dim NewChildRow = ds_ProgramGroup.Tables("table_Enrolments").NewRow
                    NewChildRow.Item("QKFSProgramEnrolmentsGuid") = Guid.NewGuid.ToString
                    NewChildRow.Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                    NewChildRow.Item("ChildrenGuid") = cboChildren.SelectedValue.ToString
                    NewChildRow.Item("QKFSProgramGuid") = SelectedQKFSProgramsGuid
                    NewChildRow.Item("ChildsFullName") = cboChildren.Text
                    ' The date of birth is taken from the first row the Children query returns for
                    ' this GUID.
                    NewChildRow.Item("ChildsDOB") = dtChilddt.Rows(0).Item("DOB")

                    NewChildRow.Item("QKFSForecastsGuid") = SelectedQKFSForecastGuid
                    NewChildRow.Item("Period") = ForecastPeriod
                    NewChildRow.Item("Year") = ForecastYear
                    NewChildRow.Item("CreatedBy") = clsCentreDetails.KMLoginFullName
                    NewChildRow.Item("CreatedOn") = DateTime.Now
                    NewChildRow.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    NewChildRow.Item("ModifiedOn") = DateTime.Now

                    ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(NewChildRow)
                    gblDBConnector.GetDataAdapter()
                    Dim holdConn As IDbConnection = gblDBConnector.GetDBConnection
                    Dim holdAdapter As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(CType(holdConn, MySqlConnection),
                                                                                          "Select * from QKFSProgramEnrolments",
                                                                                          "table_Enrolments")
                    ' The adapter is built from QKFSProgramEnrolments so the added row can be
                    ' written back to that table.
                    holdAdapter.Update(ds_ProgramGroup)

                    Dim dt_Programs As New DataTable
                    Dim ds_ProgramNames As New DataSet
                    dt_Programs.TableName = "dtUpdatePrograms"

                    ' The count covers every enrolment for the program with the same year and
                    ' period, whatever its forecast; with two already stored, adding this child
                    ' gives 3.
                    Dim UpdateKnownEnrolmentCount = gblDBConnector.GetSQLValue(String.Format("Select Count(*) As NoOfEnrolments from QKFSProgramEnrolments Where QKFSProgramGuid  = '{0}' and Year = '{1}' and Period = '{2}' ", SelectedQKFSProgramsGuid, ForecastYear, ForecastPeriod))

                    Using mySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString())
                        ' All programs are loaded, but only the one row changed below is marked as
                        ' modified, so Update writes only that program.
                        Using mySqlDataAdapter = New MySqlDataAdapter("Select * From QKFSPrograms", mySqlConnection)
                            Using mySqlCommandBuilder = New MySqlCommandBuilder(mySqlDataAdapter)
                                mySqlDataAdapter.Fill(dt_Programs)
                                ds_ProgramNames.Tables.Add(dt_Programs)

                                Dim drProgramsOrig As DataRow = dt_Programs.Select(String.Format("QKFSProgramsGuid  = '{0}'", SelectedQKFSProgramsGuid)).FirstOrDefault
                                If Not IsNothing(drProgramsOrig) Then
                                    drProgramsOrig.Item("programKnownEnrolments") = UpdateKnownEnrolmentCount
                                End If
                                mySqlDataAdapter.Update(ds_ProgramNames, "dtUpdatePrograms")
                            End Using
                        End Using
                    End Using

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the cell a new format style of its own, so any style it had before is replaced and
    ''' only the back colour is set.
    ''' </summary>
    Private Sub SetCellBackColor(ByVal cell As GridEXCell, ByVal color As Color)
        cell.FormatStyle = New GridEXFormatStyle()
        cell.FormatStyle.BackColor = color
    End Sub

    Private Sub but0_Click(sender As Object, e As EventArgs) Handles but0.Click

        ' Each numbered button stores its number as the value that a click on a weekday cell will
        ' write, and tints the days box to show which value is active.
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

    ''' <summary>
    ''' Allocates the chosen employee to a program, copying the name and qualification fields from
    ''' CentreEmployees into the new row.
    ''' </summary>
    Private Sub butAddTeacher_Click(sender As Object, e As EventArgs) Handles butAddTeacher.Click

        ' With no program row selected, the GUID stored by an earlier selection is used.
        If dgvQKFSProgramsTeachers.SelectedRows.Count > 0 Then
            SelectedQKFSProgramsGuid = dgvQKFSProgramsTeachers.SelectedRows(0).Cells(1).Value.ToString
        End If

        Dim NewTeacher As Object = cboTeachers.SelectedValue
        Dim dt_QKFSProgram As DataTable = gblDBConnector.GetDataTable(String.Format("Select  * From CentreEmployees Where CentreEmployeesGuid = '{0}'", NewTeacher))

        ' The duplicate test checks the same program and employee pair among the rows already in
        ' table_Teachers.
        Dim DTFound As DataRow = ds_ProgramGroup.Tables("table_Teachers").Select(String.Format("QKFSProgramGuid = '{0}' and CentreEmployeesGuid  =  '{1}'", SelectedQKFSProgramsGuid, NewTeacher)).FirstOrDefault
        If Not IsNothing(DTFound) Then
            MsgBox("Teacher Already Allocated", , "Opps - No Change")
            Exit Sub
        End If
        Dim NewProgramTeacherRow = ds_ProgramGroup.Tables("table_Teachers").NewRow
        NewProgramTeacherRow.Item("QKFSProgramTeachersGuid") = Guid.NewGuid.ToString


        NewProgramTeacherRow.Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        NewProgramTeacherRow.Item("CentreEmployeesGuid") = cboTeachers.SelectedValue.ToString
        NewProgramTeacherRow.Item("QKFSProgramGuid") = SelectedQKFSProgramsGuid
        NewProgramTeacherRow.Item("teacherNameFirst") = dt_QKFSProgram(0).Item("Firstname")
        NewProgramTeacherRow.Item("teacherNameLast") = dt_QKFSProgram(0).Item("Surname")
        ' The full name is the first name and surname joined by one space.
        NewProgramTeacherRow.Item("teacherFullName") = dt_QKFSProgram(0).Item("Firstname") & " " & dt_QKFSProgram(0).Item("Surname")
        NewProgramTeacherRow.Item("teacherQualificationStatus") = dt_QKFSProgram(0).Item("QualificationStatus")
        NewProgramTeacherRow.Item("teacherQualificationDescription") = dt_QKFSProgram(0).Item("QualificationDescription")

        ds_ProgramGroup.Tables("table_Teachers").Rows.Add(NewProgramTeacherRow)

        gblDBConnector.GetDataAdapter()
        Dim holdConn As IDbConnection = gblDBConnector.GetDBConnection
        Dim holdAdapter As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(CType(holdConn, MySqlConnection),
                                                                              "select * from QKFSProgramTeachers ",
                                                                              "table_Teachers")
        ' Only table_Teachers is passed, so other tables in the dataset are not written by this
        ' call.
        holdAdapter.Update(ds_ProgramGroup, "table_Teachers")

    End Sub

    ''' <summary>
    ''' Removes the selected allocation with a direct DELETE keyed by its row GUID, then deletes the
    ''' bound row from the grid's table.
    ''' </summary>
    Private Sub butRemoveTeacher_Click(sender As Object, e As EventArgs) Handles butRemoveTeacher.Click
        If dgvQKFSTeachersAllocated.SelectedRows.Count > 0 Then
            Dim SelectedProgramGUID = dgvQKFSTeachersAllocated.SelectedRows.Item(0).Cells("QKFSProgramTeachersGuid").Value
            Dim SQLCommandString As String = String.Format("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = '{0}' ", SelectedProgramGUID)
            gblDBConnector.ExecuteNonQuery(SQLCommandString)
            CType(dgvQKFSTeachersAllocated.SelectedRows.Item(0).DataBoundItem, DataRowView).Delete()
        End If
        ' The helper delete has already removed this row from the database, and the bound DataRow
        ' has been marked as deleted. AcceptChanges commits that locally so the
        ' following adapter Update does not send a second DELETE for it.
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()

        gblDBConnector.GetDataAdapter()
        Dim holdConn As IDbConnection = gblDBConnector.GetDBConnection
        Dim holdAdapter As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(CType(holdConn, MySqlConnection),
                                                                              "select * from QKFSProgramTeachers ",
                                                                              "table_Teachers")
        holdAdapter.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()
    End Sub

    ''' <summary>
    ''' Removes the selected child's enrolment in the same way as a teacher allocation, unless its
    ''' forecast is already lodged.
    ''' </summary>
    Private Sub butRemoveChildFromProgram_Click(sender As Object, e As EventArgs) Handles butRemoveChildFromProgram.Click
        If dgvQKFSEnrolmentsAllocation.SelectedRows.Count > 0 Then
            ' BoolCheck on ForecastLodged blocks the removal and shows a message instead.
            If BoolCheck(dgvQKFSEnrolmentsAllocation.SelectedRows.Item(0).Cells("ForecastLodged").Value) Then
                MsgBox("Unable to Remove Child from Forecast", , "Forecast Lodged")
                Exit Sub
            End If
            Dim SelectedProgramEnrolemntGUID = dgvQKFSEnrolmentsAllocation.SelectedRows.Item(0).Cells("QKFSProgramEnrolmentsGuid").Value
            Dim SQLCommandString As String = String.Format("Delete From QKFSProgramEnrolments Where QKFSProgramEnrolmentsGuid = '{0}' ", SelectedProgramEnrolemntGUID)
            gblDBConnector.ExecuteNonQuery(SQLCommandString)
            CType(dgvQKFSEnrolmentsAllocation.SelectedRows.Item(0).DataBoundItem, DataRowView).Delete()
        End If
        ' The helper delete has already removed this enrolment from the database. Committing the
        ' enrolments here keeps the deleted bound row from reaching the adapter Update as a pending
        ' change.
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()

        gblDBConnector.GetDataAdapter()
        Dim holdConn As IDbConnection = gblDBConnector.GetDBConnection
        Dim holdAdapter As MySqlDataAdapter = gblDBConnector.BuildDataAdapter(CType(holdConn, MySqlConnection),
                                                                              "select * from QKFSProgramEnrolments ",
                                                                              "table_Enrolments")
        holdAdapter.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()
    End Sub

    Private Sub dgvQKFSProgramsEnrolments_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

        dgvQKFSEnrolmentsAllocation.Refresh()

        Exit Sub

    End Sub

    Private Sub cboForecastsEnrolments_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectionChangeCommitted
        ' The expression reads as (FormStatus = "Loading") = False, so this runs only once the
        ' form has finished loading.
        If FormStatus = "Loading" = False Then
            If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
                SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
            Else
                SelectedQKFSProgramsGuid = ""
            End If
            ' The stored forecast GUID has to be set before the terms combo is synced, because the
            ' refresh that combo's change triggers reads it.
            SelectedQKFSForecastGuid = cboForecastsEnrolments.SelectedValue.ToString

            ' Setting this value can raise cboForecastsTerms_SelectedIndexChanged, which also
            ' refreshes the days and enrolments.
            cboForecastsTerms.SelectedValue = SelectedQKFSForecastGuid
            RefreshProgramDays()

            RefreshEnroledChildren()
            ' Moves the forecast binding source to the row with the same GUID, so bound controls
            ' show the chosen forecast.
            BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", SelectedQKFSForecastGuid)

        End If


    End Sub

    Private Sub dgvDisplayProgramsEnrolments_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplayProgramsEnrolments.CellClick
        ' The forecast is taken from the terms combo and the program from cell 1 of the clicked
        ' row, and then the enrolment list is reloaded for that pair.
        SelectedQKFSForecastGuid = cboForecastsTerms.SelectedValue.ToString
        ' The current row is the one clicked: where no row was selected, Mono raises CellClick before it selects one.
        SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.CurrentRow.Cells(1).Value.ToString

        RefreshEnroledChildren()

    End Sub

    Private Sub cboForecastsEnrolments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectedIndexChanged
        ' The enrolment list is reloaded using the stored forecast GUID, not this combo's value.
        If FormStatus = "Loading" = False Then
            RefreshEnroledChildren()
        End If

    End Sub

    Private Sub cboForecastsTerms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsTerms.SelectedIndexChanged
        If FormStatus = "Loading" = False Then
            ' SelectedValue can be Nothing while the combo has no selection, and then nothing is
            ' refreshed.
            If Not IsNothing(cboForecastsTerms.SelectedValue) Then
                Dim ChosenForecastsGuid As String = cboForecastsTerms.SelectedValue.ToString
                BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", ChosenForecastsGuid)


                RefreshProgramDays()
                RefreshEnroledChildren()

            End If
        End If
    End Sub
    Private Sub butRefreshEnrolments_Click(sender As Object, e As EventArgs) Handles butRefreshEnrolments.Click
        RefreshEnroledChildren()


    End Sub
    ''' <summary>
    ''' Replaces table_Enrolments in ds_ProgramGroup with the enrolments for the stored forecast and
    ''' program, numbers them and binds them to the allocation grid.
    ''' </summary>
    Private Sub RefreshEnroledChildren()

        lblSelectAProgram.Visible = False
        ' The table is removed and added again under the same name, so the adding and removing
        ' handlers always work on the pair that was loaded last.
        If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then
            ds_ProgramGroup.Tables.Remove("table_Enrolments")
        End If
        Dim dt_Children As DataTable = New DataTable
        dt_Children.TableName = "table_Enrolments"


        Using mySqlConnection = New MySqlConnection(gblDBConnector.GetConnectionString())
            Using mySqlDataAdapter = New MySqlDataAdapter("Select * from QKFSProgramEnrolments Where QKFSForecastsGuid = @ForecastGuid and  QKFSProgramGuid = @ProgramGuid Order By ChildsFullName ", mySqlConnection)
                ' Nothing GUIDs are sent as empty strings, so an unset forecast or program loads
                ' no rows rather than raising an error.
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ForecastGuid", If(SelectedQKFSForecastGuid, "").ToString)
                mySqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ProgramGuid", If(SelectedQKFSProgramsGuid, "").ToString)
                mySqlDataAdapter.Fill(dt_Children)
            End Using
            ds_ProgramGroup.Tables.Add(dt_Children)
        End Using
        ' RC is a column that exists only in memory, holding each child's position in name order;
        ' children A, B and C get 1, 2 and 3.
        dt_Children.Columns.Add("RC", GetType(Int32))
        Dim RC = 1
        For Each DTrow In dt_Children.Rows

            DTrow("RC") = RC
            RC += 1
        Next

        ' With columns not generated automatically, the grid shows only the columns defined for
        ' it, so the added RC column appears only where one of those is bound to it.
        dgvQKFSEnrolmentsAllocation.AutoGenerateColumns = False
        dgvQKFSEnrolmentsAllocation.DataSource = Nothing
        dgvQKFSEnrolmentsAllocation.DataSource = ds_ProgramGroup.Tables("table_Enrolments")

    End Sub

    ''' <summary>
    ''' Cell 0 of the forecast grid holds the forecast GUID, which is stored and pushed into both
    ''' forecast combos before the days are reloaded.
    ''' </summary>
    Private Sub dgvForecasts_Click(sender As Object, e As EventArgs) Handles dgvForecasts.Click
        If dgvForecasts.SelectedRows.Count > 0 Then
            Dim newForecastsGuid As String = dgvForecasts.SelectedRows.Item(0).Cells(0).Value.ToString
            SelectedQKFSForecastGuid = newForecastsGuid
            cboForecastsTerms.SelectedValue = newForecastsGuid
            cboForecastsEnrolments.SelectedValue = newForecastsGuid
            RefreshProgramDays()
        End If

    End Sub

    ''' <summary>
    ''' The Click event gives no coordinates, so the handler reads the mouse position, converts it
    ''' to grid coordinates and hit-tests it to find the column.
    ''' </summary>
    Private Sub GridProgramDays_Click(sender As Object, e As EventArgs) Handles gridexQKFSProgramDays.Click

        Dim selectedDayRow As GridEXRow = gridexQKFSProgramDays.GetRow
        If selectedDayRow Is Nothing Then
            Exit Sub
        End If
        Dim selectedDRV As DataRowView = selectedDayRow.DataRow
        If selectedDRV Is Nothing Then
            Exit Sub
        End If


        Dim ColumnName As String
        Dim pt As Point = System.Windows.Forms.Control.MousePosition
        pt = gridexQKFSProgramDays.PointToClient(pt)
        Select Case gridexQKFSProgramDays.HitTest(pt.X, pt.Y)
            ' Clicks on headers or other areas outside a cell change nothing.
            Case GridArea.Cell

                ColumnName = gridexQKFSProgramDays.ColumnFromPoint(pt.X, pt.Y).Key

                Select Case ColumnName

                    Case "Monday"

                        ' Wrapping the assignment in BeginEdit and EndEdit commits the value to
                        ' the row; with button 3 chosen, a click on Monday sets that week's Monday
                        ' to 3.
                        selectedDayRow.BeginEdit()
                        selectedDayRow.Cells("Monday").Value = SelectedProgramType
                        selectedDayRow.EndEdit()


                    Case "Tuesday"

                        selectedDayRow.BeginEdit()
                        selectedDayRow.Cells("Tuesday").Value = SelectedProgramType
                        selectedDayRow.EndEdit()

                    Case "Wednesday"

                        selectedDayRow.BeginEdit()
                        selectedDayRow.Cells("Wednesday").Value = SelectedProgramType
                        selectedDayRow.EndEdit()

                    Case "Thursday"

                        selectedDayRow.BeginEdit()
                        selectedDayRow.Cells("Thursday").Value = SelectedProgramType
                        selectedDayRow.EndEdit()

                    Case "Friday"

                        selectedDayRow.BeginEdit()
                        selectedDayRow.Cells("Friday").Value = SelectedProgramType
                        selectedDayRow.EndEdit()

                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Passes the stored forecast GUID and SelectedQKFSProgramGuid, the program field butSaveWeek
    ''' also reads, which is separate from SelectedQKFSProgramsGuid used by the enrolment and
    ''' teacher handlers.
    ''' </summary>
    Private Sub butCreateProgramDays_Click(sender As Object, e As EventArgs) Handles butCreateProgramDays.Click
        CreateProgramDays(SelectedQKFSForecastGuid, SelectedQKFSProgramGuid)

    End Sub
End Class
