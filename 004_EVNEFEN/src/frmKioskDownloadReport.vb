' Shows kiosk download report items in a grid with per-type counts and lets the user export that
' grid to Excel. Callers use the shared ShowReport, which creates a new form, fills it through
' LoadReport and shows it without blocking. The export reads the grid, so it holds whatever
' LoadReport bound.
Imports System.Linq
Imports System.Collections.Generic
Imports DordaNia.Reports.GenericReports
Imports DordaNia.Reports.GenericReports.Models
Imports DordaNia.Reports

Public Class frmKioskDownloadReport
    Private Sub frmKioskDownloadReport_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub LoadReport(reportItems As IList(Of KioskDownloadReportItem))
        gdReport.DataSource = reportItems
        ' Each label shows how many items have that type, for example three Error items display
        ' "3".
        lblErrorCount.Text = reportItems.Where(Function(item) item.Type = KioskDownloadReportType.Error).Count
        lblSuccessCount.Text = reportItems.Where(Function(item) item.Type = KioskDownloadReportType.Success).Count
        lblWarnCount.Text = reportItems.Where(Function(item) item.Type = KioskDownloadReportType.Warn).Count
    End Sub
    Public Shared Sub ShowReport(reportItems As IList(Of KioskDownloadReportItem))
        Dim report As New frmKioskDownloadReport()
        report.LoadReport(reportItems)
        report.Show()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        ' Escape closes the form, yet the key still reaches the base handler, whose result is
        ' returned.
        If keyData = Keys.Escape Then
            Close()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub btnDownloadReport_Click(sender As Object, e As EventArgs) Handles btnDownloadReport.Click
        Dim export As New GenericExcelReport()
        Dim reportTable As New ReportTable With {
            .TableName = "KioskReport",
            .ReportTitle = "Kiosk Download Report"
        }
        Dim fd As New SaveFileDialog With {
                .FileName = "Kiosk Download Report.xlsx",
                .Filter = "Excel File|*.xlsx",
                .AddExtension = True
            }
        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try

                Me.gdReport.ExportToExcel("Kiosk Download Report", fd.FileName)

                MessageBox.Show("Report Generated.")
                ' Opens the saved file with its associated program. If this throws, the catch
                ' reports failure although the file was already written.
                Process.Start(fd.FileName)

            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            End Try
        End If
    End Sub
End Class
