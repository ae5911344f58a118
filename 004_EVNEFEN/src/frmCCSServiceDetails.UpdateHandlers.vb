' Event handlers on the service details form that send edits to the CCS service record: removing
' external management, fee rows, bank details, supporting documents, temporary ceasing entries and
' ACCS percentage changes. Several handlers build a request and await UpdateServiceDetails, whose
' Boolean result decides whether fields are cleared or grid changes are accepted or rejected.
' Document uploads and ACCS changes run between BeginLongTaskRequested and
' FinishLongTaskRequested, with the finish call placed in Finally. Temporary ceasing handlers open
' a dialog and then reload the service through DownloadServiceDetails.
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Data
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports VALLANOR.CCS.Client.Entities.Events
Imports VALLANOR.CCS.Shared.Enumerations
Imports Microsoft.Web.Services3.Messaging

Partial Public Class frmCCSServiceDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the current external management request with action "03", the same code the fee
    ''' handler uses for deleted rows. The fields are blanked and
    ''' ChangeExternalManagementState(True) is called only on success, so a failed removal leaves
    ''' the entered data visible.
    ''' </summary>
    Private Async Sub btnRemoveManagement_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveManagement.Click
        Dim managementRequest = GetExternalManagementRequest()
        managementRequest.ExternalManagement.Action = "03"
        Dim response = Await UpdateServiceDetails(managementRequest)
        If response Then
            ChangeExternalManagementState(True)
            txtManagementName.Text = ""
            txtManagementABN.Text = ""
            txtManagementABRName.Text = ""
            txtManagementACN.Text = ""
            txtManagementArrangement.Text = ""
            txtManagementEmail.Text = ""
            txtManagementEndDate.Text = ""
            txtManagementFirstName.Text = ""
            txtManagementLastName.Text = ""
            txtManagementPhone.Text = ""
            txtManagementStartDate.Text = ""
            rbManagementIndividual.Checked = False
            rbManagementOrganisation.Checked = False
        End If
    End Sub
    Private Async Sub btnUpdateFees_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateFees.Click
        ' Commits any pending grid edit into the bound DataTable, so RowState reflects it before
        ' the loop reads it.
        gdFees.UpdateData()
        Dim additions As New List(Of ServiceFee)
        Dim dt As DataTable = gdFees.DataSource
        Dim hasErrors As Boolean = False


        ' Errors from an earlier click are cleared first. Each row's RowState then picks its
        ' action code; Unchanged rows are skipped.
        For Each row As DataRow In dt.Rows
            row.ClearErrors()
            Dim rowAction = "01"
            Select Case row.RowState
                Case DataRowState.Added
                    rowAction = "01"
                Case DataRowState.Modified
                    rowAction = "02"
                Case DataRowState.Deleted, DataRowState.Detached
                    rowAction = "03"
                Case Else
                    Continue For
            End Select

            Dim addition As New ServiceFee With {
               .Action = rowAction
            }
            ' Deleted rows can only be read through DataRowVersion.Original, so they are sent from
            ' their original values and skip validation.
            If rowAction = "03" Then
                addition.Id = NumCheck(row("ID", DataRowVersion.Original))
                addition.Amount = Convert.ToDecimal(row("amount", DataRowVersion.Original))
                addition.Description = String.Format("{0}", row("description", DataRowVersion.Original))
                addition.UnitOfMeasure = String.Format("{0}", row("unitOfMeasure", DataRowVersion.Original))
                additions.Add(addition)
                Continue For
            End If

            ' A DBNull amount becomes 0, which the next check then flags as an error.
            addition.Amount = If(IsDBNull(row("amount")), 0D, Convert.ToDecimal(row("amount")))
            addition.Description = String.Format("{0}", row("description"))
            addition.UnitOfMeasure = String.Format("{0}", row("unitOfMeasure"))

            ' Only an amount of zero or less is flagged here.
            If addition.Amount <= 0 Then
                row.SetColumnError("amount", "The amount must be greater than zero.")
            End If
            If String.IsNullOrEmpty(addition.Description) Then
                row.SetColumnError("description", "Type the fee description.")
            End If
            If String.IsNullOrEmpty(addition.UnitOfMeasure) Then
                row.SetColumnError("unitOfMeasure", "Select one unit of measure.")
            End If

            ' A DBNull ID formats to an empty string, which marks a row added in the grid.
            If String.IsNullOrEmpty(String.Format("{0}", row("ID"))) Then
                ' This is a Fee Item that was Added in the Grid and as we did not add the ID ourselves
                ' then we need to generate a valid value for it.
                ' We use some rules to create valid Integer values.
                addition.Id = String.Join("", Guid.NewGuid().ToString().Where(Function(c) IsNumeric(c)).Take(5))
                ' The generated ID is written back to the row, so a retry after a failed
                ' validation reuses it. For example, a GUID starting "3f2a9c71" yields the digits
                ' 3, 2, 9, 7, 1 and the ID "32971".
                row("ID") = addition.Id
            Else
                addition.Id = NumCheck(row("ID"))
            End If

            ' Rows with errors are still collected, but hasErrors stops the whole batch from being
            ' sent.
            additions.Add(addition)
            ' Once set, hasErrors stays True for the rest of the rows.
            If Not hasErrors Then
                hasErrors = row.HasErrors
            End If
        Next

        If hasErrors Then
            MessageBox.Show(
        "Please fix the errors in the grid.", "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If additions.Count > 0 Then
                Dim _sendPackage As New CCSServiceUpdate With {.ServiceId = clsCentreDetails.CCSServiceID, .Fees = additions}
                Dim response = Await UpdateServiceDetails(_sendPackage)
                If response Then
                    ' AcceptChanges makes deletions final and marks rows Unchanged, so the next
                    ' click sends nothing for them. RejectChanges returns rows to their original
                    ' values, which also drops rows added in the grid.
                    dt.AcceptChanges()
                Else
                    dt.RejectChanges()
                End If
            Else
                MessageBox.Show("Nothing to be updated.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Async Sub btnUpdateBankDetails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateBankDetails.Click
        ' Bank details are sent as one FinancialDetail dated today.
        Dim managementRequest As New CCSServiceUpdate() With {
            .ServiceId = clsCentreDetails.CCSServiceID,
            .Financial = New List(Of VALLANOR.CCS.Client.Entities.AccountManagement.FinancialDetail) From {
                New VALLANOR.CCS.Client.Entities.AccountManagement.FinancialDetail() With {
                    .AccountName = txtFinancialsAccountName.Text,
                    .AccountNumber = txtFinancialsAccountNumber.Text,
                    .BSB = txtFinancialsBSB.Text,
                    .DateOfEvent = DateTime.Today
                }
            }
        }
        ' The success flag is not used here, so the typed values stay in place either way.
        Await UpdateServiceDetails(managementRequest)
    End Sub

    Private Async Sub ctrlSupportingDocuments_UploadDocumentsRequested() Handles ctrlSupportingDocuments.UploadDocumentsRequested
        ' DocumentsList contains all documents that must be attached to the service.
        BeginLongTaskRequested()
        Try
            Dim documentsList As DataTable = ctrlSupportingDocuments.GetNewDocuments()
            Dim updateRequest = CreateUpdateSupportingDocumentRequest(documentsList)
            ' A new CancellationToken is the default token, which is never cancelled, so the
            ' upload runs until the service answers or throws.
            Dim response = Await _ccsClient.AccountManagement.SubmitServiceAsync(updateRequest, New Threading.CancellationToken)
            ' Display the response from CCS. Was the supporting document recorded successfully?
            response.ShowMessage()

            ' If uploaded successfully Then Add to supporting document Grid.
            If response.Success Then
                ' On success the pending-documents UI is reset, and the sent rows are copied into
                ' the shown list.
                ctrlSupportingDocuments.ResetNewDocumentsUI()

                ' The copy happens only when ServiceSupportingDocuments is already loaded. The
                ' source documentTypeId column maps to documentType.
                If ServiceSupportingDocuments IsNot Nothing Then
                    For Each row As DataRow In documentsList.Rows
                        Dim supportDoc = ServiceSupportingDocuments.NewRow()
                        supportDoc("documentType") = row("documentTypeId")
                        supportDoc("fileName") = row("fileName")
                        ServiceSupportingDocuments.Rows.Add(supportDoc)
                    Next

                    ' Reloads the control from the combined table so the new documents appear with
                    ' the existing ones.
                    ctrlSupportingDocuments.LoadDocuments(ServiceSupportingDocuments)
                End If
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Runs even when the submit throws, so the busy state started above always ends.
            FinishLongTaskRequested()
        End Try
    End Sub

    ''' <summary>
    ''' The service is reloaded after the dialog call, so the ceasing grid shows whatever the dialog
    ''' submitted.
    ''' </summary>
    Private Async Sub btnAddModifyTempCeasing_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddModifyTempCeasing.Click
        ' Notify about submitting temporary ceasing changes process
        ' with CCS Service ID and Service number
        frmCCSServiceTemporarilyCeasingDialog.ShowNewNotificationDialog(ServiceResponse.ServiceId, ServiceResponse.ServiceNames?.LastOrDefault?.Name)

        ' Reload service data
        Await DownloadServiceDetails()
    End Sub

    ''' <summary>
    ''' The clicked row's values are sent to the update dialog. Its bound DataRowView supplies the
    ''' dates and reason.
    ''' </summary>
    Private Async Sub gdxTempCeasings_ColumnButtonClick(ByVal sender As Object, ByVal e As ColumnActionEventArgs) Handles gdxTempCeasings.ColumnButtonClick
        Dim ceasingChanges As New ServiceTemporarilyCeasing
        Dim currentRow = gdxTempCeasings.GetRow()
        Dim rowData = CType(currentRow.DataRow, DataRowView)

        ' Get values from the grid - like restart date, reason id & reason text
        ceasingChanges.EndDate = DateCheck(rowData("EndDate"))
        ' Dates go through DateCheck, and the reason fields are formatted, so a DBNull cell
        ' becomes an empty string.
        ceasingChanges.StartDate = DateCheck(rowData("StartDate"))
        ceasingChanges.Reason = String.Format("{0}", rowData("ReasonCode"))
        ceasingChanges.ReasonText = String.Format("{0}", rowData("ReasonText"))

        ' Notify about submitting (adding or modifying) temporary ceasing changes process
        ' with CCS Service ID and Service number
        frmCCSServiceTemporarilyCeasingDialog.ShowUpdateNotificationDialog(ServiceResponse.ServiceId, ServiceResponse.ServiceNames?.LastOrDefault?.Name, ceasingChanges)

        ' Reload service data
        Await DownloadServiceDetails
    End Sub
    Private Async Sub btnAccsRequestChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAccsRequestChange.Click
        ' Validation runs before BeginLongTaskRequested, so a rejected percentage returns without
        ' starting the busy state.
        If Not ValidadeACCSRequestPercentage() Then Return

        BeginLongTaskRequested()

        Try
            Await RequestAccsPercentageChange()
        Catch ex As Exception
            ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try
    End Sub

End Class
