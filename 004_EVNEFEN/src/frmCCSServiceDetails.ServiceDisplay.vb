' Loads one CCS service record, shows it across the form's tabs, and turns form input back into
' CCSServiceUpdate requests. Load resolves the client, binds lookup data, and then checks that a
' service ID and a logged-in CCS personnel ID exist before starting the download on a thread-pool
' thread. DisplayServiceDetails reads the shared ServiceResponse field, so that field must be set
' first. It fills text boxes, the fees, ceasing and ACCS grids, and the documents control, and it
' switches the external management section between add mode and update mode.
' BeginLongTaskRequested and FinishLongTaskRequested are meant to bracket long work.
' ValidadeACCSRequestPercentage checks the ACCS cap inputs.
Imports System.ServiceModel.Syndication
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.AccountManagement
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports VALLANOR.CCS.Client.Entities.Common
Imports EVNEFEN.Extensions
Imports System.IO
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities
Imports Microsoft.Extensions.DependencyInjection
Imports System.Windows.Threading

Partial Public Class frmCCSServiceDetails
    Inherits System.Windows.Forms.Form

    Private Sub frmCCSServiceDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The client is stored in _ccsClient for later calls. GetService returns Nothing when
        ' ICCSClient is not registered.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        ' InitFormsData must run before any data is displayed. It sets the radio-button tags and
        ' the fee unit drop-down that DisplayServiceDetails and GetExternalManagementRequest
        ' depend on.
        InitFormsData()

        ' The document types are given to the control before LoadDocuments passes it any
        ' documents.
        ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.AccountManagement.DocumentTypes)
        Me.RunOnLoaded(Sub()
                                                           ' If either identifier is missing, the form closes.
                                                           ' Return then stops Task.Run, so no download starts
                                                           ' for a closed form.
                                                           If String.IsNullOrEmpty(clsCentreDetails.CCSServiceID) OrElse String.IsNullOrEmpty(clsCentreDetails.CCSLoginPersonnelId) Then
                                                               MessageBox.Show("Please type the CCS Service ID in Centre Details form or log on with a valid CCS user.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                               Close()
                                                               Return
                                                           End If
                                                           ' The download runs on a thread-pool thread and reaches
                                                           ' the controls through the form's Invoke.
                                                           Task.Run(AddressOf DownloadServiceDetails)
                                                       End Sub)
    End Sub


    Private Sub InitFormsData()
        ' The tags "1" and "2" are the external management Type codes. DisplayServiceDetails maps
        ' Type "1" to the individual button, and GetExternalManagementRequest sends the checked
        ' button's tag back as Type.
        rbManagementIndividual.Tag = "1"
        rbManagementOrganisation.Tag = "2"
        ' Both buttons share one handler. The handler reads only the sender's tag, not its checked
        ' state, so both events of a switch set the panels and the event raised last decides which
        ' panel shows.
        AddHandler rbManagementIndividual.CheckedChanged, AddressOf rbManagementIndividual_CheckedChanged
        AddHandler rbManagementOrganisation.CheckedChanged, AddressOf rbManagementIndividual_CheckedChanged

        gdFees.DropDowns("unitOfMeasures").DataSource = CCSConstants.FeeUnitOfMeasures.All.ToDataTable()

        ' The combo shows Value and stores Key. The handler is attached after DataSource is set,
        ' so selection changes raised during binding do not reach it.
        cboxAccsReason.DataSource = CCSConstants.ACCS.ExceptionalCircumstanceReasons.All.ToDataTable
        cboxAccsReason.DisplayMember = "Value"
        cboxAccsReason.ValueMember = "Key"
        AddHandler cboxAccsReason.SelectedIndexChanged, AddressOf cboxAccsReason_SelectedIndexChanged
    End Sub

    Private Sub DisplayServiceDetails()
        txtServiceID.Text = ServiceResponse.ServiceId
        ' GetOrDefault falls back to the raw code, so an unmapped service type is shown as it
        ' came.
        txtServiceType.Text = CCSConstants.AccountManagement.ServicesType.GetOrDefault(ServiceResponse.ServiceType, ServiceResponse.ServiceType)
        txtServiceRegistrationCode.Text = ServiceResponse.RegistrationCode
        ' An empty reason leaves the box blank. Otherwise the box shows "code - description", with
        ' "Unknown" when the code has no mapping.
        txtExemptionReason.Text = If(
            String.IsNullOrEmpty(ServiceResponse.ExcemptionReason),
            Nothing,
            $"{ServiceResponse.ExcemptionReason} - {CCSConstants.AccountManagement.ACECQAExceptionReasons.GetOrDefault(ServiceResponse.ExcemptionReason, "Unknown")}")
        txtWeeksPerYear.Text = ServiceResponse.NumberOfWeeksPerYear.ToString()

        'Could use direct FirstOrDefault() in ServiceNames, but this way get more readable if debugging.
        Dim serviceName = ServiceResponse.ServiceNames?.OrderByDescending(Function(s) s.StartDate).FirstOrDefault()
        ' The name with the latest StartDate is used. If ServiceNames is Nothing or empty,
        ' serviceName is Nothing and each interpolated date becomes an empty string.
        txtServiceStartDate.Text = $"{serviceName?.StartDate:dd/MM/yyyy}"
        txtServiceEndDate.Text = $"{serviceName?.EndDate:dd/MM/yyyy}"
        txtServiceName.Text = serviceName?.Name
        ' Tag keeps the loaded name, which later edits to Text do not change.
        txtServiceName.Tag = serviceName?.Name

        'Could use direct FirstOrDefault() in CCSApprovals, but this way get more readable if debugging.
        Dim approval = ServiceResponse.CCSApprovals?.OrderByDescending(Function(c) c.StartDate).FirstOrDefault()
        ' The approval with the latest StartDate is used, and its status is mapped to a
        ' description with the raw status as fallback.
        txtCCSApprovalStatus.Text = CCSConstants.AccountManagement.ApprovalStatus.GetOrDefault(approval?.Status, approval?.Status)
        txtCCSApprovalReason.Text = approval?.Reason
        txtCCSApprovalStartDate.Text = $"{approval?.StartDate:dd/MM/yyyy}"
        txtCCSApprovalEndDate.Text = $"{approval?.EndDate:dd/MM/yyyy}"

        ' Addresses is read without ?., so the response must carry the collection. Of several
        ' addresses of one type, the one with the latest EndDate is shown.
        Dim physicalAddress = ServiceResponse.Addresses.Where(Function(d) d.Type = "ZPHYSICAL").OrderByDescending(Function(a) a.EndDate).FirstOrDefault()
        Dim postalAddress = ServiceResponse.Addresses.Where(Function(d) d.Type = "ZPOSTAL").OrderByDescending(Function(a) a.EndDate).FirstOrDefault()

        ' When no address of a type exists, its fields are not cleared and keep their earlier
        ' text.
        If physicalAddress IsNot Nothing Then
            txtAddressStreet1Physical.Text = physicalAddress.StreetLine1
            txtAddressStreet2Physical.Text = physicalAddress.StreetLine2
            txtStatePhyiscal.Text = physicalAddress.State
            txtPostcodePhyiscal.Text = physicalAddress.Postcode
            txtAddressStartDatePhysical.Text = $"{physicalAddress.StartDate:dd/MM/yyyy}"
            txtAddressEndDatePhysical.Text = $"{physicalAddress.EndDate:dd/MM/yyyy}"
            txtAddressPhysicalSuburb.Text = physicalAddress.Suburb
        End If

        If postalAddress IsNot Nothing Then
            txtAddressStreet1Postal.Text = postalAddress.StreetLine1
            txtAddressStreet2Postal.Text = postalAddress.StreetLine2
            txtStatePostal.Text = postalAddress.State
            txtPostcodePostal.Text = postalAddress.Postcode
            txtAddressStartDatePostal.Text = $"{postalAddress.StartDate:dd/MM/yyyy}"
            txtAddressEndDatePostal.Text = $"{postalAddress.EndDate:dd/MM/yyyy}"
            txtAddressPostalSuburb.Text = postalAddress.Suburb
        End If

        'Could use direct FirstOrDefault() in Contacts, but this way get more readable if debugging.
        Dim contactDetail = ServiceResponse.Contacts?.FirstOrDefault()
        ' Only the first contact is used, in the order the response gives.
        txtContactEmail.Text = contactDetail?.Email
        txtContactMobile.Text = contactDetail?.Mobile
        txtContactPhone.Text = contactDetail?.Phone

        ' Whether a management record exists decides the edit mode. An existing record locks ABN,
        ' ACN and type and offers update and remove, while no record offers only add.
        Dim externalManagement = ServiceResponse.ExternalManagements?.FirstOrDefault()
        If externalManagement IsNot Nothing Then
            txtManagementName.Text = externalManagement?.Name
            txtManagementABN.Text = externalManagement?.ABN
            txtManagementABRName.Text = externalManagement?.ABRName
            txtManagementACN.Text = externalManagement?.ACN
            txtManagementArrangement.Text = externalManagement?.Arrangement
            txtManagementEmail.Text = externalManagement?.Email
            txtManagementEndDate.Text = $"{externalManagement?.EndDate:dd/MM/yyyy}"
            txtManagementFirstName.Text = externalManagement?.FirstName
            txtManagementLastName.Text = externalManagement?.LastName
            txtManagementPhone.Text = externalManagement?.Phone
            txtManagementStartDate.Text = $"{externalManagement?.StartDate:dd/MM/yyyy}"

            ' Any Type other than "1", including Nothing, selects the organisation button.
            If externalManagement.Type = "1" Then
                rbManagementIndividual.Checked = True
            Else
                rbManagementOrganisation.Checked = True
            End If

            ChangeExternalManagementState(False)
        Else
            ChangeExternalManagementState(True)
        End If

        Dim financialDetail = ServiceResponse.Financials?.FirstOrDefault()
        txtFinancialsAccountName.Text = financialDetail?.AccountName
        txtFinancialsAccountNumber.Text = financialDetail?.AccountNumber
        txtFinancialsBSB.Text = financialDetail?.BSB

        ' Fees is read without ?., so a response without fees fails here.
        gdFees.DataSource = BuildFeeDataTable(ServiceResponse.Fees.ToList())
        ' This takes the NumberOffered of the first place only. If ChildCarePlaces is Nothing, the
        ' text is empty.
        txtNumberOfPlaces.Text = $"{ServiceResponse.ChildCarePlaces?.Select(Function(d) d.NumberOffered).FirstOrDefault()}"

        ' The table is kept in ServiceSupportingDocuments as well as being handed to the control.
        ServiceSupportingDocuments = ServiceResponse.SupportingDocuments.ToDataTable()
        ctrlSupportingDocuments.LoadDocuments(ServiceSupportingDocuments)

        RefreshTemporarilyCeasingGrid()

        grdACCSCapPercentages.DataSource = ServiceResponse.ACCSCapPercentagesList
    End Sub

#Region "Long Task Handlers"

    ''' <summary>
    ''' This disables the download button and all tabs and sets the wait cursor. DoEvents lets the
    ''' form repaint at once. Each call should be paired with FinishLongTaskRequested, which
    ''' reverses every change.
    ''' </summary>
    Public Sub BeginLongTaskRequested()
        butDownLoad.Enabled = False
        TabControl1.Enabled = False
        UseWaitCursor = True
        Application.DoEvents()
    End Sub

    Public Sub FinishLongTaskRequested()
        butDownLoad.Enabled = True
        TabControl1.Enabled = True
        UseWaitCursor = False
        Application.DoEvents()
    End Sub

#End Region

#Region "CCS External Management"
    ''' <summary>
    ''' Blank ABN, first name, last name and name become Nothing, while email, arrangement and phone
    ''' are sent as typed, even when empty. ACN and the dates are not part of the request. Type is
    ''' the checked button's tag, "1" or "2".
    ''' </summary>
    Private Function GetExternalManagementRequest() As CCSServiceUpdate
        Return New CCSServiceUpdate() With {
            .ServiceId = txtServiceID.Text,
            .ExternalManagement = New ExternalManagement() With {
            .ABN = If(String.IsNullOrEmpty(txtManagementABN.Text), Nothing, txtManagementABN.Text),
            .Email = txtManagementEmail.Text,
            .Arrangement = txtManagementArrangement.Text,
            .FirstName = If(String.IsNullOrEmpty(txtManagementFirstName.Text), Nothing, txtManagementFirstName.Text),
            .LastName = If(String.IsNullOrEmpty(txtManagementLastName.Text), Nothing, txtManagementLastName.Text),
            .Name = If(String.IsNullOrEmpty(txtManagementName.Text), Nothing, txtManagementName.Text),
            .Phone = txtManagementPhone.Text,
            .Type = $"{If(rbManagementIndividual.Checked, rbManagementIndividual.Tag, rbManagementOrganisation.Tag)}"
        }
        }
    End Function

    ''' <summary>
    ''' canEdit True is the no-record state: only add is visible, and ABN, ACN and the type panel
    ''' are editable. False is the reverse.
    ''' </summary>
    Private Sub ChangeExternalManagementState(canEdit As Boolean)
        If canEdit Then
            btnAddManagement.Visible = True
            btnRemoveManagement.Visible = False
            btnUpdateManagement.Visible = False
            txtManagementABN.ReadOnly = False
            txtManagementACN.ReadOnly = False
            pnManagementType.Enabled = True
        Else
            btnAddManagement.Visible = False
            btnRemoveManagement.Visible = True
            btnUpdateManagement.Visible = True
            txtManagementABN.ReadOnly = True
            txtManagementACN.ReadOnly = True
            pnManagementType.Enabled = False
        End If
    End Sub


    Private Sub rbManagementIndividual_CheckedChanged(sender As Object, e As EventArgs)
        Dim rb = CType(sender, RadioButton)
        pnManagementIndividual.Visible = "1".Equals(rb.Tag)
        pnManagementOrganisation.Visible = "2".Equals(rb.Tag)
    End Sub

#End Region

#Region "Fees"

    ''' <summary>
    ''' ID and amount are typed columns, and description and unitOfMeasure default to String. An
    ''' empty list yields a table with columns and no rows.
    ''' </summary>
    Function BuildFeeDataTable(fees As IList(Of ServiceFee)) As DataTable
        Dim feeDataTable As DataTable = New DataTable()
        feeDataTable.Columns.Add("ID", GetType(Integer))
        feeDataTable.Columns.Add("description")
        feeDataTable.Columns.Add("amount", GetType(Decimal))
        feeDataTable.Columns.Add("unitOfMeasure")

        For Each fee In fees
            Dim row As DataRow = feeDataTable.NewRow()
            row("ID") = fee.Id
            row("description") = fee.Description
            row("amount") = fee.Amount
            row("unitOfMeasure") = fee.UnitOfMeasure
            feeDataTable.Rows.Add(row)
        Next

        ' AcceptChanges marks the loaded rows Unchanged, so later grid edits show as Modified or
        ' Added against this baseline.
        feeDataTable.AcceptChanges()
        Return feeDataTable
    End Function

#End Region

    ''' <summary>
    ''' The service ID comes from clsCentreDetails, not from txtServiceID. Each row must have
    ''' documentTypeId, fileName, mimeType and filePath columns.
    ''' </summary>
    Private Function CreateUpdateSupportingDocumentRequest(allDocumentsTable As DataTable) As CCSServiceUpdate
        Dim serviceUpdate As New CCSServiceUpdate() With {
                .ServiceId = clsCentreDetails.CCSServiceID
            }

        Dim supportingDocuments As New List(Of SupportingDocument)()
        For Each documentRow As DataRow In allDocumentsTable.Rows
            Dim supportingDocument As New SupportingDocument() With {
                .DocumentType = $"{documentRow("documentTypeId")}",
                .FileName = $"{documentRow("fileName")}",
                .MIMEType = $"{documentRow("mimeType")}"
                            }

            Try
                ' Each file is read whole into memory. Any read error is rethrown with the file
                ' name, so no partial request is returned.
                supportingDocument.FileContent = File.ReadAllBytes($"{documentRow("filePath")}")
            Catch ex As Exception
                Throw New Exception($"Error to read the document {supportingDocument.FileName} with message {ex.Message}")
            End Try

            supportingDocuments.Add(supportingDocument)
        Next

        serviceUpdate.SupportingDocuments = supportingDocuments

        Return serviceUpdate
    End Function

    Private Sub btnSendServiceNotification_Click(sender As Object, e As EventArgs) Handles btnSendServiceNotification.Click
        ' The notification form opens modally and blocks this form until it closes.
        Dim F As New frmCCSServiceNotification()
        F.ShowDialog()
    End Sub

#Region "Temporarily Celsing Grids Functions"

    ''' <summary>
    ''' The grid is rebuilt from ServiceResponse on every call. Dates holds the display range, for
    ''' example "01/07/2024 - 14/07/2024".
    ''' </summary>
    Private Sub RefreshTemporarilyCeasingGrid()
        Dim ceasingsTable As DataTable = New DataTable()
        ceasingsTable.Columns.Add("Dates", GetType(String))
        ceasingsTable.Columns.Add("Reason", GetType(String))
        ceasingsTable.Columns.Add("ReasonText", GetType(String))
        ceasingsTable.Columns.Add("ReasonCode", GetType(String))
        ceasingsTable.Columns.Add("StartDate", GetType(String))
        ceasingsTable.Columns.Add("EndDate", GetType(String))

        For Each tempCeasing As ServiceTemporarilyCeasing In ServiceResponse.ServiceTemporarilyCeasings
            Dim row As DataRow = ceasingsTable.NewRow()
            row("Dates") = $"{tempCeasing.StartDate:dd/MM/yyyy} - {tempCeasing.EndDate:dd/MM/yyyy}"
            ' Reason holds the mapped description, with the raw code as fallback. ReasonCode keeps
            ' the raw code.
            row("Reason") = CCSConstants.AccountManagement.TemporarilyCeasingReasons.All.GetOrDefault(tempCeasing.Reason, tempCeasing.Reason)
            row("ReasonText") = tempCeasing.ReasonText
            row("ReasonCode") = tempCeasing.Reason
            ' StartDate and EndDate are String columns, so the dates are stored converted to text.
            row("StartDate") = tempCeasing.StartDate
            row("EndDate") = tempCeasing.EndDate
            ceasingsTable.Rows.Add(row)
        Next

        gdxTempCeasings.DataSource = ceasingsTable
    End Sub

#End Region

#Region "ACCS Plus Percentages"

    Private Sub chkAccsEndDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccsEndDate.CheckedChanged
        ' The end date can be picked only when the box is ticked, and validation checks the end
        ' date only in that case.
        dtpAccsCapEndDate.Enabled = chkAccsEndDate.Checked
    End Sub

    Private Sub cboxAccsReason_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' For reasons that do not need agencies, the box is disabled and cleared, so no leftover
        ' text stays in it.
        If CCSConstants.AccountManagement.ACCSCapPercentagesReasons.ShouldIncludeListOfAgencies($"{cboxAccsReason.SelectedValue}") Then
            txtAccsListOfAgencies.Enabled = True
        Else
            txtAccsListOfAgencies.Enabled = False
            txtAccsListOfAgencies.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Every failure is collected, and one message lists them all. For example, a Tuesday start
    ''' with a ticked Saturday end gives both the Monday and the Sunday line.
    ''' </summary>
    Private Function ValidadeACCSRequestPercentage() As Boolean
        Dim validationSummary As New List(Of String)

        If dtpAccsCapStartDate.Value.DayOfWeek <> DayOfWeek.Monday Then
            validationSummary.Add(" - Start Date must be Monday.")
        End If

        If chkAccsEndDate.Checked Then
            If dtpAccsCapEndDate.Value.DayOfWeek <> DayOfWeek.Sunday Then
                validationSummary.Add(" - End Date must be Sunday.")
            End If

            ' Equal values fail because of >=. A Monday start with the Sunday end six days later
            ' passes, while a Sunday end from the week before fails.
            If dtpAccsCapStartDate.Value >= dtpAccsCapEndDate.Value Then
                validationSummary.Add(" - End Date should be greater than Start Date.")
            End If
        End If

        Dim capPercentage As Decimal
        ' Text that does not parse is rejected with the range message.
        ' Parsing uses the current culture.
        ' Both bounds are inclusive, so 0 and 100 are accepted.
        If Not Decimal.TryParse(txtAccsCapPercentage.Text, capPercentage) OrElse capPercentage < 0 OrElse capPercentage > 100 Then
            validationSummary.Add(" - Percentage must be between 0 and 100.")
        End If

        ' This applies the same reason test as the combo handler, and whitespace-only text counts
        ' as no agency.
        If CCSConstants.AccountManagement.ACCSCapPercentagesReasons.ShouldIncludeListOfAgencies($"{cboxAccsReason.SelectedValue}") AndAlso String.IsNullOrWhiteSpace(txtAccsListOfAgencies.Text) Then
            validationSummary.Add(" - At least one agency should be included.")
        End If

        ' The method returns False after showing the message and True only when the list is empty.
        If validationSummary.Any() Then
            Me.ShowErrorMessage(String.Join(Environment.NewLine, validationSummary), "Unsuccessful")
            Return False
        End If

        Return True
    End Function

#End Region
End Class
