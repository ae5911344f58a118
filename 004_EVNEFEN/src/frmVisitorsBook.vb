' Loads visitor records for a chosen date range from the kiosk admin service, shows them in a grid
' and prints them through a Crystal report. Load sets the default start date and builds the API
' client. Refresh fetches the records and stores them in the shared dataset as a table named
' "Visitors". Print binds that dataset to the report, so the report only has rows after a
' successful Refresh.
Imports CrystalDecisions.ReportSource

Public Class frmVisitorsBook
    Dim dsVisitors As New DataSet
    Dim kioskClient As New AdminApiClient
    Dim authToken As String
    Dim uiDispatcher As System.Windows.Threading.Dispatcher
    Dim trainingModeActivated As Boolean

    Private Sub frmVisitorsBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the first day of the current month; for example, on the 15th it adds -14 days.
        Me.dtpFromDate.Value = Now.Date.AddDays(-Now.Day + 1)

        uiDispatcher = System.Windows.Threading.Dispatcher.CurrentDispatcher
        trainingModeActivated = My.Settings.KM_KioskTrainingModeActivated
        ' The training-mode setting selects which of two base addresses the client calls.
        kioskClient = New AdminApiClient(If(trainingModeActivated, "https://admin-testing.childcare.example", "https://admin.childcare.example"))
    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim strSelectedDateRange As String

        strSelectedDateRange = "From: " & dtpFromDate.Value.ToString("dd/MM/yyyy") & "    To: " & dtpToDate.Value.ToString("dd/MM/yyyy")

        Dim crp As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtVisitors
        crp.SetDataSource(dsVisitors)

        ' Single quotes are doubled so the centre name stays a valid quoted formula string.
        crp.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        crp.DataDefinition.FormulaFields("ReportTitle").Text = "'Visitors Log'"
        crp.DataDefinition.FormulaFields("SelectedDateRange").Text = "'" & strSelectedDateRange & "'"
        Dim frmRep As New frmReportsViewer(crp, "Visitors")
        frmRep.ShowDialog()
        frmRep.Dispose()
    End Sub

    Private Async Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        Try
            ' Authenticate with the kiosk service
            Dim authToken = Await kioskClient.KioskAuthenticate()

            ' Fetch visitors for the selected date range
            Dim fromDate As String = dtpFromDate.Value.ToString("yyyy-MM-dd")
            ' The service receives dates as yyyy-MM-dd, unlike the dd/MM/yyyy text shown on the
            ' report.
            Dim toDate As String = dtpToDate.Value.ToString("yyyy-MM-dd")
            Dim visitors = Await kioskClient.FetchVisitors(fromDate, toDate)

            ' Convert List(Of VisitorsPayloadDownload) to DataTable
            Dim dataTableOfVisitors As DataTable = visitors.ToDataTable()
            dataTableOfVisitors.TableName = "Visitors"

            ' Save response as a DataTable
            Me.gridVisitors.DataSource = dataTableOfVisitors
            ' Removing the old table first is needed because adding a second table with the same
            ' name throws.
            If dsVisitors.Tables.Contains("Visitors") Then dsVisitors.Tables.Remove("Visitors")
            dsVisitors.Tables.Add(dataTableOfVisitors)
        Catch ex As Exception
            ' On any failure, the grid and dataset keep their previous contents.
            MsgBox("Unable to refresh visitors: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
