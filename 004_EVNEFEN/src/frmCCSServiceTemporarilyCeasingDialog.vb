' Shows a modal dialog that creates, updates or removes a temporary ceasing period on a service
' through the CCS client. The shared Show methods build the form, set the service id and name
' (plus the existing record for updates), show it modally and then dispose it. On load, the client
' is resolved and the controls are filled in. An existing record locks the start date and reason
' and reveals the Remove button. Both action buttons disable the panels, await a single-item
' submission, show the result or the error, and then close the form.
Imports System.Threading
Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service

Public Class frmCCSServiceTemporarilyCeasingDialog

    ''' <summary>
    ''' Defaults to True, and only ShowUpdateNotificationDialog sets it False; UpdateNotification
    ''' uses it to choose the action code it sends.
    ''' </summary>
    Dim isNewRecord As Boolean = True
    ''' <summary>
    ''' Nothing for new entries. When set, LoadForms pre-fills the controls from it and
    ''' RemoveNotification copies its fields.
    ''' </summary>
    Dim currentRecord As ServiceTemporarilyCeasing
    Private serviceId As String
    Private serviceName As String
    Private _ccsClient As ICCSClient

    Private Sub frmCCSServiceTemporarilyCeasingDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The client is only resolved here, so both submit methods rely on Load having run before
        ' any button is clicked.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        LoadForms()
    End Sub

    Private Sub LoadForms()
        Me.txtServiceName.Text = $"{serviceId} - {serviceName}"
        Dim reasonDatatable = CCSConstants.AccountManagement.TemporarilyCeasingReasons.All.ToDataTableWithSelectOnFirstRow("")
        ' Key and Value are the column names bound for the stored and shown reason text.
        Me.cboxReason.ValueMember = "Key"
        Me.cboxReason.DisplayMember = "Value"
        Me.cboxReason.DataSource = reasonDatatable
        If currentRecord IsNot Nothing Then
            ' The fallbacks passed are today for the start date and tomorrow for the end date.
            Me.dtpStartDate.Value = currentRecord.StartDate.ParseDateOrDefault(Date.Today)
            Me.dtpEndDate.Value = currentRecord.EndDate.ParseDateOrDefault(Date.Today.AddDays(1))
            Me.cboxReason.SelectedValue = currentRecord.Reason
            If Not String.IsNullOrEmpty(currentRecord.ReasonText) Then
                Me.txtOtherReason.Text = currentRecord.ReasonText
            End If

            ' When editing, the start date and reason stay fixed; only the end date and
            ' other-reason text can change, or the record can be removed.
            Me.btnRemove.Visible = True
            Me.dtpStartDate.Enabled = False
            Me.cboxReason.Enabled = False
        End If
    End Sub

    Private Function CreateTemporaryCeasing() As ServiceTemporarilyCeasing
        ' String.Format turns a Nothing SelectedValue into an empty string instead of throwing.
        Return New ServiceTemporarilyCeasing() With {.EndDate = Me.dtpEndDate.Value, .Reason = String.Format("{0}", Me.cboxReason.SelectedValue), .ReasonText = Me.txtOtherReason.Text, .StartDate = Me.dtpStartDate.Value}
    End Function

    Private Sub cboxReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxReason.SelectedIndexChanged
        Me.pnOtherReason.Visible = CCSConstants.AccountManagement.TemporarilyCeasingReasons.IsOtherReason(CStr(cboxReason.SelectedValue))
    End Sub

    Public Shared Sub ShowNewNotificationDialog(serviceId As String, serviceName As String)
        Dim dlg = New frmCCSServiceTemporarilyCeasingDialog With {
            .serviceId = serviceId,
            .serviceName = serviceName
        }
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    Public Shared Sub ShowUpdateNotificationDialog(serviceId As String, serviceName As String, currentRecord As ServiceTemporarilyCeasing)
        Dim dlg = New frmCCSServiceTemporarilyCeasingDialog With {
            .serviceId = serviceId,
            .serviceName = serviceName,
            .isNewRecord = False
        }
        ' Set before ShowDialog so that LoadForms sees it when the form loads.
        dlg.currentRecord = currentRecord
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub

    Private Sub BeginLongTask()
        ' Invoke runs on the UI thread; the disabled panels and wait cursor block repeat clicks
        ' while the submission is pending.
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = False
                                pnBottom.Enabled = False
                                UseWaitCursor = True
                            End Sub))
    End Sub
    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                pnMain.Enabled = True
                                pnBottom.Enabled = True
                                UseWaitCursor = False
                            End Sub))
    End Sub

    Private Async Function RemoveNotification() As Task
        ' Sends the stored record's values unchanged with action "03", ignoring any edits made in
        ' the controls.
        Dim tcInfo As New ServiceTemporarilyCeasing() With {
                .EndDate = currentRecord.EndDate,
                .Reason = currentRecord.Reason,
                .ReasonText = currentRecord.ReasonText,
                .StartDate = currentRecord.StartDate,
                .Action = "03"
            }
        Dim result = Await _ccsClient.AccountManagement.SubmitServiceAsync(New CCSServiceUpdate() With {.ServiceId = clsCentreDetails.CCSServiceID, .ServiceTemporarilyCeasing = New List(Of ServiceTemporarilyCeasing) From {tcInfo}}, CancellationToken.None)
        result.ShowMessage()
    End Function

    Private Async Function UpdateNotification() As Task
        Dim tcInfo = CreateTemporaryCeasing()
        ' For example, the new-entry dialog sends "01", while the update dialog sends "02".
        tcInfo.Action = If(isNewRecord, "01", "02")
        Dim result = Await _ccsClient.AccountManagement.SubmitServiceAsync(New CCSServiceUpdate() With {.ServiceId = serviceId, .ServiceTemporarilyCeasing = New List(Of ServiceTemporarilyCeasing) From {tcInfo}}, CancellationToken.None)
        result.ShowMessage()
    End Function

    Private Async Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Try
            BeginLongTask()
            Await RemoveNotification()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
        ' Runs after both success and failure, so an unsuccessful removal still closes the dialog
        ' once the error is shown.
        Me.Close()
    End Sub

    Private Async Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            BeginLongTask()
            Await UpdateNotification()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
        ' The dialog closes whether or not the upload succeeded, so a failed upload must be
        ' retried by reopening it.
        Me.Close()
    End Sub

End Class
