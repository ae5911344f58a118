' Code-behind for the acquittal form's enrolment and teacher pages. It allocates and removes
' teachers on a program, removes children from a program, keeps the forecast combos, forecasts
' grid and binding source in step, writes weekday values into the program-days grid, removes
' programs from a forecast and marks a forecast's enrolments as acquittal lodged. Handlers share
' SelectedQKFSProgramsGuid and SelectedQKFSForecastGuid with RefreshEnroledChildren, which
' rebuilds table_Enrolments in ds_ProgramGroup from them. Combo handlers do nothing while
' FormStatus is "Loading". Changes reach the database either as direct SQL through gblDBConnector
' or through a data adapter Update on a ds_ProgramGroup table.
Imports System.Data.SqlClient
Imports CCMS.DOMAIN.Interface
Imports DordaNia.Services
Imports Serilog
Imports CCMS.Framework.DI
Imports CCMS.Services.Caching.Interfaces
Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form



    Private Sub butAddTeacher_Click(sender As Object, e As EventArgs) Handles butAddTeacher.Click

        If dgvQKFSProgramsTeachers.SelectedRows.Count > 0 Then
            ' Column 1 of the selected row is read as the program guid. With no selection, the
            ' value stored by an earlier handler stays in effect.
            SelectedQKFSProgramsGuid = dgvQKFSProgramsTeachers.SelectedRows(0).Cells(1).Value.ToString
        End If

        Dim strTeacherGuid = cboTeachers.SelectedValue

        Dim strSQL As String

        strSQL = String.Format("Select  * From CentreEmployees Where CentreEmployeesGuid = '{0}'", strTeacherGuid)
        ' The field copies below read row 0 of this result without checking it, so the lookup must
        ' return at least one employee row.
        Dim datatableEmployees As DataTable = gblDBConnector.GetDataTable(strSQL)

        ' A row already in table_Teachers with the same program and employee stops the add before
        ' anything is written to the table or the database.
        If IsNothing(ds_ProgramGroup.Tables("table_Teachers").Select(String.Format("QKFSProgramGuid = '{0}' and CentreEmployeesGuid  =  '{1}'", SelectedQKFSProgramsGuid, strTeacherGuid)).FirstOrDefault) = False Then

            MsgBox("Teacher Already Allocated", , "Opps - No Change")

            Exit Sub

        End If


        Dim newRow As DataRow

        newRow = ds_ProgramGroup.Tables("table_Teachers").NewRow()
        ' The new allocation gets a fresh guid string as its key. The centre guid comes from
        ' clsCentreDetails.
        newRow("QKFSProgramTeachersGuid") = Guid.NewGuid.ToString
        newRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
        newRow("CentreEmployeesGuid") = cboTeachers.SelectedValue.ToString
        newRow("QKFSProgramGuid") = SelectedQKFSProgramsGuid

        newRow("teacherNameFirst") = datatableEmployees(0).Item("Firstname")
        newRow("teacherNameLast") = datatableEmployees(0).Item("Surname")
        ' The full name joins first name and surname with one space, so "Ann" and "Lee" give "Ann
        ' Lee".
        newRow("teacherFullName") = datatableEmployees(0).Item("Firstname") & " " & datatableEmployees(0).Item("Surname")
        newRow("teacherQualificationStatus") = datatableEmployees(0).Item("QualificationStatus")
        newRow("teacherQualificationDescription") = datatableEmployees(0).Item("QualificationDescription")

        ds_ProgramGroup.Tables("table_Teachers").Rows.Add(newRow)

        ' The added row is still pending, so the adapter built over QKFSProgramTeachers inserts it
        ' when Update runs on table_Teachers.
        Dim cnt As IDbConnection
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        gblDBConnector.GetDataAdapter()
        cnt = gblDBConnector.GetDBConnection()
        da = gblDBConnector.BuildDataAdapter(cnt, "select * from QKFSProgramTeachers ", "table_Teachers")
        da.Update(ds_ProgramGroup, "table_Teachers")

    End Sub

    Private Sub butRemoveTeacher_Click(sender As Object, e As EventArgs) Handles butRemoveTeacher.Click

        ' The database row is deleted first by its guid. Deleting the bound DataRowView then marks
        ' the grid's row Deleted, and AcceptChanges removes it from table_Teachers.
        If dgvQKFSTeachersAllocated.SelectedRows.Count > 0 Then

            Dim QKFSProgramTeachersGuid = dgvQKFSTeachersAllocated.SelectedRows(0).Cells("QKFSProgramTeachersGuid").Value

            Dim strSQL As String = String.Format("Delete From QKFSProgramTeachers Where QKFSProgramTeachersGuid = '{0}' ", QKFSProgramTeachersGuid)

            gblDBConnector.ExecuteNonQuery(strSQL)
            CType(dgvQKFSTeachersAllocated.SelectedRows(0).DataBoundItem, DataRowView).Delete()

        End If

        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()

        Dim cnt As IDbConnection
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        gblDBConnector.GetDataAdapter()
        cnt = gblDBConnector.GetDBConnection()
        da = gblDBConnector.BuildDataAdapter(cnt, "select * from QKFSProgramTeachers ", "table_Teachers")
        da.Update(ds_ProgramGroup, "table_Teachers")

        ds_ProgramGroup.Tables("table_Teachers").AcceptChanges()


    End Sub

    Private Sub butRemoveChildFromProgram_Click(sender As Object, e As EventArgs) Handles butRemoveChildFromProgram.Click


        If dgvQKFSEnrolmentsAllocation.SelectedRows.Count > 0 Then

            ' A child whose ForecastLodged cell converts to True through BoolCheck cannot be
            ' removed. The handler exits before any delete.
            If BoolCheck(dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells("ForecastLodged").Value) = True Then
                MsgBox("Unable to Remove Child from Acquittal", , "Forecast Lodged")
                Exit Sub
            End If


            Dim QKFSProgramEnrolmentsGuid = dgvQKFSEnrolmentsAllocation.SelectedRows(0).Cells("QKFSProgramEnrolmentsGuid").Value

            ' The enrolment is deleted in the database by its guid before the bound row is deleted
            ' locally.
            Dim strSQL As String = String.Format("Delete From QKFSProgramEnrolments Where QKFSProgramEnrolmentsGuid = '{0}' ", QKFSProgramEnrolmentsGuid)

            gblDBConnector.ExecuteNonQuery(strSQL)
            CType(dgvQKFSEnrolmentsAllocation.SelectedRows(0).DataBoundItem, DataRowView).Delete()

        End If

        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()

        Dim cnt As IDbConnection
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        gblDBConnector.GetDataAdapter()
        cnt = gblDBConnector.GetDBConnection()
        da = gblDBConnector.BuildDataAdapter(cnt, "select * from QKFSProgramEnrolments ", "table_Enrolments")
        da.Update(ds_ProgramGroup, "table_Teachers")

        ds_ProgramGroup.Tables("table_Enrolments").AcceptChanges()


    End Sub

    Private Sub dgvQKFSProgramsEnrolments_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplayProgramsEnrolments.CellContentClick
        dgvQKFSEnrolmentsAllocation.Refresh()
    End Sub

    Private Sub cboForecastsEnrolments_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectionChangeCommitted

        ' Program guid is read from column 1 of the programs grid, or set empty when no row is
        ' selected.
        If FormStatus = "Loading" Then Exit Sub
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows(0).Cells(1).Value.ToString
        Else
            SelectedQKFSProgramsGuid = ""
        End If

        SelectedQKFSForecastGuid = cboForecastsEnrolments.SelectedValue.ToString

        ' Setting SelectedValue here can raise cboForecastsTerms_SelectedIndexChanged, which runs
        ' its own refreshes unless its guards exit.
        cboForecastsTerms.SelectedValue = SelectedQKFSForecastGuid

        RefreshProgramDays()
        RefreshEnroledChildren()

        ' Moves the forecasts binding source to the row whose QKFSForecastsGuid matches the chosen
        ' forecast.
        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", SelectedQKFSForecastGuid)

    End Sub

    Private Sub dgvDisplayProgramsEnrolments_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplayProgramsEnrolments.CellClick
        ' The forecast is taken from the terms combo, not from the enrolments combo.
        SelectedQKFSForecastGuid = cboForecastsTerms.SelectedValue.ToString
        ' The current row is the one clicked: where no row was selected, Mono raises CellClick before it selects one.
        SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.CurrentRow.Cells(1).Value.ToString
        RefreshEnroledChildren()
    End Sub

    Private Sub cboForecastsEnrolments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectedIndexChanged

        If FormStatus = "Loading" Then Exit Sub
        RefreshEnroledChildren()
    End Sub

    Private Sub cboForecastsTerms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsTerms.SelectedIndexChanged

        ' Exits while loading, when nothing is selected, and when the first entry, index 0, is
        ' chosen. Only later entries move the binding source and refresh.
        If FormStatus = "Loading" Then Exit Sub
        If IsNothing(cboForecastsTerms.SelectedValue) Then Exit Sub
        If cboForecastsTerms.SelectedIndex = 0 Then Exit Sub
        Dim strForecastTermGuid As String = cboForecastsTerms.SelectedValue.ToString
        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", strForecastTermGuid)

        RefreshProgramDays()
        RefreshEnroledChildren()
    End Sub

    Private Sub RefreshEnroledChildren()
        ' The table is dropped and rebuilt on every call, so earlier row views and pending changes
        ' are discarded. Removing it first is needed because DataSet.Tables.Add throws on a
        ' duplicate table name.
        If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then ds_ProgramGroup.Tables.Remove("table_Enrolments")

        Dim t As DataTable = New DataTable()
        t.TableName = "table_Enrolments"
        Using connection As New MySql.Data.MySqlClient.MySqlConnection(gblDBConnector.GetConnectionString)
            ' Rows are filtered on both the selected forecast and program guids and ordered by
            ' child name. That order fixes the RC numbers below.
            Using da1 = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * from QKFSProgramEnrolments Where QKFSForecastsGuid = @ForecastGuid and  QKFSProgramGuid = @ProgramGuid Order By ChildsFullName ", connection)
                da1.SelectCommand.Parameters.AddWithValue("@ForecastGuid", Convert.ToString(SelectedQKFSForecastGuid))
                da1.SelectCommand.Parameters.AddWithValue("@ProgramGuid", Convert.ToString(SelectedQKFSProgramsGuid))
                da1.Fill(t)
            End Using
            ds_ProgramGroup.Tables.Add(t)
        End Using

        ' RC numbers the rows from 1 in fill order, so three children sorted by name get 1, 2 and
        ' 3.
        t.Columns.Add("RC", GetType(Integer))

        Dim num As Integer = 1
        For Each row As Object In t.Rows
            row("RC") = num

            num += 1

        Next


        ' Columns stay as defined on the grid. Clearing DataSource first makes the grid bind
        ' afresh to the newly created table object.
        dgvQKFSEnrolmentsAllocation.AutoGenerateColumns = False
        dgvQKFSEnrolmentsAllocation.DataSource = Nothing
        dgvQKFSEnrolmentsAllocation.DataSource = ds_ProgramGroup.Tables("table_Enrolments")


    End Sub

    Private Sub dgvForecasts_Click(sender As Object, e As EventArgs) Handles dgvForecasts.Click

        Dim strForecastTermGuid As String
        If dgvForecasts.SelectedRows.Count > 0 Then
            ' Column 0 of the selected forecast row is taken as the forecast guid. It is pushed
            ' into both combos, which can raise their change handlers.
            strForecastTermGuid = dgvForecasts.SelectedRows(0).Cells(0).Value.ToString
            cboForecastsTerms.SelectedValue = strForecastTermGuid
            cboForecastsEnrolments.SelectedValue = strForecastTermGuid

            RefreshProgramDays()
        End If

    End Sub

    Private Sub GridProgramDays_Click(sender As Object, e As EventArgs) Handles gridexQKFSProgramDays.Click

        Dim gridrowClicked As Janus.Windows.GridEX.GridEXRow = gridexQKFSProgramDays.GetRow

        If gridrowClicked Is Nothing Then
            Exit Sub
        End If

        Dim rowview As DataRowView = gridrowClicked.DataRow

        If rowview Is Nothing Then
            Exit Sub
        End If

        ' MousePosition is in screen coordinates, so it is converted to grid client coordinates
        ' before hit testing.
        Dim gxp As New Point(MousePosition.X, MousePosition.Y)


        Dim pp As Point = gridexQKFSProgramDays.PointToClient(gxp)

        Dim ga As Janus.Windows.GridEX.GridArea = gridexQKFSProgramDays.HitTest(pp.X, pp.Y)


        ' Only a click on a cell in a Monday to Friday column writes SelectedProgramType into that
        ' day. Clicks on headers or on other columns change nothing.
        If ga = Janus.Windows.GridEX.GridArea.Cell Then
            Dim cl As Janus.Windows.GridEX.GridEXColumn = gridexQKFSProgramDays.ColumnFromPoint(pp.X, pp.Y)


            Select Case cl.Key

                Case "Monday"

                    ' BeginEdit and EndEdit wrap the write so the grid commits the new value to
                    ' the bound row.
                    gridrowClicked.BeginEdit()
                    gridrowClicked.Cells("Monday").Value = SelectedProgramType
                    gridrowClicked.EndEdit()

                Case "Tuesday"

                    gridrowClicked.BeginEdit()
                    gridrowClicked.Cells("Tuesday").Value = SelectedProgramType
                    gridrowClicked.EndEdit()
                Case "Wednesday"
                    gridrowClicked.BeginEdit()

                    gridrowClicked.Cells("Wednesday").Value = SelectedProgramType
                    gridrowClicked.EndEdit()
                Case "Thursday"

                    gridrowClicked.BeginEdit()
                    gridrowClicked.Cells("Thursday").Value = SelectedProgramType
                    gridrowClicked.EndEdit()
                Case "Friday"

                    gridrowClicked.BeginEdit()
                    gridrowClicked.Cells("Friday").Value = SelectedProgramType
                    gridrowClicked.EndEdit()

            End Select

        End If

    End Sub

    Private Sub butRemoveProgramToForecast_Click(sender As Object, e As EventArgs) Handles butRemoveProgramToForecast.Click

        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            ' Deleting through the DataRowView marks the row Deleted in table_ForecastsPrograms.
            ' The deletion is held until the adapter update below.
            CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        End If

        Dim cnt As IDbConnection
        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter
        gblDBConnector.GetDataAdapter()
        cnt = gblDBConnector.GetDBConnection()
        ds_ProgramGroup.Tables("table_ForecastsPrograms").DeleteUntouchedRows("QKFSProgramGuid")
        da = gblDBConnector.BuildDataAdapter(cnt, "select * from QKFSForecastPrograms ", "QKFSForecastPrograms")
        ' The adapter over QKFSForecastPrograms sends the table's pending changes. AcceptChanges
        ' then clears the row states so the changes are not sent again.
        da.Update(ds_ProgramGroup, "table_ForecastsPrograms")

        ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()

    End Sub

    Private Sub dgvQKFSProgramsTerms_Click(sender As Object, e As EventArgs) Handles dgvQKFSProgramsTerms.Click

        RefreshProgramDays()

    End Sub

    ''' <summary>
    ''' Marks the acquittal as lodged for all enrolments in the selected forecast
    ''' </summary>
    Private Sub SetAcquittalFlagForChildren()
        Try
            ' Every enrolment row of the selected forecast is updated, whatever its program.
            ' SelectedQKFSForecastGuid must be set before this is called.
            Dim strSQL = String.Format("Update QKFSProgramEnrolments Set AcquittalLodged = 1 Where QKFSForecastsGuid = '{0}'   ", SelectedQKFSForecastGuid)
            gblDBConnector.ExecuteNonQuery(strSQL)
        Catch ex As Exception
            ' A failure is shown in a message box and not rethrown, so the caller carries on as if
            ' the update ran.
            MsgBox(ex.Message, vbOKOnly, "Acquittal Not Marked Lodged")
        End Try
    End Sub

End Class
