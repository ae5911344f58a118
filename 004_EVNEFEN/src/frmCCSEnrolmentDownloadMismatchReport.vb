Imports VALLANOR.CCS.Client.Entities.Enrolments

''' <summary>
''' Lists the enrolments downloaded from CCS that match no child here (by CRN, or by name, family
''' and date of birth), so the child's details can be corrected before the next download.
''' </summary>
Public Class frmCCSEnrolmentDownloadMismatchReport

    Private Sub LoadReport(reportItems As IList(Of CcsEnrolmentNotice))
        gdReport.DataSource = reportItems.Select(Function(notice) New With {
            .EnrolmentId = notice.EnrolmentId,
            .OccurrenceNumber = notice.OccurrenceNumber,
            .Status = notice.Status,
            .ChildName = $"{notice.ChildLastName}, {notice.ChildFirstName}",
            .ChildDateOfBirth = notice.ChildDateOfBirth,
            .ChildCRN = notice.ChildCrn,
            .GuardianName = $"{notice.IndividualLastName}, {notice.IndividualFirstName}",
            .GuardianCRN = notice.IndividualCrn,
            .ArrangementType = notice.ArrangementType}).ToDataTable()
        lblMismatchCount.Text = $"{reportItems.Count} enrolment(s) could not be matched to a child."
    End Sub

    ''' <summary>
    ''' Opens a new modeless window, as the kiosk download report does.
    ''' </summary>
    Public Shared Sub ShowReport(reportItems As IList(Of CcsEnrolmentNotice))
        Dim report As New frmCCSEnrolmentDownloadMismatchReport()
        report.LoadReport(reportItems)
        report.Show()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub btnDownloadReport_Click(sender As Object, e As EventArgs) Handles btnDownloadReport.Click
        Dim fd As New SaveFileDialog With {
                .FileName = "CCS Enrolments Mismatch Report.xlsx",
                .Filter = "Excel File|*.xlsx",
                .AddExtension = True
            }
        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                Me.gdReport.ExportToExcel("CCS Enrolments Mismatch Report", fd.FileName)
                MessageBox.Show("Report Generated.")
                Process.Start(fd.FileName)
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            End Try
        End If
    End Sub
End Class
