' Lists the return fee reductions for the centre's CCS service in a grid and lets the user cancel
' one. The form's Load handler gets the fee-reduction client from the service provider. The list
' button builds a filter from the enrolment text and an optional year-week, awaits the client, and
' fills the grid through a DataTable. The cancel handler reads its id from that table's columns.
' BeginLongTask and FinishLongTask disable and re-enable the controls around each call, and a
' successful cancel leaves re-enabling to the refresh it starts.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.ReturnFeeReduction
Imports Microsoft.Extensions.DependencyInjection
Public Class frmCCSFeeReductionList
    Private uiDispatcher As System.Windows.Threading.Dispatcher
    Private FeeReductionClient As IReturnFeeReductionClient

    Private Sub frmCCSFeeReductionList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both handlers below use this client, so they depend on Load having run first.
        FeeReductionClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient).ReturnFeeReduction
        uiDispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher
    End Sub

    Private Sub LoadGrid(reductions As IEnumerable(Of CcsReturnFeeReduction))
        Dim table = CreateTableTemplate()
        For Each reduction As CcsReturnFeeReduction In reductions
            Dim item = table.NewRow()
            item("enrolmentId") = reduction.EnrolmentId
            ' A Date column accepts only a Date or DBNull.Value, so DBNull.Value is passed as the
            ' fallback for a start date that is not read as a date.
            item("sessionReportStartDate") = DateTimeUtils.ParseDateOrDefault(reduction.SessionReportStartDate, DBNull.Value)
            item("feeReductionId") = reduction.ReturnFeeReductionId
            item("feeReductionAmountForWeek") = reduction.TotalFeeReductionAmount
            item("amountPassedOnToIndividual") = reduction.AmountPassedOn
            item("amountNotPassedOnToIndividual") = reduction.AmountNotPassedOn
            item("returnFeeReductionReason") = reduction.Reason

            table.Rows.Add(item)
        Next

        ' Assigning a new table replaces the grid's rows, so results from an earlier search are
        ' dropped.
        grdFeeReduction.DataSource = table
    End Sub

    ''' <summary>
    ''' The cancel handler reads the feeReductionId column by name, so renaming a column here breaks
    ''' cancelling.
    ''' </summary>
    Private Function CreateTableTemplate() As DataTable
        Dim table = New DataTable()
        table.Columns.Add("enrolmentId", GetType(String))
        table.Columns.Add("sessionReportStartDate", GetType(Date))
        table.Columns.Add("feeReductionId", GetType(String))
        table.Columns.Add("feeReductionAmountForWeek", GetType(Decimal))
        table.Columns.Add("amountPassedOnToIndividual", GetType(Decimal))
        table.Columns.Add("amountNotPassedOnToIndividual", GetType(Decimal))
        table.Columns.Add("returnFeeReductionReason", GetType(String))
        Return table
    End Function


    Private Sub btnListFeeReductions_Click(sender As Object, e As EventArgs) Handles btnListFeeReductions.Click
        RefreshFeeReductions()
    End Sub

    Private Sub BeginLongTask()
        pnTop.Enabled = False
        grdFeeReduction.Enabled = False

        UseWaitCursor = True
        ' DoEvents lets the disabled controls and wait cursor repaint before the awaited call
        ' begins.
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        pnTop.Enabled = True
        grdFeeReduction.Enabled = True

        UseWaitCursor = False
        Application.DoEvents()
    End Sub

    Private Async Sub RefreshFeeReductions()
        Try
            BeginLongTask()

            Dim filter = DataFilters.ReturnFeeReductionDataFilter.Create() _
                .WithServiceId(clsCentreDetails.CCSServiceID) _
                .WithEnrolmentId(txtEnrolmentId.Text)

            ' Any other length, including an empty box, leaves the date filter off.
            If txtYearWeek.Text.Length = 4 Then
                filter.WithSessionReportDate(clsYearWeekDates.GetMondayDateFromYW(txtYearWeek.Text))
            End If

            Dim resp = Await FeeReductionClient.GetFeeReductionsAsync(filter)
            LoadGrid(resp)

            ' An empty result has already cleared the grid before the message appears.
            If Not resp.Any() Then
                Me.ShowErrorMessage("No return fee reductions found.", "Unsuccessful")
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' This runs on success, on an empty result and on any exception, so the form is never
            ' left disabled after a refresh.
            FinishLongTask()
        End Try
    End Sub

    Private Async Sub grdFeeReduction_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdFeeReduction.ColumnButtonClick
        ' The cancel button is the grid's one column of buttons.
        If e.Column.Key = "ButtonColumn" Then
            Dim cancelReason = InputBox("Type the reason to cancel the return fee reduction", "Confirmation")
            If String.IsNullOrWhiteSpace(cancelReason) Then
                Return
            End If

            ' This flag stops the Finally below from re-enabling the controls while the started
            ' refresh is still running.
            Dim refreshing As Boolean = False
            Try
                Dim row As DataRowView = grdFeeReduction.GetRow().DataRow
                ' Interpolation turns the cell into a string, and a DBNull cell becomes an empty
                ' string.
                Dim returnFeeReductionId = $"{row("feeReductionId")}"

                BeginLongTask()
                Dim result = Await FeeReductionClient.CancelAsync(returnFeeReductionId, cancelReason)
                ' The message is shown whether or not the cancel succeeded.
                result.ShowMessage()

                If result.Success Then
                    ' An Async Sub cannot be awaited, so this returns at the refresh's first Await;
                    ' the refresh restores the controls in its own Finally.
                    refreshing = True
                    RefreshFeeReductions()
                End If
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            Finally
                If Not refreshing Then
                    FinishLongTask()
                End If
            End Try
        End If
    End Sub
End Class
