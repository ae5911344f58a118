' Handles the enrolment side of the QKFS forecast form. Choosing a forecast or program in the
' combos and grids sets the shared SelectedQKFSForecastGuid and SelectedQKFSProgramsGuid, and
' RefreshProgramDays and RefreshEnroledChildren then reload the views from those values.
' RefreshEnroledChildren reads enrolments from MySQL into ds_ProgramGroup, numbers them, deletes a
' child's repeated enrolments from the database and binds the allocation grid. Clicking a weekday
' cell in the program-days grid stamps it with SelectedProgramType. The remove button deletes a
' program and its days from a forecast unless that forecast is submitted.
Imports EVNEFEN.ConstantsManager
Imports EVNEFEN.SharedFunctions
Imports EVNEFEN.Vars
Imports MySql.Data.MySqlClient
Imports System.IO.File
Imports DordaNia.Reports
Imports DordaNia.DBInterface
Imports System.Runtime.CompilerServices
Imports VB = Microsoft.VisualBasic
Imports Janus.Windows.GridEX

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    Private Sub cboForecastsEnrolments_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectionChangeCommitted
        ' Selection events also fire while the form fills its controls, so they are ignored until
        ' FormStatus leaves "Loading".
        If FormStatus = "Loading" Then Exit Sub
        If dgvDisplayProgramsEnrolments.SelectedRows.Count > 0 Then
            ' Column 1 of the programs grid holds the program guid; with no selected row the empty
            ' guid makes the enrolment query match nothing.
            SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.SelectedRows.Item(0).Cells(1).Value.ToString
        Else
            SelectedQKFSProgramsGuid = ""
        End If

        SelectedQKFSForecastGuid = cboForecastsEnrolments.SelectedValue.ToString
        ' Keeps the terms combo on the same forecast; setting SelectedValue can raise
        ' cboForecastsTerms_SelectedIndexChanged, which refreshes the same views again.
        cboForecastsTerms.SelectedValue = SelectedQKFSForecastGuid

        RefreshProgramDays()
        RefreshEnroledChildren()

        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", SelectedQKFSForecastGuid)

    End Sub

    Private Sub dgvDisplayProgramsEnrolments_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplayProgramsEnrolments.CellClick

        SelectedQKFSForecastGuid = cboForecastsEnrolments.SelectedValue.ToString
        ' The current row is the one clicked: where no row was selected, Mono raises CellClick before it selects one.
        SelectedQKFSProgramsGuid = dgvDisplayProgramsEnrolments.CurrentRow.Cells(1).Value.ToString

        RefreshEnroledChildren()
    End Sub

    ''' <summary>
    ''' Reads no combo value itself, so it reloads enrolments for whatever SelectedQKFSForecastGuid
    ''' already holds. It also fires when code sets SelectedValue, as dgvForecasts_Click does.
    ''' </summary>
    Private Sub cboForecastsEnrolments_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsEnrolments.SelectedIndexChanged
        If FormStatus = "Loading" Then Exit Sub
        RefreshEnroledChildren()
    End Sub

    Private Sub cboForecastsTerms_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboForecastsTerms.SelectedIndexChanged
        If FormStatus = "Loading" Then Exit Sub
        ' SelectedValue is Nothing when no item is selected, and calling ToString on it would
        ' throw.
        If IsNothing(cboForecastsTerms.SelectedValue) Then Exit Sub

        Dim newQKFSForecastGuid As String = cboForecastsTerms.SelectedValue.ToString
        SelectedQKFSForecastGuid = newQKFSForecastGuid

        BindingSource_Forecasts.Position = BindingSource_Forecasts.Find("QKFSForecastsGuid", newQKFSForecastGuid)
        RefreshProgramDays()
        RefreshEnroledChildren()

    End Sub

    Private Sub butRefreshEnrolments_Click(sender As Object, e As EventArgs) Handles butRefreshEnrolments.Click
        RefreshEnroledChildren()
    End Sub

    ''' <summary>
    ''' Rebuilds table_Enrolments from the database for the selected forecast and program, in
    ''' ChildsFullName order. Null guids become empty strings so the parameters are always set.
    ''' </summary>
    Private Sub RefreshEnroledChildren()

        lblSelectAProgram.Visible = False

        ' DataSet.Tables.Add rejects a second table with the same name, so the previous load is
        ' removed first.
        If ds_ProgramGroup.Tables.Contains("table_Enrolments") Then ds_ProgramGroup.Tables.Remove("table_Enrolments")
        Dim ds_Enrolments As New DataTable
        ds_Enrolments.TableName = "table_Enrolments"

        Using mySQLConn As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using myAdapterEnrolments As New MySql.Data.MySqlClient.MySqlDataAdapter(
            "Select * from QKFSProgramEnrolments Where QKFSForecastsGuid = @QKFSForecastsGuid and  QKFSProgramGuid = @QKFSProgramGuid Order By ChildsFullName ", mySQLConn)
                myAdapterEnrolments.SelectCommand.Parameters.AddWithValue("@QKFSForecastsGuid", If(SelectedQKFSForecastGuid, ""))
                myAdapterEnrolments.SelectCommand.Parameters.AddWithValue("@QKFSProgramGuid", If(SelectedQKFSProgramsGuid, ""))
                myAdapterEnrolments.Fill(ds_Enrolments)
            End Using
            ds_ProgramGroup.Tables.Add(ds_Enrolments)
        End Using

        Dim RowCount As Integer
        Dim LastKey As String
        Dim DeleteList = New List(Of String)


        ' RC is a 1-based display counter added after the fill, so it never comes from or goes
        ' back to the database.
        ds_Enrolments.Columns.Add("RC", GetType(Integer))

        RowCount = 1

        LastKey = ""

        ' Repeats are spotted only against the previous row, so they are caught only when they sit
        ' next to each other in name order. For rows A (child X), B (child X) and C (child Y), RC
        ' is 1, 2, 3 and only B's enrolment guid is queued for deletion. The first row of each
        ' child is kept.
        For Each ds_row In ds_Enrolments.Rows
            If LastKey = ds_row("ChildrenGuid").ToString Then
                DeleteList.Add(ds_row("QKFSProgramEnrolmentsGuid").ToString)
            End If
            ds_row("RC") = RowCount
            LastKey = ds_row("ChildrenGuid").ToString
            RowCount = RowCount + 1

        Next ds_row

        ' Each delete opens its own connection. Deleted rows stay in the displayed table until the
        ' next refresh.
        For iCount = 0 To DeleteList.LongCount - 1

            Dim strSQL As String = "Delete From QKFSProgramEnrolments Where QKFSProgramEnrolmentsGuid = @QKFSProgramEnrolmentsGuid"

            Using mySQLConn As New MySqlConnection(gblDBConnector.GetConnectionString)
                Using cmdDelete As New MySqlCommand(strSQL, mySQLConn)
                    cmdDelete.Parameters.AddWithValue("@QKFSProgramEnrolmentsGuid", DeleteList(iCount))
                    mySQLConn.Open()
                    cmdDelete.ExecuteNonQuery()
                End Using
            End Using
        Next
        dgvQKFSEnrolmentsAllocation.AutoGenerateColumns = False
        ' Clearing the source before rebinding makes the grid bind to the new table object rather
        ' than keep the old one.
        dgvQKFSEnrolmentsAllocation.DataSource = Nothing
        dgvQKFSEnrolmentsAllocation.DataSource = ds_ProgramGroup.Tables("table_Enrolments")

    End Sub

    Private Sub dgvForecasts_Click(sender As Object, e As EventArgs) Handles dgvForecasts.Click
        If dgvForecasts.SelectedRows.Count > 0 Then
            ' Column 0 of the forecasts grid holds the forecast guid. Both combos are moved so the
            ' terms and enrolments tabs show the same forecast.
            Dim newQKFSForecastGuid As String = dgvForecasts.SelectedRows.Item(0).Cells.Item(0).Value.ToString
            cboForecastsTerms.SelectedValue = newQKFSForecastGuid
            cboForecastsEnrolments.SelectedValue = newQKFSForecastGuid
            RefreshProgramDays()
        End If
    End Sub
    Private Sub GridProgramDays_Click(sender As Object, e As EventArgs) Handles gridexQKFSProgramDays.Click
        Dim CurrentRowGridEX As Janus.Windows.GridEX.GridEXRow
        Dim CurrentDataRow As DataRowView
        Dim CursorPosition As Point


        ' MousePosition is in screen coordinates; HitTest and ColumnFromPoint need coordinates
        ' relative to the grid.
        CursorPosition = New System.Drawing.Point(MousePosition.X, MousePosition.Y)
        CursorPosition = gridexQKFSProgramDays.PointToClient(CursorPosition)

        CurrentRowGridEX = gridexQKFSProgramDays.GetRow
        ' No current row, or a row with no bound data such as a group row, leaves nothing to edit.
        If CurrentRowGridEX Is Nothing Then Exit Sub
        If CurrentRowGridEX.DataRow Is Nothing Then Exit Sub

        ' Only a click on a cell in one of the five weekday columns changes data; headers and
        ' other columns are left alone.
        If gridexQKFSProgramDays.HitTest(CursorPosition.X, CursorPosition.Y) = Janus.Windows.GridEX.GridArea.Cell Then

            Dim ColKey As String
            ColKey = gridexQKFSProgramDays.ColumnFromPoint(CursorPosition.X, CursorPosition.Y).Key

            Select Case ColKey
                Case "Monday"
                    ' BeginEdit and EndEdit around the assignment commit the new program type to
                    ' the bound row.
                    CurrentRowGridEX.BeginEdit()
                    CurrentRowGridEX.Cells("Monday").Value = SelectedProgramType
                    CurrentRowGridEX.EndEdit()
                Case "Tuesday"
                    CurrentRowGridEX.BeginEdit()
                    CurrentRowGridEX.Cells("Tuesday").Value = SelectedProgramType
                    CurrentRowGridEX.EndEdit()
                Case "Wednesday"
                    CurrentRowGridEX.BeginEdit()
                    CurrentRowGridEX.Cells("Wednesday").Value = SelectedProgramType
                    CurrentRowGridEX.EndEdit()
                Case "Thursday"
                    CurrentRowGridEX.BeginEdit()
                    CurrentRowGridEX.Cells("Thursday").Value = SelectedProgramType
                    CurrentRowGridEX.EndEdit()
                Case "Friday"
                    CurrentRowGridEX.BeginEdit()
                    CurrentRowGridEX.Cells("Friday").Value = SelectedProgramType
                    CurrentRowGridEX.EndEdit()
            End Select
        End If
        CurrentDataRow = CurrentRowGridEX.DataRow



    End Sub

    Private Sub butCreateProgramDays_Click(sender As Object, e As EventArgs) Handles butCreateProgramDays.Click


        CreateProgramDays(SelectedQKFSForecastGuid, SelectedQKFSProgramGuid)

    End Sub


    Private Sub butRemoveProgramToForecast_Click(sender As Object, e As EventArgs) Handles butRemoveProgramToForecast.Click

        ' Runs only when a program row is selected in the forecast programs grid.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            Dim Status As Object
            Dim PeriodNumber

            Using mySQLConn As New MySqlConnection(gblDBConnector.GetConnectionString)
                mySQLConn.Open()

                ' Status and Period come from the forecast row in two scalar queries on one open
                ' connection; a missing row gives Nothing.
                Using cmdStatus As New MySqlCommand("Select Status from QKFSForecasts Where QKFSForecastsGuid = @QKFSForecastsGuid ", mySQLConn)
                    cmdStatus.Parameters.AddWithValue("@QKFSForecastsGuid", If(SelectedQKFSForecastGuid, ""))
                    Status = cmdStatus.ExecuteScalar()
                End Using

                Using cmdPeriod As New MySqlCommand("Select Period from QKFSForecasts Where QKFSForecastsGuid = @QKFSForecastsGuid ", mySQLConn)
                    cmdPeriod.Parameters.AddWithValue("@QKFSForecastsGuid", If(SelectedQKFSForecastGuid, ""))
                    PeriodNumber = cmdPeriod.ExecuteScalar()
                End Using
            End Using

            ' A submitted forecast cannot lose programs, so the user is told and nothing is
            ' deleted.
            If Status = "Forecast Submitted" Then
                MsgBox("This Forecast has been Submitted", , "Cannot Delete Forecast")
                Exit Sub
            End If

            Dim QKFSForecastProgramsGuid As Object
            ' The program guid is read from the QKFSProgramGuid cell and used to find the
            ' program's days; the forecast-program row itself is deleted by its own
            ' QKFSForecastProgramsGuid cell.
            QKFSForecastProgramsGuid = dgvDisplayProgramsForecast.SelectedRows.Item(0).Cells("QKFSProgramGuid").Value

            Dim strSQL As String
            Using mySQLConn As New MySqlConnection(gblDBConnector.GetConnectionString)
                mySQLConn.Open()

                strSQL = "Delete From QKFSForecastPrograms Where QKFSForecastProgramsGuid = @QKFSForecastProgramsGuid "
                Using cmdDeleteProgram As New MySqlCommand(strSQL, mySQLConn)
                    cmdDeleteProgram.Parameters.AddWithValue("@QKFSForecastProgramsGuid", $"{dgvDisplayProgramsForecast.SelectedRows.Item(0).Cells("QKFSForecastProgramsGuid").Value}")
                    cmdDeleteProgram.ExecuteNonQuery()
                End Using

                ' Days are limited to this forecast and its period, so the same program's days in
                ' other forecasts remain, those of the same term in other years too.
                strSQL = "Delete From QKFSProgramDays Where QKFSProgramGuid = @QKFSProgramGuid and PeriodNumber = @PeriodNumber and QKFSForecastGuid = @QKFSForecastGuid "
                Using cmdDeleteDays As New MySqlCommand(strSQL, mySQLConn)
                    cmdDeleteDays.Parameters.AddWithValue("@QKFSProgramGuid", If(QKFSForecastProgramsGuid Is Nothing OrElse IsDBNull(QKFSForecastProgramsGuid), "", QKFSForecastProgramsGuid.ToString))
                    ' A missing or DBNull period is sent as an empty string, and the period number
                    ' is passed as text.
                    cmdDeleteDays.Parameters.AddWithValue("@PeriodNumber", If(PeriodNumber Is Nothing OrElse IsDBNull(PeriodNumber), "", PeriodNumber.ToString))
                    cmdDeleteDays.Parameters.AddWithValue("@QKFSForecastGuid", If(SelectedQKFSForecastGuid, ""))
                    cmdDeleteDays.ExecuteNonQuery()
                End Using
            End Using

            ' The row is removed from the bound table too, so the grid drops it without a reload.
            CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()

            gblDBConnector.GetDataAdapter()
            Dim mdbconnX As IDbConnection = gblDBConnector.GetDBConnection()
            ' Pushes the pending changes of table_ForecastsPrograms through an adapter built on
            ' QKFSForecastPrograms.
            gblDBConnector.BuildDataAdapter(CType(mdbconnX, MySqlConnection), "select * from QKFSForecastPrograms ", "QKFSForecastPrograms").Update(ds_ProgramGroup, "table_ForecastsPrograms")
            ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()


        End If
    End Sub


    ''' <summary>
    ''' Clicking a program on the terms tab reloads its program days.
    ''' </summary>
    Private Sub dgvQKFSProgramsTerms_Click(sender As Object, e As EventArgs) Handles dgvQKFSProgramsTerms.Click
        RefreshProgramDays()
    End Sub


End Class
