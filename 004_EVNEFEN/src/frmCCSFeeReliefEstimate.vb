''' <summary>
''' Remove estimate amounts: the weeks whose CCS fee relief is still only estimated (EntryType 4,
''' IsEstimatedFeeRelief), per child. Ticked weeks, or every estimate two weeks old or more, are
''' marked "do not estimate" (the estimate is replaced by a zero entry and the week summarised
''' again). A double-click shows the week's fee relief in its summary dialog.
''' </summary>
Public Class frmCCSFeeReliefEstimate

    Private dtEstimates As DataTable

    Private Sub frmCCSFeeReliefEstimate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadEstimates()
    End Sub

    Private Sub LoadEstimates()
        dtEstimates = gblDBConnector.GetDataTable("Select t.ChildGuid, t.FamilyGuid, concat(c.Surname, ', ', c.FirstName) as ChildName, t.YearWeek, Sum(t.Amount) as EstimatedAmount
                                                   From AccountTransactions as t Inner Join Children as c On c.ChildrenGuid = t.ChildGuid
                                                   Where t.EntryType = 4 And t.IsEstimatedFeeRelief = True
                                                   Group By t.ChildGuid, t.FamilyGuid, c.Surname, c.FirstName, t.YearWeek
                                                   Order By t.YearWeek, c.Surname, c.FirstName")
        dtEstimates.Columns.Add("Selected", GetType(Boolean))
        For Each row As DataRow In dtEstimates.Rows
            row("Selected") = False
        Next
        grdEstimates.DataSource = dtEstimates
        grdEstimates.RootTable.Columns("ChildGuid").Visible = False
        grdEstimates.RootTable.Columns("FamilyGuid").Visible = False
        For Each key In {"ChildName", "YearWeek", "EstimatedAmount"}
            grdEstimates.RootTable.Columns(key).EditType = Janus.Windows.GridEX.EditType.NoEdit
        Next
        lblCount.Text = $"{dtEstimates.Rows.Count} estimated week(s), {DecCheck(dtEstimates.Compute("Sum(EstimatedAmount)", "")):c}"
    End Sub

    Private Sub btnRemoveSelected_Click(sender As Object, e As EventArgs) Handles btnRemoveSelected.Click
        grdEstimates.UpdateData()
        Dim rows = dtEstimates.AsEnumerable().Where(Function(r) BoolCheck(r("Selected"))).ToList()
        If rows.Count = 0 Then Exit Sub
        If Me.ShowConfirm($"Remove the estimated fee relief of {rows.Count} week(s)?") <> DialogResult.Yes Then Exit Sub
        RunLongTask(Sub()
                        For Each row In rows
                            clsCCSCalculator.AddRecordToNotEstimateFeeRelief($"{row("ChildGuid")}", $"{row("FamilyGuid")}", $"{row("YearWeek")}",
                                $"Estimate removed by {clsCentreDetails.KMLoginFullName} ({Date.Today:dd/MM/yy}).", True)
                        Next
                    End Sub)
    End Sub

    Private Sub btnRemoveOld_Click(sender As Object, e As EventArgs) Handles btnRemoveOld.Click
        If Me.ShowConfirm("Remove every estimated fee relief two weeks old or more?") <> DialogResult.Yes Then Exit Sub
        RunLongTask(AddressOf clsCCSCalculator.DeleteOldEstimatedTransactions)
    End Sub

    Private Sub RunLongTask(work As Action)
        pnButtons.Enabled = False
        UseWaitCursor = True
        Application.DoEvents()
        Try
            work()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            pnButtons.Enabled = True
            UseWaitCursor = False
        End Try
        LoadEstimates()
    End Sub

    Private Sub grdEstimates_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdEstimates.RowDoubleClick
        Dim row = TryCast(e.Row.DataRow, DataRowView)
        If row Is Nothing Then Exit Sub
        If frmFeeReliefSummaryDialog.ShowFeeReliefSummary($"{row("ChildGuid")}", $"{row("FamilyGuid")}", $"{row("YearWeek")}") = DialogResult.OK Then LoadEstimates()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadEstimates()
    End Sub
End Class
