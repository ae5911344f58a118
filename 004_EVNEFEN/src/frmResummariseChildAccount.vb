' Reruns fee relief calculation and account summarisation over a year-week range, either for one
' chosen child or for every child in the loaded list. On load the range defaults to the current
' week back to four weeks earlier, and the child table is filled. The lookup button sets the
' single-child selection. The resummarise button processes the children one after another on a
' background task, and each step is posted to the progress list on the UI thread. The top panel
' stays disabled while the work runs.
Imports System.Windows.Threading

Public Class frmResummariseChildAccount

    ''' <summary>
    ''' Holds visible children that have fee-generated transactions with entry type 2. It feeds the
    ''' lookup dialog and the all-children path of resummarising.
    ''' </summary>
    Private dtChildren As DataTable
    ''' <summary>
    ''' When this is Nothing, resummarising covers every row in dtChildren instead of one child.
    ''' </summary>
    Private mSelectedRow As DataRow


    Private Sub frmResummariseChildAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim currentWeek = clsYearWeekDates.GetYWFromDate(Date.Today)
        txtWeekEnd.Text = currentWeek
        ' The query compares with >= and <=, so the default range covers five weeks inclusive.
        txtWeekStart.Text = clsYearWeekDates.AddToYW(currentWeek, -4)
        Me.RunOnLoaded(Sub() dtChildren = GetChildrenTable())
    End Sub

    Private Function GetChildrenTable() As DataTable
        Return Vars.gblDBConnector.GetDataTable("Select concat_ws(', ', c.Surname, c.FirstName) as ChildName, c.Surname, c.Firstname, c.CRN, c.DOB, c.ChildrenGuid, c.FamilyGuid
                        From Children as c
                        Where c.Visible = True
                          And c.ChildrenGuid in (Select Distinct ChildGuid From AccountTransactions Where FeeGenerated = True And EntryType = 2)
                        Order by c.Surname, c.FirstName")
    End Function

    Private Sub btnLocateChild_Click(sender As Object, e As EventArgs) Handles btnLocateChild.Click
        ' The callback may receive Nothing. In that case the name box is blanked and resummarising
        ' is disabled.
        LookupUtils.ShowChildrenLookupDialog(dtChildren, Sub(selectedRow)
                                                             mSelectedRow = selectedRow
                                                             txtChildName.Text = $"{selectedRow?("ChildName")}"
                                                             btnResummarise.Enabled = selectedRow IsNot Nothing
                                                         End Sub)
    End Sub
    Private Async Sub btnResummarise_Click(sender As Object, e As EventArgs) Handles btnResummarise.Click
        BeginLongTask()
        Try
            ' An invalid range throws here, before any work starts. The Catch shows the error and
            ' Finally re-enables the panel.
            Dim selectedWeekRange = GetSelectedWeekRange()
            ' The rows are gathered on the UI thread, so the background task only reads this list
            ' and the range tuple.
            Dim collChildrenRows As New List(Of DataRow)
            If mSelectedRow IsNot Nothing Then
                collChildrenRows.Add(mSelectedRow)
            Else
                Dim collectedRows = From c In dtChildren
                                    Select c
                collChildrenRows.AddRange(collectedRows)
            End If
            lsbProgress.Items.Clear()
            ' Lets the cleared progress list repaint before the work begins.
            System.Windows.Forms.Application.DoEvents()
            ' Children are processed in sequence. An exception from any child stops the remaining
            ' ones and is rethrown at Await into the Catch.
            Await Task.Run(Sub()
                               For Each child In collChildrenRows
                                   StartResummarise(child, selectedWeekRange.Item1, selectedWeekRange.Item2)
                               Next
                           End Sub)

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
    Private Function GetSelectedWeekRange() As Tuple(Of String, String)
        If Not clsYearWeekDates.ValidateYearWeek(txtWeekStart.Text, txtWeekEnd.Text) Then
            Throw New InvalidOperationException("Invalid week range.")
        End If
        Return Tuple.Create(txtWeekStart.Text, txtWeekEnd.Text)
    End Function

    Private Sub StartResummarise(childRow As DataRow, startWeek As String, endWeek As String)
        Dim childName = $"{childRow("Firstname")} {childRow("Surname")}"
        UpdateStatus($" ==> Child: {childName}")
        Dim childGuid As String = $"{childRow("ChildrenGuid")}"
        Dim familyGuid As String = $"{childRow("FamilyGuid")}"

        'first load the account transaction data
        UpdateStatus("Loading the account transaction data.")
        ' The source table is fetched once, when the query is built. Count and the loop then both
        ' re-enumerate it. Single quotes are doubled to keep the values inside SQL string
        ' literals.
        Dim collYearWeeks = From r In Vars.gblDBConnector.GetDataTable($"Select Distinct YearWeek 
                                                        From AccountTransactions 
                                                        Where FeeGenerated = True 
                                                        And ChildGuid = '{childGuid.Replace("'", "''")}' 
                                                        And YearWeek >= '{startWeek.Replace("'", "''")}' 
                                                        And YearWeek <= '{endWeek.Replace("'", "''")}'")
                            Select $"{r("YearWeek")}"
        UpdateStatus($"Found {collYearWeeks.Count} week(s) to resummarise.")
        Dim feeGenarator = New AccountFeeGenerator
        UpdateStatus("Deleting duplicated account summary records.")
        ' Runs once per child, before any week is summarised.
        feeGenarator.DeleteDublicatedAccountSummary(childGuid, familyGuid)
        Dim summarisedYearWeeks As New List(Of String)
        For Each yw In collYearWeeks
            UpdateStatus($" == Processing the Year Week {yw}")
            ' One relief calculation can return rows for several weeks. For example, if
            ' calculating week A yields rows for weeks A and B, week B later skips recalculation
            ' but is still summarised.
            If Not summarisedYearWeeks.Contains(yw) Then
                'Not yet summarised, calculate the relief
                UpdateStatus($"Recalculating the fee relief.")
                Dim collCalculatedFeeRelief = clsCCSCalculator.CalculateFeeRelief(childGuid, yw)
                summarisedYearWeeks.AddRange(From r In collCalculatedFeeRelief
                                             Select r.YearWeek)
            End If
            UpdateStatus($"Summarising the account..")
            feeGenarator.SummariseAccount(childGuid, familyGuid, yw)
            UpdateStatus("")
        Next
        UpdateStatus("")
    End Sub
    Private Sub BeginLongTask()
        pnTop.Enabled = False
    End Sub
    Private Sub FinishLongTask()
        pnTop.Enabled = True
    End Sub
    Private Sub UpdateStatus(message As String)
        ' Invoke runs on the UI thread and blocks the worker until the item is added. Selecting
        ' the new item keeps the latest message in view.
        Me.Invoke(New MethodInvoker(
            Sub()
                Dim index = lsbProgress.Items.Add(message)
                lsbProgress.SelectedIndex = index
            End Sub))
    End Sub

End Class
