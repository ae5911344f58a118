' Extension helpers for CCS calls from the UI. One re-submits a session report after setting its
' action to "NOCHG" and its no-change reason. Two ShowMessage overloads turn a service response
' into a message box: a fixed success notice, or the returned error codes and messages.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.Common.Responses
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Entities.SessionReports.Responses
Imports System.Runtime.CompilerServices
Imports System.Threading

Public Module CCSClientExtensions

    ''' <summary>
    ''' Re-submits the session report to CCS and marks it as 'No Change'
    ''' </summary>
    ''' <param name="client">The client to use.</param>
    ''' <param name="report">The report.</param>
    ''' <param name="reason">The reason.</param>
    <Extension>
    Function ResubmitAsNoChangeAsync(client As ISessionReportsClient, report As SessionReport, reason As String) As Task(Of SessionReportSubmissionResponse)
        report.Action = "NOCHG"
        report.ReasonForNoChange = reason

        ' A new default CancellationToken can never be cancelled, so the caller cannot abort this
        ' submission.
        Return client.SubmitReportAsync(report, New CancellationToken())
    End Function

    <Extension>
    Public Sub ShowMessage(response As ServiceResponse)
        If response.Success Then
            MessageBox.Show("Data sent successfully to CCS.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Each error ends in its own newline and Join adds another, so entries are separated by a
        ' blank line, e.g. " - E1 Bad", blank, " - E2 Late".
        MessageBox.Show(String.Join(Environment.NewLine, response.Errors.Select(Function(e) $" - {e.Code} {e.Message}{Environment.NewLine}")), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    <Extension>
    Public Sub ShowMessage(response As DocumentsUploadServiceResponse)
        If response.Success Then
            MessageBox.Show("Supporting Documents uploaded successfully to CCS.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Each entry in Results gets a header line naming its file, then its error lines; a result
        ' with no errors still gets its header.
        MessageBox.Show(String.Join(Environment.NewLine, response.Results.Select(Function(r) $" -- Error to upload the file {r.FileName}:{Environment.NewLine}{String.Join("", r.Errors.Select(Function(e) $" - {e.Code} {e.Message}{Environment.NewLine}"))}")), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub


End Module
