' Shows a certificate's details read-only in a modal dialog and submits its cancellation with a
' reason and declaration. Callers use ShowCancellationDialog, which sets the certificate before
' Load runs. Load resolves the client and fills the fields. Submit validates, locks the panel,
' awaits the cancellation and closes with OK only when it succeeds.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.ACCS
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCWBCancelCertificateDialog

    Private Sub frmCWBCancelCertificateDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        txtCertificateId.Text = mCertificate.CertificateId
        txtCertificateStartDate.Text = $"{mCertificate.CertificateStartDate:dd/MM/yyyy}"
        txtCertificateSubmittedOn.Text = $"{mCertificate.SubmissionDateTime:dd/MM/yyyy}"
        ' The weeks-at-risk number is used as a lookup key, and its raw text is passed as the
        ' fallback.
        txtWeeksAtRisk.Text = CCSConstants.ACCS.NumberOfWeeksAtRiskForCertificate.GetOrDefault($"{mCertificate.WeeksAtRisk}", $"{mCertificate.WeeksAtRisk}")
        txtChildCrn.Text = mCertificate.ChildCRN
        txtChildName.Text = $"{mCertificate.ChildLastName}, {mCertificate.ChildFirstName}"
    End Sub

    ''' <summary>
    ''' Gathers every failed check so that all messages appear in one box, and returns True only
    ''' when none failed.
    ''' </summary>
    Private Function IsFormValid() As Boolean
        Dim errorMessages As New List(Of String)
        If String.IsNullOrWhiteSpace(txtReason.Text) Then
            errorMessages.Add(" - Cancellation reason is mandatory.")
        End If
        If Not chkDeclaration.Checked Then
            errorMessages.Add(" - The declaration is mandatory.")
        End If

        If errorMessages.Count > 0 Then
            Me.ShowErrorMessage(String.Join(Environment.NewLine, errorMessages), "Unsuccessful")
        End If

        Return errorMessages.Count = 0
    End Function

    Private Sub BeginLongTask()
        Panel1.Enabled = False
        Me.UseWaitCursor = True
        ' DoEvents lets the disabled panel and wait cursor repaint before the awaited call starts.
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        Panel1.Enabled = True
        Me.UseWaitCursor = False
        Application.DoEvents()
    End Sub

    Public Shared Function ShowCancellationDialog(certificate As ACCSCertificate) As DialogResult
        ' The certificate must be set here, before ShowDialog, because Load reads it.
        Using dlg As New frmCWBCancelCertificateDialog() With {
            .mCertificate = certificate
        }
            Return dlg.ShowDialog()
        End Using
    End Function

    ''' <summary>
    ''' This is an Async Sub handler, so nothing awaits it and its exceptions must be caught inside
    ''' it.
    ''' </summary>
    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        If Not IsFormValid() Then
            Return
        End If

        BeginLongTask()
        Try
            Dim cancelResponse = Await _ccsClient.ChildWellbeing.CancelCertificateAsync(mCertificate.CertificateId, txtReason.Text, chkDeclaration.Checked)

            cancelResponse.ShowMessage
            ' On failure the dialog stays open so the user can correct the input and submit again.
            If cancelResponse.Success Then
                DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Re-enables the panel after success, failure or an exception.
            FinishLongTask()
        End Try
    End Sub

    Private mCertificate As ACCSCertificate
    Private _ccsClient As ICCSClient

End Class
