' A Windows Forms dialog that either creates a child wellbeing certificate or updates the
' state/territory body details of an existing one through the CCS client. Callers use one of the
' two shared Show…Dialog functions, which fill a CertificateDetails model before the form is
' shown. The Load handler then fills the lookup lists and copies that model into the controls. For
' a new certificate the detail panels stay disabled until a child is picked in the lookup dialog,
' which writes the child into the same model. Submit reads the controls back into a request, sends
' it, and closes the form with DialogResult.OK only when the service reports success.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities
Imports VALLANOR.CCS.Client.Entities.ACCS
Imports VALLANOR.CCS.Client.Entities.Common
Imports VALLANOR.CCS.Client.Entities.Common.Responses
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Windows.Threading

Public Class frmCWBCertificateDetails

#Region " Fields "
    ''' <summary>
    ''' Children lookup table, loaded on the first Locate Child click and reused on later clicks so
    ''' the lookup query runs only once per form.
    ''' </summary>
    Private dtChildren As DataTable
    ''' <summary>
    ''' The last child chosen in the lookup dialog; it is reset at the start of every selection
    ''' callback.
    ''' </summary>
    Private selectedChildRow As DataRow
    Private selectedChildCRN As String
    Private selectedChildDateOfBirth As Date
    Private selectedEnrolmentId As String
    Private uiDispatcher As Dispatcher
    ''' <summary>
    ''' Resolved from the service provider in the Load handler, so the submit and update calls
    ''' depend on Load having run first.
    ''' </summary>
    Private _ccsClient As ICCSClient
#End Region

#Region " Models "
    ''' <summary>
    ''' Holds the certificate being created or edited, set by the shared Show…Dialog functions
    ''' before ShowDialog and read by the Load handler. IsNewCertificate defaults to True.
    ''' RiskReasons starts as an empty list, so UpdateFormDetails can loop over it without a null
    ''' check.
    ''' </summary>
    Public Class CertificateDetails
        Public Property IsNewCertificate As Boolean = True
        Public Property ChildFirstName As String
        Public Property ChildLastName As String
        Public Property ChildName As String
        Public Property ChildCRN As String
        Public Property EnrolmentId As String
        Public Property ChildDateOfBirth As Date
        Public Property CertificateStartDate As Date
        Public Property WeeksAtRisk As Integer
        Public Property IsEvidenceHeld As Boolean
        Public Property WasProviderNotifiedByState As Boolean
        Public Property WasStateNotifiedByProvider As Boolean
        Public Property StateBodyType As String
        Public Property OrganisationName As String
        Public Property StateContactName As String
        Public Property StateReferenceNumber As String
        Public Property StateContactPhone As String
        Public Property StateContactEmail As String
        Public Property Observations As String
        Public Property ProviderNotifiedByFirstName As String
        Public Property ProviderNotifiedByLastName As String
        Public Property DateNoticeGiven As Date
        Public Property CertificateID As String
        Public Property RiskReasons As List(Of String) = New List(Of String)
    End Class

    Private _certificateDetails As CertificateDetails
#End Region

