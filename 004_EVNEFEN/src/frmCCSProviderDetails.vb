' Loads a provider's account record from the CCS service through ICCSClient, shows it across text
' boxes and grids, and sends edits back as partial CCSProvider submissions. On load the form
' checks that clsCentreDetails holds a provider ID and a login personnel ID, then downloads in the
' background. DisplayProviderDetails fills the controls, stores the original names in each name
' box's Tag and keeps the document list in providerSupportingDocuments. Profile, financial and
' supporting-document updates each build a request holding only their own section.
' BeginLongTaskRequested and FinishLongTaskRequested bracket every remote call to lock the UI.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.AccountManagement
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Provider
Imports VALLANOR.CCS.Client.Entities.Common
Imports Microsoft.Extensions.DependencyInjection

Public Class frmCCSProviderDetails

    ''' <summary>
    ''' Resolved from the bootstrap service provider on load; every download and submit goes through
    ''' it.
    ''' </summary>
    Private _ccsClient As ICCSClient
    ''' <summary>
    ''' Last provider returned by a download; stays Nothing when the service finds no provider.
    ''' </summary>
    Private currentProviderDetails As CCSProvider
    ''' <summary>
    ''' Table built from the downloaded supporting documents. After a successful upload the upload
    ''' handler appends rows to it, so the shown list refreshes without a new download. It stays
    ''' Nothing until a download has displayed a provider.
    ''' </summary>
    Private providerSupportingDocuments As DataTable

    Private Sub frmCCSProviderDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        ' Document types are set once here, before any download loads rows into the documents
        ' control.
        ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.AccountManagement.DocumentTypes)
        Me.RunOnLoaded(Sub()
                                                                           ' Both values are needed, because the provider ID
                                                                           ' addresses every request. Without them the form
                                                                           ' closes instead of calling the service.
                                                                           If (String.IsNullOrEmpty(clsCentreDetails.CCSProviderId) OrElse String.IsNullOrEmpty(clsCentreDetails.CCSLoginPersonnelId)) Then
                                                                               MessageBox.Show("Please type the CCS Provider ID in Centre Details form or log on with a valid CCS user.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                               Close()
                                                                               Exit Sub
                                                                           End If
                                                                           ' Task.Run moves the download off the UI thread.
                                                                           ' That is why DownloadProviderDetailsFromCCS touches
                                                                           ' controls only through the form's Invoke.
                                                                           Task.Run(AddressOf DownloadProviderDetailsFromCCS)
                                                                       End Sub)

    End Sub

    ''' <summary>
    ''' Copies the response into the controls, taking the newest entry from each dated list. A
    ''' Nothing list makes the ?. chain yield Nothing, so text boxes become empty and check boxes
    ''' fall back to False.
    ''' </summary>
    Private Sub DisplayProviderDetails(ProviderResponse As CCSProvider)

        txtProviderID.Text = ProviderResponse.ProviderId
        ' Shows the code followed by its description; a code missing from ProviderEntityTypes
        ' shows as "<code> - Unknown".
        txtProviderEntityType.Text = $"{ProviderResponse.ProviderEntityType} - {CCSConstants.AccountManagement.ProviderEntityTypes.GetOrDefault(ProviderResponse.ProviderEntityType, "Unknown")}"

        ' Only BUS entries count, and the latest DateOfEvent wins: of two trading names dated in
        ' different years, the later one is shown.
        Dim trading = ProviderResponse.ProviderNames? _
            .Where(Function(d) d.Type = "BUS") _
            .OrderByDescending(Function(d) d.DateOfEvent) _
            .Select(Function(d) d.Name) _
            .FirstOrDefault()
        txtProviderNameTrading.Text = trading
        ' Tag keeps the downloaded name so CreateUpdateProfileRequest can send a name only when
        ' the user changed it.
        txtProviderNameTrading.Tag = trading

        Dim legal = ProviderResponse.ProviderNames? _
            .Where(Function(d) d.Type = "LGL") _
            .OrderByDescending(Function(d) d.DateOfEvent) _
            .Select(Function(d) d.Name) _
            .FirstOrDefault()
        txtProviderNameLegal.Text = legal
        txtProviderNameLegal.Tag = legal
        txtProviderABN.Text = ProviderResponse.ProviderAbn
        txtProviderApprovalNumber.Text = ProviderResponse.RegistrationCode
        Dim isForProfitIsCharitable = ProviderResponse.IsForProfitIsCharitable? _
            .OrderByDescending(Function(d) d.DateOfEvent) _
            .FirstOrDefault()
        chkIsForProfit.Checked = If(isForProfitIsCharitable?.IsForProfit, False)
        chkIsCharitable.Checked = If(isForProfitIsCharitable?.IsCharitable, False)

        'Provider Implementation
        dgvCCSApprovals.AutoGenerateColumns = False
        dgvCCSApprovals.DataSource = ProviderResponse.ApprovalStatuses

        'Address
        Dim addressPhysical = ProviderResponse.Addresses? _
            .Where(Function(d) d.Type = "ZPHYSICAL") _
            .OrderByDescending(Function(d) d.StartDate) _
            .FirstOrDefault()
        Dim addressPostal = ProviderResponse.Addresses? _
            .Where(Function(d) d.Type = "ZPOSTAL") _
            .OrderByDescending(Function(d) d.StartDate) _
            .FirstOrDefault()

        ' When no address of this type exists, these boxes are not written and keep any text they
        ' already held.
        If (addressPhysical IsNot Nothing) Then
            With addressPhysical
                txtAddressStreet1Physical.Text = .StreetLine1
                txtAddressStreet2Physical.Text = .StreetLine2
                txtStatePhyiscal.Text = .State
                txtPostcodePhyiscal.Text = .Postcode
                ' Dates are shown day first, e.g. 5 March 2021 becomes 05/03/2021.
                txtAddressStartDatePhysical.Text = $"{ .StartDate:dd/MM/yyyy}"
                txtAddressEndDatePhysical.Text = $"{ .EndDate:dd/MM/yyyy}"
                txtAddressPhysicalSuburb.Text = .Suburb
            End With
        End If

        If (addressPostal IsNot Nothing) Then
            With addressPostal
                txtAddressStreet1Postal.Text = .StreetLine1
                txtAddressStreet2Postal.Text = .StreetLine2
                txtStatePostal.Text = .State
                txtPostcodePostal.Text = .Postcode
                txtAddressStartDatePostal.Text = $"{ .StartDate:dd/MM/yyyy}"
                txtAddressEndDatePostal.Text = $"{ .EndDate:dd/MM/yyyy}"
                txtAddressPostalSuburb.Text = .Suburb
            End With
        End If

        'Contact tab
        Dim contactDetail = ProviderResponse.Contacts? _
            .OrderByDescending(Function(d) d.DateOfEvent) _
            .FirstOrDefault()
        txtContactEmail.Text = contactDetail?.Email
        txtContactMobile.Text = contactDetail?.Mobile
        txtContactPhone.Text = contactDetail?.Phone

        'Financial
        Dim providerFinancialDetail = ProviderResponse.Financial? _
            .OrderByDescending(Function(d) d.DateOfEvent) _
            .FirstOrDefault()
        ' Interpolation turns a missing financial detail into an empty string rather than Nothing.
        txtFinancialAccountBSB.Text = $"{providerFinancialDetail?.BSB}"
        txtFinancialAccountName.Text = providerFinancialDetail?.AccountName
        txtFinancialAccountNumber.Text = $"{providerFinancialDetail?.AccountNumber}"

        'Ultimate Holding Entity
        dgvUHE.AutoGenerateColumns = False
        dgvUHE.DataSource = ProviderResponse.UltimateHoldingEntity

        'Partner Details
        dgvPartnerDetails.AutoGenerateColumns = False
        dgvPartnerDetails.DataSource = ProviderResponse.Partners

        'Service Details
        dgvServiceDetails.AutoGenerateColumns = False
        dgvServiceDetails.DataSource = ProviderResponse.Services

        'Supporting documents
        providerSupportingDocuments = ProviderResponse.SupportingDocuments.ToDataTable()
        ctrlSupportingDocuments.LoadDocuments(providerSupportingDocuments)

    End Sub

    Private Function CreateUpdateProfileRequest() As CCSProvider
        Dim request As New CCSProvider
        Dim effectiveDate = Date.Today

        request.ProviderId = clsCentreDetails.CCSProviderId

        Dim names As New List(Of ProviderName)
        ' The comparison ignores case, so changing "Acme" to "ACME" matches the Tag and sends no
        ' legal name.
        If Not String.Equals(txtProviderNameLegal.Text, CStr(txtProviderNameLegal.Tag), StringComparison.CurrentCultureIgnoreCase) Then
            names.Add(New ProviderName With {.Type = "LGL",
                                             .Name = txtProviderNameLegal.Text,
                                             .DateOfEvent = effectiveDate})
        End If
        If Not String.Equals(txtProviderNameTrading.Text, CStr(txtProviderNameTrading.Tag), StringComparison.CurrentCultureIgnoreCase) Then
            names.Add(New ProviderName With {.Type = "BUS",
                                            .Name = txtProviderNameTrading.Text,
                                            .DateOfEvent = effectiveDate})
        End If
        request.ProviderNames = If(names.Any(), names, Nothing)

        ' The profit and charity flags are always sent, even when unchanged.
        request.IsForProfitIsCharitable = New List(Of IsForProfitIsCharitable) From
        {
            New IsForProfitIsCharitable With {
                .DateOfEvent = effectiveDate,
                .IsCharitable = chkIsCharitable.Checked,
                .IsForProfit = chkIsForProfit.Checked
            }
        }

        Dim addresses As New List(Of AccountAddress)
        If Not String.IsNullOrEmpty(txtAddressStreet1Physical.Text) Then
            addresses.Add(New AccountAddress With
                          {
                              .StartDate = effectiveDate,
                              .Postcode = txtPostcodePhyiscal.Text,
                              .State = txtStatePhyiscal.Text,
                              .StreetLine1 = txtAddressStreet1Physical.Text,
                              .StreetLine2 = txtAddressStreet2Physical.Text,
                              .Suburb = txtAddressPhysicalSuburb.Text,
                              .Type = "ZPHYSICAL"
                          })
        End If
        If Not String.IsNullOrEmpty(txtAddressStreet1Postal.Text) Then
            addresses.Add(New AccountAddress With
                          {
                              .StartDate = effectiveDate,
                              .Postcode = txtPostcodePostal.Text,
                              .State = txtStatePostal.Text,
                              .StreetLine1 = txtAddressStreet1Postal.Text,
                              .StreetLine2 = txtAddressStreet2Postal.Text,
                              .Suburb = txtAddressPostalSuburb.Text,
                              .Type = "ZPOSTAL"
                          })
        End If
        request.Addresses = If(addresses.Any(), addresses, Nothing)

        If FormUtils.HasAnyValue(txtContactEmail, txtContactMobile, txtContactPhone) Then
            request.Contacts = New List(Of VALLANOR.CCS.Client.Entities.AccountManagement.ContactDetail) From
            {
                New VALLANOR.CCS.Client.Entities.AccountManagement.ContactDetail With {
                    .Email = txtContactEmail.Text,
                    .Mobile = txtContactMobile.Text,
                    .Phone = txtContactPhone.Text,
                    .IsEmailForAllServices = chkContactUseForAllServices.Checked,
                    .DateOfEvent = effectiveDate
                }
            }
        End If

        Return request
    End Function

    ''' <summary>
    ''' Disables the update, download and tab controls and shows the wait cursor. DoEvents lets the
    ''' form repaint before the remote call starts. Must run on the UI thread.
    ''' </summary>
    Public Sub BeginLongTaskRequested()
        btnUpdateProvider.Enabled = False
        butDownLoad.Enabled = False
        tabProviderDetails.Enabled = False
        UseWaitCursor = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Undoes BeginLongTaskRequested and re-enables the update button unconditionally. The download
    ''' path then overrides that button with its own outcome.
    ''' </summary>
    Public Sub FinishLongTaskRequested()
        btnUpdateProvider.Enabled = True
        butDownLoad.Enabled = True
        tabProviderDetails.Enabled = True
        UseWaitCursor = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Turns each row of the new-documents table into a SupportingDocument and reads the file at
    ''' filePath into memory. The first unreadable file throws, so no request is returned and
    ''' nothing is sent.
    ''' </summary>
    Private Function CreateUpdateSupportingDocumentRequest(allDocumentsTable As DataTable) As CCSProvider
        Dim request As New CCSProvider()
        request.ProviderId = clsCentreDetails.CCSProviderId

        Dim docs As New List(Of SupportingDocument)
        For Each row As DataRow In allDocumentsTable.Rows
            Dim doc As New SupportingDocument
            ' Interpolation turns a DBNull cell into an empty string.
            doc.DocumentType = $"{row.Item("documentTypeId")}"
            doc.FileName = $"{row.Item("fileName")}"
            doc.MIMEType = $"{row.Item("mimeType")}"
            Try
                doc.FileContent = IO.File.ReadAllBytes($"{row.Item("filePath")}")
            Catch ex As Exception
                ' Rewraps the error with the file name, so the message shown by the upload handler
                ' names the document.
                Throw New Exception($"Error to read the document {doc.FileName} with message {ex.Message}")
            End Try

            docs.Add(doc)
        Next

        request.SupportingDocuments = docs

        Return request
    End Function

    Private Sub dgvServiceDetails_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvServiceDetails.CellContentClick
        ' RowIndex >= 0 skips clicks on the header row, and only the AddTemporarilyCeasing column
        ' opens the dialog.
        If (e.ColumnIndex = dgvServiceDetails.Columns("AddTemporarilyCeasing").Index AndAlso e.RowIndex >= 0) Then
            Dim service = DirectCast(dgvServiceDetails.Rows(e.RowIndex).DataBoundItem, ServiceDetail)
            frmCCSServiceTemporarilyCeasingDialog.ShowNewNotificationDialog(service.ServiceId, service.Name)

        End If
    End Sub

    Private Async Sub butDownLoad_Click(sender As Object, e As EventArgs) Handles butDownLoad.Click
        ' Runs on the UI thread, unlike the download started at load.
        Await DownloadProviderDetailsFromCCS()
    End Sub

    ''' <summary>
    ''' Fetches the provider, stores it in currentProviderDetails and displays it. The update button
    ''' stays enabled unless an exception occurred.
    ''' </summary>
    Private Async Function DownloadProviderDetailsFromCCS() As Task
        ' Invoke runs directly when already on the UI thread (button click) and
        ' marshals when called from Task.Run.
        Me.Invoke(New MethodInvoker(AddressOf BeginLongTaskRequested))
        Dim finalEnableButUpdate = True
        Try

            Dim requestOptions = FluentExpandOptions.Create()

            requestOptions.To("Contact")
            requestOptions.To("Financial")
            requestOptions.To("Contact")
            requestOptions.To("ProviderName")
            requestOptions.To("IsForProfitIsCharitable")
            requestOptions.To("Address")
            requestOptions.To("CCSApproval")
            requestOptions.To("UltimateHoldingEntity")
            requestOptions.To("Partner")
            requestOptions.To("Service")
            requestOptions.To("SupportingDocuments")

            'Get the provider details from CCS                     
            Dim response = Await _ccsClient.AccountManagement.GetProviderAsync(clsCentreDetails.CCSProviderId,
                                                                                requestOptions,
                                                                                Nothing)


            currentProviderDetails = response

            ' A Nothing response is not treated as an error: a message is shown and the update
            ' button stays enabled.
            If (currentProviderDetails IsNot Nothing) Then

                Me.Invoke(New MethodInvoker(Sub() DisplayProviderDetails(currentProviderDetails)))
            Else
                FormExtensions.ShowErrorMessage(Me, "Provider not found...", "Unsuccessful")
            End If

        Catch ex As Exception
            FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")
            ' After a failed download the profile update button stays disabled, so empty or
            ' earlier values cannot be submitted through it.
            finalEnableButUpdate = False
        Finally
            ' FinishLongTaskRequested enables the button first, and the next line then applies the
            ' download's outcome.
            Me.Invoke(New MethodInvoker(Sub()
                                    FinishLongTaskRequested()
                                    btnUpdateProvider.Enabled = finalEnableButUpdate
                                End Sub))
        End Try
    End Function

    Private Async Sub btnUpdateProvider_Click(sender As Object, e As EventArgs) Handles btnUpdateProvider.Click
        ' Reads the controls at click time, so the request reflects the user's current edits.
        Dim request = CreateUpdateProfileRequest()
        Await UpdateProviderDetails(request)
    End Sub

    ''' <summary>
    ''' Sends only financial details, and only when any of the three financial boxes has a value;
    ''' otherwise nothing is submitted.
    ''' </summary>
    Private Async Sub btnUpdateFinancialDetails_Click(sender As Object, e As EventArgs) Handles btnUpdateFinancialDetails.Click
        Dim request As CCSProvider
        request = New CCSProvider()
        request.ProviderId = clsCentreDetails.CCSProviderId
        If FormUtils.HasAnyValue(txtFinancialAccountBSB, txtFinancialAccountName, txtFinancialAccountNumber) Then
            Dim financialDetail = New ProviderFinancialDetail With
                    {
                        .AccountName = txtFinancialAccountName.Text,
                        .AccountNumber = txtFinancialAccountNumber.Text,
                        .BSB = txtFinancialAccountBSB.Text,
                        .UsedForAllServices = chkFinancialUseAccountForAllServices.Checked,
                        .DateOfEvent = Date.Today
                    }
            request.Financial = New List(Of ProviderFinancialDetail) From {financialDetail}
            Await UpdateProviderDetails(request)
        Else
            MessageBox.Show("Nothing to be updated.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Shared submit path for profile and financial requests. The response reports its own result
    ''' through ShowMessage, and any exception is shown instead.
    ''' </summary>
    Private Async Function UpdateProviderDetails(request As CCSProvider) As Task
        ' This is called from click handlers on the UI thread, so controls are changed directly
        ' without Invoke.
        BeginLongTaskRequested()
        Try
            Dim response = Await _ccsClient.AccountManagement.SubmitProviderAsync(request, Nothing)
            response.ShowMessage()

        Catch ex As Exception
            FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try
    End Function

    ''' <summary>
    ''' Uploads only the documents the control reports as new. On success it clears them from the
    ''' control and adds them to the cached list.
    ''' </summary>
    Private Async Sub ctrlSupportingDocuments_UploadDocumentsRequested() _
        Handles ctrlSupportingDocuments.UploadDocumentsRequested

        BeginLongTaskRequested()
        Try
            Dim newDocuments = ctrlSupportingDocuments.GetNewDocuments()
            Dim request = CreateUpdateSupportingDocumentRequest(newDocuments)
            Dim response = Await _ccsClient.AccountManagement.SubmitProviderAsync(request, Nothing)

            response.ShowMessage()
            If (response.Success) Then
                ctrlSupportingDocuments.ResetNewDocumentsUI()
                ' Without an earlier download there is no cached table, so the shown list is not
                ' refreshed here.
                If (providerSupportingDocuments IsNot Nothing) Then
                    For Each newDoc As DataRow In newDocuments.Rows
                        Dim row = providerSupportingDocuments.NewRow()
                        ' The cached table names its type column documentType, while the
                        ' new-documents table uses documentTypeId.
                        row("documentType") = newDoc.Item("documentTypeId")
                        row("fileName") = newDoc.Item("fileName")
                        providerSupportingDocuments.Rows.Add(row)
                    Next
                    ctrlSupportingDocuments.LoadDocuments(providerSupportingDocuments)
                End If
            End If
        Catch ex As Exception
            ' Also catches the file-read exception from CreateUpdateSupportingDocumentRequest, so
            ' one bad file stops the whole upload.
            FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try

    End Sub
End Class
