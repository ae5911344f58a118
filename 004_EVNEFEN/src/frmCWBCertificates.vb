Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.ACCS

''' <summary>
''' The service's child wellbeing (ACCS) certificates as CCS holds them, and the dialogs that act on
''' one: a new certificate, its state/territory details, cancelling it, and advising that the child
''' is no longer at risk. The list is read again after any dialog that reports OK.
''' </summary>
Public Class frmCWBCertificates

    Private _ccsClient As ICCSClient
    Private certificates As New List(Of ACCSCertificate)

    Private Sub frmCWBCertificates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        Me.RunOnLoaded(AddressOf LoadCertificates)
    End Sub

    Private Async Function LoadCertificates() As Task
        BeginLongTask()
        Try
            Dim filter = DataFilter.Create(Of CertificateDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID)
            certificates = (Await _ccsClient.ChildWellbeing.GetCertificatesAsync(filter)).OrderByDescending(Function(c) c.CertificateStartDate).ToList()

            Dim dt As New DataTable
            dt.Columns.Add("Index", GetType(Integer))
            dt.Columns.Add("CertificateId", GetType(String))
            dt.Columns.Add("ChildName", GetType(String))
            dt.Columns.Add("ChildCRN", GetType(String))
            dt.Columns.Add("EnrolmentId", GetType(String))
            dt.Columns.Add("StartDate", GetType(Date))
            dt.Columns.Add("WeeksAtRisk", GetType(Integer))
            dt.Columns.Add("Status", GetType(String))
            dt.Columns.Add("RecordStatus", GetType(String))
            For i = 0 To certificates.Count - 1
                Dim c = certificates(i)
                dt.Rows.Add(i, c.CertificateId, $"{c.ChildLastName}, {c.ChildFirstName}", c.ChildCRN, c.EnrolmentId, c.CertificateStartDate, c.WeeksAtRisk,
                            CCSConstants.ACCS.CertificateStatuses.GetOrDefault(c.Status, c.Status), c.RecordStatus)
            Next
            grdCertificates.DataSource = dt
            grdCertificates.RootTable.Columns("Index").Visible = False
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Function

    Private Function SelectedCertificate() As ACCSCertificate
        Dim row = TryCast(grdCertificates.GetRow()?.DataRow, DataRowView)
        If row Is Nothing Then
            Me.ShowErrorMessage("Please select a certificate first.", "Certificates")
            Return Nothing
        End If
        Return certificates(CInt(row("Index")))
    End Function

    Private Async Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        If frmCWBCertificateDetails.ShowCreateCertificateDialog() = DialogResult.OK Then Await LoadCertificates()
    End Sub

    Private Async Sub btnDetails_Click(sender As Object, e As EventArgs) Handles btnDetails.Click
        Dim certificate = SelectedCertificate()
        If certificate Is Nothing Then Exit Sub
        If frmCWBCertificateDetails.ShowUpdateCertificateDialog(certificate) = DialogResult.OK Then Await LoadCertificates()
    End Sub

    Private Sub grdCertificates_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdCertificates.RowDoubleClick
        btnDetails.PerformClick()
    End Sub

    Private Async Sub btnCancelCertificate_Click(sender As Object, e As EventArgs) Handles btnCancelCertificate.Click
        Dim certificate = SelectedCertificate()
        If certificate Is Nothing Then Exit Sub
        If frmCWBCancelCertificateDialog.ShowCancellationDialog(certificate) = DialogResult.OK Then Await LoadCertificates()
    End Sub

    Private Async Sub btnNoLongerAtRisk_Click(sender As Object, e As EventArgs) Handles btnNoLongerAtRisk.Click
        Dim certificate = SelectedCertificate()
        If certificate Is Nothing Then Exit Sub
        Dim payload As New frmCWBChildNoLongerAtRisk.ChildNoLongerAtRiskPayload With {
            .CertificateId = certificate.CertificateId,
            .ChildName = $"{certificate.ChildLastName}, {certificate.ChildFirstName}",
            .ChildCRN = certificate.ChildCRN,
            .ChildDateOfBirth = certificate.ChildDateOfBirth,
            .StartDate = certificate.CertificateStartDate,
            .SubmittedOn = If(certificate.SubmissionDateTime?.Date, certificate.CertificateStartDate),
            .WeeksAtRisk = $"{certificate.WeeksAtRisk}"
        }
        If frmCWBChildNoLongerAtRisk.ShowNoLongerAtRiskDialog(payload) = DialogResult.OK Then Await LoadCertificates()
    End Sub

    Private Async Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Await LoadCertificates()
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
