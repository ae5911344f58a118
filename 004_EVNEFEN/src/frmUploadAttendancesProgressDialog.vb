' Shows a modal dialog that uploads session reports in batches of ten through the CCS session
' report client, with each attendance row's upload state in a grid. The shared entry point builds
' a display table from the caller's rows. It stores that table and the reports on a new form, then
' blocks in ShowDialog. The load handler binds the grid and starts the upload on a thread-pool
' thread. Each batch marks its rows as uploading, submits them, then writes per-enrolment results
' back into rows matched by EnrolmentId. Closing is refused until the upload loop ends, and the
' collected responses are then returned.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.SessionReports
Imports VALLANOR.CCS.Client.Entities.SessionReports.Responses
Imports VALLANOR.CCS.Client.Extensions
Imports EVNEFEN.FormExtensions

Public Class frmUploadAttendancesProgressDialog
    Private uiDispatcher As Windows.Threading.Dispatcher
    ''' <summary>
    ''' Reports to upload, in order; set by the shared entry point before the form is shown.
    ''' </summary>
    Private mSessionsReport As IList(Of SessionReport)
    ''' <summary>
    ''' Every response received, appended in batch order and returned after the dialog closes; a
    ''' batch whose submission throws adds nothing here.
    ''' </summary>
    Private mSessionsReportResponses As New List(Of SessionReportSubmissionResponse)
    ''' <summary>
    ''' One row per caller row whose EnrolmentId matches a report; several rows can share an id, and
    ''' each status update touches all of them.
    ''' </summary>
    Private dtAttendances As DataTable

#Region "Form Initialization"

    Private Sub frmUploadAttendancesProgressDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captured here on the UI thread. Background code reaches the controls through the form's Invoke.
        uiDispatcher = Windows.Threading.Dispatcher.CurrentDispatcher
        ' Resolved here so it is in place before the upload task that uses it starts.
        SessionReportsClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)().SessionReport

#Region "Listen to the form loaded event"
        ' The grid is bound before the upload starts, so the status writes from the first batch
        ' are shown.
        Me.RunOnLoaded(
            Sub()
                Me.Invoke(New MethodInvoker(Sub() grdAttendances.DataSource = dtAttendances))

                ' Start the batch uploading process async
                Task.Run(AddressOf StartUpload)
            End Sub)
#End Region

    End Sub

    ''' <summary>
    ''' The last two columns start empty and are filled during upload: UploadStatusCode with one of
    ''' the status constants, UploadStatus with the text the user reads.
    ''' </summary>
    Private Function CreateReportDataTableTemplate() As DataTable
        Dim dtTemplate As New DataTable()
        dtTemplate.Columns.Add("ChildsFullName", GetType(String))
        dtTemplate.Columns.Add("TransDate", GetType(DateTime))
        dtTemplate.Columns.Add("TotalAmount", GetType(Decimal))
        dtTemplate.Columns.Add("SignedTimes", GetType(String))
        dtTemplate.Columns.Add("SessionTimes", GetType(String))
        dtTemplate.Columns.Add("SessionName", GetType(String))
        dtTemplate.Columns.Add("EnrolmentId", GetType(String))
        dtTemplate.Columns.Add("EnrolmentStatus", GetType(String))
        dtTemplate.Columns.Add("YearWeek", GetType(String))
        dtTemplate.Columns.Add("UploadStatus", GetType(String))
        dtTemplate.Columns.Add("UploadStatusCode", GetType(String))
        Return dtTemplate
    End Function

#End Region


#Region "UI related functions"

    Private Sub BeginLongTask()
        IsInUploadingProcess = True
    End Sub

    Private Sub FinishLongTask()
        IsInUploadingProcess = False
    End Sub

    ''' <summary>
    ''' Shows value over maximum; for 23 reports, after the second batch the label reads "20 / 23".
    ''' </summary>
    Private Sub IncrementProgressBar(ByVal value As Integer)
        Me.Invoke(New MethodInvoker(Sub()
                                pgbProgess.Increment(value)
                                lblProgressCount.Text = String.Format("{0} / {1}", pgbProgess.Value, pgbProgess.Maximum)
                            End Sub))
    End Sub

    Private Sub UpdateStatusMessage(ByVal message As String)
        Me.Invoke(New MethodInvoker(Sub() lblProgressMessage.Text = message))
    End Sub

    Private Sub ProcessReportSubmissionResponse(submitResponses As IEnumerable(Of SessionReportSubmissionResponse))
        For Each subResp In submitResponses
            mSessionsReportResponses.Add(subResp)

            ' DataTable.Select takes a filter expression with the id as a quoted string literal;
            ' rows are found here off the UI thread but written only inside the Invoke below.
            Dim matchedRows = dtAttendances.Select($"EnrolmentId = '{subResp.Result.EnrolmentId}'")

            Dim newStatus As String = UPLOAD_STATUS_FAIL
            Dim newStatusMessage As String = "Error on upload the session report, try again."

            ' A failed response's error messages are joined, so errors "A" and "B" become "A | B".
            If subResp.Success Then
                newStatus = UPLOAD_STATUS_UPLOADED
                newStatusMessage = "Session Report Uploaded"
            Else
                newStatusMessage = String.Join(" | ", subResp.Errors.Select(Function(e) e.Message))
            End If

            Me.Invoke(New MethodInvoker(Sub()
                                    For Each row As DataRow In matchedRows
                                        row("UploadStatusCode") = newStatus
                                        row("UploadStatus") = newStatusMessage
                                    Next
                                End Sub))
        Next

        ' One refresh per batch, after all its responses are written.
        Me.Invoke(New MethodInvoker(Sub() grdAttendances.Refresh()))
    End Sub
