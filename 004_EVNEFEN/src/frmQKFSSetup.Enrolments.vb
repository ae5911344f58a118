' Manages the enrolment, teacher-allocation and program-day parts of the setup form. The grids
' bind to tables held in the shared dataset ds_ProgramGroup. Form-level fields carry the current
' choices between handlers: SelectedQKFSProgramsGuid, SelectedQKFSForecastGuid and
' SelectedProgramType. Add handlers append a row to the matching in-memory table and push it to
' the database through an adapter built from gblDBConnector. Remove handlers delete the database
' row by direct SQL and then mark the bound row deleted. RefreshEnroledChildren reloads
' table_Enrolments from the stored forecast and program keys, so those keys must be set before it
' runs.
Imports MySql.Data.MySqlClient
Imports EVNEFEN.GlobalVariables
Imports EVNEFEN.modQKFS
Imports VALLANOR.CCS.Client
Imports System.Net.Http
Imports System.Net.Http.Headers

Partial Public Class frmQKFSSetup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enrols the child chosen in cboChildren in the program selected in
    ''' dgvDisplayProgramsEnrolments, for the forecast chosen in cboForecastsEnrolments. It then
    ''' recounts that program's enrolments and stores the count on the program record.
    ''' </summary>
    Private Sub butAddChild_Click(sender As Object, e As EventArgs) Handles butAddChild.Click
        Dim forecastYear As String = ""
        Dim period As String = ""

        ' If either combo holds DBNull, the handler ends with no message.
        If Not IsDBNull(cboChildren.SelectedValue) Then
            If Not IsDBNull(cboForecastsEnrolments.SelectedValue) Then
                If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
                    ' The second cell of the selected row is read as the program key, so the
                    ' grid's column order must keep that key in position 1.
                    SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
                Else
                    MsgBox("Program Not Selected", MsgBoxStyle.OkOnly, "Opps - No Program")
                    Exit Sub
                End If


                Dim ChildrenGuid As String = cboChildren.SelectedValue.ToString
                Dim QKFSForecastsGuid As String = cboForecastsEnrolments.SelectedValue.ToString
                Dim foundRows() As DataRow

                ' Year and period come from the cached table_Forecasts rather than a query, so
                ' that table must already contain the chosen forecast. If the key is not found
                ' there, nothing is saved.
                foundRows = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", QKFSForecastsGuid))
                If foundRows.Length > 0 Then
                    forecastYear = foundRows(0)("Year")
                    period = foundRows(0)("Period")
                Else
                    MsgBox("Forecast Not Selected", MsgBoxStyle.OkOnly, "Forecast?")
                    Exit Sub
                End If

                Dim sqlChild As String = String.Format("Select * From Children Where ChildrenGuid = '{0}'", ChildrenGuid)
                ' Only the first returned row is used, to copy the child's DOB into the new
                ' enrolment.
                Dim DTchildren As DataTable = gblDBConnector.GetDataTable(sqlChild)

                ' The duplicate test runs against table_Enrolments in memory.
                ' RefreshEnroledChildren filled that table for the current forecast and program,
                ' so it catches children already shown in the allocation grid.
                Dim foundrow As DataRow = ds_ProgramGroup.Tables("table_Enrolments").Select(String.Format("QKFSProgramGuid = '{0}' and ChildrenGuid  =  '{1}'", SelectedQKFSProgramsGuid, ChildrenGuid)).FirstOrDefault
                If Not IsNothing(foundrow) Then
                    MsgBox("Child Already Enrolled", MsgBoxStyle.OkOnly, "Opps - No Change")
                    Exit Sub
                Else
                    ' Period and year are copied onto the enrolment so that the count below can
                    ' filter enrolments by them directly.
                    Dim NewRow As DataRow = ds_ProgramGroup.Tables("table_Enrolments").NewRow
                    NewRow("QKFSProgramEnrolmentsGuid") = Guid.NewGuid.ToString
                    NewRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                    NewRow("ChildrenGuid") = cboChildren.SelectedValue.ToString
                    NewRow("QKFSProgramGuid") = SelectedQKFSProgramsGuid
                    NewRow("ChildsFullName") = cboChildren.Text
                    NewRow("ChildsDOB") = DTchildren.Rows(0)("DOB")
                    NewRow("QKFSForecastsGuid") = QKFSForecastsGuid
                    NewRow("Period") = period
                    NewRow("Year") = forecastYear
                    NewRow("CreatedBy") = clsCentreDetails.KMLoginFullName
                    NewRow("CreatedOn") = DateTime.Now
                    NewRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    NewRow("ModifiedOn") = DateTime.Now
                    ' The added row stays in the Added state until the adapter Update below
                    ' inserts it.
                    ds_ProgramGroup.Tables("table_Enrolments").Rows.Add(NewRow)

                    gblDBConnector.GetDataAdapter()
                    Dim conn As IDbConnection = gblDBConnector.GetDBConnection

                    Dim DA = gblDBConnector.BuildDataAdapter(conn, "Select * from QKFSProgramEnrolments", "table_Enrolments")
                    DA.Update(ds_ProgramGroup)

                    Dim dt_Programs As New DataTable
                    dt_Programs.TableName = "dtUpdatePrograms"
                    Dim ds_programs As New DataSet
                    ' The count runs after the insert, so it includes the new child. For example,
                    ' three enrolments already in the same year and period become 4, and 4 is
                    ' written to programKnownEnrolments.
                    Dim NoOfEnrolments = gblDBConnector.GetSQLValue(String.Format("Select Count(*) As NoOfEnrolments from QKFSProgramEnrolments Where QKFSProgramGuid  = '{0}' and Year = '{1}' and Period = '{2}' ", SelectedQKFSProgramsGuid, forecastYear, period))
                    Using MySqlConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
                        Using DaProgram As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From QKFSPrograms", MySqlConnection)
                            ' The command builder derives an UPDATE command from DaProgram's
                            ' select, which lets DaProgram.Update write the edited column back.
                            Using cbr As New MySqlCommandBuilder(DaProgram)
                                ' All programs are loaded, but only the matching row is edited.
                                ' The other rows stay Unchanged, so Update writes just that one
                                ' row.
                                DaProgram.Fill(dt_Programs)
                                ds_programs.Tables.Add(dt_Programs)
                                Dim foundRD As DataRow = dt_Programs.Select(String.Format("QKFSProgramsGuid  = '{0}'", SelectedQKFSProgramsGuid)).FirstOrDefault

                                If Not IsNothing(foundRD) Then
                                    foundRD("programKnownEnrolments") = NoOfEnrolments
                                End If
                                DaProgram.Update(ds_programs, "dtUpdatePrograms")
                            End Using
                        End Using
                    End Using
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' A new style object is created on each call, and the colour is set on that object before it
    ''' is assigned to the cell.
    ''' </summary>
    Private Sub SetCellBackColor(cell As Janus.Windows.GridEX.GridEXCell, color As Color)
        cell.FormatStyle = New Janus.Windows.GridEX.GridEXFormatStyle()
        cell.FormatStyle.BackColor = color
    End Sub


    ''' <summary>
    ''' Each program-type button stores its number in SelectedProgramType for GridProgramDays_Click
    ''' to paint into a weekday cell. The group box takes the button's colour to show which type is
    ''' active.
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

    ''' <summary>
    ''' Allocates the teacher chosen in cboTeachers to the program selected in
    ''' dgvQKFSProgramsTeachers. If no program row is selected, SelectedQKFSProgramsGuid keeps the
    ''' value an earlier handler left.
    ''' </summary>
    Private Sub butAddTeacher_Click(sender As Object, e As EventArgs) Handles butAddTeacher.Click

        If dgvQKFSProgramsTeachers.SelectedRows.Count > 0 Then
            SelectedQKFSProgramsGuid = dgvQKFSProgramsTeachers.SelectedRows(0).Cells(1).Value.ToString
        End If


        ' The teacher's names and qualification are copied from CentreEmployees into the
        ' allocation row, so the allocation holds its own copy of them.
        Dim sqlTeacher As String = String.Format("Select  * From CentreEmployees Where CentreEmployeesGuid = '{0}'", cboTeachers.SelectedValue)
        Dim DTTeachers As DataTable = gblDBConnector.GetDataTable(sqlTeacher)

        ' The duplicate test matches program and employee against table_Teachers in memory.
        Dim foundrow As DataRow = ds_ProgramGroup.Tables("table_Teachers").Select(String.Format("QKFSProgramGuid = '{0}' and CentreEmployeesGuid  =  '{1}'", SelectedQKFSProgramsGuid, cboTeachers.SelectedValue)).FirstOrDefault
        If Not IsNothing(foundrow) Then
                MsgBox("Teacher Already Allocated", MsgBoxStyle.OkOnly, "Opps - No Change")
                Exit Sub
            Else
            Dim NewRow As DataRow = ds_ProgramGroup.Tables("table_Teachers").NewRow
            NewRow("QKFSProgramTeachersGuid") = Guid.NewGuid.ToString
            NewRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
            NewRow("CentreEmployeesGuid") = cboTeachers.SelectedValue.ToString
            NewRow("QKFSProgramGuid") = SelectedQKFSProgramsGuid
            NewRow("teacherNameFirst") = DTTeachers(0)("Firstname")
            NewRow("teacherNameLast") = DTTeachers(0)("Surname")
            ' First name and surname are joined with one space, so "Ann" and "Lee" give "Ann Lee".
            NewRow("teacherFullName") = DTTeachers(0)("Firstname") & " " & DTTeachers(0)("Surname")
            NewRow("teacherQualificationStatus") = DTTeachers(0)("QualificationStatus")
            NewRow("teacherQualificationDescription") = DTTeachers(0)("QualificationDescription")

            ds_ProgramGroup.Tables("table_Teachers").Rows.Add(NewRow)

                gblDBConnector.GetDataAdapter()
                Dim conn As IDbConnection = gblDBConnector.GetDBConnection

                Dim DA = gblDBConnector.BuildDataAdapter(conn, "select * from QKFSProgramTeachers ", "table_Teachers")
                ' Only table_Teachers is passed to Update here.
                DA.Update(ds_ProgramGroup, "table_Teachers")
            End If

    End Sub

    ''' <summary>
    ''' Both a program and an allocated teacher must be selected. The database row is deleted by SQL
    ''' first, and then the bound row is marked deleted.
    ''' </summary>
    Private Sub butRemoveTeacher_Click(sender As Object, e As EventArgs) Handles butRemoveTeacher.Click

        If dgvQKFSProgramsTeachers.SelectedRows.Count > 0 AndAlso dgvQKFSTeachersAllocated.SelectedRows.Count > 0 Then
            Dim QKFSProgramTeachersGuid As Object

            QKFSProgramTeachersGuid = dgvQKFSTeachersAllocated.SelectedRows(0).Cells.Item("QKFSProgramTeachersGuid").Value

            Dim sqlDeleteTeacher As String = String.Format("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = '{0}' ", QKFSProgramTeachersGuid)
            gblDBConnector.ExecuteNonQuery(sqlDeleteTeacher)

            CType(dgvQKFSTeachersAllocated.SelectedRows(0).DataBoundItem, DataRowView).Delete()

        End If

        ' AcceptChanges discards the Deleted row from memory, because the database row is already
        ' gone. The Update that follows therefore has no delete pending for it. This block runs
        ' even when nothing was selected.
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()
        gblDBConnector.GetDataAdapter()
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection

        Dim DA = gblDBConnector.BuildDataAdapter(conn, "select * from QKFSProgramTeachers ", "table_Teachers")
        DA.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()

    End Sub

    ''' <summary>
    ''' Removes the selected child's enrolment unless its ForecastLodged cell checks as true. It
    ''' uses the same delete-by-SQL-then-mark-deleted order as teacher removal.
    ''' </summary>
    Private Sub butRemoveChildFromProgram_Click(sender As Object, e As EventArgs) Handles butRemoveChildFromProgram.Click

        If dgvQKFSEnrolmentsAllocation.SelectedRows.Count > 0 Then
            If BoolCheck(dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells.Item("ForecastLodged").Value) = True Then
                MsgBox("Unable to Remove Child from Forecast", MsgBoxStyle.OkOnly, "Forecast Lodged")
                Exit Sub
            End If

            Dim QKFSProgramEnrolmentsGuid As Object

            QKFSProgramEnrolmentsGuid = dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells.Item("QKFSProgramEnrolmentsGuid").Value

            Dim sqlDeleteEnrolement As String = String.Format("Delete From QKFSProgramEnrolments Where QKFSProgramEnrolmentsGuid = '{0}' ", QKFSProgramEnrolmentsGuid)
            gblDBConnector.ExecuteNonQuery(sqlDeleteEnrolement)
            CType(dgvQKFSEnrolmentsAllocation.SelectedRows(0).DataBoundItem, DataRowView).Delete()

        End If

        ' Accepting the deletion here keeps the adapter from issuing a second DELETE for a row the
        ' SQL above already removed.
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()
        gblDBConnector.GetDataAdapter()
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection

        Dim DA = gblDBConnector.BuildDataAdapter(conn, "select * from QKFSProgramEnrolments ", "table_Enrolments")
        DA.Update(ds_ProgramGroup, "table_Teachers")
        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()

    End Sub

    ''' <summary>
    ''' Only repaints the allocation grid; it reloads no data.
    ''' </summary>
    Private Sub dgvQKFSProgramsEnrolments_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        dgvQKFSEnrolmentsAllocation.Refresh()

    End Sub

    ''' <summary>
    ''' Handles a forecast the user has committed to. It takes the program key from the enrolment
    ''' grid, mirrors the forecast into cboForecastsTerms, reloads days and enrolments, and moves
    ''' the forecast binding source to the matching row.
    ''' </summary>
    Private Sub cboForecastsEnrolments_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectionChangeCommitted
        If FormStatus = "Loading" Then Exit Sub

        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
        Else
            ' With no program selected, the key is empty, so RefreshEnroledChildren filters on an
            ' empty program key.
            SelectedQKFSProgramsGuid = ""
        End If

        SelectedQKFSForecastGuid = cboForecastsEnrolments.SelectedValue.ToString
        ' Setting SelectedValue in code can raise cboForecastsTerms_SelectedIndexChanged, which
        ' runs its own refreshes.
        cboForecastsTerms.SelectedValue = SelectedQKFSForecastGuid
        RefreshProgramDays()
        RefreshEnroledChildren()
        ' Find returns the index of the row whose QKFSForecastsGuid matches, so controls bound to
        ' BindingSource_Forecasts show that forecast.
        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", SelectedQKFSForecastGuid)
    End Sub

    Private Sub dgvDisplayProgramsEnrolments_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplayProgramsEnrolments.CellClick
        ' The forecast key is read from cboForecastsTerms. The selection handlers keep that combo
        ' in step with cboForecastsEnrolments.
        SelectedQKFSForecastGuid = cboForecastsTerms.SelectedValue.ToString

        ' The current row is the one clicked: where no row was selected, Mono raises CellClick before it selects one.
        SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.CurrentRow.Cells(1).Value.ToString
        RefreshEnroledChildren()
    End Sub

    ''' <summary>
    ''' Reloads with the SelectedQKFSForecastGuid already stored; this handler does not update that
    ''' field.
    ''' </summary>
    Private Sub cboForecastsEnrolments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectedIndexChanged
        If FormStatus = "Loading" Then Exit Sub

        RefreshEnroledChildren()
    End Sub

    ''' <summary>
    ''' A Nothing value and index 0 both return early, so selecting the first entry never reloads
    ''' anything.
    ''' </summary>
    Private Sub cboForecastsTerms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsTerms.SelectedIndexChanged
        If FormStatus = "Loading" Then Exit Sub
        If IsNothing(cboForecastsTerms.SelectedValue) Then Exit Sub
        If cboForecastsTerms.SelectedIndex = 0 Then Exit Sub

        Dim QKFSForecastsGuid = cboForecastsTerms.SelectedValue.ToString
        ' Only the binding source follows the new value. SelectedQKFSForecastGuid is left
        ' unchanged, so RefreshEnroledChildren below still filters on the stored forecast.
        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", QKFSForecastsGuid)

        RefreshProgramDays()
        RefreshEnroledChildren()
    End Sub

    Private Sub butRefreshEnrolments_Click(sender As Object, e As EventArgs) Handles butRefreshEnrolments.Click
        RefreshEnroledChildren()
    End Sub

    ''' <summary>
    ''' Rebuilds table_Enrolments for the stored forecast and program keys. The old table is removed
    ''' first because a DataSet cannot hold two tables with the same name. Convert.ToString turns a
    ''' Nothing key into an empty string for the query parameters.
    ''' </summary>
    Private Sub RefreshEnroledChildren()

        If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then
            ds_ProgramGroup.Tables.Remove("table_Enrolments")
        End If

        Dim DataTable As New DataTable
        DataTable.TableName = "table_Enrolments"

        Using MySqlConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using DA As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from QKFSProgramEnrolments Where QKFSForecastsGuid = @QKFSForecastsGuid and  QKFSProgramGuid = @QKFSProgramGuid Order By ChildsFullName ", MySqlConnection)
                DA.SelectCommand.Parameters.AddWithValue("@QKFSForecastsGuid", Convert.ToString(SelectedQKFSForecastGuid))
                DA.SelectCommand.Parameters.AddWithValue("@QKFSProgramGuid", Convert.ToString(SelectedQKFSProgramsGuid))

                DA.Fill(DataTable)
            End Using
            ' Adding the table under its fixed name lets the add and remove handlers find it
            ' through ds_ProgramGroup.
            ds_ProgramGroup.Tables.Add(DataTable)
        End Using

        'Add RC - row counter column
        DataTable.Columns.Add("RC", GetType(Integer))

        ' Numbers the rows from 1 in the ChildsFullName order of the query, so three children get
        ' 1, 2 and 3.
        Dim i As Integer = 1
        For Each row In DataTable.Rows
            row("RC") = i
            i = i + 1
        Next


        dgvQKFSEnrolmentsAllocation.AutoGenerateColumns = False
        ' Clearing DataSource first makes the grid rebind to the new table object, which has the
        ' same name as the old one. With AutoGenerateColumns off, the grid keeps its designed
        ' columns.
        dgvQKFSEnrolmentsAllocation.DataSource = Nothing
        Me.dgvQKFSEnrolmentsAllocation.DataSource = ds_ProgramGroup.Tables("table_Enrolments")

    End Sub

    ''' <summary>
    ''' Reads the forecast key from the first cell of the selected row, pushes it into both forecast
    ''' combos, and reloads program days. Setting the combos in code can also raise their own change
    ''' handlers.
    ''' </summary>
    Private Sub dgvForecasts_Click(sender As Object, e As EventArgs) Handles dgvForecasts.Click

        If dgvForecasts.SelectedRows.Count > 0 Then

            Dim QKFSForecastGuid As String = dgvForecasts.SelectedRows(0).Cells(0).Value.ToString
            cboForecastsTerms.SelectedValue = QKFSForecastGuid
            cboForecastsEnrolments.SelectedValue = QKFSForecastGuid


            RefreshProgramDays()

        End If


    End Sub

    ''' <summary>
    ''' The click event carries no cell, so the mouse's screen position is converted to grid
    ''' coordinates and hit-tested. SelectedProgramType is written only when the point lands on a
    ''' cell in a Monday-to-Friday column; any other click changes nothing.
    ''' </summary>
    Private Sub GridProgramDays_Click(sender As Object, e As EventArgs) Handles gridexQKFSProgramDays.Click

        Dim CurrentRow As Janus.Windows.GridEX.GridEXRow = gridexQKFSProgramDays.GetRow
        If IsNothing(CurrentRow) Then Exit Sub
        If IsNothing(CurrentRow.DataRow) Then Exit Sub
        Dim row As DataRowView = CurrentRow.DataRow


        'get the position of the mouse
        Dim myPoint As Point = New Point(Windows.Forms.Control.MousePosition.X, Windows.Forms.Control.MousePosition.Y)
        myPoint = gridexQKFSProgramDays.PointToClient(myPoint)

        'get the current gridEX location (like a cursor?)
        Select Case gridexQKFSProgramDays.HitTest(myPoint.X, myPoint.Y)
            Case Janus.Windows.GridEX.GridArea.Cell

                Dim col1 As Janus.Windows.GridEX.GridEXColumn = gridexQKFSProgramDays.ColumnFromPoint(myPoint.X, myPoint.Y)
                Dim colName = col1.Key

                Select Case colName
                    Case "Monday"
                        ' BeginEdit and EndEdit around the assignment commit the new value as one
                        ' edit of the row.
                        CurrentRow.BeginEdit()
                        CurrentRow.Cells("Monday").Value() = SelectedProgramType
                        CurrentRow.EndEdit()

                    Case "Tuesday"
                        CurrentRow.BeginEdit()
                        CurrentRow.Cells("Tuesday").Value() = SelectedProgramType
                        CurrentRow.EndEdit()

                    Case "Wednesday"
                        CurrentRow.BeginEdit()
                        CurrentRow.Cells("Wednesday").Value() = SelectedProgramType
                        CurrentRow.EndEdit()

                    Case "Thursday"
                        CurrentRow.BeginEdit()
                        CurrentRow.Cells("Thursday").Value() = SelectedProgramType
                        CurrentRow.EndEdit()

                    Case "Friday"
                        CurrentRow.BeginEdit()
                        CurrentRow.Cells("Friday").Value() = SelectedProgramType
                        CurrentRow.EndEdit()
                End Select
        End Select
    End Sub

    Private Sub butCreateProgramDays_Click(sender As Object, e As EventArgs) Handles butCreateProgramDays.Click
        ' Passes SelectedQKFSProgramGuid, a separate field from the SelectedQKFSProgramsGuid that
        ' the enrolment and teacher handlers set.
        CreateProgramDays(SelectedQKFSForecastGuid, SelectedQKFSProgramGuid)

    End Sub

    ''' <summary>
    ''' Marks the selected forecast-program row deleted and calls DeleteUntouchedRows on
    ''' QKFSProgramGuid. Update then writes the pending deletes to QKFSForecastPrograms, and
    ''' AcceptChanges clears the row states afterwards.
    ''' </summary>
    Private Sub butRemoveProgramToForecast_Click(sender As Object, e As EventArgs) Handles butRemoveProgramToForecast.Click

        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        gblDBConnector.GetDataAdapter()
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection

        ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
        Dim DA = gblDBConnector.BuildDataAdapter(conn, "select * from QKFSForecastPrograms ", "QKFSForecastPrograms")
        DA.Update(ds_ProgramGroup, "table_ForecastsPrograms")
        ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()
    End Sub

    ''' <summary>
    ''' Any click on the terms program grid reloads the program days.
    ''' </summary>
    Private Sub dgvQKFSProgramsTerms_Click(sender As Object, e As EventArgs) Handles dgvQKFSProgramsTerms.Click
        RefreshProgramDays()

    End Sub

End Class
