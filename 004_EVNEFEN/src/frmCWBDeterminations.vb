Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.ACCS

''' <summary>
''' The service's child wellbeing (ACCS) determinations as CCS holds them, and the dialogs that act on
''' one: applying for a determination, its details, and advising that the child is no longer at risk.
''' The list is read again after any dialog that reports OK.
''' </summary>
Public Class frmCWBDeterminations

    Private _ccsClient As ICCSClient
    Private determinations As New List(Of ACCSDetermination)

    Private Sub frmCWBDeterminations_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        Me.RunOnLoaded(AddressOf LoadDeterminations)
    End Sub

    Private Async Function LoadDeterminations() As Task
        BeginLongTask()
        Try
            Dim filter = DataFilter.Create(Of DeterminationDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID)
            determinations = (Await _ccsClient.ChildWellbeing.GetDeterminationsAsync(filter)).OrderByDescending(Function(c) c.DeterminationStartDate).ToList()

            Dim dt As New DataTable
            dt.Columns.Add("Index", GetType(Integer))
            dt.Columns.Add("DeterminationId", GetType(String))
            dt.Columns.Add("ChildName", GetType(String))
            dt.Columns.Add("ChildCRN", GetType(String))
            dt.Columns.Add("EnrolmentId", GetType(String))
            dt.Columns.Add("StartDate", GetType(Date))
            dt.Columns.Add("WeeksAtRisk", GetType(Integer))
            dt.Columns.Add("Status", GetType(String))
            dt.Columns.Add("RecordStatus", GetType(String))
            For i = 0 To determinations.Count - 1
                Dim c = determinations(i)
                dt.Rows.Add(i, c.DeterminationId, $"{c.ChildLastName}, {c.ChildFirstName}", c.ChildCRN, c.EnrolmentId, c.DeterminationStartDate, c.WeeksAtRisk,
                            CCSConstants.ACCS.DeterminationStatuses.GetOrDefault(c.Status, c.Status), c.RecordStatus)
            Next
            grdDeterminations.DataSource = dt
            grdDeterminations.RootTable.Columns("Index").Visible = False
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Function

    Private Function SelectedDetermination() As ACCSDetermination
        Dim row = TryCast(grdDeterminations.GetRow()?.DataRow, DataRowView)
        If row Is Nothing Then
            Me.ShowErrorMessage("Please select a determination first.", "Determinations")
            Return Nothing
        End If
        Return determinations(CInt(row("Index")))
    End Function

    Private Async Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If frmCWBDeterminationDetails.ShowApplyForDeterminationDialog() = DialogResult.OK Then Await LoadDeterminations()
    End Sub

    Private Async Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        Dim determination = SelectedDetermination()
        If determination Is Nothing Then Exit Sub
        If frmCWBDeterminationDetails.ShowDeterminationDetailsDialog(determination) = DialogResult.OK Then Await LoadDeterminations()
    End Sub

    Private Sub grdDeterminations_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdDeterminations.RowDoubleClick
        btnDetails.PerformClick()
    End Sub

    Private Async Sub btnNoLongerAtRisk_Click(sender As Object, e As EventArgs) Handles btnNoLongerAtRisk.Click
        Dim determination = SelectedDetermination()
        If determination Is Nothing Then Exit Sub
        Dim payload As New frmCWBChildNoLongerAtRisk.ChildNoLongerAtRiskPayload With {
            .DeterminationId = determination.DeterminationId,
            .ChildName = $"{determination.ChildLastName}, {determination.ChildFirstName}",
            .ChildCRN = determination.ChildCRN,
            .ChildDateOfBirth = determination.ChildDateOfBirth,
            .StartDate = determination.DeterminationStartDate,
            .SubmittedOn = determination.DeterminationSubmittedOn,
            .WeeksAtRisk = $"{determination.WeeksAtRisk}"
        }
        If frmCWBChildNoLongerAtRisk.ShowNoLongerAtRiskDialog(payload) = DialogResult.OK Then Await LoadDeterminations()
    End Sub

    Private Async Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Await LoadDeterminations()
    End Sub

    Private Sub BeginLongTask()
        pnButtons.Enabled = False
        Me.UseWaitCursor = True
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        pnButtons.Enabled = True
        Me.UseWaitCursor = False
    End Sub
End Class
