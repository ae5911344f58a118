' Shows one child's fee relief figures for a single year-week in a modal dialog and lets the user
' delete fee relief transactions or record a reason not to estimate fee relief. Callers use
' ShowFeeReliefSummary, which sets the child, family and year-week fields before Load runs. Load
' then defers the queries through a one-shot dispatcher timer. Each database-changing action is
' wrapped in BeginLongTask and FinishLongTask, and on success it closes the dialog with OK.
Imports EVNEFEN.Extensions.FormExtensions
Imports System.Windows.Threading


Public Class frmFeeReliefSummaryDialog
    Private uiDispatcher As Dispatcher
    Private dispatcherTimer As DispatcherTimer
    ''' <summary>
    ''' These are set only by ShowFeeReliefSummary, and every query and recalculation in the form
    ''' reads them.
    ''' </summary>
    Private childGuid As String
    Private yearWeek As String
    Private familyGuid As String

    Private Sub frmFeeReliefSummaryDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        uiDispatcher = Dispatcher.CurrentDispatcher
        ' The handler disables the timer before doing anything else, so LoadFormDetails runs once,
        ' after the Load handler has returned.
        dispatcherTimer = New DispatcherTimer(TimeSpan.FromMilliseconds(1), DispatcherPriority.Loaded, Sub()
                                                                                                           dispatcherTimer.IsEnabled = False
                                                                                                           LoadFormDetails()
                                                                                                       End Sub, uiDispatcher)
    End Sub

    Private Sub LoadFormDetails()
        ' Returns one row for a visible child. Each subquery yields null when nothing matches for
        ' the year-week, including the sum of fee-generated entry type 2 session hours.
        Dim selectSQL = $"Select
                concat(c.Surname, ', ', c.Firstname) as ChildName
                ,concat(f.GuardiansSurname, ', ', f.GuardiansFirstname) as GuardianName
                ,c.ChildEstimatedPercentage
                ,c.ChildEstimatedHours
                ,(Select FamilyPercentage From AccountSummary Where ChildGuid = c.ChildrenGuid And YearWeek = '{yearWeek}') as AccountSummaryPercentage
                ,(Select FamilyMaximumHours From AccountSummary Where ChildGuid = c.ChildrenGuid And YearWeek = '{yearWeek}') as AccountSummaryHours
                ,(Select Sum(SessionHours) From AccountTransactions Where FeeGenerated = True And EntryType = 2 And ChildGuid = c.ChildrenGuid And YearWeek = '{yearWeek}') as SessionHoursForYearWeek
                From Children as c Inner Join Families as f On c.FamilyGuid = f.FamilyGuid
                Where c.Visible = True and c.ChildrenGuid = '{childGuid}'"
        Dim tblResult = gblDBConnector.GetDataTable(selectSQL)
        ' If no visible child has this Guid, the dialog reports the problem and closes before any
        ' field is filled.
        If tblResult.Rows.Count = 0 Then
            ShowErrorMessage(Me, "Something happens, I fail to find the child details, sorry about that ;(", "Unsuccessful")
            Me.Close()
            Exit Sub
        End If
        With tblResult.Rows(0)
            txtChildName.Text = $"{ .Item("ChildName")}"
            txtGuardian.Text = $"{ .Item("GuardianName")}"
            txtYearWeek.Text = yearWeek
            txtSessionHours.Text = $"{ .Item("SessionHoursForYearWeek")}"
            Dim dChildEstimatedPercentage As Decimal = DecCheck(.Item("ChildEstimatedPercentage"))
            Dim dChildEstimatedHours As Decimal = DecCheck(.Item("ChildEstimatedHours"))

            Dim dAccountSummaryPercentage As Decimal = DecCheck(.Item("AccountSummaryPercentage"))
            Dim dAccountSummaryHours As Decimal = DecCheck(.Item("AccountSummaryHours"))

            ' A positive account summary value wins over the child's estimate. For example,
            ' summary hours of 0 with estimated hours of 36 shows 36, while summary hours of 50
            ' shows 50.
            txtEntitlementHours.Text = If(dAccountSummaryHours > 0, dAccountSummaryHours, dChildEstimatedHours)
            txtEntitlementPercentage.Text = If(dAccountSummaryPercentage > 0, dAccountSummaryPercentage, dChildEstimatedPercentage)
        End With

        ' These entry type 4 rows, newest change first, are exactly what both delete buttons act
        ' on.
        Dim selectTrans = $"Select Description, Amount, GeneralReference, AccountTransactionsGuid From AccountTransactions Where EntryType = 4 And ChildGuid = '{childGuid}' And YearWeek = '{yearWeek}' Order By ModifiedOn Desc"
        Dim rsTrans As DataTable = gblDBConnector.GetDataTable(selectTrans)
        grdTransactions.DataSource = rsTrans
        ' The opt-out button is shown only when there is no such row, or when the single row is
        ' the " ** Estimated Fee Relief" entry. Nothing hides it again while the form is open.
        If rsTrans.Rows.Count = 0 OrElse (rsTrans.Rows.Count = 1 AndAlso $"{rsTrans.Rows(0).Item("Description")}" = " ** Estimated Fee Relief") Then
            btnDoNotEstimateFeeRelief.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Load reads these fields, so they must be set here. Using disposes the form once the modal
    ''' call returns.
    ''' </summary>
    Public Shared Function ShowFeeReliefSummary(childGuid As String, familyGuid As String, yearWeek As String) As DialogResult
        Using dialog As New frmFeeReliefSummaryDialog With {
            .childGuid = childGuid,
            .yearWeek = yearWeek,
            .familyGuid = familyGuid
        }
            Return dialog.ShowDialog()
        End Using
    End Function

    Private Sub btnDeleteRecord_Click(sender As Object, e As EventArgs) Handles btnDeleteRecord.Click
        If ShowConfirm(Me, "Are you sure ? If it is a CCS Payment, it might be restored when payments are processed.", "Confirmation") = Windows.Forms.DialogResult.Yes Then
            ' The button is visible only while a record row is selected (see
            ' grdTransactions_SelectionChanged), so the current row holds a transaction.
            Dim accountTransactionsGuid = CType(grdTransactions.GetRow.DataRow, DataRowView).Item("AccountTransactionsGuid")
            Try
                BeginLongTask()
                gblDBConnector.ExecuteNonQuery($"Delete From AccountTransactions Where EntryType = 4 And AccountTransactionsGuid = '{accountTransactionsGuid}'")
                ' This runs after the delete so the recalculation sees the removal. If either step
                ' throws, the dialog stays open and shows the error.
                Recalculate()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            Finally
                FinishLongTask()
            End Try
        End If


    End Sub

    Private Sub btnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click
        If ShowConfirm(Me, "Are you sure ? If it is a CCS Payment, it might be restored when payments are processed.", "Confirmation") = Windows.Forms.DialogResult.Yes Then
            Try
                BeginLongTask()
                ' Removes the same set of rows that the grid lists for this child and year-week.
                gblDBConnector.ExecuteNonQuery($"Delete From AccountTransactions Where EntryType = 4 And ChildGuid = '{childGuid}' And YearWeek = '{yearWeek}'")
                Recalculate()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            Finally
                FinishLongTask()
            End Try
        End If

    End Sub

    Private Sub btnDoNotEstimateFeeRelief_Click(sender As Object, e As EventArgs) Handles btnDoNotEstimateFeeRelief.Click
        ' The flag is cleared only in Catch, so the dialog closes with OK only when adding the
        ' record raised no error.
        Dim recordAdded As Boolean = True
        Try
            BeginLongTask()
            ' The prompt runs inside BeginLongTask, so the form stays disabled while the user
            ' types.
            Dim userInput = frmInputMessageDialog.ShowMessageDialog("Type the reason to NOT estimate fee relief below:")
            clsCCSCalculator.AddRecordToNotEstimateFeeRelief(childGuid, familyGuid, yearWeek, userInput, True)
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
            recordAdded = False
        Finally
            FinishLongTask()
        End Try
        If recordAdded Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Recalculate()
        ' Fee relief is recalculated first, and then SummariseAccount runs for the same child,
        ' family and year-week.
        clsCCSCalculator.CalculateFeeRelief(childGuid, yearWeek)
        Dim summarisingProcedure As New AccountFeeGenerator()
        summarisingProcedure.SummariseAccount(childGuid, familyGuid, yearWeek)
    End Sub

    Private Sub grdTransactions_SelectionChanged(sender As Object, e As EventArgs) Handles grdTransactions.SelectionChanged
        Dim selectedRow = grdTransactions.GetRow()
        ' The button is hidden first and then shown only for a record row, so an empty selection
        ' or a non-record row cannot reach the delete handler.
        btnDeleteRecord.Visible = False
        If selectedRow IsNot Nothing AndAlso selectedRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            btnDeleteRecord.Visible = True
        End If
    End Sub

    Private Sub BeginLongTask()
        Me.Panel1.Enabled = False
        Me.Panel2.Enabled = False
        Me.grdTransactions.Enabled = False
        Me.UseWaitCursor = True
        ' DoEvents lets the disabled controls and the wait cursor appear before the blocking work
        ' starts on the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        Me.Panel1.Enabled = True
        Me.Panel2.Enabled = True
        Me.grdTransactions.Enabled = True
        Me.UseWaitCursor = False
        ' Pumps messages so the re-enabled controls and the normal cursor show immediately.
        Application.DoEvents()
    End Sub

End Class
