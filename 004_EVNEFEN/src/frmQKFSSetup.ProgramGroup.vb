' Loads the QKFS forecast, forecast-program, program, enrolment, teacher and program-day tables
' from MySQL into the form-level dataset ds_ProgramGroup and links them with data relations. It
' then binds the grids and combo boxes on the Forecasts, Terms and Enrolments tabs so that child
' grids follow the current forecast or program. Lookup combos for children and teachers are filled
' with their own queries, each with a blank first row. The year-week text boxes show the date six
' days after the Monday of the typed week. The load handler runs RefreshProgramGroup before the
' combos are filled.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports EVNEFEN.clsUserInterface
Imports CrystalDecisions.CrystalReports.Engine
Imports EVNEFEN.clsQKFS
Imports System.Data.SqlClient

Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the dataset and bindings first, then fills the child and teacher combos, then sets
    ''' button and label visibility.
    ''' </summary>
    Private Sub frmQKFSSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshProgramGroup()
        LoadChildrenToCombo()
        LoadTeachersToCombo()
        ShowHideButtons()
        lblSelectAProgramMessage.Visible = True
        ' The test-links check box is shown only when clsCentreDetails.IsIxririoPassword is true.
        chkUseTestLinks.Visible = clsCentreDetails.IsIxririoPassword

    End Sub
   

    ''' <summary>
    ''' Hides butCreateProgramDays on every call.
    ''' </summary>
    Private Sub ShowHideButtons()
        Dim _Result = gblDBConnector.GetSQLValue("Select Count(*) from QKFSForecasts")

        butCreateProgramDays.Visible = False
    End Sub

    ''' <summary>
    ''' Clears the forecast name, description and status boxes.
    ''' </summary>
    Private Sub btnNewForecast_Click(sender As Object, e As EventArgs)

        txtForecastName.Text = ""
        txtForecastDescription.Text = ""
        txtForecastName.Text = ""
        txtForecastStatus.Text = ""

    End Sub
    ''' <summary>
    ''' Rebuilds every table in ds_ProgramGroup and rebinds all dependent controls. Each table is
    ''' removed by name and added again as a freshly filled table, and its relation is rebuilt
    ''' against the new columns.
    ''' </summary>
    Private Sub RefreshProgramGroup()
        ' FormStatus stays "Loading" until every table is rebound and is set to "Loaded" at the
        ' end.
        FormStatus = "Loading"

        Dim table_Forecasts As New DataTable
        table_Forecasts.TableName = "table_Forecasts"

        Dim table_ForecastPrograms As New DataTable
        table_ForecastPrograms.TableName = "table_ForecastsPrograms"

        Dim table_Programs As New DataTable
        table_Programs.TableName = "table_Programs"

        Dim table_Enrolments As New DataTable
        table_Enrolments.TableName = "table_Enrolments"

        Dim dt_QKFSProgramTeachers As New DataTable
        dt_QKFSProgramTeachers.TableName = "table_Teachers"

        Dim table_ProgramDays As New DataTable
        table_ProgramDays.TableName = "table_ProgramDays"


        ' All adapters share this one connection. DataAdapter.Fill opens a closed connection
        ' itself and closes it again afterwards.
        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString)

            ' The programs adapter is created here but only filled further down, after forecasts
            ' and forecast programs are in place.
            Using cmdQKFSPrograms As New MySqlDataAdapter("Select * From QKFSPrograms " &
                                                            " Order by ProgramID ", conn)


                If ds_ProgramGroup.Tables.Contains("table_Forecasts") Then
                    ds_ProgramGroup.Tables.Remove("table_Forecasts")
                End If

                ' Forecasts are filtered on the Year column and sorted by name, and this ordering
                ' is what the forecast grid and combos show.
                Using daForecasts As New MySqlDataAdapter("select * from QKFSForecasts Where Year < '2024' Order By ForecastName ", conn)


                    daForecasts.Fill(table_Forecasts)
                End Using

                ds_ProgramGroup.Tables.Add(table_Forecasts)

                ' An empty forecasts result goes to CreateDefaultForecasts; otherwise the existing
                ' records go to CheckForecastRecords.
                If ds_ProgramGroup.Tables("table_Forecasts").Rows.Count = 0 Then
                    CreateDefaultForecasts()
                Else
                    CheckForecastRecords()


                End If


                If ds_ProgramGroup.Tables.Contains("table_ForecastsPrograms") Then
                    ' The relation is removed before its child table, because DataSet refuses to
                    ' remove a table that still takes part in a relation.
                    ds_ProgramGroup.Relations.Remove("r_ForecastPrograms")
                    ds_ProgramGroup.Tables.Remove("table_ForecastsPrograms")

                End If

                Using daForecastPrograms As New MySqlDataAdapter("select * from QKFSForecastPrograms " &
                                                           "Order By QKFSProgramName ", conn)
                    daForecastPrograms.Fill(table_ForecastPrograms)
                    ' A new row with no values set is appended after the sorted forecast-program
                    ' rows.
                    Dim _row = table_ForecastPrograms.NewRow()
                    table_ForecastPrograms.Rows.Add(_row)

                End Using
                ds_ProgramGroup.Tables.Add(table_ForecastPrograms)


                ' Passing False for createConstraints adds no foreign-key constraint, so
                ' forecast-program rows whose QKFSForecastGuid matches no forecast, such as the
                ' blank row, are accepted.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ForecastPrograms",
                                                           table_Forecasts.Columns("QKFSForecastsGuid"),
                                                           table_ForecastPrograms.Columns("QKFSForecastGuid"),
                                                           False))

                If ds_ProgramGroup.Tables.Contains("table_Programs") Then
                    ds_ProgramGroup.Tables.Remove("table_Programs")
                End If

                cmdQKFSPrograms.Fill(table_Programs)
                ds_ProgramGroup.Tables.Add(table_Programs)

                If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then

                    ds_ProgramGroup.Tables.Remove("table_Enrolments")
                End If
                Using daEnrolments As New MySqlDataAdapter("select * from QKFSProgramEnrolments " &
                                                           "Order By ChildsFullName ", conn)
                    daEnrolments.Fill(table_Enrolments)

                End Using


                ds_ProgramGroup.Tables.Add(table_Enrolments)

                If ds_ProgramGroup.Tables.Contains("table_Teachers") Then
                    ' As with the forecast programs, r_ProgramTeachers is removed before
                    ' table_Teachers so the table can be dropped.
                    ds_ProgramGroup.Relations.Remove("r_ProgramTeachers")
                    ds_ProgramGroup.Tables.Remove("table_Teachers")
                End If
                Using daTeachers As New MySqlDataAdapter("select * from QKFSProgramTeachers " &
                                                           "Order By teacherFullName ", conn)
                    daTeachers.Fill(dt_QKFSProgramTeachers)

                End Using
                ds_ProgramGroup.Tables.Add(dt_QKFSProgramTeachers)

                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramTeachers",
                                                        table_Programs.Columns("QKFSProgramsGuid"),
                                                        dt_QKFSProgramTeachers.Columns("QKFSProgramGuid"),
                                                        False))


                If ds_ProgramGroup.Tables.Contains("table_ProgramDays") Then


                    ds_ProgramGroup.Relations.Remove("r_ProgramDays")
                    ds_ProgramGroup.Tables.Remove("table_ProgramDays")

                End If

                ' Program days are ordered by forecast, then program, then year-week, so a
                ' program's days come in week order.
                Using daProgramDays As New MySqlDataAdapter("select * from QKFSProgramDays " &
                                                       "Order By QKFSForecastGuid, QKFSProgramGuid, YearWeek ", conn)
                    daProgramDays.Fill(table_ProgramDays)
                End Using
                ds_ProgramGroup.Tables.Add(table_ProgramDays)
                ' Program days hang off programs through QKFSProgramGuid, also without
                ' constraints.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramDays",
                                                               table_Programs.Columns("QKFSProgramsGuid"),
                                                               table_ProgramDays.Columns("QKFSProgramGuid"),
                                                               False))

                ' Both binding sources share ds_ProgramGroup. One tracks the current forecast and
                ' the other tracks the current program.
                BindingSource_Forecasts.DataSource = ds_ProgramGroup
                BindingSource_Forecasts.DataMember = "table_Forecasts"

                BindingSource1.DataSource = ds_ProgramGroup
                BindingSource1.DataMember = "table_Programs"

                'Forecasts Tab
                dgvForecasts.AutoGenerateColumns = False
                ' The DataSource is set to Nothing before rebinding so the grid releases its
                ' binding to the tables that were just replaced.
                dgvForecasts.DataSource = Nothing
                dgvForecasts.DataSource = BindingSource_Forecasts

                dgvDisplayProgramsForecast.AutoGenerateColumns = False
                dgvDisplayProgramsForecast.DataSource = Nothing
                dgvDisplayProgramsForecast.DataSource = BindingSource_Forecasts
                ' Binding with a relation name as DataMember makes the grid list only the
                ' forecast-program rows of BindingSource_Forecasts' current forecast.
                dgvDisplayProgramsForecast.DataMember = "r_ForecastPrograms"


                ' This combo is bound to table_Programs directly rather than BindingSource1, so
                ' choosing a program here does not move BindingSource1.
                cboAddProgram.DataSource = table_Programs
                cboAddProgram.DisplayMember = "ProgramID"
                cboAddProgram.ValueMember = "QKFSProgramsGuid"

                '****************************
                'Terms Tab
                cboForecastsTerms.DataSource = table_Forecasts
                ' The combo shows ForecastName and returns QKFSForecastsGuid, the parent key of
                ' r_ForecastPrograms.
                cboForecastsTerms.DisplayMember = "ForecastName"
                cboForecastsTerms.ValueMember = "QKFSForecastsGuid"

                dgvQKFSProgramsTerms.AutoGenerateColumns = False
                dgvQKFSProgramsTerms.DataSource = Nothing
                dgvQKFSProgramsTerms.DataSource = BindingSource_Forecasts
                dgvQKFSProgramsTerms.DataMember = "r_ForecastPrograms"

                dgvQKFSPrograms.AutoGenerateColumns = False
                dgvQKFSPrograms.DataSource = Nothing
                ' This grid lists every program, unfiltered, straight from table_Programs.
                dgvQKFSPrograms.DataSource = table_Programs

                '****Enrolments Tab*****
                cboForecastsEnrolments.DataSource = table_Forecasts
                ' Bound to table_Forecasts itself, so its selection is not driven by
                ' BindingSource_Forecasts.
                cboForecastsEnrolments.DisplayMember = "ForecastName"
                cboForecastsEnrolments.ValueMember = "QKFSForecastsGuid"

                dgvDisplayProgramsEnrolments.AutoGenerateColumns = False
                dgvDisplayProgramsEnrolments.DataSource = Nothing
                dgvDisplayProgramsEnrolments.DataSource = BindingSource_Forecasts
                dgvDisplayProgramsEnrolments.DataMember = "r_ForecastPrograms"


                dgvQKFSProgramsTeachers.AutoGenerateColumns = False
                dgvQKFSProgramsTeachers.DataSource = Nothing
                ' Both teacher grids use BindingSource1. The first shows programs, and the second
                ' shows the teachers of the current program through r_ProgramTeachers.
                dgvQKFSProgramsTeachers.DataSource = Me.BindingSource1

                dgvQKFSTeachersAllocated.AutoGenerateColumns = False
                dgvQKFSTeachersAllocated.DataSource = Nothing
                dgvQKFSTeachersAllocated.DataSource = Me.BindingSource1
                dgvQKFSTeachersAllocated.DataMember = "r_ProgramTeachers"

            End Using
        End Using
        ' Runs the child-row display once for whatever rows are current after the rebinding, since
        ' the bindings were replaced in code.
        BindingSources_CurrentChanged(Nothing, EventArgs.Empty)
        FormStatus = "Loaded"


    End Sub

    ''' <summary>
    ''' Shows the programs of the current forecast and the teachers of the current program (see
    ''' ShowChildRows).
    ''' </summary>
    Private Sub BindingSources_CurrentChanged(sender As Object, e As EventArgs) Handles BindingSource_Forecasts.CurrentChanged, BindingSource1.CurrentChanged
        ' This handler serves both binding sources, so a change of current row in either one
        ' refreshes both sets of child grids.
        BindingSource_Forecasts.ShowChildRows("r_ForecastPrograms", dgvDisplayProgramsForecast, dgvQKFSProgramsTerms, dgvDisplayProgramsEnrolments)
        BindingSource1.ShowChildRows("r_ProgramTeachers", dgvQKFSTeachersAllocated)
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged


        ' Runs on every keystroke and on every change made in code, so the message box is kept for
        ' texts of four or more characters that ValidateYearWeek rejects.
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then

            ' Takes the Monday of the typed year-week, passes it through DateCheck, and adds six
            ' days. The label therefore shows the last day of that week.
            lblStartDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))


        Else
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblStartDate.Text = ""
        End If
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged


        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then

            ' Same calculation as the start box: the Monday of the week plus six days.
            lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
        Else
            ' Uses the same four-character threshold as the start box, so partly typed week
            ' numbers clear the label without a message.
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblEndDate.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Runs the visible-kindergarten-teacher query into the form-level dt_Teachers table, puts a
    ''' blank row at index 0 and binds it to cboTeachers.
    ''' </summary>
    Private Sub LoadForecastsToCombo()
        Dim _dt As New DataTable

        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString)

            ' concat_ws skips NULL arguments, so a teacher with no first name is listed by surname
            ' alone, and the outer Trim removes any stray edge spaces.
            Using cmdE As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName)))" &
                                               " as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus " &
                                            " From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", conn)

                cmdE.Fill(dt_Teachers)
                Dim _row = dt_Teachers.NewRow()
                dt_Teachers.Rows.InsertAt(_row, 0)
                cboTeachers.DataSource = dt_Teachers
                cboTeachers.DisplayMember = "TeachersName"
                cboTeachers.ValueMember = "CentreEmployeesGuid"
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Lists visible children as "Surname FirstName" for cboChildren, with DOB and ChildrenGuid
    ''' carried in each row.
    ''' </summary>
    Private Sub LoadChildrenToCombo()
        Dim _dt As New DataTable
        _dt.TableName = "dt_Children"
        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using cmdE As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName)))" &
                                               " as ChildsFullName, DOB, ChildrenGuid " &
                                            " From Children Where Visible = 1 Order by Surname, Firstname ", conn)


                cmdE.Fill(_dt)
                Dim _row = _dt.NewRow()
                ' The blank row at index 0 gives the combo an empty first choice whose
                ' ChildrenGuid value is DBNull.
                _dt.Rows.InsertAt(_row, 0)
                cboChildren.DataSource = _dt
                cboChildren.DisplayMember = "ChildsFullName"
                cboChildren.ValueMember = "ChildrenGuid"
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Fills cboTeachers from a new local table each call. Only employees with Visible = 1 and
    ''' KindergartenTeacher = 1 are listed, sorted by surname and then first name.
    ''' </summary>
    Private Sub LoadTeachersToCombo()
        Dim _dt As New DataTable

        Using conn As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using cmdE As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName)))" &
                                               " as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus " &
                                            " From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", conn)


                cmdE.Fill(_dt)
                Dim _row = _dt.NewRow()
                ' Inserting the blank row at index 0 rather than appending it makes the empty
                ' entry the first item and the initial selection.
                _dt.Rows.InsertAt(_row, 0)
                cboTeachers.DataSource = _dt
                cboTeachers.DisplayMember = "TeachersName"
                cboTeachers.ValueMember = "CentreEmployeesGuid"
            End Using
        End Using
    End Sub
End Class
