' Windows form that lets the user list a provider's debts and alternative payment arrangements
' from the CCS client and open follow-up dialogs from grid row buttons. Each Display button wraps
' its refresh in BeginLongTask and FinishLongTask, which lock the tab control and show the wait
' cursor. The refresh then awaits the client, copies each returned entity into a fresh DataTable
' and binds it to the grid through Invoke. The client is resolved once in the Load handler and
' shared by both refresh paths, so they rely on Load having run first.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.Debts
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Constants.CCSConstants.Debts
Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection

Public Class frmDebtManagement

    Private dispatcherTimer As DispatcherTimer
    ''' <summary>
    ''' Set from the service provider in the Load handler and read by both refresh functions; it
    ''' stays Nothing until the form has loaded.
    ''' </summary>
    Private _ccsClient As ICCSClient

    Private Sub frmDebtManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If no ICCSClient is registered, GetService returns Nothing and the first refresh fails
        ' inside the button handler's Try, which shows the error.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        dtpDebtTo.MaxDate = Date.Today
        ' The From picker is capped at yesterday while the To picker allows today, and the default
        ' issued-date range covers the last 60 days ending today.
        dtpDebtFrom.MaxDate = Date.Today.AddDays(-1)
        dtpDebtTo.Value = Date.Today
        dtpDebtFrom.Value = Date.Today.AddDays(-60)

    End Sub

    ''' <summary>
    ''' Invoke runs the change on the UI thread, so this is safe to call whichever thread reaches
    ''' it; disabling tcMain blocks further clicks while a load is running.
    ''' </summary>
    Private Sub BeginLongTask()

        Me.Invoke(New MethodInvoker(Sub()
                                tcMain.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    ''' <summary>
    ''' Undoes BeginLongTask; each handler calls it in a Finally block, so the tabs are re-enabled
    ''' even when the load throws.
    ''' </summary>
    Private Sub FinishLongTask()

        Me.Invoke(New MethodInvoker(Sub()
                                tcMain.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

#Region "Debts"

    ''' <summary>
    ''' Column names and types here fix the shape the debt grid binds to; RefreshDebtGrid writes to
    ''' these columns by name, so any rename must be made in both places.
    ''' </summary>
    Private Function CreateDebtTemplateTable() As DataTable

        Dim table As New DataTable()
        table.Columns.Add("DebtId", GetType(String))
        table.Columns.Add("issuedDate", GetType(Date))
        table.Columns.Add("dueDate", GetType(Date))
        table.Columns.Add("status", GetType(String))
        table.Columns.Add("originalAmount", GetType(Decimal))
        table.Columns.Add("outstandingBalance", GetType(Decimal))
        table.Columns.Add("reason", GetType(String))
        table.Columns.Add("legislationReference", GetType(String))
        table.Columns.Add("totalInterestCharged", GetType(Decimal))
        table.Columns.Add("serviceId", GetType(String))
        table.Columns.Add("serviceName", GetType(String))
        Return table
    End Function


    Private Sub chkShowFromAllServices_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowFromAllServices.CheckedChanged

        ' Clearing first means a checked box shows every service, while an unchecked one shows
        ' only rows whose ServiceId equals this centre's CCS service ID.
        grdDebt.RootTable.RemoveFilter()

        If chkShowFromAllServices.Checked = False Then
            grdDebt.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(grdDebt.RootTable.Columns("ServiceId"), Janus.Windows.GridEX.ConditionOperator.Equal, clsCentreDetails.CCSServiceID))
        End If
    End Sub

    Private Sub grdDebt_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdDebt.ColumnButtonClick

        ' GetRow with no arguments takes the grid's current row, which is the row whose button was
        ' clicked.
        Dim row As Janus.Windows.GridEX.GridEXRow = Me.grdDebt.GetRow()

        Dim serviceId As String = row.Cells("ServiceId").Text
        Dim outstandingBalance As Decimal = DecCheck(row.Cells("OutstandingBalance").Value)
        Dim originalAmount As Decimal = DecCheck(row.Cells("OriginalAmount").Value)

        ' Passes the clicked debt's amounts and service so the dialog can submit an alternative
        ' payment against it.
        frmCCSDebtSubmitAlternativePaymentDialog.ShowSubmitDialog(originalAmount, outstandingBalance, serviceId)
    End Sub

    Private Async Function RefreshDebtGrid() As Task

        ' The filter limits debts to this centre's provider ID and to an issued date between the
        ' two debt pickers.
        Dim filter =
            VALLANOR.CCS.Client.DataFilters.DebtDataFilter.
                Create().
                WithProviderId(clsCentreDetails.CCSProviderId).
                WithIssuedDateRange(dtpDebtFrom.Value, dtpDebtTo.Value)

        Dim table As DataTable = Me.CreateDebtTemplateTable()
        Dim debts = Await _ccsClient.Debt.GetDebtsAsync(filter)


        For Each debt As CcsDebt In debts

            Dim row As DataRow = table.NewRow()

            ' DataTable looks up column names without regard to case, so "debtId" here writes to
            ' the "DebtId" column.
            row("debtId") = debt.Id
            row("issuedDate") = debt.IssuedDate
            row("dueDate") = debt.DueDate
            ' The raw status is passed as the fallback, so a status missing from Statuses.All is
            ' shown as returned by the client.
            row("status") = Statuses.All.GetOrDefault(debt.Status, debt.Status)
            row("originalAmount") = debt.OriginalAmount
            row("outstandingBalance") = debt.OutstandingBalance
            row("reason") = debt.Reason
            row("legislationReference") = debt.LegislationForTheDebt
            row("totalInterestCharged") = debt.InterestCharged
            row("serviceId") = debt.ServiceId
            row("serviceName") = debt.ServiceName

            table.Rows.Add(row)

        Next

        ' The table is still bound when empty, so an empty result clears any earlier rows from the
        ' grid.
        If debts.Count = 0 Then
            MessageBox.Show($"You do NOT have debts ;)",
                    "Well done",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
        End If

        Me.Invoke(New MethodInvoker(Sub()
                                grdDebt.DataSource = table

                                ' Enabled only when debts came back, since filtering by service
                                ' has no rows to act on otherwise.
                                chkShowFromAllServices.Enabled = debts.Count > 0
                            End Sub))
    End Function

    Private Async Sub btnDisplayDebts_Click(sender As Object, e As EventArgs) Handles btnDisplayDebts.Click

        Try

            ' The service filter box is locked before the load starts; RefreshDebtGrid re-enables
            ' it only on success, so after a failure it stays disabled.
            Me.Invoke(New MethodInvoker(
            Sub()

                chkShowFromAllServices.Enabled = False

            End Sub))

            BeginLongTask()
            Await RefreshDebtGrid()

        Catch ex As Exception
            ' Any failure from the client or the table fill lands here and is shown to the user
            ' instead of escaping the Async Sub.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally

            FinishLongTask()

        End Try

    End Sub

#End Region

#Region "Alternative Payments/Arrangements"


    ''' <summary>
    ''' offsettingPercentage and evenAmountsPaymentPeriod are text columns, so the grid shows those
    ''' values as given rather than as numbers.
    ''' </summary>
    Private Function CreateArrangementsTemplateTable() As DataTable

        Dim table As New DataTable()
        table.Columns.Add("arrangementId", GetType(String))
        table.Columns.Add("dateSubmitted", GetType(Date))
        table.Columns.Add("status", GetType(String))
        table.Columns.Add("totalAmount", GetType(Decimal))
        table.Columns.Add("offsettingServiceId", GetType(String))
        table.Columns.Add("offsettingPercentage", GetType(String))
        table.Columns.Add("arrangementType", GetType(String))
        table.Columns.Add("arrangementStartDate", GetType(Date))
        table.Columns.Add("evenAmountsPaymentPeriod", GetType(String))
        Return table
    End Function


    Private Sub grdArrangements_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdArrangements.ColumnButtonClick

        Dim row As Janus.Windows.GridEX.GridEXRow = Me.grdArrangements.GetRow()

        ' The arrangement ID is read as cell text and is the only value the upload dialog
        ' receives.
        Dim arrangementId As String = row.Cells("arrangementId").Text

        frmDebtAltPaymentUploadDocumentDialog.ShowUploadDialog(arrangementId)

    End Sub

    Private Async Function RefreshArrangementsGrid() As Task

        ' The arrangements filter uses the centre's provider ID and the submitted-date pickers,
        ' not the debt issued-date pickers.
        Dim filter = DataFilter.
            Create(Of AlternativePaymentArrangementDataFilter)().
            WithProviderId(clsCentreDetails.CCSProviderId).
            WithSubmissionDate(dtpSubmittedFrom.Value, dtpSubmittedTo.Value)

        Dim arrangements = Await _ccsClient.Debt.GetAlternativePaymentArrangementsAsync(filter)
        Dim table As DataTable = Me.CreateArrangementsTemplateTable()

        For Each arrangement As CcsDebtAlternativePaymentArrangement In arrangements

            Dim row As DataRow = table.NewRow()

            row("arrangementId") = arrangement.AlternativePaymentArrangementId
            row("dateSubmitted") = arrangement.DateSubmitted
            row("status") = arrangement.Status
            row("totalAmount") = arrangement.TotalAmount
            row("offsettingServiceId") = arrangement.OffsettingArrangementServiceId
            row("offsettingPercentage") = arrangement.OffsettingArrangementPercentage
            row("arrangementType") = arrangement.PaymentArrangementType
            row("arrangementStartDate") = arrangement.ArrangementStartDate
            row("evenAmountsPaymentPeriod") = arrangement.EvenAmountsPaymentPeriod
            table.Rows.Add(row)

        Next

        If arrangements.Count = 0 Then
            MessageBox.Show($"There are no arrangements.",
                    "Well done",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
        End If

        ' Binding runs through the form's Invoke so the grid is only touched on the UI thread.
        Me.Invoke(New MethodInvoker(Sub() grdArrangements.DataSource = table))
    End Function

    ''' <summary>
    ''' Unlike the debt handler, this leaves the service filter box untouched, since that box
    ''' applies only to the debt grid.
    ''' </summary>
    Private Async Sub btnDisplayArrangements_Click(sender As Object, e As EventArgs) Handles btnDisplayArrangements.Click

        Try

            BeginLongTask()
            Await RefreshArrangementsGrid()

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

#End Region


End Class
