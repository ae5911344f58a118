' A Windows Forms dialog that either applies for a new child wellbeing determination or shows an
' existing one, backed by a DeterminationDetails object that one of the two shared entry points
' fills and assigns before calling ShowDialog. On Load the form binds its lookup lists and copies
' that object into the controls. For a new determination, the details panels stay locked until a
' child is picked from the lookup dialog, which also writes the child into the same object. On
' submit, GenerateDeterminationPayload reads the controls plus the stored child identity into an
' ACCSDetermination, validates it, and sends it through the CCS client resolved at Load.
Imports System.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.ACCS
Imports VALLANOR.CCS.Client.Entities.Common
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Extensions
Imports EVNEFEN.CCSClientExtensions
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.VisualBasic.CompilerServices

Public Class frmCWBDeterminationDetails
    ''' <summary>
    ''' Children lookup table, loaded on the first Locate Child click and reused by later clicks.
    ''' </summary>
    Dim dtChildren As System.Data.DataTable
    Dim selectedChildRow As System.Data.DataRow
    Dim selectedChildCRN As String
    Dim selectedChildDateOfBirth As Date
    Dim selectedEnrolmentId As String

    Dim uiDispatcher As System.Windows.Threading.Dispatcher
    Dim dispatcherTimer As Windows.Threading.DispatcherTimer

    ''' <summary>
    ''' Resolved from the service provider in Load and used only by btnSubmit_Click.
    ''' </summary>
    Dim _ccsClient As ICCSClient

    ''' <summary>
    ''' Holds the values passed between the shared dialog entry points and the form.
    ''' IsNewDetermination defaults to True and decides which controls are shown or locked.
    ''' </summary>
    Class DeterminationDetails
        Public Property IsNewDetermination As Boolean = True

        Public Property ChildFirstName As String
        Public Property ChildLastName As String

        Public Property ChildName As String
        Public Property ChildCRN As String
        Public Property ChildDateOfBirth As Date
        Public Property DeterminationStartDate As Date
        Public Property WeeksAtRisk As Integer

        Public Property EnrolmentId As String

        'State Territory Group
        Public Property WasProviderNotifiedByState As Boolean
        Public Property WasStateNotifiedByProvider As Boolean
        Public Property StateBodyType As String

        Public Property OrganisationName As String
        Public Property StateContactName As String
        Public Property StateReferenceNumber As String
        Public Property StateContactPhone As String
        Public Property StateContactEmail As String
        Public Property StateNotificationObservations As String

        Public Property ProviderNotifiedByFirstName As String
        Public Property ProviderNotifiedByLastName As String
        Public Property DateNoticeGiven As Date

        Public Property DeterminationId As String
        Public Property AdditionalInfo As String
        Public Property IndicativeRiskToDate As Date

        Public Property TypeOfEvidenceProvided As String
        Public Property ReasonNo3rdParty As String
    End Class
    ''' <summary>
    ''' Must be assigned by ShowDeterminationDetailsDialog or ShowApplyForDeterminationDialog before
    ''' ShowDialog, because Load and UpdateFormDetails read it.
    ''' </summary>
    Private mDeterminationDetails As DeterminationDetails

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmCWBDeterminationDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()

        ' A Nothing Boolean? from the null-conditional counts as False here, so the panels are
        ' locked only when details exist and are new.
        If mDeterminationDetails?.IsNewDetermination Then
            'new determination
            pnDeterminationdetails.Enabled = False
            pnStateTerritory.Enabled = False
            chkListRiskReasons.Enabled = False
        End If

        uiDispatcher = Windows.Threading.Dispatcher.CurrentDispatcher

        ' LoadUI must run first so the combo boxes have data sources before UpdateFormDetails sets
        ' their SelectedValue.
        LoadUI()
        UpdateFormDetails()
    End Sub


    Private Sub UpdateFormDetails()
        ' This runs after Load, so for a new determination it leaves the details panel disabled as
        ' Load set it. The panels and risk reasons stay disabled until a child is located.
        If Not mDeterminationDetails.IsNewDetermination Then pnDeterminationdetails.Enabled = False
        chkListRiskReasons.Visible = mDeterminationDetails.IsNewDetermination
        lblRiskReasonsHeader.Visible = mDeterminationDetails.IsNewDetermination
        btnLocateChild.Visible = mDeterminationDetails.IsNewDetermination
        ctrlSupportingDocuments.ShowUploadDocumentButton = Not mDeterminationDetails.IsNewDetermination

        txtChildCrn.Text = mDeterminationDetails.ChildCRN
        ' An unset Date equals Nothing (Date.MinValue), so a missing birth date shows as blank
        ' rather than 01/01/0001.
        txtChildDateOfBirth.Text = If(mDeterminationDetails.ChildDateOfBirth = Nothing, "", mDeterminationDetails.ChildDateOfBirth.ToString("dd/MM/yyyy"))
        txtChildName.Text = mDeterminationDetails.ChildName
        txtNotifiedByFirstName.Text = mDeterminationDetails.ProviderNotifiedByFirstName
        txtNotifiedByLastName.Text = mDeterminationDetails.ProviderNotifiedByLastName
        txtObservations.Text = mDeterminationDetails.StateNotificationObservations
        txtOrganisationName.Text = mDeterminationDetails.OrganisationName
        txtStateContactNameId.Text = mDeterminationDetails.StateContactName
        txtStateEmail.Text = mDeterminationDetails.StateContactEmail
        txtStatePhoneNumber.Text = $"{mDeterminationDetails.StateContactPhone}"
        txtStateReferenceNumber.Text = mDeterminationDetails.StateReferenceNumber
        ' Zero is the unset default, so the combo keeps its initial selection; otherwise the
        ' number is turned into text to match the combo's Key column.
        If mDeterminationDetails.WeeksAtRisk > 0 Then cboxWeekAtRisk.SelectedValue = $"{mDeterminationDetails.WeeksAtRisk}"
        chkNotifiedByStateTerritory.Checked = mDeterminationDetails.WasProviderNotifiedByState
        chkNoticeToStateStateTerritory.Checked = mDeterminationDetails.WasStateNotifiedByProvider
        cboxBodyType.SelectedValue = $"{mDeterminationDetails.StateBodyType}"
        ' Each picker is set only for a real date, because Date.MinValue lies below
        ' DateTimePicker.MinDate and would throw. Setting the start date also raises
        ' dtpStartDate_ValueChanged.
        If mDeterminationDetails.DeterminationStartDate <> Nothing Then
            dtpStartDate.Value = mDeterminationDetails.DeterminationStartDate
        End If
        If mDeterminationDetails.DateNoticeGiven <> Nothing Then
            dtpDateNoticeGiven.Value = mDeterminationDetails.DateNoticeGiven
        End If
        If mDeterminationDetails.IndicativeRiskToDate <> Nothing Then
            dtpIndicativeRiskToDate.Value = mDeterminationDetails.IndicativeRiskToDate
        End If
        txtAdditionalInfo.Text = mDeterminationDetails.AdditionalInfo
    End Sub

    Private Sub LoadUI()
        'Week At Risk
        Me.cboxWeekAtRisk.Items.Clear()
        Me.cboxWeekAtRisk.ValueMember = NameOf(KeyValuePair(Of String, String).Key)
        Me.cboxWeekAtRisk.DisplayMember = NameOf(KeyValuePair(Of String, String).Value)
        Me.cboxWeekAtRisk.DataSource = CCSConstants.ACCS.NumberOfWeeksAtRiskForDetermination.ToDataTable()

        Me.cboxBodyType.ValueMember = NameOf(KeyValuePair(Of String, String).Key)
        Me.cboxBodyType.DisplayMember = NameOf(KeyValuePair(Of String, String).Value)
        Me.cboxBodyType.DataSource = CCSConstants.ACCS.BodyTypes.ToDataTableWithSelectOnFirstRow("")

        ' Each check item wraps the whole KeyValuePair and shows its Value;
        ' GenerateDeterminationPayload casts item.Item back and sends only the Key.
        Dim listItem = CCSConstants.ACCS.RiskReasons.Select(Function(k) New CheckBoxViewItem(k, k.Value)).ToList

        Me.chkListRiskReasons.DataSource = listItem


        Me.ctrlSupportingDocuments.SetDocumentTypes(CCSConstants.ACCS.DocumentTypes.All)

        Me.cboxExceptionalCircumstanceReason.Items.Clear()
        Me.cboxExceptionalCircumstanceReason.ValueMember = NameOf(KeyValuePair(Of String, String).Key)
        Me.cboxExceptionalCircumstanceReason.DisplayMember = NameOf(KeyValuePair(Of String, String).Value)

        Me.cboxExceptionalCircumstanceReason.DataSource = CCSConstants.ACCS.ExceptionalCircumstanceReasons.All.ToDataTableWithSelectOnFirstRow("")
    End Sub

    Private Sub btnLocateChild_Click(sender As Object, e As EventArgs) Handles btnLocateChild.Click
        ' Lazy load: the lookup query runs once per form instance.
        If dtChildren Is Nothing Then
            dtChildren = ChildWellbeingFormHelpers.LoadChildrenLookupTableWithEnrolmentId()
        End If

        ChildWellbeingFormHelpers.ShowChildrenLookupDialog(dtChildren,
            Sub(selectedRow As DataRow)
                ' The previous selection is cleared before the row is examined, so a cancelled
                ' lookup (Nothing row) leaves no child selected, although the text boxes and
                ' panels keep their last state.
                selectedChildRow = Nothing
                selectedChildCRN = Nothing
                selectedChildDateOfBirth = Nothing
                If selectedRow IsNot Nothing Then
                    Dim name = $"{selectedRow("ChildName")}"
                    Dim crn = $"{selectedRow("CRN")}"
                    Dim dob As Date
                    ' If the DOB text does not parse, dob stays Date.MinValue and the birth date
                    ' box is shown blank.
                    Date.TryParse($"{selectedRow("DOB")}", dob)

                    Dim enrolmentId = $"{selectedRow("EnrolmentId")}"

                    ' A row is accepted if it has either a CRN or an enrolment id;
                    ' GenerateDeterminationPayload later chooses which one identifies the child.
                    If Not String.IsNullOrWhiteSpace(crn) OrElse Not String.IsNullOrWhiteSpace(enrolmentId) Then
                        selectedChildRow = selectedRow
                        selectedChildCRN = crn
                        selectedChildDateOfBirth = dob
                        selectedEnrolmentId = enrolmentId
                        txtChildCrn.Text = crn
                        txtChildName.Text = name
                        txtChildDateOfBirth.Text = If(dob = Nothing, "", selectedChildDateOfBirth.ToString("dd/MM/yyyy"))

                        mDeterminationDetails.ChildName = name
                        mDeterminationDetails.ChildCRN = selectedChildCRN
                        mDeterminationDetails.ChildDateOfBirth = selectedChildDateOfBirth
                        mDeterminationDetails.ChildFirstName = $"{selectedRow("Firstname")}"
                        mDeterminationDetails.ChildLastName = $"{selectedRow("Surname")}"

                        mDeterminationDetails.EnrolmentId = enrolmentId

                        ' Unlocking these panels is what lets a new determination be filled in
                        ' after Load locked them.
                        pnDeterminationdetails.Enabled = True
                        pnStateTerritory.Enabled = True
                        chkListRiskReasons.Enabled = True
                    End If
                End If
            End Sub)
    End Sub

    ''' <summary>
    ''' Shows every collected error in one message. The only rule is that a new determination needs
    ''' at least one checked risk reason, so an existing determination always passes.
    ''' </summary>
    Private Function IsValid(request As ACCSDetermination) As Boolean
        Dim errors As New List(Of String)
        If mDeterminationDetails.IsNewDetermination AndAlso request.RiskReasons.Count = 0 Then
            errors.Add(" - Please inform at least one risk reason.")
        End If

        'show error message
        If errors.Count > 0 Then
            Me.ShowErrorMessage(String.Join(Environment.NewLine, errors), "Unsuccessful")
        End If

        Return errors.Count = 0
    End Function

    Private Function GenerateDeterminationPayload() As ACCSDetermination
        Dim request As New ACCSDetermination


        request.ProviderId = clsCentreDetails.CCSProviderId
        request.ServiceId = clsCentreDetails.CCSServiceID

        request.DeterminationId = mDeterminationDetails.DeterminationId
        request.AdditionalInfo = txtAdditionalInfo.Text

        ' The child is identified by CRN plus birth date when a CRN is known, otherwise by
        ' enrolment id. For example, a looked-up row with a blank CRN and enrolment id E1 sends
        ' only EnrolmentId = E1.
        If String.IsNullOrWhiteSpace(mDeterminationDetails.ChildCRN) Then
            request.EnrolmentId = mDeterminationDetails.EnrolmentId
        Else
            request.ChildCRN = mDeterminationDetails.ChildCRN
            request.ChildDateOfBirth = mDeterminationDetails.ChildDateOfBirth
        End If
        request.ChildFirstName = mDeterminationDetails.ChildFirstName
        request.ChildLastName = mDeterminationDetails.ChildLastName

        request.DeterminationStartDate = Me.dtpStartDate.Value
        request.IndicativeRiskToDate = Me.dtpIndicativeRiskToDate.Value
        request.DeclarationGiven = chkDeclaration.Checked

        Dim weeksAtRisk As Integer = 0
        ' The week count comes from the free-text box when extended risk is ticked, otherwise from
        ' the combo. The implicit text-to-Integer conversion throws on non-numeric text;
        ' btnSubmit_Click range-checks it first and catches any exception.
        If chkExtendedRiskOptions.Checked Then
            weeksAtRisk = txtExtendedWeeksAtRisk.Text
            request.ExtensionReasons = New List(Of ExtensionReason)

            If chkExtenedRiskReasonsFOSKIN.Checked = True Then
                request.ExtensionReasons.Add(New ExtensionReason With {.Reason = "FOSKIN"})
            End If
            If chkExtenedRiskReasonsLONGPO.Checked = True Then
                request.ExtensionReasons.Add(New ExtensionReason With {.Reason = "LONGPO"})
            End If
        Else
            weeksAtRisk = CInt(cboxWeekAtRisk.SelectedValue)
        End If
        request.WeeksAtRisk = weeksAtRisk

        ' The notification fields are copied even while NotifiedByStateTerritoryChanged has hidden
        ' them, so their last contents are still sent.
        request.StateTerritory = New StateTerritory
        With request.StateTerritory
            .BodyType = $"{Me.cboxBodyType.SelectedValue}"
            .DateNoticeGiven = New Date?(Me.dtpDateNoticeGiven.Value)
            .IsNoticeToStateTerritory = Me.chkNoticeToStateStateTerritory.Checked
            .IsNotifiedByStateTerritory = Me.chkNotifiedByStateTerritory.Checked
            .NotifiedByPersonFirstName = Me.txtNotifiedByFirstName.Text
            .NotifiedByPersonLastName = Me.txtNotifiedByLastName.Text
            .OrganisationName = Me.txtOrganisationName.Text
            .StatePersonContact = Me.txtStatePhoneNumber.Text
            .StatePersonEmail = Me.txtStateEmail.Text
            .StatePersonNameOrId = Me.txtStateContactNameId.Text
            .StateReferenceNumber = Me.txtStateReferenceNumber.Text
            .Text = Me.txtObservations.Text
        End With

        For Each item As CheckBoxViewItem In Me.chkListRiskReasons.CheckedItems
            Dim riskReason = CType(item.Item, KeyValuePair(Of String, String))
            request.RiskReasons.Add(New CertificateRiskReason(riskReason.Key))
        Next

        Dim documents = ParseSupportingDocumentsForSubmit()
        ' SupportingDocuments is assigned only when at least one document was added; otherwise the
        ' request keeps its initial value.
        If documents.Any Then
            request.SupportingDocuments = documents
        End If

        Return request
    End Function

    ''' <summary>
    ''' Opens an existing determination in view mode. Returns OK only if btnSubmit_Click succeeded
    ''' and set DialogResult; closing the form otherwise gives Cancel.
    ''' </summary>
    Public Shared Function ShowDeterminationDetailsDialog(determination As ACCSDetermination) As DialogResult
        Dim frm As New frmCWBDeterminationDetails

        Dim mDeterminationDetails As New DeterminationDetails
        mDeterminationDetails.IsNewDetermination = False

        mDeterminationDetails.DeterminationId = determination.DeterminationId

        mDeterminationDetails.ChildFirstName = determination.ChildFirstName
        mDeterminationDetails.ChildLastName = determination.ChildLastName
        ' Stored as "Last, First", the form the name text box shows.
        mDeterminationDetails.ChildName = $"{determination.ChildLastName}, {determination.ChildFirstName}"
        mDeterminationDetails.ChildCRN = determination.ChildCRN
        mDeterminationDetails.ChildDateOfBirth = determination.ChildDateOfBirth
        mDeterminationDetails.DeterminationStartDate = determination.DeterminationStartDate
        mDeterminationDetails.WeeksAtRisk = determination.WeeksAtRisk

        mDeterminationDetails.IndicativeRiskToDate = determination.IndicativeRiskToDate
        mDeterminationDetails.ReasonNo3rdParty = determination.AdditionalInfoReasonNo3rdParty
        mDeterminationDetails.AdditionalInfo = determination.AdditionalInfo

        ' StateTerritory is optional. When it is missing, the state fields stay at their defaults
        ' and UpdateFormDetails leaves the date picker untouched.
        If determination.StateTerritory IsNot Nothing Then
            With determination.StateTerritory
                mDeterminationDetails.WasProviderNotifiedByState = .IsNotifiedByStateTerritory
                mDeterminationDetails.WasStateNotifiedByProvider = .IsNoticeToStateTerritory
                mDeterminationDetails.ProviderNotifiedByFirstName = .NotifiedByPersonFirstName
                mDeterminationDetails.ProviderNotifiedByLastName = .NotifiedByPersonLastName
                mDeterminationDetails.StateBodyType = .BodyType
                mDeterminationDetails.OrganisationName = .OrganisationName
                mDeterminationDetails.StateNotificationObservations = .Text
                mDeterminationDetails.StateContactName = .StatePersonNameOrId
                mDeterminationDetails.StateContactPhone = .StatePersonContact
                mDeterminationDetails.StateContactEmail = .StatePersonEmail
                mDeterminationDetails.StateReferenceNumber = .StateReferenceNumber
                ' A missing notice date becomes Date.MinValue, which UpdateFormDetails treats as
                ' unset.
                mDeterminationDetails.DateNoticeGiven = .DateNoticeGiven.GetValueOrDefault()
            End With
        End If

        frm.mDeterminationDetails = mDeterminationDetails

        Return frm.ShowDialog()
    End Function

    Public Shared Function ShowApplyForDeterminationDialog() As DialogResult
        Dim frm As New frmCWBDeterminationDetails

        Dim mDeterminationDetails As New DeterminationDetails
        mDeterminationDetails.IsNewDetermination = True
        ' The start date is preset to the value returned by DateTimeUtils.GetNextMonday. When
        ' UpdateFormDetails copies it into the picker, the exceptional-circumstance check runs
        ' once.
        mDeterminationDetails.DeterminationStartDate = DateTimeUtils.GetNextMonday
        frm.mDeterminationDetails = mDeterminationDetails

        Return frm.ShowDialog()
    End Function

    ''' <summary>
    ''' Copies type, content, file name and MIME type of each document attached in the control.
    ''' Unlike the upload handler, it sets no Id, because the determination does not exist yet.
    ''' </summary>
    Private Function ParseSupportingDocumentsForSubmit() As IList(Of SupportingDocument)
        Dim documents As New List(Of SupportingDocument)
        For Each doc In Me.ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)
            Dim dto As New SupportingDocument
            dto.DocumentType = doc.DocumentType
            dto.FileContent = doc.FileContent
            dto.FileName = doc.FileName
            dto.MIMEType = doc.MIMEType
            documents.Add(dto)
        Next
        Return documents
    End Function

    ''' <summary>
    ''' Locks the tab control and bottom buttons and shows the wait cursor. DoEvents lets the form
    ''' repaint before the awaited call. Always pair with FinishLongTask in a Finally block.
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

    Private Sub chkNotifiedByStateTerritory_CheckedChanged(sender As Object, e As EventArgs) Handles chkNotifiedByStateTerritory.CheckedChanged
        Call NotifiedByStateTerritoryChanged()
    End Sub

    ''' <summary>
    ''' When the provider was notified by the state or territory, the fields for the provider's own
    ''' notice (who gave it, when, observations) are hidden; unticking shows them again.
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
    ''' Swaps the weeks combo for the free-text weeks box and the two extension reason boxes.
    ''' GenerateDeterminationPayload reads the same checkbox to pick its source.
    ''' </summary>
    Private Sub chkExtendedRiskOptions_CheckedChanged(sender As Object, e As EventArgs) Handles chkExtendedRiskOptions.CheckedChanged
        lblExtendedWeeksAtRisk.Visible = chkExtendedRiskOptions.Checked
        lblExtenedRiskReasons.Visible = chkExtendedRiskOptions.Checked
        txtExtendedWeeksAtRisk.Visible = chkExtendedRiskOptions.Checked
        chkExtenedRiskReasonsFOSKIN.Visible = chkExtendedRiskOptions.Checked
        chkExtenedRiskReasonsLONGPO.Visible = chkExtendedRiskOptions.Checked

        cboxWeekAtRisk.Visible = Not chkExtendedRiskOptions.Checked
    End Sub

    Private Async Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        If chkExtendedRiskOptions.Checked Then
            ' Accepts whole numbers 14 to 52: 13 and 53 fail the strict comparisons, while 14 and
            ' 52 pass.
            If NumCheck(txtExtendedWeeksAtRisk?.Text) > 13 And NumCheck(txtExtendedWeeksAtRisk?.Text) < 53 Then
                cboxWeekAtRisk.SelectedIndex = 0
            Else
                Me.ShowErrorMessage(String.Join(Environment.NewLine, {"- If reason given for Extended At Risk Care then 14 - 52 weeks required)."}), "Unsuccessful")
                Exit Sub
            End If
        End If

        Try
            Dim request As ACCSDetermination = GenerateDeterminationPayload()
            ' Validation runs before BeginLongTask, but leaving through Exit Sub still runs the
            ' Finally block, so FinishLongTask re-enables controls that were never disabled.
            If Not IsValid(request) Then
                Exit Sub
            End If

            BeginLongTask()
            ' The exceptional reason is mapped by matching the combo's display text exactly,
            ' including the typographic apostrophe. Renaming that text in the constants stops the
            ' code from being set. ExceptionalCircumstanceText carries the combo's display text,
            ' or the typed explanation for Other.
            If cboxExceptionalCircumstanceReason.Text = "Delay in evidence beyond Provider’s control" Then
                request.ExceptionalCircumstanceReason = "BEYOND"
                request.ExceptionalCircumstanceText = cboxExceptionalCircumstanceReason.Text
            End If
            If cboxExceptionalCircumstanceReason.Text = "Other" Then
                request.ExceptionalCircumstanceReason = "OTHER"
                request.ExceptionalCircumstanceText = txtExceptionalReasonOther.Text
            End If

            ' ShowMessage is called for every response. Only a successful one closes the form with
            ' OK; on failure the dialog stays open so the user can correct it and submit again.
            Dim response = Await _ccsClient.ChildWellbeing.ApplyForDeterminationAsync(request, CancellationToken.None)
            Call response.ShowMessage()
            If response.Success Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Async Sub ctrlSupportingDocuments_UploadDocumentsRequested() Handles ctrlSupportingDocuments.UploadDocumentsRequested
        'validate
        Dim docs As New List(Of SupportingDocument)
        For Each doc In Me.ctrlSupportingDocuments.ParseDocumentsAsCCSDocs(Nothing)
            Dim dto As New SupportingDocument
            dto.Id = mDeterminationDetails.DeterminationId
            dto.DocumentType = doc.DocumentType
            dto.FileContent = doc.FileContent
            dto.FileName = doc.FileName
            dto.MIMEType = doc.MIMEType
            docs.Add(dto)
        Next

        ' Stops with an error before any busy state when nothing is attached.
        If docs.Count = 0 Then
            Me.ShowErrorMessage("Please add at least one document to upload.", "Unsuccessful")
            Exit Sub
        End If

        Try
            BeginLongTask()

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub

    Private Sub dtpStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpStartDate.ValueChanged

        Dim ShowExceptionalCircumstance As Boolean = False


        ' Shows the exceptional-circumstance controls when the start date is more than 28 days
        ' before today. A start date 29 days back shows them; one exactly 28 days back does not,
        ' since the comparison is strict.
        ShowExceptionalCircumstance = DateTime.Compare(dtpStartDate.Value, DateAdd(DateInterval.Day, -28, Date.Today)) < 0


        cboxExceptionalCircumstanceReason.Visible = ShowExceptionalCircumstance
        lblExceptionalCircumstance.Visible = ShowExceptionalCircumstance
        lblExceptionalCircumstanceReason.Visible = ShowExceptionalCircumstance
        lblSupportingEvidence.Visible = ShowExceptionalCircumstance
        txtExceptionalReasonOther.Visible = ShowExceptionalCircumstance

    End Sub

    Private Sub cboxExceptionalCircumstanceReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboxExceptionalCircumstanceReason.SelectedIndexChanged


        Dim ShowExceptionalCircumstance As Boolean = False

        ' The Other explanation box and its label follow this test on SelectedValue.
        ' btnSubmit_Click reads txtExceptionalReasonOther only when the combo's display text is
        ' Other.
        ShowExceptionalCircumstance = (cboxExceptionalCircumstanceReason.SelectedValue Is "OTHER")

        txtExceptionalReasonOther.Visible = ShowExceptionalCircumstance
        lblExceptionalCircumstanceReason.Visible = ShowExceptionalCircumstance


    End Sub
End Class
