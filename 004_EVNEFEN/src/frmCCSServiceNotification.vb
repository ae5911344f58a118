' Lets the user write an approval-matters notification, a serious-incident report, or both, under
' one shared date, and submits them for the centre's service. The client is resolved when the form
' loads, and the Send handler relies on it. The radio buttons only switch which panel is visible.
' Send checks that some text was entered, builds the update with CreateRequest, and disables the
' main panel while the call runs. On success the dialog closes with OK.
Option Explicit On
Option Strict On

Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.AccountManagement
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSServiceNotification

    Private _ccsClient As ICCSClient

    Private Sub frmCCSServiceNotification_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        dtpDate.Value = Date.Today

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        DialogResult = DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Each part is added only when its text is non-empty, whichever panel is visible. For example,
    ''' with only incident text filled, just SeriousIncidents is set, and StepsTaken may still be
    ''' empty.
    ''' </summary>
    Private Function CreateRequest() As CCSServiceUpdate

        Dim res As New CCSServiceUpdate() With {.ServiceId = clsCentreDetails.CCSServiceID}

        If Not String.IsNullOrEmpty(txtNotification.Text) Then
            res.Notification = New AccountNotification() With {
                .Notification = txtNotification.Text,
                .NotificationDate = dtpDate.Value
            }
        End If

        If Not String.IsNullOrEmpty(txtNotificationIncident.Text) Then
            res.SeriousIncidents = New SeriousIncidentsNotification() With {
                .IncidentDate = dtpDate.Value,
                .Notification = txtNotificationIncident.Text,
                .StepsTaken = txtStepsTaken.Text
            }
        End If

        Return res

    End Function

    Private Sub rbtnApprovalMatters_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnApprovalMatters.CheckedChanged

        pnApprovalMatters.Visible = True
        pnSeriousIncident.Visible = False

    End Sub

    Private Sub rbtnSeriousIncident_CheckedChanged(sender As Object, e As EventArgs) Handles rbtnSeriousIncident.CheckedChanged

        pnApprovalMatters.Visible = False
        pnSeriousIncident.Visible = True

    End Sub

    Private Async Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click

        ' The send is rejected only when both texts are empty. Steps taken alone does not count.
        If String.IsNullOrEmpty(Me.txtNotification.Text) AndAlso String.IsNullOrEmpty(Me.txtNotificationIncident.Text) Then

            MessageBox.Show("Type some notification to be sent.", "Validation",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            Try

                Me.pnMain.Enabled = False
                Me.UseWaitCursor = True
                Application.DoEvents()

                Dim response = Await Me._ccsClient.AccountManagement _
                    .SubmitServiceAsync(CreateRequest())

                If response.Success Then

                    MessageBox.Show("Notifications submitted.", "Info",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = DialogResult.OK
                    Close()

                Else
                    ' On failure the form stays open, so the user can edit and send again.
                    response.ShowMessage()
                End If

            Catch ex As Exception

                Me.ShowErrorMessage(ex, "Unsuccessful")

            Finally
                ' This runs after success, failure or an exception, so the panel and cursor are
                ' always restored.
                Me.pnMain.Enabled = True
                Me.UseWaitCursor = False
                Application.DoEvents()
            End Try

        End If

    End Sub

End Class
