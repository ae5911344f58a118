''' <summary>
''' The form lists the fee transactions on a chosen date that carry an excursion, lets the user tick
''' rows, and strips the excursion from each ticked transaction. Refreshing the grid stores the
''' picked date in DateOfExcursion, and removal reuses that date to find the summary week, so a
''' refresh must come before removal. For each ticked row, removal zeroes the cost in the grid and
''' the database and adds it to a running total. It then recalculates that child's AccountSummary
''' row for the week and saves it. After one pass the remove button becomes a Complete button that
''' closes the form.
''' </summary>
Public Class frmGlobalExcursionsRemove
    Private Sub frmGlobalExcursionsRemove_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpDate.Format = DateTimePickerFormat.Custom
        dtpDate.CustomFormat = "dd/MM/yyyy"
    End Sub

    ''' <summary>
    ''' Set only by the refresh and read by removal, so removal without a refresh uses the default
    ''' Date value.
    ''' </summary>
    Private DateOfExcursion As Date
    Private Sub butRefreshGrid_Click(sender As Object, e As EventArgs) Handles butRefreshGrid.Click
        DateOfExcursion = dtpDate.Value
        grdDisplay.ClearItems()
        ' The inner join to Classifications on ExcursionGuid limits the rows to fee transactions
        ' whose excursion matches a classification; the date is built into the SQL text.
        Dim sql As String = " Select Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsFullName,  AccountTransactions.AccountTransactionsGuid, AccountTransactions.TransDate, AccountTransactions.EntryType, AccountTransactions.Amount, ExcursionCost,    Classifications.Name as Excursion" &
                " FROM (AccountTransactions INNER JOIN Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Classifications On AccountTransactions.ExcursionGuid = Classifications.ClassificationsGuid " &
                " WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " and Transdate = " & SqlDate(DateCheck(DateOfExcursion)) & " ORDER BY Children.Surname, Children.Firstname, Classifications.Name   "
        Dim dt As DataTable = gblDBConnector.GetDataTable(sql)
        For Each _DataRow As DataRow In dt.Rows
            Dim gr As Janus.Windows.GridEX.GridEXRow = grdDisplay.AddItem()
            gr.BeginEdit()
            gr.Cells("ChildGuid").Value = _DataRow("ChildGuid").ToString()
            gr.Cells("FamilyGuid").Value = _DataRow("FamilyGuid").ToString()
            gr.Cells("ChildsFullName").Value = _DataRow("ChildsFullName").ToString()
            gr.Cells("Selected").Value = False
            gr.Cells("ExcursionCost").Value = _DataRow("ExcursionCost").ToString()
            gr.Cells("Excursion").Value = _DataRow("Excursion").ToString()
            ' Kept as the raw value, unlike the string cells above; removal converts it with
            ' GuidCheck.
            gr.Cells("AccountTransactionsGuid").Value = _DataRow("AccountTransactionsGuid")
            gr.EndEdit()
        Next
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        For Each gr As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows()
            gr.BeginEdit()
            ' The caption doubles as the toggle state: while it reads "Select All" every row is
            ' ticked, otherwise every row is cleared.
            gr.Cells("Selected").Value = (butSelectAll.Text = "Select All")
            gr.EndEdit()
        Next
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Clear"
        Else
            butSelectAll.Text = "Select All"
        End If
    End Sub

    Private Sub butRemove_Click(sender As Object, e As EventArgs) Handles butRemove.Click
        ' After a finished pass the caption is "Complete", so a further click closes the form
        ' instead of running again.
        If butRemove.Text = "Complete" Then
            Me.Close()
            Return
        End If
        butRemove.Enabled = False

        ' The date loaded by the last refresh is used, so the week matches the transactions
        ' shown in the grid.
        Dim YearWeek As String = clsYearWeekDates.GetYWFromDate(DateOfExcursion)
        Dim ds As New DataSet
        Dim ChildGuid As Guid
        Dim FamilyGuid As Guid
        Dim TotalExcursionAmount As Decimal = 0.0
        Dim dr As DataRow

        Dim excursionCostColumn As String = "ExcursionCost"
        ' Rows whose ExcursionCost is 0 turn light green, so each row shows as done when the loop
        ' zeroes its cost.
        Dim _GridExFormatCondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns(excursionCostColumn), Janus.Windows.GridEX.ConditionOperator.Equal, 0)
        _GridExFormatCondition.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(_GridExFormatCondition)

        For Each gr As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows()
            If gr.Cells("Selected").Value = True Then
                ' Example: ticked rows costing 12.50 and 7.50 show 12.50 and then 20.00 in
                ' currency format; DoEvents lets the label and grid repaint during the loop.
                TotalExcursionAmount = TotalExcursionAmount + DecCheck(gr.Cells("ExcursionCost").Value)
                lblTotalExcursionAmount.Text = Format(TotalExcursionAmount, "C2")
                gr.BeginEdit()
                gr.Cells("ExcursionCost").Value = 0
                gr.EndEdit()
                Application.DoEvents()

                gblDBConnector.ExecuteNonQuery("Update AccountTransactions Set ExcursionCost = 0, ExcursionGuid = '' Where AccountTransactionsGUID = '" & GuidCheck(gr.Cells("AccountTransactionsGUID").Value).ToString & "'")

                ChildGuid = GuidCheck(gr.Cells("ChildGuid").Value)
                FamilyGuid = GuidCheck(gr.Cells("FamilyGuid").Value)

                Dim DT As DataTable = gblDBConnector.GetDataTable("select * from AccountSummary where ChildGuid = '" & ChildGuid.ToString & "' and YearWeek = '" & YearWeek & "'")
                DT.TableName = "AccountSummary"
                ' The dataset holds only the current child's summary table, so DA.Update writes
                ' only that child's row.
                If ds.Tables.Contains("AccountSummary") Then
                    ds.Tables.Clear()
                End If
                ds.Tables.Add(DT)
                ' Expects a summary row for this child and week; with none, the summary update is skipped.
                If DT.Rows.Count = 0 Then Continue For
                dr = DT.Rows(0)
                ' The summary row goes first to SummariseAccountTransactions and then to
                ' CalculateAccountPaymentDue; the dataset holding it is saved afterwards.
                SummariseAccountTransactions(YearWeek, ChildGuid, FamilyGuid, dr)
                CalculateAccountPaymentDue(dr)
                Dim dbc As IDbConnection = gblDBConnector.GetDBConnection
                Dim DA As System.Data.Common.DbDataAdapter = gblDBConnector.GetDataAdapter
                ' The adapter covers the whole AccountSummary table under the same name as the
                ' DataTable, so Update can match the table in the dataset.
                DA = gblDBConnector.BuildDataAdapter(dbc, "select * from AccountSummary", "AccountSummary")
                DA.Update(ds)
                Application.DoEvents()
            End If

        Next
        butRemove.Enabled = True
        butRemove.Text = "Complete"

    End Sub
End Class
