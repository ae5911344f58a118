' Loads forecasts, forecast programs, programs, enrolments, teachers and program days from MySQL
' into the shared DataSet ds_ProgramGroup. It links them with DataRelations and binds grids and
' combo boxes to them through BindingSource_Forecasts and BindingSource1. Grids whose DataMember
' is a relation name show only the child rows of the current forecast or program, and
' BindingSources_CurrentChanged reapplies that filter when the current row moves. Adding a program
' to a forecast puts a row into the in-memory table_ForecastsPrograms, writes the table back
' through a data adapter, then calls CreateProgramDays. RefreshProgramGroup must run before any
' handler that reads ds_ProgramGroup tables by name.
Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and binds the program dataset first, then fills the children and teacher combo boxes,
    ''' which use their own tables and do not depend on the dataset.
    ''' </summary>
    Private Sub frmQKFSSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        RefreshProgramGroup()

        LoadChildrenToCombo()
        LoadTeachersToCombo()
        ShowHideButtons()

        ' The prompt starts visible because no program is picked when the form opens.
        lblSelectAProgramMessage.Visible = True
        ' The checkbox is shown only when clsCentreDetails.IsIxririoPassword is true.
        chkUseTestLinks.Visible = clsCentreDetails.IsIxririoPassword

    End Sub

    ''' <summary>
    ''' Reads the forecast row count through gblDBConnector, then sets the create-program-days
    ''' button's visibility.
    ''' </summary>
    Private Sub ShowHideButtons()

        Dim checkRowCount = gblDBConnector.GetSQLValue("Select Count(*) from QKFSForecasts")
        ' Program days are also created after each add in butAddProgramToForecast_Click, through
        ' CreateProgramDays.
        butCreateProgramDays.Visible = False

    End Sub
    ''' <summary>
    ''' Rebuilds every table from the database on each call and swaps it into ds_ProgramGroup under
    ''' a fixed name, then rebinds all grids and combos. FormStatus is "Loading" for the whole
    ''' rebuild and becomes "Loaded" only after the child-row filter is applied at the end.
    ''' </summary>
    Private Sub RefreshProgramGroup()
        FormStatus = "Loading"

        '========================= Forecast Table 
        Dim dt_Forecasts As New DataTable
        ' The fixed TableName is how the binding sources, DataMember settings and
        ' ds_ProgramGroup.Tables("...") lookups find this table, so renaming it breaks those
        ' bindings.
        dt_Forecasts.TableName = "table_Forecasts"

        '========================= ForecastPrograms Table
        Dim dt_ForecastsPrograms As New DataTable
        dt_ForecastsPrograms.TableName = "table_ForecastsPrograms"

        '========================== Program Table
        Dim dt_Programs As New DataTable
        dt_Programs.TableName = "table_Programs"

        Dim dt_Enrolments As New DataTable
        dt_Enrolments.TableName = "table_Enrolments"

        Dim dt_Teachers As New DataTable
        dt_Teachers.TableName = "table_Teachers"

        Dim dt_ProgramDays As New DataTable
        dt_ProgramDays.TableName = "table_ProgramDays"

        ' One connection serves every adapter below; Fill opens a closed connection itself and
        ' closes it again afterwards.
        Using DBConnection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)

            '========================= Program Data Adaptor
            Using ProgramAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From QKFSPrograms Order by ProgramID ",
                                                                                DBConnection)
                '========================= Forecasts Data Adaptor
                If ds_ProgramGroup.Tables.Contains("table_Forecasts") Then
                    ' The old copy must go first, because adding a second table with the same name
                    ' to a DataSet throws.
                    ds_ProgramGroup.Tables.Remove("table_Forecasts")
                End If
                Using ForecastsAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from QKFSForecasts " &
                                                                                            " Order By ForecastName ", DBConnection)
                    ForecastsAdaptor.Fill(dt_Forecasts)
                End Using
                ds_ProgramGroup.Tables.Add(dt_Forecasts)

                '========================= ForecastsPrograms Data Adaptor
                If ds_ProgramGroup.Tables.Contains("table_ForecastsPrograms") Then
                    ' The relation is removed before its child table, since a DataSet will not
                    ' remove a table that a relation still refers to.
                    ds_ProgramGroup.Relations.Remove("r_ForecastPrograms")
                    ds_ProgramGroup.Tables.Remove("table_ForecastsPrograms")
                End If
                Using ForecastsProgramsAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from QKFSForecastPrograms " &
                                                                                            "Order By QKFSProgramName ", DBConnection)

                    ForecastsProgramsAdaptor.Fill(dt_ForecastsPrograms)
                    Dim rowNew As DataRow

                    ' The added blank row has DBNull in every column without a default, including
                    ' QKFSForecastGuid, so it matches no forecast through r_ForecastPrograms and
                    ' does not appear in the relation-filtered grids.
                    rowNew = dt_ForecastsPrograms.NewRow()
                    dt_ForecastsPrograms.Rows.Add(rowNew)

                End Using
                ds_ProgramGroup.Tables.Add(dt_ForecastsPrograms)

                ' Passing False creates no unique or foreign-key constraints, so orphan child rows
                ' such as the blank row, or a repeated forecast guid, do not throw.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ForecastPrograms",
                                                                dt_Forecasts.Columns("QKFSForecastsGuid"),
                                                                dt_ForecastsPrograms.Columns("QKFSForecastGuid"),
                                                                False))

                '========================= Programs
                If ds_ProgramGroup.Tables.Contains("table_Programs") Then
                    ds_ProgramGroup.Tables.Remove("table_Programs")
                End If
                ' ProgramAdaptor was created at the top of the block, but it fills here, after the
                ' forecast tables, on the same connection.
                ProgramAdaptor.Fill(dt_Programs)
                ds_ProgramGroup.Tables.Add(dt_Programs)

                '========================= Enrolments Data Adaptor
                If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then
                    ds_ProgramGroup.Tables.Remove("table_Enrolments")
                End If

                Using EnrolmentsAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from QKFSProgramEnrolments " &
                                                                                            "Order By ChildsFullName ", DBConnection)
                    EnrolmentsAdaptor.Fill(dt_Enrolments)
                End Using
                ds_ProgramGroup.Tables.Add(dt_Enrolments)

                '========================= Teachers
                If ds_ProgramGroup.Tables.Contains("table_Teachers") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramTeachers")
                    ds_ProgramGroup.Tables.Remove("table_Teachers")
                End If

                Using Teachersadaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from QKFSProgramTeachers Order By teacherFullName ",
                                                                                                               DBConnection)
                    Teachersadaptor.Fill(dt_Teachers)

                End Using
                ds_ProgramGroup.Tables.Add(dt_Teachers)


                ' The parent column is QKFSProgramsGuid (plural) and the child column is
                ' QKFSProgramGuid (singular); both names must match the table columns exactly or
                ' Columns() returns Nothing.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramTeachers",
                                                                dt_Programs.Columns("QKFSProgramsGuid"),
                                                                dt_Teachers.Columns("QKFSProgramGuid"),
                                                                False))
                '========================= ProgramDays Data Adaptor
                If ds_ProgramGroup.Tables.Contains("table_ProgramDays") Then
                    ds_ProgramGroup.Relations.Remove("r_ProgramDays")
                    ds_ProgramGroup.Tables.Remove("table_ProgramDays")
                End If

                Using ProgramDaysAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("select * from QKFSProgramDays " &
                                                                                            "Order By QKFSForecastGuid, QKFSProgramGuid, YearWeek ", DBConnection)

                    ProgramDaysAdaptor.Fill(dt_ProgramDays)
                End Using
                ds_ProgramGroup.Tables.Add(dt_ProgramDays)

                ' Links each program to its program days. The days are ordered by forecast,
                ' program and YearWeek, so a program's days come back in week order.
                ds_ProgramGroup.Relations.Add(New DataRelation("r_ProgramDays",
                                                                dt_Programs.Columns("QKFSProgramsGuid"),
                                                                dt_ProgramDays.Columns("QKFSProgramGuid"),
                                                                False))


                ' BindingSource_Forecasts tracks the current forecast; every grid bound to it with
                ' DataMember "r_ForecastPrograms" lists only that forecast's programs.
                BindingSource_Forecasts.DataSource = ds_ProgramGroup
                BindingSource_Forecasts.DataMember = "table_Forecasts"

                BindingSource1.DataSource = ds_ProgramGroup
                BindingSource1.DataMember = "table_Programs"

                '========================== Forecasts 
                dgvForecasts.AutoGenerateColumns = False
                ' Clearing DataSource first makes the grid rebind, even though the BindingSource
                ' object is the same one it had before the refresh.
                dgvForecasts.DataSource = Nothing
                dgvForecasts.DataSource = BindingSource_Forecasts

                '========================== Programs Attached to Forecasts ComboBox for Adding Programs to Forecast
                dgvDisplayProgramsForecast.AutoGenerateColumns = False
                dgvDisplayProgramsForecast.DataSource = Nothing
                dgvDisplayProgramsForecast.DataSource = BindingSource_Forecasts
                dgvDisplayProgramsForecast.DataMember = "r_ForecastPrograms"

                ' The combo takes dt_Programs itself rather than BindingSource1, so choosing a
                ' program here does not move BindingSource1's current program or the teacher
                ' grids.
                cboAddProgram.DataSource = dt_Programs
                ' The user sees ProgramID, while SelectedValue yields the program guid that
                ' butAddProgramToForecast_Click stores in the link row.
                cboAddProgram.DisplayMember = "ProgramID"
                cboAddProgram.ValueMember = "QKFSProgramsGuid"
                '========================== Forecasts Terms ComboBox for Creating Program Days
                cboForecastsTerms.DataSource = dt_Forecasts
                cboForecastsTerms.DisplayMember = "ForecastName"
                cboForecastsTerms.ValueMember = "QKFSForecastsGuid"

                dgvQKFSProgramsTerms.AutoGenerateColumns = False
                dgvQKFSProgramsTerms.DataSource = Nothing
                dgvQKFSProgramsTerms.DataSource = BindingSource_Forecasts
                dgvQKFSProgramsTerms.DataMember = "r_ForecastPrograms"

                '========================== Just the Programs in the Program Library
                dgvQKFSPrograms.AutoGenerateColumns = False
                dgvQKFSPrograms.DataSource = Nothing
                dgvQKFSPrograms.DataSource = dt_Programs

                ''==========================Enrolments ComboBox for Forecast
                cboForecastsEnrolments.DataSource = dt_Forecasts
                cboForecastsEnrolments.DisplayMember = "ForecastName"
                cboForecastsEnrolments.ValueMember = "QKFSForecastsGuid"

                '========================== Display the Forecast Enrolments 
                dgvDisplayProgramsEnrolments.AutoGenerateColumns = False
                dgvDisplayProgramsEnrolments.DataSource = Nothing
                dgvDisplayProgramsEnrolments.DataSource = BindingSource_Forecasts
                dgvDisplayProgramsEnrolments.DataMember = "r_ForecastPrograms"


                '========================== Programs ComboBox For Allocating Teachers
                dgvQKFSProgramsTeachers.AutoGenerateColumns = False
                dgvQKFSProgramsTeachers.DataSource = Nothing
                dgvQKFSProgramsTeachers.DataSource = BindingSource1

                '=========================== Teachers Allocated
                dgvQKFSTeachersAllocated.AutoGenerateColumns = False
                dgvQKFSTeachersAllocated.DataSource = Nothing
                dgvQKFSTeachersAllocated.DataSource = BindingSource1
                dgvQKFSTeachersAllocated.DataMember = "r_ProgramTeachers"

            End Using
        End Using


        ' The handler is called directly so the child grids are filtered for whichever rows are
        ' current right after the rebind.
        BindingSources_CurrentChanged(Nothing, EventArgs.Empty)
        FormStatus = "Loaded"
    End Sub

    ''' <summary>
    ''' Shows the programs of the current forecast and the teachers of the current program (see
    ''' ShowChildRows).
    ''' </summary>
    Private Sub BindingSources_CurrentChanged(sender As Object, e As EventArgs) Handles BindingSource_Forecasts.CurrentChanged, BindingSource1.CurrentChanged
        BindingSource_Forecasts.ShowChildRows("r_ForecastPrograms", dgvDisplayProgramsForecast, dgvQKFSProgramsTerms, dgvDisplayProgramsEnrolments)
        BindingSource1.ShowChildRows("r_ProgramTeachers", dgvQKFSTeachersAllocated)
    End Sub


    ''' <summary>
    ''' Recomputes the start-week label on every keystroke. Invalid text clears the label; valid
    ''' text shows the date six days after the one GetMondayDateFromYW returns, after DateCheck. For
    ''' example, a week whose returned date is day 3 of a month shows day 9.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged

        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message appears only once the text has more than 3 characters, so the first
            ' keystrokes of an entry do not pop a box. Each later invalid keystroke does.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", 0, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        Else

        End If
        lblStartDate.Text = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))

    End Sub
    ''' <summary>
    ''' Mirrors txtStartYW_TextChanged for the end week, writing to lblEndDate.
    ''' </summary>
    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", 0, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        Else

        End If
        lblEndDate.Text = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub
    ''' <summary>
    ''' Fills dt_Teachers, not the local dt_Forecasts, and binds it to cboTeachers with the same
    ''' query and blank first row as LoadTeachersToCombo.
    ''' </summary>
    Private Sub LoadForecastsToCombo()
        '======================== Create the Forecast Instance of DataTable and load from DB
        Dim dt_Forecasts As New DataTable
        '==================================== Load the Teachers ComboBox 
        Using GetProgramGroupsDataConnection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            ' concat_ws skips NULL arguments and the outer Trim drops edge spaces. A surname with
            ' a NULL first name gives just the surname, and one with an empty first name loses its
            ' trailing space.
            Using GetProgramEmployeesAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName)))" &
            " as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus " &
            " From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", GetProgramGroupsDataConnection)

                GetProgramEmployeesAdaptor.Fill(dt_Teachers)
            End Using
        End Using

        ' The blank row's CentreEmployeesGuid is DBNull, so cboTeachers.SelectedValue is DBNull
        ' while it is chosen.
        Dim row As DataRow = dt_Teachers.NewRow()

        'Adds a blank row to the top of the Teachers table.
        dt_Teachers.Rows.InsertAt(row, 0)

        cboTeachers.DataSource = dt_Teachers
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"


    End Sub


    ''' <summary>
    ''' Lists only visible children, named "Surname FirstName" by the same concat_ws pattern, with a
    ''' blank first entry whose SelectedValue is DBNull.
    ''' </summary>
    Private Sub LoadChildrenToCombo()
        '======================== Create the Children DataTable and load from DB
        Dim dt_Children As New DataTable
        dt_Children.TableName = "dt_Children"
        '==================================== Load the Children ComboBox 
        Using GetChildrenConnection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using GetChildrensAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName)))" &
            " as ChildsFullName, DOB, ChildrenGuid  From Children Where Visible = 1 Order by Surname, Firstname ",
            GetChildrenConnection)

                '===== Add Children from DB to DataTable
                GetChildrensAdapter.Fill(dt_Children)
            End Using

        End Using

        Dim row As DataRow = dt_Children.NewRow()

        'Adds a blank row to the top of the Children table.
        dt_Children.Rows.InsertAt(row, 0)

        cboChildren.DataSource = dt_Children
        cboChildren.DisplayMember = "ChildsFullName"
        cboChildren.ValueMember = "ChildrenGuid"

    End Sub
    ''' <summary>
    ''' Builds a new local table on each call, limited to visible employees flagged as kindergarten
    ''' teachers. Rebinding cboTeachers replaces whatever list it held before.
    ''' </summary>
    Private Sub LoadTeachersToCombo()
        '======================== Create the Teachers DataTable and load from DB
        Dim dt_Teachers As New DataTable

        '==================================== Load the Teachers ComboBox 
        Using GetProgramGroupsDataConnection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using GetProgramEmployeesAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter("Select Trim(concat_ws(' ',Trim(Surname), Trim(FirstName)))" &
            " as TeachersName, Firstname, Surname, CentreEmployeesGuid, QualificationStatus " &
            " From CentreEmployees Where Visible = 1 and KindergartenTeacher = 1 Order by Surname, Firstname ", GetProgramGroupsDataConnection)

                GetProgramEmployeesAdaptor.Fill(dt_Teachers)
            End Using
        End Using

        Dim row As DataRow = dt_Teachers.NewRow()

        'Adds a blank row to the top of the Teachers table.
        dt_Teachers.Rows.InsertAt(row, 0)

        cboTeachers.DataSource = dt_Teachers
        cboTeachers.DisplayMember = "TeachersName"
        cboTeachers.ValueMember = "CentreEmployeesGuid"


    End Sub
    ''' <summary>
    ''' Clears the forecast entry fields. It has no Handles clause, so it answers a click only where
    ''' it is attached with AddHandler.
    ''' </summary>
    Private Sub btnNewForecast_Click(sender As Object, e As EventArgs)

        txtForecastName.Text = ""
        txtForecastDescription.Text = ""
        txtForecastName.Text = ""
        txtForecastStatus.Text = ""

    End Sub
    ''' <summary>
    ''' Takes the forecast guid from the first cell of the selected forecast row and the program
    ''' guid from cboAddProgram. It checks the database for an existing link between them, adds a
    ''' link row only when none exists, then saves the table and creates program days.
    ''' </summary>
    Private Sub butAddProgramToForecast_Click(sender As Object, e As EventArgs) Handles butAddProgramToForecast.Click
        ' With no selected forecast row, SelectedQKFSForecastGuid keeps whatever value it already
        ' held.
        If dgvForecasts.SelectedRows.Count > 0 Then
            SelectedQKFSForecastGuid = dgvForecasts.SelectedRows(0).Cells(0).Value.ToString
        End If

        ' When nothing is selected, SelectedValue is Nothing, which passes this test; the
        ' SelectedIndex check below covers that case.
        If IsDBNull(cboAddProgram.SelectedValue) = True Then
            MsgBox("Select a Program from the Program Dropdown ", 0, "Highlight Program")
            Exit Sub
        End If

        Dim ForecastsProgramsCriteria As String
        Dim dt_ProgramsDetails As DataTable
        Dim rowNew As DataRow
        Dim QKFSProgramsGuidSelected As Object
        QKFSProgramsGuidSelected = cboAddProgram.SelectedValue

        ' Both guids go in as parameters, so their text is never spliced into the SQL.
        ForecastsProgramsCriteria = " QKFSForecastGuid = @QKFSForecastGuid and QKFSProgramGuid = @QKFSProgramGuid"

        dt_ProgramsDetails = New DataTable
        Using CriteriaConnection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            Using CriteriaCommand As New MySql.Data.MySqlClient.MySqlCommand("Select * From QKFSForecastPrograms Where " & ForecastsProgramsCriteria, CriteriaConnection)
                CriteriaCommand.Parameters.AddWithValue("@QKFSForecastGuid", String.Format("{0}", SelectedQKFSForecastGuid))
                CriteriaCommand.Parameters.AddWithValue("@QKFSProgramGuid", String.Format("{0}", QKFSProgramsGuidSelected))
                Using CriteriaAdaptor As New MySql.Data.MySqlClient.MySqlDataAdapter(CriteriaCommand)
                    CriteriaAdaptor.Fill(dt_ProgramsDetails)
                End Using
            End Using
        End Using

        ' The duplicate test only skips adding the row. Adding a program already linked to the
        ' forecast finds 1 row, adds nothing, and still runs the save and CreateProgramDays.
        If cboAddProgram.SelectedIndex > -1 Then

            If dt_ProgramsDetails.Rows.Count = 0 Then


                ' The new row joins the dataset table, so the relation-filtered grids show it at
                ' once while its forecast is current.
                rowNew = ds_ProgramGroup.Tables("table_ForecastsPrograms").NewRow()
                ' The key is given here, so that Remove Program can delete the row it shows.
                rowNew("QKFSForecastProgramsGuid") = Guid.NewGuid.ToString
                rowNew("CreatedOn") = Date.Now
                rowNew("CreatedBy") = clsCentreDetails.KMCurrentUserGuid
                rowNew("ModifiedOn") = Date.Now
                rowNew("ModifiedBy") = clsCentreDetails.KMCurrentUserGuid
                rowNew("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                rowNew("QKFSProgramGuid") = QKFSProgramsGuidSelected.ToString
                rowNew("QKFSForecastGuid") = SelectedQKFSForecastGuid.ToString
                rowNew("QKFSProgramName") = cboAddProgram.Text
                rowNew("QKFSForecastName") = txtForecastName.Text

                ds_ProgramGroup.Tables("table_ForecastsPrograms").Rows.Add(rowNew)
            End If
            '==================Save to DB =============

            Dim DBAdapter As MySql.Data.MySqlClient.MySqlDataAdapter
            Dim DBConnection As IDbConnection

            DBAdapter = gblDBConnector.GetDataAdapter()
            DBConnection = gblDBConnector.GetDBConnection
            ' Update sends every pending change in table_ForecastsPrograms, not just the new row,
            ' through the commands this adapter carries.
            DBAdapter = gblDBConnector.BuildDataAdapter(DBConnection, "select * from QKFSForecastPrograms ", "QKFSForecastsPrograms")
            ' Runs before Update, so any rows it marks deleted are removed from the database in
            ' the same call.
            ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
            DBAdapter.Update(ds_ProgramGroup, "table_ForecastsPrograms")

            ' Called after the save for both new and existing links, with the forecast guid and
            ' the program guid chosen in the combo.
            CreateProgramDays(SelectedQKFSForecastGuid, QKFSProgramsGuidSelected)
            '==================Save to DB =============
        End If

    End Sub

    ''' <summary>
    ''' SetToolTip replaces the text each time, so repeated hovers do not stack tooltips.
    ''' </summary>
    Private Sub txtprogramOutOfPocketFee_MouseHover(sender As Object, e As EventArgs) Handles txtprogramOutOfPocketFee.MouseHover
        ToolTip1.SetToolTip(Me.txtprogramOutOfPocketFee, "This is the published daily out of pocket" & vbCrLf & "cost BEFORE Child Care Subsidy (CCS) or" & vbCrLf & "Additional Child Care Subsidy (ACCS) and" & vbCrLf & "Queensland Government subsidies.")
    End Sub
    ''' <summary>
    ''' Same hover pattern as the out-of-pocket fee tooltip, for the expected extra enrolments
    ''' field.
    ''' </summary>
    Private Sub txtprogramUnknownEnrolments_MouseHover(sender As Object, e As EventArgs) Handles txtprogramUnknownEnrolments.MouseHover
        ToolTip1.SetToolTip(Me.txtprogramUnknownEnrolments, "How many additional" & vbCrLf & "eligible aged children do" & vbCrLf & "you expect to be enrolled? ")
    End Sub

End Class
