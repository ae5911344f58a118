Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client

''' <summary>
''' CCS transition: links the centre to its CCS provider and service (both checked at CCS before
''' they are saved in CentreDetails), then brings the service's enrolments and the children's
''' entitlements from CCS, so that the CCS screens can be used.
''' </summary>
Public Class frmDordaNiaCCSActivation

    Private Sub frmDordaNiaCCSActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtProviderId.Text = clsCentreDetails.CCSProviderId
        txtServiceId.Text = clsCentreDetails.CCSServiceID
        lblPersonnel.Text = If(String.IsNullOrEmpty(clsCentreDetails.CCSLoginPersonnelId),
                               "The current user is not linked to a CCS personnel yet (Settings > Users).",
                               $"The current user is linked to CCS personnel {clsCentreDetails.CCSLoginPersonnelId}.")
    End Sub

    Private Sub Log(message As String)
        lstLog.Items.Add(message)
        lstLog.SelectedIndex = lstLog.Items.Count - 1
    End Sub

    Private Async Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        Dim providerId = txtProviderId.Text.Trim()
        Dim serviceId = txtServiceId.Text.Trim()
        If providerId = "" OrElse serviceId = "" Then
            Me.ShowErrorMessage("Please enter the CCS Provider ID and Service ID.", "CCS Transition")
            Exit Sub
        End If
        pnTop.Enabled = False
        UseWaitCursor = True
        lstLog.Items.Clear()
        Dim oldProviderId = clsCentreDetails.CCSProviderId
        Dim oldServiceId = clsCentreDetails.CCSServiceID
        Try
            Dim ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
            ' The CCS requests are made for the centre's provider, so the new IDs apply from here.
            clsCentreDetails.CCSProviderId = providerId
            clsCentreDetails.CCSServiceID = serviceId
            Log("Checking the provider and the service at CCS...")
            Dim provider = Await ccsClient.AccountManagement.GetProviderAsync(providerId)
            If provider Is Nothing Then Throw New InvalidOperationException($"CCS does not know the provider {providerId}.")
            Dim service = Await ccsClient.AccountManagement.GetServiceAsync(serviceId)
            If service Is Nothing Then Throw New InvalidOperationException($"CCS does not know the service {serviceId}.")
            ParamSql.Execute("Update CentreDetails Set CCSProviderId = @provider, ServiceID = @service", "@provider", providerId, "@service", serviceId)
            Log($"Provider {providerId} and service {serviceId} saved.")

            Log("Downloading the enrolments...")
            Dim enrolments = Await New CCSEnrolmentClient().SyncEnrolments(True)
            Log($"{enrolments.EnrolmentsUpdated} enrolment(s) updated.")
            For Each notice In enrolments.EnrolmentsMismatched
                Log($"Enrolment {notice.EnrolmentId} ({notice.ChildLastName}, {notice.ChildFirstName}) matches no child here: link it in CCS Enrolments.")
            Next

            Log("Synchronising the children's entitlements...")
            Dim synchronised = Await ccsClient.Entitlement.SynchroniseChildrenEntitlements(Sub(message) uiInvoke(Sub() Log(message)))
            Log(If(synchronised, "CCS transition completed.", "The entitlements were not all synchronised, please check the log."))
        Catch ex As Exception
            If $"{ParamSql.Value("Select CCSProviderId From CentreDetails")}" <> providerId Then
                clsCentreDetails.CCSProviderId = oldProviderId
                clsCentreDetails.CCSServiceID = oldServiceId
            End If
            Log($"Stopped: {ex.Message}")
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            pnTop.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub

    Private Sub uiInvoke(action As Action)
        If InvokeRequired Then Invoke(action) Else action()
    End Sub
End Class
