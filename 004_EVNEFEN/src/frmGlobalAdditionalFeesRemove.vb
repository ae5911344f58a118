''' <summary>
''' Lists fee transactions that carry an additional fee on a chosen date, lets the user tick rows,
''' and on removal zeroes each ticked transaction's additional fee amount and clears its fee guid,
''' then recalculates and saves that child's account summary for the week. A refresh must come
''' before removal, since it sets DateOfFee, which removal turns into the year-week. The remove
''' button only runs once and then becomes a close button.
''' </summary>
Public Class frmGlobalAdditionalFeesRemove
    ''' <summary>
    ''' Set only by the refresh, so removal works on the date of the rows shown even if the picker
    ''' has since changed.
    ''' </summary>
    Private DateOfFee As Date
    Private Sub frmGlobalAdditionalFeesRemove_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dtpDate.Format = DateTimePickerFormat.Custom
        dtpDate.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub butRefreshGrid_Click(sender As Object, e As EventArgs) Handles butRefreshGrid.Click
        DateOfFee = dtpDate.Value
        grdDisplay.ClearItems()

        Dim SQLStmt As String
        Dim retDS As DataTable

        ' The inner join to Classifications keeps only transactions whose AdditionalFeeGuid
        ' matches a classification, so a transaction whose fee guid was cleared by a removal drops
        ' out on the next refresh. The date is built straight into the SQL text.
        SQLStmt = " Select Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsFullName, " &
                  " AccountTransactions.AccountTransactionsGuid, AccountTransactions.TransDate, AccountTransactions.EntryType, AccountTransactions.Amount, AdditionalFeeAmount, " &
                    "  Classifications.Name as AdditionalFee" &
                  " FROM (AccountTransactions" &
                  " INNER JOIN Children On AccountTransactions.ChildGuid = Children.ChildrenGuid)" &
                  " INNER JOIN Classifications On AccountTransactions.AdditionalFeeGuid = Classifications.ClassificationsGuid " &
                  " WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " and Transdate = " & SqlDate(DateCheck(DateOfFee)) &
                  " ORDER BY Children.Surname, Children.Firstname, Classifications.Name   "

        retDS = gblDBConnector.GetDataTable(SQLStmt)

        Dim thisRow As DataRow

        Dim nr As Janus.Windows.GridEX.GridEXRow
        For Each thisRow In retDS.Rows
            nr = grdDisplay.AddItem
            nr.BeginEdit()
            nr.Cells("ChildGuid").Value = thisRow("ChildGuid").ToString
            nr.Cells("FamilyGuid").Value = thisRow("FamilyGuid").ToString
            nr.Cells("ChildsFullName").Value = thisRow("ChildsFullName").ToString
            ' Rows start unticked, so nothing is removed unless the user selects it.
            nr.Cells("Selected").Value = False
            nr.Cells("AdditionalFeeAmount").Value = thisRow("AdditionalFeeAmount").ToString
            nr.Cells("AdditionalFee").Value = thisRow("AdditionalFee").ToString
            nr.Cells("AccountTransactionsGuid").Value = thisRow("AccountTransactionsGuid")
            nr.EndEdit()
        Next

    End Sub

    Private Sub butRemove_Click(sender As Object, e As EventArgs) Handles butRemove.Click

        ' After one pass the button reads "Complete", and a second click closes the form instead
        ' of running again.
        If butRemove.Text = "Complete" Then
            Me.Close()
            Exit Sub
        End If
        ' Disabled during the loop so a click handled by DoEvents cannot start a second pass.
        butRemove.Enabled = False

        Dim myYW As String
        ' The year-week comes from the date of the last refresh, not the picker's dd/MM/yyyy
        ' display text set on load, so it matches the transactions shown in the grid.
        myYW = clsYearWeekDates.GetYWFromDate(DateOfFee)

        Dim myAccSummaryDS As New DataSet
        Dim accsumDR As DataRow
        Dim tmpChildGuid As Guid
        Dim tmpFamilyGuid As Guid
        Dim myTotal As Decimal = 0
        Dim FeeFormatting As Janus.Windows.GridEX.GridEXFormatCondition


        ' Highlights rows whose AdditionalFeeAmount is 0, which includes the rows this pass
        ' clears.
        FeeFormatting = New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("AdditionalFeeAmount"), Janus.Windows.GridEX.ConditionOperator.Equal, 0)
        grdDisplay.RootTable.FormatConditions.Add(FeeFormatting)

        For Each nr As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows

            If nr.Cells("Selected").Value = True Then
                ' ok we have something to remove

                myTotal = myTotal + DecCheck(nr.Cells("AdditionalFeeAmount").Value)
                ' The amount is read before the cell is zeroed below. For example, ticked rows of
                ' 12.50 and 7.50 show a total of 20.00 in currency format.
                lblTotalExcursionAmount.Text = Format(myTotal, "C2")

                nr.BeginEdit()
                nr.Cells("AdditionalFeeAmount").Value = 0
                nr.EndEdit()

                Application.DoEvents()
                ' Clears both the amount and the fee guid in one update, keyed on the transaction
                ' guid held in the grid row.
                gblDBConnector.ExecuteNonQuery("Update AccountTransactions Set AdditionalFeeAmount = 0, AdditionalFeeGuid = '' Where AccountTransactionsGUID = '" & nr.Cells("AccountTransactionsGUID").Value & "'")


                tmpChildGuid = GuidCheck(nr.Cells("ChildGuid").Value)
                tmpFamilyGuid = GuidCheck(nr.Cells("FamilyGuid").Value)

                ' now for the account summary
                ' Build our AccountSummary DataRow
                Dim dt As DataTable = gblDBConnector.GetDataTable("select * from AccountSummary " & "where ChildGuid = '" & tmpChildGuid.ToString & "' and " & "YearWeek = '" & myYW & "'")
                dt.TableName = "AccountSummary"
                ' The dataset holds only the current child's summary table, because adding a
                ' second table with the same name would raise a duplicate-name error.
                If myAccSummaryDS.Tables.Contains("AccountSummary") Then
                    myAccSummaryDS.Tables.Clear()
                End If
                myAccSummaryDS.Tables.Add(dt)

                ' If the child has no summary row for this week there is nothing to recalculate,
                ' so move on to the next row.
                If dt.Rows.Count = 0 Then Continue For
                ' Only the first summary row for this child and week is recalculated.
                accsumDR = dt.Rows.Item(0)
                ' The summary row goes through SummariseAccountTransactions and then
                ' CalculateAccountPaymentDue, in that order, before it is saved.
                SummariseAccountTransactions(myYW, tmpChildGuid, tmpFamilyGuid, accsumDR)
                ' Now need to calculate amount due
                CalculateAccountPaymentDue(accsumDR)

                ' Write the updated account summary back to the database
                Dim cn As IDbConnection = gblDBConnector.GetDBConnection()
                Dim da As IDbDataAdapter = gblDBConnector.GetDataAdapter()

                ' The adapter is mapped to the AccountSummary table name, so Update writes the
                ' changed row from the dataset's table of that name.
                da = gblDBConnector.BuildDataAdapter(cn, "select * from AccountSummary", "AccountSummary")
                da.Update(myAccSummaryDS)
                Application.DoEvents()

            End If

        Next

        ' Runs only after every grid row has been checked, so the button changes to "Complete"
        ' once the whole pass is done.
        butRemove.Enabled = True
        butRemove.Text = "Complete"

    End Sub
End Class
