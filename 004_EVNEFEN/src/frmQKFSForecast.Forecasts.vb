' Loads term forecasts, the programs linked to each forecast, enrolments, teachers and program
' days from MySQL into the shared ds_ProgramGroup, and lets the user edit them.
' RefreshProgramGroup rebuilds every table, creates or checks the forecast rows, links the tables
' with DataRelations, and binds grids and combos through BindingSource_Forecasts and
' BindingSource_Programs. Selection handlers copy the current row into edit fields and store the
' chosen forecast and program keys in SelectedQKFSForecastGuid and SelectedQKFSProgramGuid, which
' the add-program button then reads. FormStatus is "Loading" while the rebuild runs, and the
' selection handlers do nothing in that state. Edits are saved with DataAdapter.Update on dataset
' tables, while duplicate cleanup sends DELETE statements straight to the database.
Imports System.Data.OleDb
Imports DordaNia.Services
Imports VALLANOR.CCS.Client
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Serilog
Imports EVNEFEN.DTO.CCMS

Partial Public Class frmQKFSForecast
    Inherits Form



    ''' <summary>
    ''' Reloads the whole forecast dataset and rebinds every grid and combo to it. Each table is
    ''' dropped from ds_ProgramGroup and added again freshly filled, so earlier unsaved edits in
    ''' those tables are discarded.
    ''' </summary>
    Private Sub RefreshProgramGroup()
        ' Selection handlers check this flag and exit, so binding changes during the reload do not
        ' copy half-loaded rows into the edit fields.
        FormStatus = "Loading"
        Dim dt_ProgramForecasts As New DataTable
        Dim dt_ProgramForecastsPrograms As New DataTable
        Dim dt_ProgramsGroup As New DataTable

        Dim dt_Enrolments As New DataTable
        Dim dt_Teachers As New DataTable
        Dim dt_ProgramDays As New DataTable


        dt_ProgramForecasts.TableName = "table_Forecasts"
        dt_ProgramForecastsPrograms.TableName = "table_ForecastsPrograms"
        dt_ProgramsGroup.TableName = "table_Programs"
        dt_Enrolments.TableName = "table_Enrolments"
        dt_Teachers.TableName = "table_Teachers"
        dt_ProgramDays.TableName = "table_ProgramDays"

        Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter("Select * From QKFSPrograms  Order by ProgramID ", cn)

                If ds_ProgramGroup.Tables.Contains("table_Forecasts") Then
                    ds_ProgramGroup.Tables.Remove("table_Forecasts")
                End If


                ' Forecast rows are read first because CreateDefaultForecasts and
                ' CheckForecastRecords work on this table as it sits in ds_ProgramGroup.
                Using da_Forecasts As New MySqlDataAdapter("select * from QKFSForecasts Where Year > '2023' Order By ForecastName ", cn)
                    da_Forecasts.Fill(dt_ProgramForecasts)
                End Using

                ds_ProgramGroup.Tables.Add(dt_ProgramForecasts)

                'Add default forecasts when none exist, otherwise check the existing ones.
                If ds_ProgramGroup.Tables("table_Forecasts").Rows.Count = 0 Then
                    CreateDefaultForecasts()
                Else
                    CheckForecastRecords()
                End If


                If ds_ProgramGroup.Tables.Contains("table_ForecastsPrograms") Then
                    ' The relation is removed before its child table because a DataSet will not
                    ' remove a table that still takes part in a relation.
                    ds_ProgramGroup.Relations.Remove("r_ForecastPrograms")
                    ds_ProgramGroup.Tables.Remove("table_ForecastsPrograms")
                End If


                'Load the programs of each forecast
                Using da_ForecastsPrograms As New MySqlDataAdapter("select * from QKFSForecastPrograms Order By QKFSProgramName ", cn)
                    da_ForecastsPrograms.Fill(dt_ProgramForecastsPrograms)
                    ' A row with no values is appended after the fill. It is in Added state, so
                    ' any later Update on this table will treat it as a pending insert unless it
                    ' is removed first.
                    Dim dr As DataRow = dt_ProgramForecastsPrograms.NewRow
                    dt_ProgramForecastsPrograms.Rows.Add(dr)
                End Using

                ds_ProgramGroup.Tables.Add(dt_ProgramForecastsPrograms)

                ' createConstraints is False, so no unique or foreign-key constraint is made.
                ' Program rows whose forecast key matches no forecast, and forecasts with a
                ' repeated key, are therefore still accepted.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ForecastPrograms",
                                                            dt_ProgramForecasts.Columns("QKFSForecastsGuid"),
                                                            dt_ProgramForecastsPrograms.Columns("QKFSForecastGuid"), False))


                'Load the programs
                If ds_ProgramGroup.Tables.Contains("table_Programs") Then
                    ds_ProgramGroup.Tables.Remove("table_Programs")
                End If

                ' The programs adapter was built at the top with the shared connection, but it is
                ' filled only here. That order puts table_Programs in the dataset before the
                ' teacher and day relations refer to its key column.
                da.Fill(dt_ProgramsGroup)
                ds_ProgramGroup.Tables.Add(dt_ProgramsGroup)

                'Load the Enrolment Instances to the forecast program
                If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then
                    ds_ProgramGroup.Tables.Remove("table_Enrolments")
                End If


                Using da_Enrolments As New MySqlDataAdapter("select * from QKFSProgramEnrolments Order By ChildsFullName ", cn)
                    da_Enrolments.Fill(dt_Enrolments)
                End Using

                ds_ProgramGroup.Tables.Add(dt_Enrolments)


                'Load the Teachers to the Program Group.
                If ds_ProgramGroup.Tables.Contains("table_Teachers") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramTeachers")
                    ds_ProgramGroup.Tables.Remove("table_Teachers")
                End If

                Using da_Teachers As New MySqlDataAdapter("select * from QKFSProgramTeachers Order By teacherFullName ", cn)
                    da_Teachers.Fill(dt_Teachers)
                End Using


                ds_ProgramGroup.Tables.Add(dt_Teachers)

                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramTeachers",
                                                            dt_ProgramsGroup.Columns("QKFSProgramsGuid"),
                                                            dt_Teachers.Columns("QKFSProgramGuid"), False))


                'Load the Program Days to the Program Group
                If ds_ProgramGroup.Tables.Contains("table_ProgramDays") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramDays")
                    ds_ProgramGroup.Tables.Remove("table_ProgramDays")
                End If

                Using da_ProgramDays As New MySqlDataAdapter("select * from QKFSProgramDays Order By QKFSForecastGuid, QKFSProgramGuid, YearWeek ", cn)
                    da_ProgramDays.Fill(dt_ProgramDays)
                End Using

                ds_ProgramGroup.Tables.Add(dt_ProgramDays)

                ' Program days hang off the program key alone, although the query also sorts by
                ' forecast key. Through this relation a program's days from every forecast appear
                ' together.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramDays",
                                                            dt_ProgramsGroup.Columns("QKFSProgramsGuid"),
                                                            dt_ProgramDays.Columns("QKFSProgramGuid"), False))

                BindingSource_Forecasts.DataSource = ds_ProgramGroup
                BindingSource_Forecasts.DataMember = "table_Forecasts"


                BindingSource_Programs.DataSource = ds_ProgramGroup
                BindingSource_Programs.DataMember = "table_Programs"


                dgvForecasts.AutoGenerateColumns = False
                ' DataSource is set to Nothing first so the grid drops its old binding before
                ' taking the rebuilt one.
                dgvForecasts.DataSource = Nothing
                dgvForecasts.DataSource = BindingSource_Forecasts

                dgvDisplayProgramsForecast.AutoGenerateColumns = False
                dgvDisplayProgramsForecast.DataSource = Nothing
                dgvDisplayProgramsForecast.DataSource = BindingSource_Forecasts
                ' Setting the relation name as DataMember makes this grid show only the
                ' forecast-program rows of the forecast that is current in
                ' BindingSource_Forecasts.
                dgvDisplayProgramsForecast.DataMember = "r_ForecastPrograms"

                ' This combo is bound to the DataTable itself rather than to a BindingSource.
                ' dgvQKFSPrograms is bound to the same table below, so the form's BindingContext
                ' gives both one shared currency position.
                cboAddProgram.DataSource = dt_ProgramsGroup
                cboAddProgram.DisplayMember = "ProgramID"
                cboAddProgram.ValueMember = "QKFSProgramsGuid"

                ' cboForecastsTerms and cboForecastsEnrolments share dt_ProgramForecasts in the
                ' same way, so picking a forecast in one moves the other as well.
                cboForecastsTerms.DataSource = dt_ProgramForecasts
                cboForecastsTerms.DisplayMember = "ForecastName"
                cboForecastsTerms.ValueMember = "QKFSForecastsGuid"

                dgvQKFSProgramsTerms.AutoGenerateColumns = False
                dgvQKFSProgramsTerms.DataSource = Nothing
                dgvQKFSProgramsTerms.DataSource = BindingSource_Forecasts
                dgvQKFSProgramsTerms.DataMember = "r_ForecastPrograms"

                dgvQKFSPrograms.AutoGenerateColumns = False
                dgvQKFSPrograms.DataSource = Nothing
                dgvQKFSPrograms.DataSource = dt_ProgramsGroup

                cboForecastsEnrolments.DataSource = dt_ProgramForecasts
                cboForecastsEnrolments.DisplayMember = "ForecastName"
                cboForecastsEnrolments.ValueMember = "QKFSForecastsGuid"

                dgvDisplayProgramsEnrolments.AutoGenerateColumns = False
                dgvDisplayProgramsEnrolments.DataSource = Nothing
                dgvDisplayProgramsEnrolments.DataSource = BindingSource_Forecasts
                dgvDisplayProgramsEnrolments.DataMember = "r_ForecastPrograms"

                dgvQKFSProgramsTeachers.AutoGenerateColumns = False
                dgvQKFSProgramsTeachers.DataSource = Nothing
                dgvQKFSProgramsTeachers.DataSource = BindingSource_Programs

                dgvQKFSTeachersAllocated.AutoGenerateColumns = False
                dgvQKFSTeachersAllocated.DataSource = Nothing
                dgvQKFSTeachersAllocated.DataSource = BindingSource_Programs
                dgvQKFSTeachersAllocated.DataMember = "r_ProgramTeachers"

            End Using
        End Using

        ' The handler is called once by hand so the child grids are refreshed even if no
        ' CurrentChanged event fired during binding.
        BindingSources_CurrentChanged(Nothing, EventArgs.Empty)
        FormStatus = "Loaded"
    End Sub

    ''' <summary>
    ''' Shows the programs of the current forecast and the teachers of the current program (see
    ''' ShowChildRows).
    ''' </summary>
    Private Sub BindingSources_CurrentChanged(sender As Object, e As EventArgs) Handles BindingSource_Forecasts.CurrentChanged, BindingSource_Programs.CurrentChanged
        BindingSource_Forecasts.ShowChildRows("r_ForecastPrograms", dgvDisplayProgramsForecast, dgvQKFSProgramsTerms, dgvDisplayProgramsEnrolments)
        BindingSource_Programs.ShowChildRows("r_ProgramTeachers", dgvQKFSTeachersAllocated)
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        ' Invalid text clears the date label. The message box only appears once more than three
        ' characters have been typed, so typing the first digits does not raise a warning on every
        ' keystroke.
        If (clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False) Then
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If

        'Date six days after the Monday of the week
        lblStartDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))

    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If (clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If

        'Date six days after the Monday of the week
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub


    ''' <summary>
    ''' Despite its name, this fills the teacher combo. Teachers are ordered and displayed as
    ''' "Surname Firstname", and the rows are filled into dt_Teachers, not into the local dt.
    ''' </summary>
    Private Sub LoadForecastsToCombo()

        Dim dt As New DataTable
        Dim dr As DataRow


        Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName))) as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus  From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", cn)
                da.Fill(dt_Teachers)
            End Using
        End Using

        ' The inserted blank row at index 0 gives the combo an empty first choice whose value is
        ' DBNull.
        dr = dt_Teachers.NewRow
        dt_Teachers.Rows.InsertAt(dr, 0)
        cboTeachers.DataSource = dt_Teachers
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"
    End Sub


    ''' <summary>
    ''' Loads visible children into cboChildren with a blank first entry, then derives year values
    ''' from the first four characters of the selected enrolment forecast's name.
    ''' </summary>
    Private Sub LoadChildrenToCombo()
        Dim dt As New DataTable
        Dim dr As DataRow

        dt.TableName = "dt_Children"

        Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, DOB, ChildrenGuid  From Children Where Visible = 1 Order by Surname, Firstname ", cn)
                da.Fill(dt)
            End Using
        End Using

        dr = dt.NewRow
        dt.Rows.InsertAt(dr, 0)
        cboChildren.DataSource = dt
        cboChildren.DisplayMember = "ChildsFullName"
        cboChildren.ValueMember = "ChildrenGuid"

        ' For a forecast named "2024 Term 1 Forecast ", ProcessYear is "2024", minDate is
        ' "202406/30" and maxDate is "2024".
        Dim ProcessYear As String = Mid(cboForecastsEnrolments.Text, 1, 4)
        Dim iminAgeyear As Integer = NumCheck(ProcessYear) - 5
        Dim imaxAgeyear As Integer = NumCheck(ProcessYear) - 4
        Dim minDate As String = Mid(cboForecastsEnrolments.Text, 1, 4) & "06/30"
        Dim maxDate As String = Mid(cboForecastsEnrolments.Text, 1, 4)


        Select Case minDate
            Case "2020"
                Dim dateFilter As String = String.Format(" DOB Between {0} and {1}", SqlDate(minDate), SqlDate(maxDate))
            Case "2019"

            Case "2018"

            Case "2017"

        End Select
    End Sub
    ''' <summary>
    ''' Fills the same cboTeachers as LoadForecastsToCombo, but orders and displays the names as
    ''' "Firstname Surname". Whichever of the two runs last sets the combo's list.
    ''' </summary>
    Private Sub LoadTeachersToCombo()
        Dim dt As New DataTable
        Dim dr As DataRow

        Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Firstname), Trim(Surname))) as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus  From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Firstname, Surname ", cn)
                da.Fill(dt)
            End Using
        End Using

        dr = dt.NewRow
        dt.Rows.InsertAt(dr, 0)
        cboTeachers.DataSource = dt
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"
    End Sub




    ''' <summary>
    ''' Clears the forecast edit fields. It does not change the selected forecast key or any dataset
    ''' row.
    ''' </summary>
    Private Sub btnNewForecast_Click(sender As Object, e As EventArgs)
        txtForecastName.Text = ""
        txtForecastDescription.Text = ""
        txtForecastName.Text = ""
        txtForecastStatus.Text = ""

    End Sub

    ''' <summary>
    ''' Links the program chosen in cboAddProgram to the selected forecast, saves the
    ''' forecast-program table, and then calls CreateProgramDays for that pair.
    ''' </summary>
    Private Sub butAddProgramToForecast_Click(sender As Object, e As EventArgs) Handles butAddProgramToForecast.Click

        ' If no forecast row is selected, SelectedQKFSForecastGuid keeps whatever value
        ' SelectForecastRow last stored.
        If (dgvForecasts.SelectedRows.Count > 0) Then

            'NB careful grid is displaying the QKFSForecastsGuid at index zero
            'Could use column name

            SelectedQKFSForecastGuid = dgvForecasts.SelectedRows(0).Cells(0).Value.ToString()

        End If

        If IsDBNull(cboAddProgram.SelectedValue) Then
            MsgBox("Select a Program from the Program Dropdown ", Nothing, "Close and Reopen Screen")
            Exit Sub
        End If

        Dim dr As DataRow
        Dim QKFSProgramGuid As Object = cboAddProgram.SelectedValue

        Dim Filter As String = ""

        ' The database is asked whether this forecast/program pair already exists, and both keys
        ' are escaped with MySqlHelper.EscapeString before they go into the filter text.
        Filter = String.Format(" QKFSForecastGuid = '{0}' and QKFSProgramGuid = '{1}'",
                               MySqlHelper.EscapeString(Convert.ToString(SelectedQKFSForecastGuid)),
                               MySqlHelper.EscapeString(Convert.ToString(QKFSProgramGuid)))

        Dim dt As DataTable = gblDBConnector.GetDataTable("Select * From QKFSForecastPrograms Where " & Filter)

        If cboAddProgram.SelectedIndex > -1 Then
            ' A new row is added only when the database has no row for the pair, so clicking
            ' repeatedly does not add the program twice. The save and CreateProgramDays below
            ' still run when the pair already exists.
            If dt.Rows.Count = 0 Then
                dr = ds_ProgramGroup.Tables("table_ForecastsPrograms").NewRow
                dr("QKFSForecastProgramsGuid") = Guid.NewGuid.ToString
                dr("CreatedOn") = Date.Now()
                dr("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                dr("ModifiedOn") = Date.Now()
                dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid

                dr("CentreGuid") = clsCentreDetails.CentreGUID.ToString()
                dr("QKFSProgramGuid") = QKFSProgramGuid.ToString()
                dr("QKFSForecastGuid") = SelectedQKFSForecastGuid.ToString()
                ' The stored names are copies of the combo text and the forecast name box at the
                ' time of the click. They are not refreshed later if those names change.
                dr("QKFSProgramName") = cboAddProgram.Text
                dr("QKFSForecastName") = txtForecastName.Text

                ds_ProgramGroup.Tables("table_ForecastsPrograms").Rows.Add(dr)
            End If

            'Save the forecast programs to the table
            Dim da1 As MySqlDataAdapter

            Dim cn1 As IDbConnection

            da1 = gblDBConnector.GetDataAdapter
            cn1 = gblDBConnector.GetDBConnection

            da1 = gblDBConnector.BuildDataAdapter(cn1, "select * from QKFSForecastPrograms ", "QKFSForecastsPrograms")

            ' This runs on the in-memory table before the adapter writes it. Update then sends
            ' every pending insert, change and delete in table_ForecastsPrograms, not only the row
            ' added above.
            ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
            da1.Update(ds_ProgramGroup, "table_ForecastsPrograms")

            CreateProgramDays(SelectedQKFSForecastGuid, QKFSProgramGuid)

        End If


    End Sub

    ''' <summary>
    ''' Called only from RefreshProgramGroup, when no forecast rows were loaded. Each year gets one
    ''' forecast per term, so at most 7 × 4 = 28 rows are added and then saved in a single Update.
    ''' </summary>
    Private Sub CreateDefaultForecasts()
        'Create forecasts for each term from 2024 to 2030. Creates only if a record does not exist already.

        Dim cn1 As IDbConnection
        Dim ywTo As String = ""
        Dim yeartoMonths As Integer = 0
        Dim ywFrom As String = "01"
        Dim TermEndYW As String = "13"

        For i = 2024 To 2030
            'For each term 1 to 4
            For t = 1 To 4

                Select Case t
                    Case 1
                        ywFrom = "01"
                        TermEndYW = "13"
                    Case 2
                        ywFrom = "14"
                        TermEndYW = "26"
                    Case 3
                        ywFrom = "27"
                        TermEndYW = "39"
                    Case 4
                        ywFrom = "40"
                        TermEndYW = "52"
                End Select

                ' Year-weeks are two year digits followed by two week digits. For i = 2026 and t =
                ' 3, Mid gives "26", so StartYearWeek is 2627 and EndYearWeek is "2639".
                yeartoMonths = CInt(Mid(i, 3, 2) & ywFrom)
                ywTo = Mid(i, 3, 2) & TermEndYW

                'Add Forecasts record if does not already exist 
                If ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and  Period = '{1}' ", CStr(i), CStr(t))).Count = 0 Then
                    Dim dr As DataRow

                    dr = ds_ProgramGroup.Tables("table_Forecasts").NewRow
                    ' The key is given here: the grid keeps this row, and the database trigger's key
                    ' would not reach it.
                    dr("QKFSForecastsGuid") = Guid.NewGuid.ToString
                    dr("CreatedOn") = Date.Now()
                    dr("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                    dr("ModifiedOn") = Date.Now()
                    dr("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid

                    dr("Period") = CStr(t)
                    dr("Year") = CStr(i)
                    ' This gives names such as "2026 Term 3 Forecast ", with a trailing space.
                    ' LoadChildrenToCombo reads the year back from the first four characters of
                    ' this name.
                    dr("ForecastName") = i & " Term " & t & " Forecast "
                    ' Every created forecast takes the description box's text at the time of the
                    ' call.
                    dr("YourDescription") = txtForecastDescription.Text
                    dr("Status") = "Not Submitted"
                    dr("SoftwareType") = "DordaNia"
                    dr("CentreGuid") = clsCentreDetails.CentreGUID.ToString()

                    dr("StartYearWeek") = yeartoMonths
                    dr("EndYearWeek") = ywTo


                    ds_ProgramGroup.Tables("table_Forecasts").Rows.Add(dr)

                End If
            Next
        Next

        'Update the DB.
        Dim da1 As MySqlDataAdapter = gblDBConnector.GetDataAdapter
        cn1 = gblDBConnector.GetDBConnection

        da1 = gblDBConnector.BuildDataAdapter(cn1, "select * from QKFSForecasts ", "QKFSForecasts")

        da1.Update(ds_ProgramGroup, "table_Forecasts")


    End Sub

    ''' <summary>
    ''' Called when forecast rows were loaded. It looks for years 2024 to 2030 and terms 1 to 4 that
    ''' have more than one forecast row in the loaded table.
    ''' </summary>
    Private Sub CheckForecastRecords()
        'Remove duplicate forecasts for the same year and term.

        Dim ywTo As String = ""
        Dim yeartoMonths As Integer = 0
        Dim ywFrom As String = "01"
        Dim TermEndYW As String = "13"

        For i = 2024 To 2030
            'For each term 1 to 4
            For t = 1 To 4

                Select Case t
                    Case 1
                        ywFrom = "01"
                        TermEndYW = "13"
                    Case 2
                        ywFrom = "14"
                        TermEndYW = "26"
                    Case 3
                        ywFrom = "27"
                        TermEndYW = "39"
                    Case 4
                        ywFrom = "40"
                        TermEndYW = "52"
                End Select

                yeartoMonths = CInt(Mid(i, 3, 2) & ywFrom)
                ywTo = Mid(i, 3, 2) & TermEndYW

                Dim rws() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("Year = '{0}' and  Period = '{1}' ", CStr(i), CStr(t)))

                ' Only the first matching row is deleted per year and term on each call, so a pair
                ' with three rows still has two after one pass.
                If rws.Count > 1 Then
                    'Delete rows with same period and year.
                    Dim ForecastsGuid As Object = rws(0).Item("QKFSForecastsGuid")
                    Dim SafeForecastsGuid As String = MySqlHelper.EscapeString(Convert.ToString(ForecastsGuid))

                    ' The forecast and the programs and program days linked to it are deleted
                    ' directly in the database. The loaded DataTable is not changed, so the
                    ' deleted row stays visible until the next RefreshProgramGroup.
                    gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSForecasts Where QKFSForecastsGuid = '{0}' ", SafeForecastsGuid))
                    gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSForecastPrograms Where QKFSForecastGuid = '{0}' ", SafeForecastsGuid))
                    gblDBConnector.ExecuteNonQuery(String.Format("Delete From QKFSProgramDays Where QKFSForecastGuid = '{0}' ", SafeForecastsGuid))

                End If

            Next
        Next

    End Sub


    ''' <summary>
    ''' Writes the description box into the bound row of the selected forecast and saves it.
    ''' SelectedRows(0) requires at least one selected row, otherwise indexing throws.
    ''' </summary>
    Private Sub SaveForecastDescription()
        'How to retrieve current selected row in datagridview and store in datarow using DataBoundItem property
        Dim dr As DataRow = Nothing
        Dim rowCount As Integer = dgvForecasts.SelectedRows.Count

        Dim drv As DataRowView = dgvForecasts.SelectedRows(0).DataBoundItem
        dr = drv.Row

        dr("YourDescription") = txtForecastDescription.Text

        Dim da1 As MySqlDataAdapter

        Dim cn1 As IDbConnection

        da1 = gblDBConnector.GetDataAdapter
        cn1 = gblDBConnector.GetDBConnection

        ' The adapter's select is limited to this one forecast key, but Update still sends every
        ' pending change in table_Forecasts.
        da1 = gblDBConnector.BuildDataAdapter(cn1, String.Format("select * from QKFSForecasts Where QKFSForecastsGuid = '{0}' ", MySqlHelper.EscapeString(Convert.ToString(dr("QKFSForecastsGuid")))), "QKFSForecasts")
        da1.Update(ds_ProgramGroup, "table_Forecasts")

    End Sub

    ''' <summary>
    ''' Marks the selected forecast row Deleted through its DataRowView and then saves the table.
    ''' The save runs even when nothing is selected, and it then sends any other pending changes in
    ''' table_Forecasts.
    ''' </summary>
    Private Sub btnDeleteForecast_Click(sender As Object, e As EventArgs)
        If (dgvForecasts.SelectedRows.Count > 0) Then
            Dim dgvForecastsGuid As Object

            dgvForecastsGuid = dgvForecasts.SelectedRows(0).Cells(0).Value
            ' Deleting the selected row's bound DataRow means the Update below issues the
            ' delete. Linked forecast programs and program days are not touched.
            CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView).Delete()

        End If


        Dim da1 As MySqlDataAdapter

        Dim cn1 As IDbConnection

        da1 = gblDBConnector.GetDataAdapter
        cn1 = gblDBConnector.GetDBConnection

        da1 = gblDBConnector.BuildDataAdapter(cn1, "select * from QKFSForecasts ", "QKFSForecasts")

        da1.Update(ds_ProgramGroup, "table_Forecasts")
    End Sub

    ''' <summary>
    ''' Copies the selected forecast into the edit fields. It returns early during reloads and when
    ''' no row is selected.
    ''' </summary>
    Private Sub dgvForecasts_SelectionChanged(sender As Object, e As EventArgs) Handles dgvForecasts.SelectionChanged
        If FormStatus = "Loading" Or dgvForecasts.SelectedRows.Count = 0 Then Exit Sub

        Dim dr As DataRow = Nothing
        Dim rowCount As Integer = dgvForecasts.SelectedRows.Count

        Dim drv As DataRowView = dgvForecasts.SelectedRows(0).DataBoundItem
        dr = drv.Row

        If Not dr Is Nothing Then
            SelectForecastRow(dr)
        End If

    End Sub

    ''' <summary>
    ''' Fills the forecast edit fields from a forecast row and stores its key in
    ''' SelectedQKFSForecastGuid, which butAddProgramToForecast_Click uses when no grid row is
    ''' selected. A blank description is shown as the forecast name instead.
    ''' </summary>
    Private Sub SelectForecastRow(ByVal dr As DataRow)
        Dim YourDescriptiontext As String = ""
        If Trim(dbNullCheck(dr("YourDescription"))).Length = 0 Then
            YourDescriptiontext = dbNullCheck(dr("Forecastname"))
        Else
            YourDescriptiontext = dbNullCheck(dr("YourDescription"))
        End If

        SelectedQKFSForecastGuid = dbNullCheck(dr("QKFSForecastsGuid").ToString())

        txtForecastGuid.Text = SelectedQKFSForecastGuid
        txtForecastName.Text = dbNullCheck(dr("Forecastname"))
        txtForecastDescription.Text = YourDescriptiontext

        txtForecastStatus.Text = dbNullCheck(dr("Status"))


        ' Setting these boxes fires txtStartYW_TextChanged and txtEndYW_TextChanged, which fill
        ' the date labels from the stored year-weeks.
        txtStartYW.Text = dbNullCheck(dr("StartYearWeek"))
        txtEndYW.Text = dbNullCheck(dr("EndYearWeek"))


        Dim drp As DataRow = Nothing

        ' The program key comes from the forecast-programs grid, which follows the current
        ' forecast through r_ForecastPrograms. With no selected row it is set to an empty string.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            Dim drv As DataRowView = dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem
            drp = drv.Row

            SelectedQKFSProgramGuid = dbNullCheck(drp("QKFSProgramGuid")).ToString()
        Else
            SelectedQKFSProgramGuid = ""
        End If

    End Sub

    ''' <summary>
    ''' Rejects every typed character for which Char.IsNumber is false by marking the key event
    ''' handled.
    ''' </summary>
    Private Sub txtForecastYear_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Copies the selected program row into the program edit fields. It returns early during
    ''' reloads and when no row is selected.
    ''' </summary>
    Private Sub dgvQKFSPrograms_SelectionChanged(sender As Object, e As EventArgs) Handles dgvQKFSPrograms.SelectionChanged

        If FormStatus = "Loading" Or dgvQKFSPrograms.SelectedRows.Count = 0 Then Exit Sub

        Dim dr As DataRow = Nothing
        Dim rowCount As Integer = dgvQKFSPrograms.SelectedRows.Count

        Dim drv As DataRowView = dgvQKFSPrograms.SelectedRows(0).DataBoundItem
        dr = drv.Row

        If Not dr Is Nothing Then
            SelectProgramsRow(dr)
        End If

    End Sub

    ''' <summary>
    ''' Stores the program key and fills the program editor. The column programUnknownKindyPlus is
    ''' shown in txtprogramUnknownKFSPlus.
    ''' </summary>
    Private Sub SelectProgramsRow(ByVal dr As DataRow)

        SelectedQKFSProgramGuid = dbNullCheck(dr("QKFSProgramsGuid").ToString())

        txtProgramID.Text = dbNullCheck(dr("ProgramID"))
        txtprogramKnownEnrolments.Text = dbNullCheck(dr("programKnownEnrolments"))
        txtprogramUnknownEnrolments.Text = dbNullCheck(dr("programUnknownEnrolments"))
        txtprogramOutOfPocketFee.Text = dbNullCheck(dr("programOutOfPocketFee"))
        txtprogramUnknownFTB.Text = dbNullCheck(dr("programUnknownFTB"))
        txtprogramUnknownKFSPlus.Text = dbNullCheck(dr("programUnknownKindyPlus"))

        'Program Start
        dtpEndTime.Value = DBToTimeDTP(dr("ProgramFinishTime"), GetTodayTime(0, 0, 0))
        dtpStartTime.Value = DBToTimeDTP(dr("ProgramStartTime"), GetTodayTime(0, 0, 0))
        ' The "N2" format always shows two decimals, so 6.5 hours is displayed as "6.50" under the
        ' current culture's separators.
        txtProgramHours.Text = Format(DecCheck(dr("programHours")), "N2")

    End Sub


    ''' <summary>
    ''' Recalculates program hours from the two time pickers. If the start is after the finish it
    ''' shows a message and leaves the hours box unchanged.
    ''' </summary>
    Private Sub StartFinishChanged(sender As Object, e As EventArgs)

        Dim nStartTime, nFinishTime As Date
        nStartTime = dtpStartTime.Value
        nFinishTime = dtpEndTime.Value

        If nStartTime > nFinishTime Then
            MsgBox("Start time can not be greater the end time", Nothing, "Invalid Times")
            Exit Sub
        End If

        ' The full Date values are subtracted, so the pickers' date parts count too. With both on
        ' the same day, 08:00 to 14:30 gives 6.5 hours.
        Dim daydifference As TimeSpan = nFinishTime.Subtract(nStartTime)
        txtProgramHours.Text = Math.Round(daydifference.TotalHours, 2)
    End Sub

    ''' <summary>
    ''' Clears the program edit fields for a new entry and resets the selected program key. The
    ''' start and finish time pickers keep their values.
    ''' </summary>
    Private Sub butNewProgram_Click(sender As Object, e As EventArgs) Handles butNewProgram.Click
        txtProgramID.Text = ""
        txtprogramOutOfPocketFee.Text = ""
        txtProgramHours.Text = ""
        txtprogramKnownEnrolments.Text = ""
        txtprogramUnknownEnrolments.Text = ""
        txtprogramUnknownKFSPlus.Text = ""
        txtprogramUnknownFTB.Text = ""
        SelectedQKFSProgramGuid = Guid.Empty.ToString()

    End Sub

End Class
