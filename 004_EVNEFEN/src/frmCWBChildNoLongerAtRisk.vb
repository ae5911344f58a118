' A modal dialog shows the details of a child's ACCS certificate or determination and sends advice
' to the CCS service that the child is no longer at risk. ShowNoLongerAtRiskDialog stores the
' payload on a new form before showing it. Load then resolves the client and fills the read-only
' fields from that payload. Submit builds a request from the payload, the user's inputs and the
' attached documents, and awaits the service. The form closes with OK only when the response
' reports success.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.ACCS
Imports VALLANOR.CCS.Client.Entities.Common
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCWBChildNoLongerAtRisk
    ''' <summary>
    ''' Must be set before the form loads, because Load reads it without a null check;
    ''' ShowNoLongerAtRiskDialog is what sets it.
    ''' </summary>
    Private mPayload As ChildNoLongerAtRiskPayload
    ''' <summary>
    ''' Resolved from the service provider on Load; if no ICCSClient is registered this stays
    ''' Nothing and submitting fails into the error handler.
    ''' </summary>
    Private _ccsClient As ICCSClient


#Region "Form"
    Private Sub frmCWBChildNoLongerAtRisk_Load(sender As Object, e As EventArgs) Handles Me.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        ' The certificate id is shown when present, otherwise the determination id, matching the
        ' rule GenerateRequest uses to choose which id it sends.
        txtCertDeclaration.Text = If(String.IsNullOrEmpty(mPayload.CertificateId), mPayload.DeterminationId, mPayload.CertificateId)
        txtChildCrn.Text = mPayload.ChildCRN
        txtChildDateOfBirth.Text = mPayload.ChildDateOfBirth.ToString("dd/MM/yyyy")
        txtChildName.Text = mPayload.ChildName
        dtpDateNoLongerAtRisk.Value = Date.Today
        txtStartDate.Text = mPayload.StartDate.ToString("dd/MM/yyyy")
        txtSubmittedOn.Text = mPayload.SubmittedOn.ToString("dd/MM/yyyy")
        ' WeeksAtRisk is looked up in the weeks-at-risk constant map, with the raw value also
        ' passed as the default argument.
        txtWeeksAtRisk.Text = CCSConstants.ACCS.NumberOfWeeksAtRiskForCertificate.GetOrDefault(mPayload.WeeksAtRisk, mPayload.WeeksAtRisk)

        ' Limits the documents control to the single document type whose key is "ACC005".
        ucNoLongerAtRiskDocuments.SetDocumentTypes(CCSConstants.ACCS.DocumentTypes.All.Where(Function(t) t.Key = "ACC005"))
    End Sub

#End Region

#Region "Generating Request for ccs service"
    Private Function GenerateRequest() As ChildNoLongerAtRiskRequest
        Dim request As New ChildNoLongerAtRiskRequest
        request.ProviderId = clsCentreDetails.CCSProviderId

        ' Exactly one of the two ids is put on the request: an empty or Nothing CertificateId
        ' sends the determination id instead.
        If String.IsNullOrEmpty(mPayload.CertificateId) Then
            request.DeterminationId = mPayload.DeterminationId
        Else
            request.CertificateId = mPayload.CertificateId
        End If

        request.ChildCRN = mPayload.ChildCRN
        request.ChildDateOfBirth = mPayload.ChildDateOfBirth
        request.DeclarationGiven = chkDeclaration.Checked
        request.RecordToSupportNoLongerAtRisk = chkHaveRecords.Checked
        request.DateNoLongerAtRisk = dtpDateNoLongerAtRisk.Value
        request.NoLongerAtRiskReason = txtNotLongerAtRiskReason.Text


        ' Each parsed document is copied into a SupportingDocument with a fresh Guid as its Id;
        ' with no attachments the request gets an empty list.
        Dim sds = ucNoLongerAtRiskDocuments.ParseDocumentsAsCCSDocs(Nothing)
        Dim supportingDocuments As New List(Of SupportingDocument)
        For Each item In sds
            Dim supportingDocument = New SupportingDocument
            supportingDocument.DocumentType = item.DocumentType
            supportingDocument.FileContent = item.FileContent
            supportingDocument.FileName = item.FileName
            supportingDocument.Id = Guid.NewGuid().ToString()
            supportingDocument.MIMEType = item.MIMEType
            supportingDocuments.Add(supportingDocument)
        Next

        request.SupportingDocuments = supportingDocuments
        Return request
    End Function

#End Region

#Region "Long running task handling"

    ''' <summary>
    ''' Disabling the tabs and the panel blocks a second submit while the service call is awaited;
    ''' DoEvents lets the disabled state and wait cursor paint first.
    ''' </summary>
    Private Sub BeginLongTask()
        TabControl1.Enabled = False
        Panel1.Enabled = False
        UseWaitCursor = True
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        TabControl1.Enabled = True
        Panel1.Enabled = True
        UseWaitCursor = False
        Application.DoEvents()
    End Sub

#End Region

    ''' <summary>
    ''' The Using block disposes the form once ShowDialog returns, so callers get only the
    ''' DialogResult, which is OK after a successful submit.
    ''' </summary>
    Public Shared Function ShowNoLongerAtRiskDialog(payload As ChildNoLongerAtRiskPayload) As DialogResult
        Using x As New frmCWBChildNoLongerAtRisk
        x.mPayload = payload
        Dim r = x.ShowDialog()

        Return r
        End Using
    End Function


    Public Class ChildNoLongerAtRiskPayload

        ''' <summary>
        ''' CCS Certificate ID
        ''' </summary>
        Public Property CertificateId As String

        ''' <summary>
        ''' CCS Determination ID
        ''' </summary>
        Public Property DeterminationId As String

        ''' <summary>
        ''' Child name
        ''' </summary>
        Public Property ChildName As String

        ''' <summary>
        ''' Child CRN
        ''' </summary>
        Public Property ChildCRN As String

        ''' <summary>
        ''' Child DOB
        ''' </summary>
        Public Property ChildDateOfBirth As Date

        ''' <summary>
        ''' Start Date of ACCS certificate
        ''' </summary>
        Public Property StartDate As Date

        ''' <summary>
        ''' Date that the ACCS certificate has been submitted to CCS
        ''' </summary>
        Public Property SubmittedOn As Date

        ''' <summary>
        ''' Number of weeks at risk
        ''' </summary>
        Public Property WeeksAtRisk As String

    End Class

#Region "Save child no longer at risk info"
    ''' <summary>
    ''' Any exception from building or sending the request is caught here and shown, leaving the
    ''' dialog open so the user can correct and resubmit.
    ''' </summary>
    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click

        Try
            BeginLongTask()

            ' generate the request
            Dim req = GenerateRequest()

            ' submit the request
            Dim response = Await _ccsClient.ChildWellbeing.AdviseChildNoLongerAtRiskAsync(req)

            ' Show result message
            response.ShowMessage()

            ' The response message is shown for both outcomes; only success sets OK and closes.
            If response.Success Then
                DialogResult = Windows.Forms.DialogResult.OK
                Close()
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")

        Finally
            ' Runs on every path, restoring the controls and cursor even after Close or an error.
            FinishLongTask()
        End Try
    End Sub
#End Region


End Class