#Region " Event Handlers "

    Private Sub frmCWBCertificateDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Resolves the CCS client from the application's service provider.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)
        ' The lists are filled first, so that the certificate's values can be picked in them.
        LoadUI()

        ' The model is always set by the shared Show…Dialog functions; this check only guards a
        ' form shown any other way.
        If _certificateDetails IsNot Nothing Then

            UpdateFormDetails()

            ' UpdateFormDetails has just enabled the certificate panel for a new certificate. It
            ' is disabled again here, with the state panel and risk list, until the lookup
            ' callback in btnLocateChild_Click picks a child and re-enables all three.
            If _certificateDetails.IsNewCertificate Then

                pnCertificateDetails.Enabled = False
                pnStateTerritory.Enabled = False
                chkListRiskReasons.Enabled = False
            End If
        End If

        uiDispatcher = Dispatcher.CurrentDispatcher

    End Sub

    ''' <summary>
    ''' Opens the children lookup and, when a usable row is picked, copies the child into the text
    ''' boxes and into _certificateDetails, then unlocks the detail panels.
    ''' </summary>
    Private Sub btnLocateChild_Click(sender As Object, e As EventArgs) Handles btnLocateChild.Click

        If dtChildren Is Nothing Then

            dtChildren = ChildWellbeingFormHelpers.LoadChildrenLookupTableWithEnrolmentId
        End If

        ChildWellbeingFormHelpers.ShowChildrenLookupDialog(dtChildren,
            Sub(selectedRow As DataRow)

                'clear out
                selectedChildRow = Nothing
                ' The selection fields are cleared before the row is checked, so a cancelled
                ' lookup (Nothing row) leaves no earlier selection in them.
                selectedChildCRN = Nothing
                selectedChildDateOfBirth = Nothing
                selectedEnrolmentId = Nothing

                ' Enrolment ID controls stay hidden unless the chosen row has an enrolment ID.
                lblChildEnrolmentId.Visible = False
                txtChildEnrolmentId.Visible = False

                If selectedRow IsNot Nothing Then

                    'load data
                    Dim childName As String = String.Format("{0}", selectedRow("ChildName"))
                    ' Formatting with "{0}" turns a DBNull or Nothing cell into an empty string,
                    ' so the blank checks below work on database nulls.
                    Dim crn As String = String.Format("{0}", selectedRow("CRN"))
                    Dim dobString As String = String.Format("{0}", selectedRow("DOB"))
                    Dim dob As Date
                    Dim enrolmentId As String = String.Format("{0}", selectedRow("EnrolmentId"))

                    ' If the DOB text does not parse, dob keeps the default Date (Nothing) and the
                    ' DOB box below is left blank.
                    Date.TryParse(dobString, dob)

                    ' A child needs either a CRN or an enrolment ID for the request; a row with
                    ' neither is ignored, and the panels keep their current enabled state.
                    If String.IsNullOrWhiteSpace(crn) AndAlso String.IsNullOrWhiteSpace(enrolmentId) Then

                        Exit Sub

                    Else

                        'assign data
                        selectedChildRow = selectedRow
                        selectedChildCRN = crn
                        selectedChildDateOfBirth = dob
                        selectedEnrolmentId = selectedEnrolmentId

                        txtChildCrn.Text = crn
                        txtChildName.Text = childName
                        ' Dates are shown as day/month/year, so a child born on the 5th of March
                        ' 2018 shows as 05/03/2018.
                        txtChildDateOfBirth.Text = If(dob = Nothing, "", selectedChildDateOfBirth.ToString("dd/MM/yyyy"))

                        If Not (String.IsNullOrEmpty(enrolmentId)) Then

                            lblChildEnrolmentId.Visible = True
                            txtChildEnrolmentId.Visible = True
                            txtChildEnrolmentId.Text = enrolmentId
                        End If

                        ' These model values feed CreateNewCertificateForChild, which sends the
                        ' CRN and date of birth when a CRN is present and otherwise sends the
                        ' enrolment ID.
                        _certificateDetails.ChildName = childName
                        _certificateDetails.ChildCRN = selectedChildCRN
                        _certificateDetails.ChildDateOfBirth = selectedChildDateOfBirth
                        _certificateDetails.ChildFirstName = String.Format("{0}", selectedRow("Firstname"))
                        _certificateDetails.ChildLastName = String.Format("{0}", selectedRow("Surname"))
                        _certificateDetails.EnrolmentId = enrolmentId
                        pnCertificateDetails.Enabled = True
                        pnStateTerritory.Enabled = True
                        chkListRiskReasons.Enabled = True
                    End If
                End If
            End Sub
        )

    End Sub

    ''' <summary>
    ''' Sends a new certificate or a state/territory update, depending on how the form was opened.
    ''' Exceptions are shown as errors. Unsuccessful service responses are not exceptions; the
    ''' called functions show those themselves.
    ''' </summary>
    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click

        Try

            ' The Finally block always undoes this, so the form is usable again after a failure.
            BeginLongTask()

            If _certificateDetails.IsNewCertificate Then

                Await CreateNewCertificateForChild()

            Else

                Await UpdateStateTerritory()
            End If


        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the state/territory body details of an existing certificate. The first attached
    ''' document goes inside the update request, and any others are uploaded in a separate call
    ''' after the update succeeds.
    ''' </summary>
    Private Async Function UpdateStateTerritory() As Task

        Dim request = New StateTerritoryBodyUpdate()

        request.ProviderId = clsCentreDetails.CCSProviderId
        request.ServiceId = clsCentreDetails.CCSServiceID

        Dim supportingDocuments = ParseSupportingDocumentsForUpdate()

        If supportingDocuments.Any Then

            ' The first document carries the certificate ID from
            ' ParseSupportingDocumentsForUpdate; that ID is cleared only on the copy sent inside
            ' the request.
            request.SupportingDocument = supportingDocuments.First
            request.SupportingDocument.Id = Nothing
        End If

        request.DeclarationGiven = chkDeclaration.Checked
        request.StateTerritory = New StateTerritory()

        ' Values are copied even when the notice fields are hidden because "notified by
        ' state/territory" is checked.
        With request.StateTerritory

            .BodyType = String.Format("{0}", cboxBodyType.SelectedValue)
            .DateNoticeGiven = dtpDateNoticeGiven.Value
            .IsNoticeToStateTerritory = chkNoticeToStateStateTerritory.Checked
            .IsNotifiedByStateTerritory = chkNotifiedByStateTerritory.Checked
            .NotifiedByPersonFirstName = txtNotifiedByFirstName.Text
            .NotifiedByPersonLastName = txtNotifiedByLastName.Text
            .OrganisationName = txtOrganisationName.Text
            .StatePersonContact = txtStatePhoneNumber.Text
            .StatePersonEmail = txtStateEmail.Text
            .StatePersonNameOrId = txtStateContactNameId.Text
            .StateReferenceNumber = txtStateReferenceNumber.Text
            .Text = txtObservations.Text
        End With

        Dim response = Await _ccsClient.ChildWellbeing.UpdateStateTerritoryAsync(_certificateDetails.CertificateID, request)

        If response.Success Then

            ' With three attached documents, the first went in the request and the last two are
            ' uploaded here, still carrying the certificate ID.
            If supportingDocuments.Count > 1 Then

                Dim uploadResponse = Await _ccsClient.ChildWellbeing.UploadSupportingDocumentsAsync(supportingDocuments.Skip(1))

                If Not uploadResponse.Success Then

                    ' A failed upload shows its message, but the update itself has succeeded, so
                    ' the form still reports success and closes with OK.
                    uploadResponse.ShowMessage()
                End If
            End If

            MessageBox.Show($"Certificate ID #{_certificateDetails.CertificateID} updated successfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()
        Else

            response.ShowMessage()
        End If
    End Function

    ''' <summary>
    ''' Used only for new certificates. It collects every error message, shows them together in one
    ''' dialog, and returns True only when the list is empty. At present the one rule is that at
    ''' least one risk reason is checked.
    ''' </summary>
    Private Function IsValid(request As ACCSCertificate) As Boolean

        Dim errors As New List(Of String)

        If Not request.RiskReasons.Any Then

            errors.Add(" - Please inform at least one risk reason.")
        End If

        If errors.Count > 0 Then

            ShowErrorMessage(Me, String.Join(Environment.NewLine, errors), "Unsuccessful")
        End If

        Return errors.Count = 0

    End Function

    ''' <summary>
    ''' Copies each attached document into a new SupportingDocument and stamps it with the edited
    ''' certificate's ID. UpdateStateTerritory clears that ID on the first document only.
    ''' </summary>
    Private Function ParseSupportingDocumentsForUpdate() As List(Of SupportingDocument)

        Dim ccsDocs As New List(Of SupportingDocument)

        For Each doccument In ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)

            Dim ccsDoc = New SupportingDocument

            ccsDoc.DocumentType = doccument.DocumentType
            ccsDoc.FileContent = doccument.FileContent
            ccsDoc.FileName = doccument.FileName
            ccsDoc.MIMEType = doccument.MIMEType
            ccsDoc.Id = _certificateDetails.CertificateID

            ccsDocs.Add(ccsDoc)
        Next

        Return ccsDocs
    End Function

    ''' <summary>
    ''' Same copy as ParseSupportingDocumentsForUpdate, except that Id is left unset, because a new
    ''' certificate has no ID yet.
    ''' </summary>
    Private Function ParseSupportingDocumentsForSubmit() As List(Of SupportingDocument)

        Dim ccsDocs As New List(Of SupportingDocument)

        For Each doccument In ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)

            Dim ccsDoc = New SupportingDocument

            ccsDoc.DocumentType = doccument.DocumentType
            ccsDoc.FileContent = doccument.FileContent
            ccsDoc.FileName = doccument.FileName
            ccsDoc.MIMEType = doccument.MIMEType

            ccsDocs.Add(ccsDoc)
        Next

        Return ccsDocs
    End Function

#End Region

#Region " Functions "
    ''' <summary>
    ''' Binds the combo boxes, the risk reason list and the document types from CCSConstants.ACCS.
    ''' It must run before UpdateFormDetails, which selects values by key in these lists.
    ''' </summary>
    Private Sub LoadUI()

        'clear
        Me.cboxWeekAtRisk.Items.Clear()

        'reset data source
        Me.cboxWeekAtRisk.ValueMember = "Key"
        Me.cboxWeekAtRisk.DisplayMember = "Value"
        ' The weeks list has no blank first row, so a WeeksAtRisk of 0 leaves whatever item the
        ' binding selects first.
        Me.cboxWeekAtRisk.DataSource = CCSConstants.ACCS.NumberOfWeeksAtRiskForCertificate.ToDataTable

        Me.cboxBodyType.ValueMember = "Key"
        Me.cboxBodyType.DisplayMember = "Value"
        ' Body types get a leading selection row with an empty value, so a certificate with no
        ' body type shows that row.
        Me.cboxBodyType.DataSource = CCSConstants.ACCS.BodyTypes.ToDataTableWithSelectOnFirstRow("")

        'check list
        Dim riskReasonDict = CCSConstants.ACCS.RiskReasons
        ' Each item wraps a risk reason key/value pair. CreateNewCertificateForChild casts Item
        ' back to KeyValuePair(Of String, String), and UpdateFormDetails matches on Item.Key.
        Dim checkBoxItems As List(Of CheckBoxViewItem) =
                riskReasonDict.Select(Function(k) New CheckBoxViewItem(k, k.Value)).ToList

        Me.chkListRiskReasons.DataSource = checkBoxItems

        'clear
        Me.cboxExceptionalCircumstanceReason.Items.Clear()

        'reset data source
        Me.cboxExceptionalCircumstanceReason.ValueMember = "Key"
        Me.cboxExceptionalCircumstanceReason.DisplayMember = "Value"
        Me.cboxExceptionalCircumstanceReason.DataSource = CCSConstants.ACCS.ExceptionalCircumstanceReasons.All.ToDataTableWithSelectOnFirstRow("")

        ' populate supporting evidence dropdown
        Me.ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.ACCS.DocumentTypes.All)
    End Sub

    ''' <summary>
    ''' Copies _certificateDetails into the controls and hides or disables the parts that only apply
    ''' to a new certificate. For an update, the certificate panel is disabled and the risk list and
    ''' Locate button are hidden, while the state/territory panel stays editable.
    ''' </summary>
    Private Sub UpdateFormDetails()

        pnCertificateDetails.Enabled = _certificateDetails.IsNewCertificate
        chkListRiskReasons.Visible = _certificateDetails.IsNewCertificate
        lblRiskReasonsHeader.Visible = _certificateDetails.IsNewCertificate
        btnLocateChild.Visible = _certificateDetails.IsNewCertificate

        txtChildCrn.Text = _certificateDetails.ChildCRN
        txtChildDateOfBirth.Text = If(_certificateDetails.ChildDateOfBirth = Nothing, "", _certificateDetails.ChildDateOfBirth.ToString("dd/MM/yyyy"))
        txtChildName.Text = _certificateDetails.ChildName
        txtNotifiedByFirstName.Text = _certificateDetails.ProviderNotifiedByFirstName
        txtNotifiedByLastName.Text = _certificateDetails.ProviderNotifiedByLastName
        txtObservations.Text = _certificateDetails.Observations
        txtOrganisationName.Text = _certificateDetails.OrganisationName
        txtStateContactNameId.Text = _certificateDetails.StateContactName
        txtStateEmail.Text = _certificateDetails.StateContactEmail
        txtStatePhoneNumber.Text = $"{_certificateDetails.StateContactPhone}"
        txtStateReferenceNumber.Text = _certificateDetails.StateReferenceNumber
        ' SelectedValue is matched as a string, so WeeksAtRisk 4 selects the item whose key is
        ' "4".
        If _certificateDetails.WeeksAtRisk > 0 Then cboxWeekAtRisk.SelectedValue = $"{_certificateDetails.WeeksAtRisk}"
        chkIsEvidenceHeld.Checked = _certificateDetails.IsEvidenceHeld
        chkNotifiedByStateTerritory.Checked = _certificateDetails.WasProviderNotifiedByState
        chkNoticeToStateStateTerritory.Checked = _certificateDetails.WasStateNotifiedByProvider
        ' Setting Checked in code does not raise the Click handler, so the notice fields'
        ' visibility is applied here directly.
        NotifiedByStateTerritoryChanged()
        cboxBodyType.SelectedValue = $"{_certificateDetails.StateBodyType}"

        ' A default (Nothing) date leaves the picker at its own value instead of showing the
        ' minimum date.
        If _certificateDetails.CertificateStartDate <> Nothing Then

            dtpCertificateStartDate.Value = _certificateDetails.CertificateStartDate
        End If

        If _certificateDetails.DateNoticeGiven <> Nothing Then

            dtpDateNoticeGiven.Value = _certificateDetails.DateNoticeGiven
        End If

        ' Checks every list item whose key equals a stored risk reason; reasons with no matching
        ' item are skipped.
        For Each riskReason In _certificateDetails.RiskReasons
            chkListRiskReasons.CheckItem(Of CheckBoxViewItem)(Function(t) t.Item.Key = riskReason)
        Next

    End Sub

#End Region

#Region " Public Shared Functions "
    ''' <summary>
    ''' Opens the form for a new certificate, with the start date defaulting to the value of
    ''' DateTimeUtils.GetNextMonday. The form's DialogResult is OK only after a successful submit.
    ''' </summary>
    Public Shared Function ShowCreateCertificateDialog() As DialogResult

        Dim f = New frmCWBCertificateDetails

        f._certificateDetails = New CertificateDetails With {
            .IsNewCertificate = True,
            .CertificateStartDate = DateTimeUtils.GetNextMonday()
        }

        Return f.ShowDialog
    End Function

    ''' <summary>
    ''' Copies an existing certificate into a CertificateDetails model and opens the form in update
    ''' mode.
    ''' </summary>
    Public Shared Function ShowUpdateCertificateDialog(originalCertificate As ACCSCertificate) As DialogResult

        Dim f = New frmCWBCertificateDetails
        Dim certDetails = New CertificateDetails

        certDetails.IsNewCertificate = False
        certDetails.CertificateID = originalCertificate.CertificateId
        certDetails.CertificateStartDate = originalCertificate.CertificateStartDate
        certDetails.ChildCRN = originalCertificate.ChildCRN
        certDetails.ChildDateOfBirth = originalCertificate.ChildDateOfBirth
        certDetails.ChildFirstName = originalCertificate.ChildFirstName
        certDetails.ChildLastName = originalCertificate.ChildLastName
        ' The display name is "Last, First", for example "Surname, Firstname".
        certDetails.ChildName = String.Format("{0}, {1}", originalCertificate.ChildLastName, originalCertificate.ChildFirstName)
        certDetails.IsEvidenceHeld = originalCertificate.IsEvidenceHeld
        certDetails.WeeksAtRisk = originalCertificate.WeeksAtRisk

        Dim st = originalCertificate.StateTerritory

        ' Without a state/territory record, those fields keep their defaults, and
        ' UpdateFormDetails leaves the notice date picker unchanged.
        If st IsNot Nothing Then

            certDetails.WasProviderNotifiedByState = st.IsNotifiedByStateTerritory
            certDetails.WasStateNotifiedByProvider = st.IsNoticeToStateTerritory
            certDetails.DateNoticeGiven = CDate(st.DateNoticeGiven)
            certDetails.ProviderNotifiedByFirstName = st.NotifiedByPersonFirstName
            certDetails.ProviderNotifiedByLastName = st.NotifiedByPersonLastName
            certDetails.StateBodyType = st.BodyType
            certDetails.OrganisationName = st.OrganisationName
            certDetails.Observations = st.Text
            certDetails.StateContactName = st.StatePersonNameOrId
            certDetails.StateContactPhone = st.StatePersonContact
            certDetails.StateContactEmail = st.StatePersonEmail
            certDetails.StateReferenceNumber = st.StateReferenceNumber
        End If

        f._certificateDetails = certDetails

        Return f.ShowDialog
    End Function
#End Region

#Region " Private Shared Functions "
    ''' <summary>
    ''' Locks the tab control and the bottom buttons and shows the wait cursor. DoEvents lets the
    ''' form repaint before the awaited call starts.
    ''' </summary>
    Private Sub BeginLongTask()

        Me.tcMain.Enabled = False
        Me.pnBottom.Enabled = False
        Me.UseWaitCursor = True
        Application.DoEvents()
    End Sub

    Private Sub FinishLongTask()
        Me.tcMain.Enabled = True
        Me.pnBottom.Enabled = True
        Me.UseWaitCursor = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only a user click runs this, and the document reminder is shown only when the box becomes
    ''' checked.
    ''' </summary>
    Private Sub chkNotifiedByStateTerritory_Click(sender As Object, e As EventArgs) Handles chkNotifiedByStateTerritory.Click

        If chkNotifiedByStateTerritory.Checked Then

            MessageBox.Show("You must attach a supporting document of type ACC003 [State/Territory notice (204K notice)].")
        End If

        NotifiedByStateTerritoryChanged()
    End Sub

    ''' <summary>
    ''' When the state/territory notified the provider, the provider-notice fields (name, date,
    ''' observations) are hidden; otherwise they are shown.
    ''' </summary>
    Private Sub NotifiedByStateTerritoryChanged()
        lblNotifiedByFirstName.Visible = Not chkNotifiedByStateTerritory.Checked
        lblLastName.Visible = Not chkNotifiedByStateTerritory.Checked
        lblDateNoticeGiven.Visible = Not chkNotifiedByStateTerritory.Checked
        lblObservations.Visible = Not chkNotifiedByStateTerritory.Checked
        txtNotifiedByFirstName.Visible = Not chkNotifiedByStateTerritory.Checked
        txtNotifiedByLastName.Visible = Not chkNotifiedByStateTerritory.Checked
        dtpDateNoticeGiven.Visible = Not chkNotifiedByStateTerritory.Checked
        txtObservations.Visible = Not chkNotifiedByStateTerritory.Checked
    End Sub

    ''' <summary>
    ''' A start date earlier than 28 days before today counts as a late submission and shows the
    ''' exceptional circumstance fields. A date 29 days back shows them; a date 28 days back does
    ''' not, since the picker value is not earlier than midnight on that day.
    ''' </summary>
    Private Sub dtpCertificateStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpCertificateStartDate.ValueChanged
        Dim lateSubmission As Boolean = False

        lateSubmission = Me.dtpCertificateStartDate.Value < DateAdd(DateInterval.Day, -28, Date.Today)

        Me.cboxExceptionalCircumstanceReason.Visible = lateSubmission
        Me.lblExceptionalCircumstance.Visible = lateSubmission
        Me.lblSupportingEvidence.Visible = lateSubmission
    End Sub

    ''' <summary>
    ''' The free-text reason box is shown only when the selected reason's key is "OTHER".
    ''' </summary>
    Private Sub cboxExceptionalCircumstanceReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxExceptionalCircumstanceReason.SelectedIndexChanged
        Dim isReasonOther As Boolean = False

        isReasonOther = Me.cboxExceptionalCircumstanceReason.SelectedValue = "OTHER"

        Me.txtExceptionalReasonOther.Visible = isReasonOther
        Me.lblExceptionalCircumstanceReason.Visible = isReasonOther
    End Sub

    ''' <summary>
    ''' Builds a new certificate request from the controls and the lookup selection, validates it
    ''' with IsValid, and submits it. On success it shows the new certificate ID and closes with OK.
    ''' </summary>
    Private Async Function CreateNewCertificateForChild() As Task

        Dim request = New ACCSCertificate()

        request.CertificateStartDate = dtpCertificateStartDate.Value

        request.ExceptionalCircumstanceText = ""
        request.ExceptionalCircumstanceReason = ""

        ' Exceptional circumstance values are sent only when the late-submission fields are
        ' showing; otherwise both stay empty strings. For "OTHER" the typed text is sent, and for
        ' any other reason its display text is sent.
        If (Me.cboxExceptionalCircumstanceReason.Visible) Then
            request.ExceptionalCircumstanceText = If($"{Me.cboxExceptionalCircumstanceReason.SelectedValue}" = "OTHER", Me.txtExceptionalReasonOther.Text, Me.cboxExceptionalCircumstanceReason.Text)
            request.ExceptionalCircumstanceReason = Me.cboxExceptionalCircumstanceReason.SelectedValue
        End If

        ' The child is identified either by CRN together with date of birth, or by enrolment ID
        ' when there is no CRN, never by both.
        If String.IsNullOrWhiteSpace(_certificateDetails.ChildCRN) Then

            request.EnrolmentId = _certificateDetails.EnrolmentId

        Else
            request.ChildCRN = _certificateDetails.ChildCRN
            request.ChildDateOfBirth = _certificateDetails.ChildDateOfBirth
        End If

        request.ChildFirstName = _certificateDetails.ChildFirstName
        request.ChildLastName = _certificateDetails.ChildLastName
        request.IsEvidenceHeld = chkIsEvidenceHeld.Checked
        ' Only checked items are sent, each as its risk reason key.
        For Each riskReason As CheckBoxViewItem In chkListRiskReasons.CheckedItems

            request.RiskReasons.Add(New CertificateRiskReason(CType(riskReason.Item, KeyValuePair(Of String, String)).Key))
        Next
        request.WeeksAtRisk = cboxWeekAtRisk.SelectedValue
        request.ProviderId = clsCentreDetails.CCSProviderId
        request.ServiceId = clsCentreDetails.CCSServiceID

        request.SupportingDocuments = ParseSupportingDocumentsForSubmit()

        request.IsDeclarationGiven = chkDeclaration.Checked
        request.StateTerritory = New StateTerritory()

        With request.StateTerritory

            .BodyType = String.Format("{0}", cboxBodyType.SelectedValue)
            .DateNoticeGiven = dtpDateNoticeGiven.Value
            .IsNoticeToStateTerritory = chkNoticeToStateStateTerritory.Checked
            .IsNotifiedByStateTerritory = chkNotifiedByStateTerritory.Checked
            .NotifiedByPersonFirstName = txtNotifiedByFirstName.Text
            .NotifiedByPersonLastName = txtNotifiedByLastName.Text
            .OrganisationName = txtOrganisationName.Text
            .StatePersonContact = txtStatePhoneNumber.Text
            .StatePersonEmail = txtStateEmail.Text
            .StatePersonNameOrId = txtStateContactNameId.Text
            .StateReferenceNumber = txtStateReferenceNumber.Text
            .Text = txtObservations.Text
        End With

        ' When validation fails, IsValid has already shown the errors, and the form stays open for
        ' correction.
        If IsValid(request) Then

            Dim response = Await _ccsClient.ChildWellbeing.SubmitCertificateAsync(request)

            If response.Success Then

                MessageBox.Show($"Certificate ID #{response.Result.CertificateId} created successfully.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.DialogResult = Windows.Forms.DialogResult.OK

                Me.Close()

            Else

                response.ShowMessage()
            End If
        End If
    End Function

#End Region
End Class