#End Region

#Region "Upload Report"
    ''' <summary>
    ''' With 23 reports this gives batches of 10, 10 and 3.
    ''' </summary>
    Private Const UPLOAD_BATCH_SIZE As Integer = 10

    Private SessionReportsClient As ISessionReportsClient

    Private Const UPLOAD_STATUS_UPLOADING As String = "Uploading"
    Private Const UPLOAD_STATUS_UPLOADED As String = "Uploaded"
    Private Const UPLOAD_STATUS_FAIL As String = "Fail"

    ''' <summary>
    ''' The fields must be set before ShowDialog because the load handler binds the table and starts
    ''' the upload. ShowDialog blocks until the user closes the form. The returned list holds only
    ''' responses that arrived.
    ''' </summary>
    Public Shared Function ShowUploadAttendancesDialog(ByVal sessionReports As IList(Of SessionReport), ByVal dataRows As IList(Of DataRow)) As IList(Of SessionReportSubmissionResponse)
        Dim uploadAttendanceProgressDialog As New frmUploadAttendancesProgressDialog
        Dim dtAttendancesData = uploadAttendanceProgressDialog.CreateReportDataTableTemplate()

        ' Reformat the data structure
        For Each sreport In sessionReports
            ' Fetch the data for SessionReports
            Dim matchedRows = dataRows.Where(Function(row) $"{row("EnrolmentId")}" = sreport.EnrolmentId)

            ' Update the report string to the data table for display in the form
            For Each mrow In matchedRows
                Dim newRow As DataRow = dtAttendancesData.NewRow()

                newRow("ChildsFullName") = mrow("ChildsFullName")
                newRow("TransDate") = mrow("TransDate")
                newRow("TotalAmount") = mrow("TotalAmount")
                newRow("SignedTimes") = mrow("SignedTimes")
                newRow("SessionTimes") = mrow("SessionTimes")
                newRow("SessionName") = mrow("SessionName")
                newRow("EnrolmentId") = mrow("EnrolmentId")
                newRow("EnrolmentStatus") = mrow("EnrolmentStatus")
                newRow("YearWeek") = mrow("YearWeek")

                dtAttendancesData.Rows.Add(newRow)
            Next

        Next

        uploadAttendanceProgressDialog.dtAttendances = dtAttendancesData
        uploadAttendanceProgressDialog.mSessionsReport = sessionReports
        uploadAttendanceProgressDialog.ShowDialog()

        Return uploadAttendanceProgressDialog.mSessionsReportResponses
    End Function

