' Loads the ISCaseClaim rows for a chosen year-week into a grid and sends them to the claims
' service. A sync can cover the whole week or only the selected rows. The shared field dt and the
' data set dsDisplayISSClaims hold the same table: the service is handed dt, and afterwards a data
' adapter writes the data set back to ISCaseClaim. Cancelling calls the service for each selected
' row and, on success, clears ISHoursUploadedDate on the matching AccountTransactions rows.
' ccmsOperations is resolved on form load, so every service call relies on Load having run first.
Imports MySql.Data.MySqlClient
Imports System.Data.Common
Imports System.Net.Http
Imports DordaNia.Services.Proxies.CCMS
Imports KM7.Services
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client


Public Class frmQryISSv2

    Private dt As DataTable
    Private ds As New DataSet
    Private dsDisplayISSClaims As New DataSet
    Private ccmsOperations As CCMSv2Operations

    ''' <summary>
    ''' Makes a value fit inside the single-quoted SQL literals built below; Nothing passes through
    ''' as Nothing.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Re-queries the rows for week yw and rebinds the grid, leaving dt and dsDisplayISSClaims
    ''' holding the table that the sync handlers use.
    ''' </summary>
    Private Sub LoadDataFromDatabase(yw As String)

        dgvISSClaims.DataSource = Nothing

        ' A new data set drops any table held from an earlier call, so the query runs again for
        ' the yw passed and the grid binds afresh.
        dsDisplayISSClaims = New DataSet
        dt = gblDBConnector.GetDataTable("select * from ISCaseClaim where YearWeek = '" & EscapeSql(yw) & "'")
        dt.TableName = "ISCaseClaim"

        dsDisplayISSClaims.Tables.Add(dt)
        If Not ds.Tables.Contains("ISCaseClaim") Then ds.Tables.Add("ISCaseClaim")


        ' The grid is unbound and refreshed so it shows empty before the new data set is bound.
        dgvISSClaims.DataMember = ""
        dgvISSClaims.DataSource = Nothing
        dgvISSClaims.Refresh()


        Application.DoEvents()

        ' With column generation off, only the columns defined on the grid appear, and the
        ' handlers read cells by those column names, such as ISCaseClaimID.
        dgvISSClaims.AutoGenerateColumns = False
        dgvISSClaims.DataSource = dsDisplayISSClaims
        dgvISSClaims.DataMember = "ISCaseClaim"

    End Sub


    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged

        ' The Monday of the week plus 6 days gives the Sunday that ends it.
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then

            txtWeekEndingDate.Text = CType(DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text))), String)

        Else
            ' The message only shows past three characters, so partial input while typing stays
            ' quiet; the date box clears either way.
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            txtWeekEndingDate.Clear()
        End If


    End Sub

    Private Sub butCurrentAttendances_Click(sender As Object, e As EventArgs) Handles butCurrentAttendances.Click
        ' An invalid week leaves the grid as it is, with no message.
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then LoadDataFromDatabase(txtYearWeek.Text)
    End Sub

    Private Sub frmQryISS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ccmsOperations = Bootstrap.ServiceProvider.GetService(Of CCMSv2Operations)
    End Sub

    Private Sub RemoveISHoursUploadedDate(caseId As String, yearWeek As String, claimId As String)
        gblDBConnector.ExecuteNonQuery($"Update AccountTransactions Set ISHoursUploadedDate = null Where ISCaseId = '{EscapeSql(caseId)}' And ISCaseClaimID = '{EscapeSql(claimId)}' And YearWeek = '{EscapeSql(yearWeek)}'")
    End Sub

    Private Async Sub butSynchronizeWithFaHSCIA_Click(sender As Object, e As EventArgs) Handles butSynchronizeWithFaHSCIA.Click

        ' The rows are reloaded before the week is checked, so the sync works on fresh data for
        ' the typed week.
        LoadDataFromDatabase(txtYearWeek.Text)
        Dim selectedWeekEndingDate As Date = Nothing
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            selectedWeekEndingDate = DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtYearWeek.Text)))
        Else
            MsgBox("Invalid Year Week", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If

        Dim result As String = ""
        ' Only dt and the week-ending date are passed, so the whole week's table goes to the
        ' service; "No records found" is not shown.
        result = Await ccmsOperations.SyncronizeISSClaims(dt, Nothing, Nothing, selectedWeekEndingDate, Nothing, Nothing)
        If Trim(result) <> "" AndAlso Trim(result) <> "No records found" Then MsgBox(result, MsgBoxStyle.OkOnly, Nothing)


        Dim connectIn As System.Data.IDbConnection

        ' The adapter's Update writes the changed rows of dsDisplayISSClaims back to ISCaseClaim.
        gblDBConnector.GetDataAdapter()
        connectIn = gblDBConnector.GetDBConnection
        Dim da As DbDataAdapter
        da = gblDBConnector.BuildDataAdapter(connectIn, "select * from ISCaseClaim", "ISCaseClaim")
        da.Update(dsDisplayISSClaims)
        MsgBox("Claims Synchronized", MsgBoxStyle.OkOnly, Nothing)

    End Sub


    Private Async Sub SynchronizeSingle_Click(sender As Object, e As EventArgs) Handles SynchronizeSingle.Click

        Dim result As String = ""

        ' Each selected row that has a claim id is sent separately, with that id in place of a
        ' date, alongside the whole week's dt.
        For Each row As DataGridViewRow In dgvISSClaims.SelectedRows
            If Not IsDBNull(row.Cells("ISCaseClaimID").Value) Then
                Dim ISCaseClaimID = CType(row.Cells("ISCaseClaimID").Value, String)
                Dim CCBApprovalID = String.Format("{0}", row.Cells("CCBApprovalID").Value)

                result = Await ccmsOperations.SyncronizeISSClaims(dt,
                                                                  Nothing,
                                                                  ISCaseClaimID,
                                                                  Nothing,
                                                                  Nothing, Nothing)

                ' Each non-empty result gets its own message box, so several selected rows can
                ' raise several boxes.
                If Trim(result) <> "" Then MsgBox(result, MsgBoxStyle.OkOnly, Nothing)

            End If
        Next

        'ADO Connection to the underlying data members are done here
        Dim connectIn As System.Data.IDbConnection
        gblDBConnector.GetDataAdapter()
        connectIn = gblDBConnector.GetDBConnection()
        Dim da As DbDataAdapter
        da = gblDBConnector.BuildDataAdapter(connectIn, "select * from ISCaseClaim", "ISCaseClaim")
        da.Update(dsDisplayISSClaims)
        MsgBox("Claims Synchronized", MsgBoxStyle.OkOnly, Nothing)

        ' Reloading shows the rows as stored after the write-back.
        LoadDataFromDatabase(txtYearWeek.Text)

    End Sub

    Private Async Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Dim result As String = ""

        For Each row As DataGridViewRow In dgvISSClaims.SelectedRows
            '--changed to check the ISCaseClaim because this is the visual 'Claim' identifier

            If Not IsDBNull(row.Cells("ISCaseClaimID").Value) Then

                Dim ISCaseClaimID = row.Cells("ISCaseClaimID").Value
                Dim ISCaseID = row.Cells("ISCaseID").Value

                Dim YearWeek = row.Cells("YearWeek").Value

                Try

                    ' Only an empty result counts as success, so a failed cancel keeps the upload
                    ' date.
                    result = Await ccmsOperations.CancelISClaim(ISCaseID, ISCaseClaimID)
                    If Trim(result) <> "" Then
                        MsgBox(result, MsgBoxStyle.OkOnly, Nothing)
                    Else
                        MsgBox("Claim Cancelled", MsgBoxStyle.OkOnly, Nothing)
                        ' Matches on case, claim and week together, so only that claim's
                        ' transactions for that week lose their upload date.
                        RemoveISHoursUploadedDate(ISCaseID, YearWeek, ISCaseClaimID)
                    End If

                Catch ex As Exception
                    ' A failure on one row is shown and the loop goes on with the next row.
                    Me.ShowErrorMessage(ex, "Unsuccessful")

                End Try
            End If

        Next

        ' Reloading shows the state after all cancellations.
        LoadDataFromDatabase(txtYearWeek.Text)

    End Sub

End Class
