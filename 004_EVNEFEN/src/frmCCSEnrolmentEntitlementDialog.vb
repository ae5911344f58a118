' Shows a read-only dialog with the details of one childcare subsidy entitlement. It is opened in
' one of two ways: by enrolment ID, where it fetches the entitlement through the resolved
' ICCSClient and returns it to the caller after closing, or with an entitlement already in hand,
' which it only displays. On load, the fetch runs on a background task. That task disables the
' panel while it waits, then either fills the text boxes or closes the form when nothing was
' obtained.
Imports System.Threading
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.Entitlements
Public Class frmCCSEnrolmentEntitlementDialog
    Dim enrolmentId As String
    ''' <summary>
    ''' The preset input in display-only mode and the result handed back in fetch mode. It stays
    ''' Nothing when the lookup finds nothing or throws.
    ''' </summary>
    Dim entitlement As CcsEntitlement
    Private _ccsClient As ICCSClient

    Private Sub frmCCSEnrolmentEntitlementDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.RunOnLoaded(
            Sub()
                ' Resolved before the loader starts, because LoadEntitlment calls it.
                _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
                Task.Run(AddressOf LoadEntitlment)
            End Sub)
    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes, so the returned value is whatever LoadEntitlment stored, or
    ''' Nothing.
    ''' </summary>
    Public Shared Function ShowEntitlementDialog(ByVal enrolmentId As String) As CcsEntitlement
        Dim entitlementDialog = New frmCCSEnrolmentEntitlementDialog() With {
            .enrolmentId = enrolmentId
        }

        entitlementDialog.ShowDialog()
        Return entitlementDialog.entitlement
    End Function

    Public Shared Sub ShowEntitlementDialog(entitlement As CcsEntitlement)
        ' With no enrolment ID and no entitlement, the loader would just close the form at once.
        If entitlement Is Nothing Then
            Return
        End If

        Dim entitlementDialog = New frmCCSEnrolmentEntitlementDialog() With {
            .entitlement = entitlement
        }
        entitlementDialog.ShowDialog()
    End Sub

    Private Sub FillEntitlementDetails(ByVal entitlement As CcsEntitlement)
        txtAbsenceCount.Text = entitlement.AbsenceCount
        txtAnnualCapReached.Text = If(entitlement.AnnualCapReached, "Yes", "No")
        txtApportionedHours.Text = entitlement.ApportionedHoursPerFortnight
        txtEnrolment.Text = entitlement.EnrolmentId
        txtHourlyRateCap.Text = entitlement.AccsHourlyRateCapIncreasePercentage
        txtPercentageEntitled.Text = entitlement.CcsPercentage
        txtPercentWithholding.Text = entitlement.CcsWithholdingPercentage
        txtTotalHours.Text = entitlement.CcsTotalHoursPerFortnight
        txtValidAsAt.Text = $"{entitlement.DateOfEntitlement:dd/MM/yyyy}"
        txtPSHoursEligible.Text = If(entitlement.PreschoolExemption, "Yes", "No")
        ' "n0" gives whole numbers with group separators, e.g. 1234 shows as "1,234" in an en-AU
        ' culture.
        txtPaidAbsences.Text = entitlement.PaidAbsences.ToString("n0")
        txtUnpaidAbsences.Text = entitlement.UnpaidAbsences.ToString("n0")
        txtAbsAvailableNoEvidence.Text = entitlement.AbsencesAvailableNoEvidence.ToString("n0")

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Panel1 is disabled during the fetch, so Escape only closes the form once the request has
        ' finished.
        If keyData = Keys.Escape And Panel1.Enabled Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Runs on a thread-pool thread via Task.Run, so every control change goes through Me.Invoke.
    ''' </summary>
    Private Async Sub LoadEntitlment()
        If Not String.IsNullOrEmpty(enrolmentId) Then
            Try
                Me.Invoke(New MethodInvoker(
                    Sub()
                        Panel1.Enabled = False
                        Me.UseWaitCursor = True
                    End Sub
                ))
                Dim result = Await _ccsClient.Entitlement.GetEntitlementAsync(enrolmentId, CancellationToken.None)
                If result Is Nothing Then
                    MessageBox.Show("Enrolment entitlement not found")
                Else
                    entitlement = result
                End If
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            Finally
                ' Runs after errors too, so the panel and cursor are always restored.
                Me.Invoke(New MethodInvoker(
                    Sub()
                        Panel1.Enabled = True
                        Me.UseWaitCursor = False
                    End Sub
                ))
            End Try
        End If

        ' Covers both outcomes: fetch mode after lookup, and display-only mode where entitlement
        ' was preset.
        If entitlement Is Nothing Then
            Me.Invoke(New MethodInvoker(
                Sub()
                    Me.Close()
                End Sub
            ))
        Else
            Me.Invoke(New MethodInvoker(
                Sub()
                    FillEntitlementDetails(entitlement)
                End Sub
            ))
        End If
    End Sub
End Class
