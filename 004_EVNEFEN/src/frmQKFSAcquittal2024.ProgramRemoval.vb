' Removes one program from the selected QKFS forecast when the remove button is clicked, unless
' that forecast has been submitted. It deletes the forecast-program link row and that program's
' day rows in the database, then drops the row from the grid's bound table. Clicking the terms
' grid reloads the program days.
Imports KM.Common
Imports KM.Common.Entities
Imports KM.Common.Import
Imports EVNEFEN.imports
Imports EVNEFEN.modCCMS
Imports EVNEFEN.modQKFS
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports EVNEFEN.MDIParent
Imports EVNEFEN.CCSServices
Imports EVNEFEN.Admin.User.frmFunctionsPermissions
Imports EVNEFEN.StaticLists
Imports VALLANOR.CCS.Client
Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


    Private Sub butRemoveProgramToForecast_Click(sender As Object, e As EventArgs) Handles butRemoveProgramToForecast.Click
        ' With no row selected nothing happens; with several selected, only SelectedRows(0) is
        ' acted on.
        If dgvDisplayProgramsForecast.SelectedRows.Count > 0 Then
            ' Status and Period both come from the forecast row keyed by SelectedQKFSForecastGuid;
            ' Period later scopes the day deletion.
            Dim Status = gblDBConnector.GetSQLValue(String.Format("Select Status from QKFSForecasts Where QKFSForecastsGuid = '{0}' ", MySqlHelper.EscapeString(Convert.ToString(SelectedQKFSForecastGuid))))
            Dim period = gblDBConnector.GetSQLValue(String.Format("Select Period from QKFSForecasts Where QKFSForecastsGuid = '{0}' ", MySqlHelper.EscapeString(Convert.ToString(SelectedQKFSForecastGuid))))
            ' This check runs before any delete, so a forecast whose status is exactly "Forecast
            ' Submitted" keeps all its programs.
            If Status = "Forecast Submitted" Then
                MsgBox("This Forecast has been Submitted", MsgBoxStyle.OkOnly, "Cannot Delete Forecast")
                Exit Sub
            End If
            ' The program's own guid is read here, before the row is deleted, because the day-row
            ' delete below needs it.
            Dim QKFSForecastPRogramGuid = dgvDisplayProgramsForecast.SelectedRows(0).Cells("QKFSProgramGuid").Value

            ' Deleting by the link row's own guid removes only this forecast's link to the
            ' program, not the program itself.
            Dim strSQLDelete As String = String.Format("Delete From QKFSForecastPrograms Where QKFSForecastProgramsGuid = '{0}' ", MySqlHelper.EscapeString(Convert.ToString(dgvDisplayProgramsForecast.SelectedRows(0).Cells("QKFSForecastProgramsGuid").Value)))
            gblDBConnector.ExecuteNonQuery(strSQLDelete)
            ' The day rows are removed only for this forecast, in its period. The program's days in
            ' other forecasts stay, those of the same term in other years too.
            Dim strSQLDelete1 As String = "Delete From QKFSProgramDays Where QKFSProgramGuid = @ProgramGuid and PeriodNumber = @Period and QKFSForecastGuid = @ForecastGuid "
            ParamSql.Execute(strSQLDelete1, "@ProgramGuid", Convert.ToString(QKFSForecastPRogramGuid), "@Period", Convert.ToString(period), "@ForecastGuid", Convert.ToString(SelectedQKFSForecastGuid))
            ' Marks the bound row deleted so the grid drops it; AcceptChanges then finalises that
            ' locally, as the database rows are already gone.
            CType(dgvDisplayProgramsForecast.SelectedRows(0).DataBoundItem, DataRowView).Delete()
            ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()

            gblDBConnector.GetDataAdapter()
            Dim DBCon = gblDBConnector.GetDBConnection
            Dim dataAdapter As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(DBCon, "select * from QKFSForecastPrograms ", "QKFSForecastPrograms")
            dataAdapter.Update(ds_ProgramGroup, "table_ForecastsPrograms")
            ds_ProgramGroup.Tables("table_ForecastsPrograms").AcceptChanges()
        End If
    End Sub

    ''' <summary>
    ''' Any click on the terms grid reloads the program days.
    ''' </summary>
    Private Sub dgvQKFSProgramsTerms_Click(sender As Object, e As EventArgs) Handles dgvQKFSProgramsTerms.Click
        RefreshProgramDays()
    End Sub
End Class
