' A modal dialog collects a withdrawal reason for one enrolment's session report and sends the
' withdrawal through the CCS client. The shared ShowWithdrawDialog sets the enrolment id and
' report start date on a new instance before showing it, so Load can fill the read-only fields and
' decide whether the late-withdrawal panel is shown. Submit validates, asks for confirmation,
' disables the controls while WithdrawAsync runs, and sets DialogResult from the response's
' Success.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports Microsoft.Extensions.DependencyInjection

Public Class frmSessionReportWithdrawDialog
    Private enrolmentId As String
    Private reportStartDate As Date
    Private _ccsClient As ICCSClient

    Private Sub frmSessionReportWithdrawDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The "GENAMD" key is left out of the selectable reasons.
        Dim withdrawReasons = CCSConstants.SessionReport.ReasonsForChange.AllSelectable.Where(Function(kv) kv.Key <> "GENAMD").ToDataTable
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        ' A placeholder row with an empty Key goes in at index 0, so the combo opens on "(Select)"
        ' and IsFormValid reads an empty value as no reason chosen.
        Dim dr As DataRow = withdrawReasons.NewRow
        dr("Key") = ""
        dr("Value") = "(Select)"
        withdrawReasons.Rows.InsertAt(dr, 0)

        cboxReasons.ValueMember = "Key"
        cboxReasons.DisplayMember = "Value"
        cboxReasons.DataSource = withdrawReasons
        cboxReasons.SelectedValue = ""

        Dim reportStartDateTime As Date = DateTimeUtils.ParseDateOrDefault(reportStartDate, Date.Today)
        ' The panel's visibility is set only here, and both IsFormValid and submit check it to
        ' decide whether the late reason is required and sent.
        If CCSConstants.SessionReport.Rules.ShouldRequestReasonForLateWithdrawal(reportStartDateTime) Then _
            pnLateWithdrawalReason.Visible = True

        txtEnrolment.Text = enrolmentId
        txtReportStartDate.Text = reportStartDateTime.ToString("dd/MM/yyyy")
    End Sub

    Private Function IsFormValid() As Boolean
        Dim validationMsg As New List(Of String)

        If pnLateWithdrawalReason.Visible Then
            If String.IsNullOrWhiteSpace(txtReasonForLateWithdrawal.Text) Then
                validationMsg.Add(" - Reason for late withdrawal required.")
            End If
        End If

        If String.IsNullOrEmpty(cboxReasons.SelectedValue) Then
            validationMsg.Add(" - Withdraw Reason required.")
        End If

        If validationMsg.Count > 0 Then
            MessageBox.Show(
                String.Join(Environment.NewLine, validationMsg),
                "Validation",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End If

        Return validationMsg.Count = 0
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The With initializer sets the fields before ShowDialog runs, so Load can already read them.
    ''' </summary>
    Public Overloads Shared Function ShowWithdrawDialog(enrolmentId As String,
                                          reportStartDate As Date) As DialogResult
        Return New frmSessionReportWithdrawDialog() With {
            .enrolmentId = enrolmentId,
            .reportStartDate = reportStartDate}.ShowDialog()
    End Function

    ''' <summary>
    ''' BeginLongTask is paired with FinishLongTask, which the submit handler's Finally block calls,
    ''' so the controls come back even when the request throws.
    ''' </summary>
    Private Sub BeginLongTask()
        cboxReasons.Enabled = False
        pnLateWithdrawalReason.Enabled = False
        btnCancel.Enabled = False
        btnSubmit.Enabled = False
        Me.UseWaitCursor = True
    End Sub

    Private Sub FinishLongTask()
        cboxReasons.Enabled = True
        pnLateWithdrawalReason.Enabled = True
        btnCancel.Enabled = True
        btnSubmit.Enabled = True
        Me.UseWaitCursor = False
    End Sub

    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        If Not IsFormValid() Then Return
        If Me.ShowConfirm(
                $"This action will NOT cause RECALCULATION.{Environment.NewLine}" &
                $"DEBT recovery may be occur directly with Service or Family.{Environment.NewLine}" &
                $"Do you wish to Continue?",
                "Confirmation") = DialogResult.No Then
            ' Declining closes the dialog without setting DialogResult, so the caller receives
            ' Cancel.
            Me.Close()
            Return
        End If

        BeginLongTask()
        ' DoEvents lets the disabled controls and wait cursor repaint before the request starts.
        Application.DoEvents()
        Try
            Dim req = New WithdrawSessionReport With {
                .EnrolmentId = enrolmentId,
                .ServiceId = clsCentreDetails.CCSServiceID,
                .ReportStartDate = reportStartDate,
                .Reason = $"{cboxReasons.SelectedValue}"
            }
            If pnLateWithdrawalReason.Visible Then req.ReasonForLateWithdrawal = txtReasonForLateWithdrawal.Text
            Dim response = Await _ccsClient.SessionReport.WithdrawAsync(req)

            response.ShowMessage
            ' A failed response returns No, so the caller can tell it apart from Cancel.
            Me.DialogResult = If(response.Success, DialogResult.OK, DialogResult.No)
            Me.Close()
        Catch ex As Exception
            ' On an exception the dialog stays open, and Finally re-enables the controls so the
            ' user can retry.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class
