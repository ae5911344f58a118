''' <summary>
''' Lists the surcharge transactions dated on one chosen day, lets the user tick rows, and deletes
''' each ticked transaction before recalculating and saving that child's weekly summary row. The
''' refresh must run before removal: it sets SurchargeDate and fills the grid cells that removal
''' reads back. RunOldReports picks between two schemas: Transactions and CCBSummary keyed by
''' numeric IDs, or AccountTransactions and AccountSummary keyed by GUIDs. Removed rows are shown
''' with Amount 0, which a format condition paints green. After a run the remove button reads
''' "Complete", and clicking it again closes the form.
''' </summary>
Public Class frmGlobalSurchargesRemoveCCS
    ''' <summary>
    ''' Set only on refresh. Removal summarises this date's week, so it matches the rows shown in
    ''' the grid.
    ''' </summary>
    Dim SurchargeDate As Date
    Private Sub frmGlobalSurchargesRemove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the picked date as day/month/year.
        dtpDate.Format = DateTimePickerFormat.Custom
        dtpDate.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub butRefreshGrid_Click(sender As Object, e As EventArgs) Handles butRefreshGrid.Click
        Dim SQL As String
        Dim dt As DataTable

        ' Captured only here, so changing the picker after a refresh has no effect on removal
        ' until the grid is refreshed again.
        SurchargeDate = dtpDate.Value
        grdDisplay.ClearItems()
        If RunOldReports() Then
            ' The old schema also returns numeric child, family and transaction IDs, which the
            ' grid keeps for the numeric-keyed delete and summary lookup.
            SQL = " Select Children.ID as ChildID, Children.FamilyID, Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsFullName, Transactions.ID as TransID, Transactions.TransDate, Transactions.EntryType, Transactions.Amount, Classifications.Name as Surcharge " &
                " FROM (Transactions INNER JOIN Children On Transactions.ChildID = Children.ID) INNER JOIN Classifications On Transactions.EntryID = Classifications.ID " &
                " WHERE Transactions.EntryType = " & EntryTypes.Surcharge &
                " and Transdate = " & SqlDate(DateCheck(SurchargeDate)) &
                " ORDER BY Children.Surname, Children.Firstname, Classifications.Name  "
        Else
            ' The GUID schema returns AccountTransactionsGuid, the key used later to delete the
            ' row.
            SQL = " Select Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsFullName, AccountTransactions.AccountTransactionsGuid, AccountTransactions.TransDate, AccountTransactions.EntryType, AccountTransactions.Amount, AccountTransactions.EligibleForFeeRelief, Classifications.Name as Surcharge " &
                " FROM (AccountTransactions INNER JOIN Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Classifications On AccountTransactions.EntryGuid = Classifications.ClassificationsGuid " &
                " WHERE AccountTransactions.EntryType = " & EntryTypes.Surcharge &
                " and Transdate = " & SqlDate(DateCheck(SurchargeDate)) &
                " ORDER BY Children.Surname, Children.Firstname, Classifications.Name   "
        End If

        dt = Vars.gblDBConnector.GetDataTable(SQL)
        For Each dr As DataRow In dt.Rows
            Dim GEXrow As Janus.Windows.GridEX.GridEXRow
            GEXrow = grdDisplay.AddItem()
            GEXrow.BeginEdit()
            GEXrow.Cells("ChildGuid").Value = dr("ChildGuid").ToString
            GEXrow.Cells("FamilyGuid").Value = dr("FamilyGuid").ToString
            GEXrow.Cells("ChildsFullName").Value = dr("ChildsFullName").ToString
            ' The AccountTransactionsGUID cell is filled only on the GUID schema, matching the
            ' column each query returns.
            If Not RunOldReports() Then GEXrow.Cells("AccountTransactionsGUID").Value = dr("AccountTransactionsGUID").ToString
            ' Every row starts unticked, so nothing is removed until the user selects it.
            GEXrow.Cells("Selected").Value = False
            GEXrow.Cells("Surcharge").Value = dr("Surcharge").ToString
            GEXrow.Cells("Amount").Value = dr("Amount").ToString
            ' The numeric IDs exist only on the old schema; UpdateSurchargesForPS reads these
            ' cells back.
            If RunOldReports() Then
                GEXrow.Cells("TransID").Value = dr("TransID")
                GEXrow.Cells("ChildID").Value = dr("ChildID").ToString
                GEXrow.Cells("FamilyID").Value = dr("FamilyID").ToString
            End If
            GEXrow.EndEdit()
        Next
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim GEXrow As Janus.Windows.GridEX.GridEXRow
        ' The caption doubles as the toggle state: with "Select All" showing, every row is ticked
        ' and the caption becomes "Clear"; with "Clear" showing, every row is unticked and the
        ' caption goes back.
        For Each GEXrow In grdDisplay.GetRows
            GEXrow.BeginEdit()
            GEXrow.Cells("Selected").Value = (butSelectAll.Text = "Select All")
            GEXrow.EndEdit()
        Next
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Clear"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub

    Private Sub butRemove_Click(sender As Object, e As EventArgs) Handles butRemove.Click
        ' A second click after a finished run closes the form instead of removing again.
        If butRemove.Text = "Complete" Then Close() : Return
        ' Stays disabled until the update method finishes, because DoEvents inside the loop would
        ' otherwise let a further click start a second run over the same rows.
        butRemove.Enabled = False
        ' Rows whose Amount becomes 0 after their transaction is deleted are painted light green.
        Dim amountcondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), Janus.Windows.GridEX.ConditionOperator.Equal, 0)
        amountcondition.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(amountcondition)
        If RunOldReports() Then
            UpdateSurchargesForPS()
        Else
            UpdateSurcharges()
        End If
    End Sub

    ''' <summary>
    ''' Handles the GUID schema. For each ticked row it loads or creates the child's AccountSummary
    ''' row for SurchargeDate's year-week. It skips the row if CCS attendances are already recorded.
    ''' Otherwise it deletes the transaction, then recalculates the summary and writes it back.
    ''' </summary>
    Private Sub UpdateSurcharges()
        Dim yearweek As String
        Dim acSumDs As New System.Data.DataSet
        Dim acSumRow As DataRow
        Dim ccDataTable As System.Data.DataTable

        Dim dbConnection As System.Data.IDbConnection


        Dim childGuid, familyGuid As Guid
        Dim amounttotal As Decimal
        ' Set when the current row must be skipped; it is reset for each ticked row.
        Dim bool As Boolean = False
        amounttotal = 0
        Dim amountcondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), Janus.Windows.GridEX.ConditionOperator.Equal, 0)
        amountcondition.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(amountcondition)
        For Each GEXrow As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows
            If GEXrow.Cells("Selected").Value = True Then
                bool = False
                childGuid = GuidCheck(GEXrow.Cells("ChildGuid").Value)
                familyGuid = GuidCheck(GEXrow.Cells("FamilyGuid").Value)
                ' Every row uses the same week, taken from the refreshed date rather than from
                ' each transaction.
                yearweek = clsYearWeekDates.GetYWFromDate(SurchargeDate)
                ccDataTable = Vars.gblDBConnector.GetDataTable("select * from AccountSummary where ChildGuid = '" & childGuid.ToString & "' and YearWeek = '" & yearweek & "'")
                ccDataTable.TableName = "AccountSummary" 'Need to name it to update it.
                ' The dataset holds one table at a time; removing the previous child's table first
                ' avoids a duplicate-name error on Add.
                If acSumDs.Tables.Contains("AccountSummary") Then acSumDs.Tables.Clear()
                acSumDs.Tables.Add(ccDataTable)    'Add to the dataset
                If ccDataTable.Rows.Count > 0 Then
                    acSumRow = ccDataTable.Rows(0)
                    ' The summary's CCSAttendancesStatus is set once the week's attendances are
                    ' uploaded to CCS (AttendancesUploaded, then PaymentReceived).
                    If Not String.IsNullOrEmpty($"{acSumRow("CCSAttendancesStatus")}") Then
                        ' The transaction is left in place and the reason is shown on the row.
                        GEXrow.BeginEdit()
                        GEXrow.Cells("ErrorMessage").Value = "CCS Hours already uploaded"
                        GEXrow.EndEdit()
                        bool = True
                        Application.DoEvents()
                    End If
                Else
                    ' With no summary for the week, a new row is built and added. The adapter
                    ' update later saves it as an insert.
                    acSumRow = ccDataTable.NewRow
                    acSumRow("ModifiedOn") = Now()
                    acSumRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    acSumRow("AccountSummaryGUID") = Guid.NewGuid.ToString
                    acSumRow("YearWeek") = yearweek
                    acSumRow("ChildGUID") = childGuid.ToString
                    acSumRow("FamilyGUID") = familyGuid.ToString
                    ccDataTable.Rows.Add(acSumRow)   'Add to the datatable.
                End If
                If Not bool Then
                    Try
                        ' If the delete throws, the total and the grid amount stay unchanged, but
                        ' the summary is still recalculated and saved below.
                        Call Vars.gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where AccountTransactionsGUID = '" & GuidCheck(GEXrow.Cells("AccountTransactionsGUID").Value).ToString & "'")
                        ' Running total of removed amounts; for example, removing 5.00 then 7.50
                        ' shows 12.50 in currency format.
                        amounttotal = amounttotal + DecCheck(GEXrow.Cells("Amount").Value)
                        lblTotalSurchargeAmount.Text = Format(amounttotal, "C2")
                        GEXrow.BeginEdit()
                        ' Zero marks the row as removed and triggers the green format condition.
                        GEXrow.Cells("Amount").Value = 0
                        GEXrow.EndEdit()
                    Catch ex As Exception
                        Console.Write(ex.Source)
                    End Try


                    ' Runs after the delete attempt, and the payment-due calculation follows on
                    ' the same acSumRow, so the saved summary reflects the week after removal.
                    SummariseAccountTransactions(yearweek, childGuid, familyGuid, acSumRow)
                    CalculateAccountPaymentDue(acSumRow)
                    dbConnection = Vars.gblDBConnector.GetDBConnection
                    Vars.gblDBConnector.GetDataAdapter()
                    ' Writes back the dataset's single AccountSummary table: an existing row that
                    ' was changed is sent as an update, and a newly added row as an insert.
                    Vars.gblDBConnector.BuildDataAdapter(dbConnection, "select * from AccountSummary", ccDataTable.TableName).Update(acSumDs)
                    ' Lets the grid repaint and show progress after each child.
                    Application.DoEvents()
                End If

            End If
        Next GEXrow
        butRemove.Enabled = True
        butRemove.Text = "Complete"
    End Sub

    ''' <summary>
    ''' Handles the old schema with the same load-or-create, delete, recalculate and save sequence.
    ''' It works on CCBSummary by numeric IDs and has no CCS-status check, so every ticked row is
    ''' deleted.
    ''' </summary>
    Private Sub UpdateSurchargesForPS()
        Dim yearweek As String
        Dim acSumDs As New System.Data.DataSet
        Dim acSumRow As DataRow
        Dim ccDataTable As System.Data.DataTable

        Dim dbConnection As System.Data.IDbConnection


        Dim childID, familyID As Long
        Dim amounttotal As Decimal

        amounttotal = 0
        Dim amountcondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), Janus.Windows.GridEX.ConditionOperator.Equal, 0)
        amountcondition.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(amountcondition)
        For Each GEXrow As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows
            If GEXrow.Cells("Selected").Value = True Then
                Dim childGuid As System.Guid = GuidCheck(GEXrow.Cells("ChildGuid").Value)
                Dim familyGuid As System.Guid = GuidCheck(GEXrow.Cells("FamilyGuid").Value)
                ' These cells are filled only by a refresh on the old schema.
                childID = GEXrow.Cells("ChildID").Value
                familyID = GEXrow.Cells("FamilyID").Value
                yearweek = clsYearWeekDates.GetYWFromDate(SurchargeDate)
                ccDataTable = Vars.gblDBConnector.GetDataTable("select * from CCBSummary where ChildID = " & childID & " and YearWeek = '" & yearweek & "'")
                ' The CCBSummary rows are kept under the name AccountSummary, so the same Contains
                ' check and adapter mapping apply.
                ccDataTable.TableName = "AccountSummary" 'Need to name it to update it.
                If acSumDs.Tables.Contains("AccountSummary") Then acSumDs.Tables.Clear()
                acSumDs.Tables.Add(ccDataTable)    'Add to the dataset
                If ccDataTable.Rows.Count > 0 Then
                    acSumRow = ccDataTable.Rows(0)
                Else
                    acSumRow = ccDataTable.NewRow
                    acSumRow("ModifiedOn") = Now()
                    acSumRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    acSumRow("Summary") = Guid.NewGuid.ToString
                    acSumRow("YearWeek") = yearweek
                    acSumRow("ChildID") = childID
                    acSumRow("FamilyID") = familyID
                    ccDataTable.Rows.Add(acSumRow)   'Add to the datatable.
                End If

                Try
                    ' Deletes by the numeric transaction ID kept in the hidden TransID cell.
                    Call Vars.gblDBConnector.ExecuteNonQuery("Delete From Transactions Where ID = " & CLng(GEXrow.Cells("TransID").Value))
                    amounttotal = amounttotal + DecCheck(GEXrow.Cells("Amount").Value)
                    lblTotalSurchargeAmount.Text = Format(amounttotal, "C2")
                    GEXrow.BeginEdit()
                    GEXrow.Cells("Amount").Value = 0
                    GEXrow.EndEdit()
                Catch ex As Exception
                    Console.Write(ex.Source)
                End Try


                ' Called after the delete attempt for the same child and week; CalculatePaymentDue
                ' then works on the same acSumRow before it is saved.
                SummariseTransactions(yearweek, childID, familyID, acSumRow)
                CalculatePaymentDue(acSumRow)
                dbConnection = Vars.gblDBConnector.GetDBConnection
                Vars.gblDBConnector.GetDataAdapter()
                ' Saves the changed or new CCBSummary row through an adapter built on CCBSummary.
                Vars.gblDBConnector.BuildDataAdapter(dbConnection, "select * from CCBSummary", ccDataTable.TableName).Update(acSumDs)
                Application.DoEvents()

            End If
        Next GEXrow
        ' Re-enables the button with the "Complete" caption, so its next click closes the form.
        butRemove.Enabled = True
        butRemove.Text = "Complete"
    End Sub
End Class
