' Shows a modal dialog with the enrolment notice history for one enrolment ID. ShowHistoryDialog
' sets the ID and child name before the form loads. Loading fills the two text boxes, then starts
' LoadHistoryAndBindToGrid on a thread-pool thread. That worker disables the grid, fetches the
' notices, turns them into a table and binds it through Invoke. Whether the fetch succeeds or
' fails, it then re-enables the grid and hides the progress bar.
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants

Public Class frmEnrolmentHistoryDialog

    Private enrolmentId As String
    Private childName As String

    Private Sub frmEnrolmentHistoryDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.RunOnLoaded(Sub() DoInitialLoad(Me, EventArgs.Empty))

    End Sub

    Private Sub SetEnrolmentsToGrid(enrolments As List(Of Global.VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice))
        Dim dtHistory = enrolments.ToDataTable
        dtHistory.Columns.Add("childName", GetType(String))
        dtHistory.Columns.Add("signingPartyIndividual", GetType(String))
        dtHistory.Columns.Add("individualName", GetType(String))

        For Each rowInTable As DataRow In dtHistory.Rows
            ' Joins last and first name, so last "B" and first "A" give "B, A".
            rowInTable("childName") = String.Format("{0}, {1}", rowInTable("childLastName"), rowInTable("childFirstName"))
            rowInTable("signingPartyIndividual") = String.Format("{0}, {1}", rowInTable("signingPartyIndividualLastName"), rowInTable("signingPartyIndividualFirstName"))
            rowInTable("individualName") = String.Format("{0}, {1}", rowInTable("individualLastName"), rowInTable("individualFirstName"))
            ' Swaps the raw status for its entry in the status map, falling back to the raw text.
            rowInTable("status") = CCSConstants.Enrolments.Statuses.All.GetOrDefault(String.Format("{0}", rowInTable("status")), String.Format("{0}", rowInTable("status")))
            rowInTable("reasonCode") = CCSConstants.Enrolments.Statuses.All.GetOrDefault(String.Format("{0}", rowInTable("reasonCode")), String.Format("{0}", rowInTable("reasonCode")))
        Next

        ' The table is built off the UI thread; only binding it needs the form's Invoke.
        Me.Invoke(New MethodInvoker(Sub() grdEnrolments.DataSource = dtHistory))
    End Sub

    Public Shared Sub ShowHistoryDialog(enrolmentId As String, childName As String)
        ' The fields are set in the initializer before ShowDialog, so DoInitialLoad can read them;
        ' Using disposes the form after it closes.
        Using frmEnrolmentHistoryDialog = New frmEnrolmentHistoryDialog With {.enrolmentId = enrolmentId, .childName = childName}
            frmEnrolmentHistoryDialog.ShowDialog()
        End Using

    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(AddressOf disableGrid))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(AddressOf enableGrid))
    End Sub

    Private Sub enableGrid()
        grdEnrolments.Enabled = True
        UseWaitCursor = False
    End Sub

    Private Sub disableGrid()
        grdEnrolments.Enabled = False
        UseWaitCursor = True
    End Sub

    Private Sub DoInitialLoad(sender As Object, e As EventArgs)
        Try
            txtEnrolmentId.Text = enrolmentId
            txtChildName.Text = childName
            ' Task.Run is not awaited, so this Catch only covers the text boxes and starting the
            ' task; fetch errors are caught in the worker.
            Task.Run(AddressOf LoadHistoryAndBindToGrid)


        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so every control access here goes through the form's Invoke.
    ''' </summary>
    Private Async Sub LoadHistoryAndBindToGrid()
        BeginLongTask()
        Try
            Dim enrolmentsHistory = Await New CCSEnrolmentClient().GetEnrolmentsAsync(enrolmentId, DateTime.MinValue, DateTime.MinValue, True)
            SetEnrolmentsToGrid(enrolmentsHistory)
        Catch ex As Exception
            Me.Invoke(New MethodInvoker(Sub() Me.ShowErrorMessage(ex, "Unsuccessful")))
        Finally
            FinishLongTask()
            ' Runs in Finally, so the progress bar is hidden on success and on failure.
            Me.Invoke(New MethodInvoker(Sub() pgbLoading.Visible = False))
        End Try

    End Sub
End Class
