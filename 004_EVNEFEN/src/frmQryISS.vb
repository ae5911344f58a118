' Lists the ISCaseClaim rows for one year-week in a grid, and lets the user synchronize or cancel
' those claims. LoadDataFromDatabase fills dt, and dt is the same table object held in
' dsDisplayISSClaims. The synchronize routines receive dt, and an adapter's Update then writes the
' changed rows of that data set back to ISCaseClaim. Each action ends by showing a message. The
' single-row and cancel actions then reload the grid, so it reflects the database again.
Option Explicit On
Option Strict On

Imports MySql.Data.MySqlClient

Public Class frmQryISS
    ''' <summary>
    ''' Set only by LoadDataFromDatabase, so the synchronize handlers need a load to have run first.
    ''' </summary>
    Dim dt As DataTable
    Dim ds As New DataSet
    ''' <summary>
    ''' The grid's data source; it holds dt under the table name ISCaseClaim.
    ''' </summary>
    Dim dsDisplayISSClaims As New DataSet

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub LoadDataFromDatabase(ByVal yw As String)
        dgvISSClaims.DataSource = Nothing
        ' A new data set drops the table held, so every call reads the database again for yw and
        ' the grid binds afresh.
        dsDisplayISSClaims = New DataSet
        ' EscapeString escapes quote characters in yw, so the text cannot end the quoted literal
        ' early.
        dt = gblDBConnector.GetDataTable("select * from ISCaseClaim where YearWeek = '" & MySqlHelper.EscapeString(yw) & "'")

        ' The name must match the DataMember set below, or the grid finds no table to bind.
        dt.TableName = "ISCaseClaim"
        dsDisplayISSClaims.Tables.Add(dt)

        ' Adding a second table with the same name would throw, so the empty table is added to ds
        ' only on the first call.
        If ds.Tables.Contains("ISCaseClaim") = False Then ds.Tables.Add("ISCaseClaim")



        ' Clearing DataMember and DataSource, then refreshing and pumping messages, lets the grid
        ' drop its old binding before it rebinds.
        dgvISSClaims.DataMember = ""
        dgvISSClaims.DataSource = Nothing
        dgvISSClaims.Refresh()
        Application.DoEvents()
        ' With auto-generation off, only the columns defined on the grid are shown.
        dgvISSClaims.AutoGenerateColumns = False
        dgvISSClaims.DataMember = "ISCaseClaim"
        dgvISSClaims.DataSource = dsDisplayISSClaims

    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        ' This runs on every keystroke; a partly typed year-week only clears the date.
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = False Then
            ' The warning waits until more than three characters are typed, so early keystrokes
            ' stay quiet.
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            txtWeekEndingDate.Clear()
        Else
            ' Adding 6 days to the week's Monday gives its Sunday; a Monday on day 3 of a month
            ' shows day 9.
            txtWeekEndingDate.Text = CStr(DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text))))
        End If
    End Sub

    Private Sub butCurrentAttendances_Click(sender As Object, e As EventArgs) Handles butCurrentAttendances.Click
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = True Then
            LoadDataFromDatabase(txtYearWeek.Text)
        End If
    End Sub

    Private Sub butSynchronizeWithFaHSCIA_Click(sender As Object, e As EventArgs) Handles butSynchronizeWithFaHSCIA.Click
        Dim CCBApprovalID As String = ""
        ' The reload happens before the check, so a typed value is queried even when it then fails
        ' validation.
        LoadDataFromDatabase(txtYearWeek.Text)
        Dim yw As String
        Dim thisWE As DateTime = Nothing
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = True Then
            yw = txtYearWeek.Text
            thisWE = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(yw)))
        Else
            MsgBox("Invalid Year Week")
            Exit Sub
        End If
        Dim strError As String = ""
        ' Cases 1 to 5 pick the five service approval IDs in turn; case 6 sets an empty ID, which
        ' the test below skips.
        For X As Integer = 1 To 6
            Select Case X
                Case 1
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDLDC
                Case 2
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDOCC
                Case 3
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDBSC
                Case 4
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDASC
                Case 5
                    CCBApprovalID = clsCentreDetails.ServiceCCBApprovalIDVAC
                Case 6
                    CCBApprovalID = ""
            End Select
            If CCBApprovalID > "" Then
                SyncronizeISSClaims(dt, CCBApprovalID, strError, Nothing, Nothing, thisWE, Nothing, Nothing)
                ' An error of exactly "No records found" is not shown here, since a service can
                ' have no claims that week.
                If Trim(strError) <> "" And Trim(strError) <> "No records found" Then
                    MsgBox(strError)
                End If
                ' Rebuilt after each service so that service's changes to dt are saved before the
                ' next service runs.
                gblDBConnector.GetDataAdapter()
                Dim dbConnection As IDbConnection = gblDBConnector.GetDBConnection
                Dim dataAdapter As Common.DbDataAdapter
                dataAdapter = gblDBConnector.BuildDataAdapter(CType(dbConnection, MySqlConnection), "select * from ISCaseClaim", "ISCaseClaim")
                dataAdapter.Update(dsDisplayISSClaims)
            End If
        Next
        MsgBox("Claims Synchronized")
    End Sub

    Private Sub SynchronizeSingle_Click(sender As Object, e As EventArgs) Handles SynchronizeSingle.Click
        Dim row As DataGridViewRow
        Dim ISCaseClaimID As String
        Dim CCBApprovalID As String
        Dim strError As String = ""
        ' Each selected row with a claim ID is synchronized alone, by that ID, with no week-ending
        ' date.
        For Each row In dgvISSClaims.SelectedRows
            If IsDBNull(row.Cells("ISCaseClaimID").Value) = False Then
                ISCaseClaimID = CStr(row.Cells("ISCaseClaimID").Value)
                CCBApprovalID = CStr(row.Cells("CCBApprovalID").Value)
                SyncronizeISSClaims(dt, CCBApprovalID, strError, Nothing, ISCaseClaimID, Nothing, Nothing, Nothing)
                If Trim(strError) <> "" Then
                    MsgBox(strError)
                End If
                gblDBConnector.GetDataAdapter()
                Dim dbConnection As IDbConnection = gblDBConnector.GetDBConnection
                Dim dataAdapter As Common.DbDataAdapter
                dataAdapter = gblDBConnector.BuildDataAdapter(CType(dbConnection, MySqlConnection), "select * from ISCaseClaim", "ISCaseClaim")
                dataAdapter.Update(dsDisplayISSClaims)
                MsgBox("Claims Synchronized")
            End If
        Next
        LoadDataFromDatabase(txtYearWeek.Text)
    End Sub

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Dim row As DataGridViewRow
        Dim ISCaseClaimID As String
        Dim ISCaseID As String
        Dim strError As String = ""
        For Each row In dgvISSClaims.SelectedRows
            If IsDBNull(row.Cells("ISCaseClaimID").Value) = False Then
                ISCaseClaimID = CStr(row.Cells("ISCaseClaimID").Value)
                ISCaseID = CStr(row.Cells("ISCaseID").Value)
                ' Reset for each row, so one row's failure is not reported again for the next.
                strError = ""
                CancelISClaim(CStr(row.Cells("CCBApprovalID").Value), ISCaseID, ISCaseClaimID, strError)
                If Trim(strError) <> "" Then
                    MsgBox(strError)
                Else
                    MsgBox("Claim Cancelled")
                End If
            End If
        Next
        ' The grid is reloaded from the database so it shows the cancelled claims' new state.
        LoadDataFromDatabase(txtYearWeek.Text)
    End Sub

    Private Sub frmQryISS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