#Region "Batch Report Uploading "
    ''' <summary>
    ''' Starts True, so the form cannot close from the moment it is shown until StartUpload's
    ''' Finally clears it, even before the upload task runs.
    ''' </summary>
    Private IsInUploadingProcess As Boolean = True

    Private Sub frmUploadAttendancesProgressDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Prevent the form from being closed while uploading process is running.
        If IsInUploadingProcess Then
            ShowErrorMessage(Me, "Heyyy, I am doing some work here... Let me finish my only job please ;)", "Unsuccessful")
            ' Cancelling keeps the dialog open; once FinishLongTask has run, the close goes
            ' through.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread via Task.Run, and the code after each Await does not return to
    ''' the UI thread. All control access, and every change to the grid's table, must therefore go
    ''' through the form's Invoke. Exceptions are caught here because nothing observes this Async Sub.
    ''' </summary>
    Private Async Sub StartUpload()
        Dim currentReportIndex As Integer
        Dim reportsToUpload As IEnumerable(Of SessionReport)

        BeginLongTask()
        Try

            Me.Invoke(New MethodInvoker(Sub()
                                    pgbProgess.Value = 0
                                    ' Maximum is the report count; an empty list sets it to 0 and
                                    ' the loop exits on its first pass.
                                    pgbProgess.Maximum = mSessionsReport.Count
                                End Sub))

            currentReportIndex = 0
            Do
                Dim curSkip = currentReportIndex * UPLOAD_BATCH_SIZE
                ' Take is lazy, so each Count re-runs the query, and the loop ends on the first
                ' empty window. For 23 reports the status reads "Uploading 10 of 23", then "10 of
                ' 13", then "3 of 3".
                reportsToUpload = mSessionsReport.Skip(curSkip).Take(UPLOAD_BATCH_SIZE)

                If reportsToUpload.Count > 0 Then

                    UpdateStatusMessage($"Uploading {Math.Min(UPLOAD_BATCH_SIZE, reportsToUpload.Count)} of {mSessionsReport.Count - curSkip} pending to upload.")
                    Await SubmitReports(reportsToUpload)
                    ' report upload increment
                    IncrementProgressBar(Math.Min(UPLOAD_BATCH_SIZE, reportsToUpload.Count))

                    currentReportIndex += 1
                End If
            Loop While reportsToUpload.Count > 0

            UpdateStatusMessage($"Session Report Submitted...")
            ' Shown only when every batch has been processed without an exception escaping.
            Me.Invoke(New MethodInvoker(Sub() btnClose.Visible = True))

        Catch ex As Exception
            ' Submission errors are handled inside SubmitReports; this catches anything else, such
            ' as a failed Invoke, and leaves the later batches unsent.
            ShowErrorMessage(Me, ex, "Unsuccessful")
            UpdateStatusMessage($"Fail to upload... {ex.Message}")
        Finally
            ' Runs on both paths, so the form can be closed even after an error.
            FinishLongTask()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the batch's rows as uploading before the call so the user sees which rows are in
    ''' flight.
    ''' </summary>
    Private Async Function SubmitReports(sessionReports As IEnumerable(Of SessionReport)) As Task
        ' Update the dtAttendances uploading status
        Me.Invoke(New MethodInvoker(Sub()
                                For Each sreport In sessionReports
                                    Dim matchedRows = dtAttendances.Select($"EnrolmentId = '{sreport.EnrolmentId}'")

                                    For Each row As DataRow In matchedRows
                                        row("UploadStatusCode") = UPLOAD_STATUS_UPLOADING
                                        row("UploadStatus") = "Uploading..."
                                    Next
                                Next
                                grdAttendances.Refresh()
                            End Sub))

        Try
            ' On success, ProcessReportSubmissionResponse updates both the rows and the response
            ' list.
            Dim submitResponses As IEnumerable(Of SessionReportSubmissionResponse) = Await SessionReportsClient.SubmitReportsAsync(sessionReports, Nothing)

            ' Process response and produce the title of the uploaded reports
            ProcessReportSubmissionResponse(submitResponses)

        Catch ex As Exception
            ' A thrown call fails the whole batch: each row gets the exception message and no
            ' response is recorded, so the caller's list omits these reports. StartUpload still
            ' goes on to the next batch.
            Me.Invoke(New MethodInvoker(Sub()
                                    For Each sreport In sessionReports
                                        Dim matchedRows = dtAttendances.Select($"EnrolmentId = '{sreport.EnrolmentId}'")

                                        For Each row As DataRow In matchedRows
                                            row("UploadStatusCode") = UPLOAD_STATUS_FAIL
                                            row("UploadStatus") = ex.Message
                                        Next
                                    Next
                                End Sub))
        End Try
    End Function

#End Region


#End Region

End Class
