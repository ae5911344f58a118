' Loads a centre's forecast, program, enrolment, teacher and program-day records from MySQL into
' one DataSet when the form loads. It links those tables with relations and binds the form's grids
' and combo boxes to them. Master grids follow BindingSource_Forecasts and BindingSource_Programs.
' Detail grids bind through the relations r_ForecastPrograms and r_ProgramTeachers, so they show
' only the rows of the current forecast or program. Two week-number text boxes turn a typed
' year-week into start and end dates shown in labels, and a query fills cboTeachers with
' kindergarten teachers.
Imports VALLANOR.CCS.Client
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.Logging
Imports MySql.Data.MySqlClient
Imports Serilog
Imports System.Windows.Threading

Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    Private Sub frmQKFSAcquittal2024_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' RefreshProgramGroup runs first because it builds the tables, relations and binding
        ' sources that the grids and combo boxes below rely on.
        RefreshProgramGroup()
        LoadChildrenToCombo()
        LoadTeachersToCombo()
        ShowHideButtons()
        lblSelectAProgramMessage.Visible = True
        ' The test-link checkbox is shown only when clsCentreDetails.IsIxririoPassword is true;
        ' otherwise it stays hidden.
        chkUseTestLink1.Visible = clsCentreDetails.IsIxririoPassword
        ' set the handlers for the start and end times
        AddHandler dtpStartTime.ValueChanged, AddressOf Me.StartFinishChanged
        AddHandler dtpEndTime.ValueChanged, AddressOf Me.StartFinishChanged
        ' Load runs on the form's thread, so CurrentDispatcher here is that thread's dispatcher,
        ' created on first access if none exists yet.
        uiDispatcher = Dispatcher.CurrentDispatcher
        Me.RunOnLoaded(Sub()
                           ' The CCS client is resolved inside the callback handed to RunOnLoaded
                           ' rather than directly in Load. GetService returns Nothing when no
                           ' ICCSClient is registered.
                           _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
                       End Sub)
    End Sub
    ''' <summary>
    ''' Hides butCreateProgramDays each time the form loads.
    ''' </summary>
    Private Sub ShowHideButtons()
        Dim intCount = gblDBConnector.GetSQLValue("Select Count(*) from QKFSForecasts")
        butCreateProgramDays.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds ds_ProgramGroup from the database. Each table is filled into a new DataTable, and
    ''' any older copy, along with the relation that points at it, is dropped before the new copy is
    ''' added. Every grid is then rebound, so the views show fresh data instead of stale rows.
    ''' </summary>
    Private Sub RefreshProgramGroup()
        FormStatus = "Loading"
        Dim Fdt As New DataTable With {.TableName = "table_Forecasts"}
        Dim FPdt As New DataTable With {.TableName = "table_ForecastsPrograms"}
        Dim Pdt As New DataTable With {.TableName = "table_Programs"}
        Dim EDT As New DataTable With {.TableName = "table_Enrolments"}
        Dim TDt As New DataTable With {.TableName = "table_Teachers"}
        Dim PDDt As New DataTable With {.TableName = "table_ProgramDays"}
        Using SQLConn2 As New MySqlConnection(gblDBConnector.GetConnectionString())
            ' All adapters share SQLConn2. Fill opens a closed connection itself and closes it
            ' again afterwards, so the connection is never opened explicitly here.
            Using dad2 As New MySqlDataAdapter("Select * From QKFSPrograms  Order by ProgramID ", SQLConn2)
                If ds_ProgramGroup.Tables.Contains("table_Forecasts") Then
                    ds_ProgramGroup.Tables.Remove("table_Forecasts")
                End If

                ' Only forecasts whose Year is above 2023 are loaded, ordered by ForecastName.
                Using dadFC As New MySqlDataAdapter("select * from QKFSForecasts Where Year > '2023' Order By ForecastName ", SQLConn2)
                    dadFC.Fill(Fdt)
                End Using

                ds_ProgramGroup.Tables.Add(Fdt)
                If ds_ProgramGroup.Tables("table_Forecasts").Rows.Count = 0 Then
                    ' We need to create the default forecasts for this centre
                    CreateDefaultForecasts()
                Else
                    ' Check whether any forecasts exist for this year
                    CheckForecastRecords()
                End If
                If ds_ProgramGroup.Tables.Contains("table_ForecastsPrograms") Then
                    ' The relation must be removed before its child table, because a DataSet
                    ' refuses to remove a table that still takes part in a relation.
                    ds_ProgramGroup.Relations.Remove("r_ForecastPrograms")
                    ds_ProgramGroup.Tables.Remove("table_ForecastsPrograms")

                End If
                Using dadFP As New MySqlDataAdapter("select * from QKFSForecastPrograms Order By QKFSProgramName ", SQLConn2)
                    dadFP.Fill(FPdt)
                    ' One empty row is appended after the fill. Its QKFSForecastGuid is null, so
                    ' the relation matches it to no forecast.
                    Dim newRowA As DataRow = FPdt.NewRow()
                    FPdt.Rows.Add(newRowA)
                End Using
                ds_ProgramGroup.Tables.Add(FPdt)
                ' Passing False means no unique or foreign-key constraints are created. Program
                ' rows whose forecast key has no parent, like the empty row above, can therefore
                ' be added without an exception.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ForecastPrograms", Fdt.Columns("QKFSForecastsGuid"), FPdt.Columns("QKFSForecastGuid"), False))


                If ds_ProgramGroup.Tables.Contains("table_Programs") Then
                    ds_ProgramGroup.Tables.Remove("table_Programs")
                End If

                dad2.Fill(Pdt)

                ds_ProgramGroup.Tables.Add(Pdt)

                If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then
                    ds_ProgramGroup.Tables.Remove("table_Enrolments")
                End If

                Using dadED As New MySqlDataAdapter("select * from QKFSProgramEnrolments Order By ChildsFullName ", SQLConn2)
                    dadED.Fill(EDT)
                End Using

                ds_ProgramGroup.Tables.Add(EDT)


                If ds_ProgramGroup.Tables.Contains("table_Teachers") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramTeachers")
                    ds_ProgramGroup.Tables.Remove("table_Teachers")

                End If
                Using dadTeach As New MySqlDataAdapter("select * from QKFSProgramTeachers Order By teacherFullName ", SQLConn2)
                    dadTeach.Fill(TDt)
                End Using
                ds_ProgramGroup.Tables.Add(TDt)
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramTeachers", Pdt.Columns("QKFSProgramsGuid"), TDt.Columns("QKFSProgramGuid"), False))


                If ds_ProgramGroup.Tables.Contains("table_ProgramDays") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramDays")
                    ds_ProgramGroup.Tables.Remove("table_ProgramDays")

                End If
                Using dadEPD As New MySqlDataAdapter("select * from QKFSProgramDays Order By QKFSForecastGuid, QKFSProgramGuid, YearWeek ", SQLConn2)
                    dadEPD.Fill(PDDt)
                End Using
                ds_ProgramGroup.Tables.Add(PDDt)
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramDays", Pdt.Columns("QKFSProgramsGuid"), PDDt.Columns("QKFSProgramGuid"), False))


                ' Both binding sources point at the whole DataSet with a table as DataMember,
                ' which lets detail grids reach child rows by naming a relation.
                BindingSource_Forecasts.DataSource = ds_ProgramGroup
                BindingSource_Forecasts.DataMember = "table_Forecasts"
                BindingSource_Programs.DataSource = ds_ProgramGroup
                BindingSource_Programs.DataMember = "table_Programs"
                ' Now data bind the Forecasts grid to the new dataset
                dgvForecasts.AutoGenerateColumns = False
                ' Clearing DataSource before assigning it forces the grid to drop its old binding
                ' and rebind to the rebuilt tables. AutoGenerateColumns is False, so only the
                ' designer's columns are shown.
                dgvForecasts.DataSource = Nothing
                dgvForecasts.DataSource = BindingSource_Forecasts

                dgvDisplayProgramsForecast.AutoGenerateColumns = False
                dgvDisplayProgramsForecast.DataSource = Nothing
                dgvDisplayProgramsForecast.DataSource = BindingSource_Forecasts
                ' With a relation as DataMember, this grid lists the programs of whichever
                ' forecast BindingSource_Forecasts currently points at.
                dgvDisplayProgramsForecast.DataMember = "r_ForecastPrograms"
                ' This combo box is bound straight to the table rather than through a binding
                ' source, so its selection is tracked apart from the grids' current row.
                cboAddProgram.DataSource = Pdt
                cboAddProgram.DisplayMember = "ProgramID"
                cboAddProgram.ValueMember = "QKFSProgramsGuid"
                cboForecastsTerms.DataSource = Fdt
                cboForecastsTerms.DisplayMember = "ForecastName"
                cboForecastsTerms.ValueMember = "QKFSForecastsGuid"
                dgvQKFSProgramsTerms.AutoGenerateColumns = False
                dgvQKFSProgramsTerms.DataSource = Nothing
                dgvQKFSProgramsTerms.DataSource = BindingSource_Forecasts
                dgvQKFSProgramsTerms.DataMember = "r_ForecastPrograms"

                dgvQKFSPrograms.AutoGenerateColumns = False
                dgvQKFSPrograms.DataSource = Nothing
                dgvQKFSPrograms.DataSource = Pdt

                cboForecastsEnrolments.DataSource = Fdt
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
        ' The handler is called once by hand, so the child views are set up for the initial
        ' current rows without waiting for a CurrentChanged event.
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


    Private Sub dgvForecasts_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvForecasts.CellFormatting

        Dim drv As DataRowView = CType(dgvForecasts.Rows(e.RowIndex).DataBoundItem, DataRowView)
        ' Rows with "Forecast Submitted" turn light green, and rows with "Acquittal Submitted"
        ' turn dark green. Any other status leaves the row's colour as it is.
        If drv("Status").ToString = "Forecast Submitted" Then
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
        End If
        If drv("Status").ToString = "Acquittal Submitted" Then
            dgvForecasts.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.DarkGreen
        End If
    End Sub
    ''' <summary>
    ''' This runs on every keystroke, so a partly typed value is checked but not reported.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message appears only once four or more characters have been typed. A shorter
            ' invalid entry just clears the date label.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If

        lblStartDate.Text = DateCheck(GetMondayDateFromYW(txtStartYW.Text))


    End Sub
    ''' <summary>
    ''' Works like the start-week handler, except the label shows the date six days after the date
    ''' for the week. For example, a Monday result is shown as the following Sunday.
    ''' </summary>
    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If

        ' Add 6 days to the end date
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))


    End Sub
    Private Sub LoadForecastsToCombo()
        Dim dtTeachers As New DataTable


        Using SQLConn4 As New MySqlConnection(gblDBConnector.GetConnectionString())
            ' CONCAT_WS skips NULL parts, so a missing first name yields just the trimmed surname
            ' instead of NULL. A surname S and first name F give "S F".
            Using dadTeachers As New MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName))) as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus " &
            " From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", SQLConn4)
                dadTeachers.Fill(dt_Teachers)
            End Using
        End Using
        ' An empty row is inserted at position 0, so the combo box's first item is blank and no
        ' teacher is chosen at first.
        Dim SelectRow As DataRow = dt_Teachers.NewRow
        dt_Teachers.Rows.InsertAt(SelectRow, 0)

        cboTeachers.DataSource = dt_Teachers
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"
    End Sub
End Class
