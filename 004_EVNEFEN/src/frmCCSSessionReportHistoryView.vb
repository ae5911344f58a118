' Loads the session report history for one enrolment into a grid and opens a details dialog when a
' record row is double-clicked. ShowHistoryDialog sets the enrolment, start date and names on a
' new form before showing it modally. On load the form resolves the CCS client and starts
' RefreshRecords on a background task. RefreshRecords disables the grid, awaits the reports,
' builds a table through RefreshGrid and re-enables the grid, with each UI change sent to the
' form's thread through Invoke. Each row stores its position in the kept report list, so a
' double-click can find the full report again.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Constants
Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSSessionReportHistoryView
    Private mEnrolmentId As String
    Private mSessionStartDate As String
    Private mGuardianName As String
    Private mChildName As String

    Private _ccsClient As ICCSClient

    ''' <summary>
    ''' Holds the reports last bound to the grid; the row indexes point into this sequence, so it is
    ''' replaced in the same call that rebuilds the grid source.
    ''' </summary>
    Private SessionReportList As IEnumerable(Of SessionReport)

    Private Sub frmCCSSessionReportHistoryView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' RefreshRecords uses this client, so it must be set before the task below is started.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        Me.RunOnLoaded(
            Sub()
                ' Task.Run keeps the load off the UI thread; because RefreshRecords is an Async
                ' Sub, the task ends at its first Await and nothing waits for the records.
                Task.Run(AddressOf RefreshRecords)
            End Sub)
    End Sub

    Private Shared Function CreateTemplate() As DataTable
        Dim table As New DataTable()
        With table.Columns
            .Add("enrolmentId", GetType(String))
            .Add("sessionReportDates", GetType(String)) 'Session report start/end dates
            .Add("updatedDateTime", GetType(String))
            .Add("initialSubmittedDate", GetType(Date))
            .Add("reasonForChange", GetType(String))
            .Add("reasonForLateChange", GetType(String))
            .Add("feeReductionAmount", GetType(Decimal))
            .Add("feeReductionWithdrawal", GetType(Decimal))
            .Add("isFeeReduced", GetType(Boolean))
            .Add("latestStatus", GetType(String))
            .Add("isNoCareProvided", GetType(Boolean))
            .Add("sessionReportIndex", GetType(Integer))
        End With
        Return table
    End Function

    Private Sub RefreshGrid(reports As IEnumerable(Of SessionReport))
        Me.SessionReportList = reports

        Dim table = CreateTemplate()
        Dim sessionReportIndex = 0
        For Each report In reports
            Dim row As DataRow
            row = table.NewRow
            row("enrolmentId") = report.EnrolmentId
            ' Both dates are formatted as dd/MM/yy and joined by " - " into a single display
            ' string.
            row("sessionReportDates") = $"{report.SessionReportStartDate:dd/MM/yy} - {report.SessionReportEndDate:dd/MM/yy}"
            row("updatedDateTime") = report.UpdatedDateTime.LocalDateTime
            row("initialSubmittedDate") = report.InitialSubmittedDateTime.LocalDateTime
            row("reasonForChange") = report.ReasonForChange
            row("reasonForLateChange") = report.ReasonForLateChange
            row("feeReductionAmount") = report.FeeReductionAmount
            row("feeReductionWithdrawal") = report.FeeReductionWithdrawalAmount
            row("isFeeReduced") = report.IsFeeReductionAmountReduced
            'Latest status.
            row("latestStatus") = CCSConstants.SessionReport.Rules.GetLatestStatusDescription(report.Statuses)
            row("isNoCareProvided") = report.IsNoCareProvided
            ' Zero-based position in enumeration order, so the third report gets 2; the
            ' double-click handler picks the same element with ElementAtOrDefault.
            row("sessionReportIndex") = sessionReportIndex
            sessionReportIndex += 1

            table.Rows.Add(row)
        Next

        ' The table is built on the background thread and only the binding runs on the UI thread;
        ' Invoke blocks until it is done.
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.grdReports.DataSource = table
            End Sub))
    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.grdReports.Enabled = False
                Me.UseWaitCursor = True
            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                Me.grdReports.Enabled = True
                Me.UseWaitCursor = False
            End Sub))
    End Sub

    Public Shared Function ShowHistoryDialog(enrolmentId As String, sessionStartDate As String, childName As String, guardianName As String) As DialogResult
        Dim result = DialogResult.None

        ' The initializer sets the fields before ShowDialog raises Load, and Using disposes the
        ' form once the dialog closes.
        Using form As New frmCCSSessionReportHistoryView With {
            .mEnrolmentId = enrolmentId,
            .mSessionStartDate = sessionStartDate,
            .mChildName = childName,
            .mGuardianName = guardianName
        }
            result = form.ShowDialog()
        End Using

        Return result
    End Function

    Private Sub grdReports_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdReports.RowDoubleClick
        If grdReports.GetRow Is Nothing Then
        Else
            If grdReports.GetRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                ' Turns the stored row position back into an index into SessionReportList.
                Dim sessionReportIndex = Integer.Parse(grdReports.GetRow.DataRow("SessionReportIndex"))

                ' Ensure session report index falls within the range of SessionReportList
                If sessionReportIndex < If(Me.SessionReportList?.Count, 0) Then
                    Dim report As SessionReport = Me.SessionReportList.ElementAtOrDefault(sessionReportIndex)
                    ' Passes the names given to this dialog together with the selected report.
                    Dim details As New frmCCSSessionReportDetailsDialog.SessionDetails With {
                        .ChildName = Me.mChildName,
                        .GuardianName = Me.mGuardianName,
                        .SessionReport = report
                    }

                    frmCCSSessionReportDetailsDialog.ShowDetailsDialog(details, True)
                End If
            End If
        End If
    End Sub

    Private Async Sub RefreshRecords()
        Try
            ' Disabling the grid first keeps double-clicks from reading the list while it is being
            ' replaced.
            Me.BeginLongTask()
            ' CDate parses the start date text with the current culture, so unparsable text throws
            ' and is reported by the Catch; the string array names related collections to request
            ' with each report.
            Dim reports = Await _ccsClient.SessionReport.GetSessionReportsAsync(
                Me.mEnrolmentId, CDate(Me.mSessionStartDate), True,
                New String() {"SessionOfCares/Attendances", "SessionOfCares/OtherSubsidies", "SessionOfCares", "Statuses"}
            )

            Me.RefreshGrid(reports)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Runs after success or failure, so the grid is re-enabled and the wait cursor cleared
            ' either way.
            Me.FinishLongTask()
        End Try
    End Sub

End Class
