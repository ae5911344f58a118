' Shows a modal dialog that gathers supporting documents through a child control and uploads them
' with the CCS client. ShowUploadDialog stores the document ID before showing the form, and Load
' resolves the client. When the control requests an upload, the handler copies the parsed
' documents, awaits the upload, shows the response and closes the form on success.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports Microsoft.Extensions.DependencyInjection

Public Class frmDebtAltPaymentUploadDocumentDialog

    ''' <summary>
    ''' Set by ShowUploadDialog before the dialog is shown, then passed to the control when parsing
    ''' documents.
    ''' </summary>
    Private mDocumentID As String
    Private _ccsClient As ICCSClient

    Private Sub frmDebtAltPaymentUploadDocumentDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.Debts.DocumentTypes.All)
    End Sub

    Private Function ReadDocuments() As List(Of VALLANOR.CCS.Client.Entities.Common.SupportingDocument)
        Dim existingDocs = ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(mDocumentID)
        Dim result As New List(Of VALLANOR.CCS.Client.Entities.Common.SupportingDocument)

        ' Each parsed document is copied field by field into a new SupportingDocument, so an empty
        ' parse yields an empty list.
        For Each doc In existingDocs
            Dim d As New VALLANOR.CCS.Client.Entities.Common.SupportingDocument
            d.DocumentType = doc.DocumentType
            d.FileContent = doc.FileContent
            d.FileName = doc.FileName
            d.Id = doc.Id
            d.MIMEType = doc.MIMEType
            result.Add(d)
        Next

        Return result
    End Function

    Public Shared Sub ShowUploadDialog(documentId As String)
        Using dialog As New frmDebtAltPaymentUploadDocumentDialog
            dialog.mDocumentID = documentId
            dialog.ShowDialog()
        End Using
    End Sub

    Private Async Sub ctrlSupportingDocuments_UploadDocumentsRequested() Handles ctrlSupportingDocuments.UploadDocumentsRequested
        Try
            ' Disabled while uploading so no repeat request starts; Finally re-enables it on
            ' success or failure.
            ctrlSupportingDocuments.Enabled = False
            Application.DoEvents()
            Dim docsToUpload = ReadDocuments()
            Dim response = Await _ccsClient.Debt.UploadSupportingDocumentsAsync(docsToUpload, Threading.CancellationToken.None)
            response.ShowMessage()
            If response.Success Then
                Me.Close()
            End If
        Catch ex As Exception
            ' An Async Sub has no caller to receive exceptions, so failures are shown here
            ' instead.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ctrlSupportingDocuments.Enabled = True
        End Try
    End Sub
End Class
