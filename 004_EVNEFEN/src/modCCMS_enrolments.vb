' Four functions send enrolment requests to a remote SOAP service through the
' FaCSIAEnrolmentInterface proxy and mirror successful replies into the local MySQL table
' CCMSEnrolments. Each call follows the same order. It builds a WSE3 policy and a username token
' from clsCentreDetails, stamps the request with a fresh GUID transaction ID and
' gblSourceSystemCode, and copies the authorised person details in after
' SetAuthorisedPersonDetails. It then applies the policy and proxy and sends. A reply is a success
' only when its ReturnMessage is exactly "OK"; any other text is left in the shared global
' gblEnrolmentReturnMessage for the caller, and a thrown exception shows a message box and returns
' False. The two create functions insert a new local row, formalising edits an existing row only
' after EnrolmentsUpdate succeeds, and cancelling touches only the service.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports EVNEFEN.CCMSEnrolmentInterface
Imports Microsoft.Web.Services3.Security.Tokens
Imports Microsoft.Web.Services3.Design
Imports EVNEFEN.CCMSSessionsI
Imports EVNEFEN.CCMSComSrvInterface
Imports EVNEFEN.CCMSAttendanceInterface
Imports EVNEFEN.CCMSPaymentInterface
Imports EVNEFEN.CCMSEnrolmentResolutionInterface

Partial Module modCCMS

    ''' <summary>
    ''' Public module-level holders for a sessions query; as module fields their contents persist
    ''' between calls and are visible to every part of the partial module modCCMS.
    ''' </summary>
    Public dtSessionsQuery As DataTable
    Public drSessionsQuery As DataRow
    Public dsSessionsQuery As DataSet

#Region "CCMS Enrolments"

    ''' <summary>
    ''' Creates an enrolment that carries no CRNs and always sends JFA "N". It returns True only
    ''' when the service answers "OK" and the new row has been written to CCMSEnrolments; otherwise
    ''' it returns False and the service's message is left in gblEnrolmentReturnMessage.
    ''' </summary>
    Public Function EnrolmentsCreate_Informal(ByVal EnrolmentType As String,
                                    ByVal EnrolmentChildDateOfBirth As Date, ByVal EnrolmentParentGuardianDateOfBirth As Date, ByVal EnrolmentStartDate As Date,
                                    ByVal ServiceCCBApprovalID As String, ByVal ServiceType As String, ByVal EnrolmentRequestEnrolmentAdvance As String, ByVal ChildID As Long,
                                    ByVal ChildServiceClientID As String,
                                    ByVal ParentGuardianServiceClientID As String, ByVal IndigineousStatus As String, ByVal Disability As Boolean, ByVal DisabilityDate As Date, ByVal SpecialNeed As Boolean, ByVal SpecialNeedDate As Date) As Boolean

        ' Set only on the paths that reach the end; the Exit Function in the Catch returns the
        ' function's implicit value instead, which is False for a Boolean.
        Dim Enrolment_Result As Boolean

        ' UsernameOverTransportAssertion carries the username token in the message and leaves
        ' protecting it to the transport; the policy takes effect only once SetPolicy is called
        ' just before sending.
        Dim Enrolment_Policy As New Microsoft.Web.Services3.Design.Policy()
        Enrolment_Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)
        Dim Enrolment_Service As New FaCSIAEnrolmentInterface
        Dim Enrolment_ServiceInput As New CreateEnrolment_Input
        Dim Enrolment_ServiceOutput As New CreateEnrolment_Output
        Dim Enrolment As New NewEnrolment

        ' The token sends the centre's CCMS password as plain text, as
        ' PasswordOption.SendPlainText states; the same token is attached again right before the
        ' call.
        Dim Enrolment_ServiceLogin As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
        ' All four functions use the global endpoint gblFaCSIA_URL, so changing it redirects every
        ' enrolment call.
        Enrolment_Service.Url = gblFaCSIA_URL

        ' A new GUID is made per call, so a retry after a failure goes out as a different
        ' transaction.
        Enrolment_ServiceInput.TransactionId = Guid.NewGuid.ToString()
        Enrolment_ServiceInput.SourceSystemCode = gblSourceSystemCode

        'create reg object
        Enrolment.ServiceProviderEnrolmentReference = Guid.NewGuid.ToString()
        Enrolment.Type = EnrolmentType
        Enrolment.ChildDateOfBirth = EnrolmentChildDateOfBirth
        ' The XML serializer omits a value-type field unless its matching Specified flag is True,
        ' so each date set here needs its flag or the date is never sent.
        Enrolment.ChildDateOfBirthSpecified = True
        ' The date is passed through FormatDateTime's short-date form, which drops any time part
        ' and follows the current culture's date format.
        Enrolment.ParentGuardianDateOfBirth = FormatDateTime(EnrolmentParentGuardianDateOfBirth, DateFormat.ShortDate)
        Enrolment.ParentGuardianDateOfBirthSpecified = True
        Enrolment.StartDate = FormatDateTime(EnrolmentStartDate, DateFormat.ShortDate)
        Enrolment.StartDateSpecified = True
        Enrolment.CCBApprovalId = ServiceCCBApprovalID
        Enrolment.ServiceType = ServiceType
        ' The three authorised person fields are read from clsCentreDetails right after this call,
        ' and read again when the local row is saved, so this call must come first.
        SetAuthorisedPersonDetails(ServiceCCBApprovalID, Nothing)
        Enrolment.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        Enrolment.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        Enrolment.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        ' The Boolean becomes "Y" or "N". The effective date is attached only when Disability is
        ' True; otherwise its Specified flag stays False and DisabilityDate is ignored.
        Enrolment.ChildDisability = If(Disability = True, "Y", "N")
        If Disability = True Then
            Enrolment.ChildDisabilityEffectiveDate = DisabilityDate
            Enrolment.ChildDisabilityEffectiveDateSpecified = True
        End If

        Enrolment.ChildIndigenousStatus = IndigineousStatus
        Enrolment.ChildServiceClientId = ChildServiceClientID
        Enrolment.ChildSpecialNeeds = If(SpecialNeed = True, "Y", "N")

        ' Same rule as disability: SpecialNeedDate is sent only when SpecialNeed is True.
        If SpecialNeed = True Then
            Enrolment.ChildSpecialNeedsEffectiveDate = SpecialNeedDate
            Enrolment.ChildSpecialNeedsEffectiveDateSpecified = True
        End If

        ' The informal path never asks for JFA eligibility details, whatever the caller wants.
        Enrolment.JFAEligibilityDetailsRequest = "N"
        Enrolment.ParentGuardianServiceClientId = ParentGuardianServiceClientID

        'attach reg and send
        Enrolment_ServiceInput.NewEnrolment = Enrolment

        ' The credential is attached a second time, then the policy and proxy settings are
        ' applied; all three must be in place before CreateEnrolment runs.
        Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
        Enrolment_Service.SetPolicy(Enrolment_Policy)
        SetProxy(Enrolment_Service)

        ' Any failure to reach or parse the service lands here. The user sees the exception text,
        ' no database work happens, and gblEnrolmentReturnMessage keeps whatever an earlier call
        ' left in it.
        Try
            Enrolment_ServiceOutput = Enrolment_Service.CreateEnrolment(Enrolment_ServiceInput)
        Catch ex As Exception
            MsgBox(ex.Message())
            Exit Function
        End Try

        ' The connection is opened whether or not the service said "OK", and is closed after
        ' either branch.
        Dim RegistrationsConnection As New MySqlConnection(gblConnectionString)
        RegistrationsConnection.Open()
        ' Selecting ID = 0 serves only to give the adapter a SELECT command. FillSchema then gives
        ' the empty table the real columns, types and key, so NewRow matches the database layout.
        Dim RegistrationsAdapter As New MySqlDataAdapter("Select * From CCMSEnrolments where ID = 0", RegistrationsConnection)
        Dim RegistrationsDataSet As New System.Data.DataSet("RegData")
        RegistrationsAdapter.FillSchema(RegistrationsDataSet, SchemaType.Source, "Registrations")
        RegistrationsAdapter.Fill(RegistrationsDataSet, "Registrations")
        Dim RegistrationsTable As DataTable = RegistrationsDataSet.Tables("Registrations")

        ' Only the exact text "OK" counts as success; any other ReturnMessage is treated as the
        ' reason for failure.
        If Enrolment_ServiceOutput.ReturnMessage.ToString = "OK" Then
            Enrolment_Result = True

            ' Columns not assigned below are left at their schema defaults when the row is
            ' inserted.
            Dim RegistrationRow As DataRow = RegistrationsTable.NewRow()

            ' Most values are taken from the service's reply rather than the arguments, so the row
            ' records what the service accepted. CCBApprovalID, ChildID, Type and ServiceType come
            ' from the caller instead.
            RegistrationRow("ParentGuardianDateOfBirth") = Enrolment_ServiceOutput.Enrolment.ParentGuardianDateOfBirth
            RegistrationRow("ChildDateOfBirth") = Enrolment_ServiceOutput.Enrolment.ChildDateOfBirth
            RegistrationRow("CCBApprovalID") = ServiceCCBApprovalID
            RegistrationRow("FaCSIAEnrolmentID") = Enrolment_ServiceOutput.Enrolment.FaCSIAEnrolmentId
            RegistrationRow("ChildID") = ChildID
            RegistrationRow("ServiceProviderEnrolmentReference") = Enrolment_ServiceOutput.Enrolment.ServiceProviderEnrolmentReference
            RegistrationRow("Type") = EnrolmentType
            RegistrationRow("ServiceType") = ServiceType
            RegistrationRow("CCBType") = Enrolment_ServiceOutput.Enrolment.CCBType
            RegistrationRow("StartDate") = Enrolment_ServiceOutput.Enrolment.StartDate
            RegistrationRow("EndDate") = Enrolment_ServiceOutput.Enrolment.EndDate
            RegistrationRow("DeemedExitDate") = Enrolment_ServiceOutput.Enrolment.DeemedExitDate
            RegistrationRow("Status") = Enrolment_ServiceOutput.Enrolment.Status
            RegistrationRow("CCBEligibleHours") = Enrolment_ServiceOutput.Enrolment.CCBEligibleHours
            RegistrationRow("CCBMethod") = Enrolment_ServiceOutput.Enrolment.CCBMethod
            RegistrationRow("CCBPercentage") = Enrolment_ServiceOutput.Enrolment.CCBPercentage
            RegistrationRow("CCBParentChildStatus") = Enrolment_ServiceOutput.Enrolment.CCBParentChildStatus
            RegistrationRow("CCBDetailsUpdated") = Enrolment_ServiceOutput.Enrolment.CCBDetailsUpdated
            ' YTDAbsences goes through NumCheck, and the two effective dates through DateCheck,
            ' before storing; the other reply fields are stored as returned.
            RegistrationRow("YTDAbsences") = NumCheck(Enrolment_ServiceOutput.Enrolment.YTDAbsences)
            RegistrationRow("RequestEnrolmentAdvance") = Enrolment_ServiceOutput.Enrolment.RequestEnrolmentAdvance
            RegistrationRow("EnrolmentAdvanceAmount") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceAmount
            RegistrationRow("EnrolmentAdvanceStatus") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceStatus
            RegistrationRow("Disability") = Enrolment_ServiceOutput.Enrolment.ChildDisability
            ' Column names must match the table exactly, including the spelling
            ' DisablityEffectiveDate.
            RegistrationRow("DisablityEffectiveDate") = DateCheck(Enrolment_ServiceOutput.Enrolment.ChildDisabilityEffectiveDate)
            RegistrationRow("SpecialNeeds") = Enrolment_ServiceOutput.Enrolment.ChildSpecialNeeds
            RegistrationRow("SpecialNeedsEffectiveDate") = DateCheck(Enrolment_ServiceOutput.Enrolment.ChildSpecialNeedsEffectiveDate)
            RegistrationRow("JFAEligibilityDetailsRequest") = Enrolment_ServiceOutput.Enrolment.JFAEligibilityDetailsRequest
            RegistrationRow("ChildServiceClientID") = Enrolment_ServiceOutput.Enrolment.ChildServiceClientId
            RegistrationRow("ParentGuardianServiceClientID") = Enrolment_ServiceOutput.Enrolment.ParentGuardianServiceClientId

            'enrolment 1.7 changes
            RegistrationRow("AuthorisedPersonFirstName") = clsCentreDetails.AuthorisedPersonnelFirstName
            RegistrationRow("AuthorisedPersonLastName") = clsCentreDetails.AuthorisedPersonnelLastName
            RegistrationRow("AuthorisedPersonId") = clsCentreDetails.AuthorisedPersonnelID


            RegistrationsTable.Rows.Add(RegistrationRow)

            ' Success leaves an empty string here, whereas the formal create and cancel paths
            ' leave a single space.
            gblEnrolmentReturnMessage = ""

            ' The command builder derives an INSERT from the adapter's SELECT. Without it, Update
            ' has no command for the Added row and nothing would be written.
            Dim Cb As New MySqlCommandBuilder(RegistrationsAdapter)
            RegistrationsAdapter.Update(RegistrationsDataSet, "Registrations")
            ' Clearing the in-memory table after the write leaves the database untouched.
            RegistrationsTable.Clear()
        Else
            ' On a refusal no row is added, and the service's text is kept for the caller to show.
            Enrolment_Result = False
            gblEnrolmentReturnMessage = Enrolment_ServiceOutput.ReturnMessage
        End If
        RegistrationsConnection.Close()

        Return Enrolment_Result

    End Function


    ''' <summary>
    ''' Formalises an existing enrolment. ENID is the local CCMSEnrolments row ID, while EnrolmentID
    ''' is the service's enrolment ID. The service call runs only if EnrolmentsUpdate first returns
    ''' True; the local row is then refreshed from the reply.
    ''' </summary>
    Public Function EnrolmentsFormalise(ByVal ENID As Long, ByVal EnrolmentType As String, ByVal ServiceType As String, ByVal EnrolmentChildCRN As String, ByVal EnrolmentParentGuardianCRN As String, ByVal ServiceCCBApprovalID As String, ByVal EnrolmentRequestEnrolmentAdvance As String, ByVal EnrolmentID As String, ByVal ChildDOB As Date, ByVal GuardianDOB As Date, ByVal ChildServiceClientID As String, ByVal ParentGuardianServiceClientID As String, ByVal JFAEligibilityRequest As Boolean) As Boolean

        Dim Enrolment_Result As Boolean

        ' Positional arguments pass "Y" alongside the guardian's and the child's dates of birth
        ' and the two service client IDs; every other argument is empty, False, Nothing or zero.
        ' If this returns False, nothing is sent, no table is opened, and the function returns
        ' False.
        Dim EnrolmentUpdateSuccess = EnrolmentsUpdate(ServiceCCBApprovalID, EnrolmentID, "Y", GuardianDOB, "Y", ChildDOB, "", Nothing, "", Nothing, "", "", ChildServiceClientID, ParentGuardianServiceClientID, "", False, False, False, Nothing, False, False, Nothing, False, False, False, "", False, "", 0L, 0L)

        If EnrolmentUpdateSuccess = True Then

            Dim Enrolment_Policy As New Microsoft.Web.Services3.Design.Policy()
            Enrolment_Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)
            Dim Enrolment_Service As New FaCSIAEnrolmentInterface
            Dim Enrolment_ServiceInput As New FormaliseEnrolment_Input
            Dim Enrolment_ServiceOutput As New FormaliseEnrolment_Output
            Dim Enrolment As New FormaliseEnrolment

            ' Same token, endpoint and GUID transaction set-up as the create paths.
            Dim Enrolment_ServiceLogin As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
            Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
            Enrolment_Service.Url = gblFaCSIA_URL

            Enrolment_ServiceInput.TransactionId = Guid.NewGuid.ToString()
            Enrolment_ServiceInput.SourceSystemCode = gblSourceSystemCode

            'create reg object
            Enrolment.CCBApprovalId = ServiceCCBApprovalID
            Enrolment.FaCSIAEnrolmentId = EnrolmentID
            Enrolment.ChildCRN = EnrolmentChildCRN
            Enrolment.ParentGuardianCRN = EnrolmentParentGuardianCRN
            Enrolment.RequestEnrolmentAdvance = EnrolmentRequestEnrolmentAdvance
            ' Must come before the authorised person fields are copied from clsCentreDetails.
            SetAuthorisedPersonDetails(ServiceCCBApprovalID, Nothing)
            Enrolment.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
            Enrolment.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
            Enrolment.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

            'attach reg and send
            Enrolment_ServiceInput.FormaliseEnrolment = Enrolment

            Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
            Enrolment_Service.SetPolicy(Enrolment_Policy)
            SetProxy(Enrolment_Service)

            ' An exception exits before the local row is loaded, so the table is left as it was.
            Try
                Enrolment_ServiceOutput = Enrolment_Service.FormaliseEnrolment(Enrolment_ServiceInput)
            Catch ex As Exception
                MsgBox(ex.Message())
                Exit Function
            End Try

            Dim RegistrationsConnection As New MySqlConnection(gblConnectionString)
            RegistrationsConnection.Open()
            ' ENID is a Long, so the concatenated text is always a plain number.
            Dim RegistrationsAdapter As New MySqlDataAdapter("Select * From  CCMSEnrolments where ID = " & ENID, RegistrationsConnection)
            Dim RegistrationsDataSet As New System.Data.DataSet("RegData")
            ' FillSchema loads the primary key, which Rows.Find needs below and which the command
            ' builder needs to form its UPDATE.
            RegistrationsAdapter.FillSchema(RegistrationsDataSet, SchemaType.Source, "Registrations")
            RegistrationsAdapter.Fill(RegistrationsDataSet, "Registrations")
            Dim RegistrationsTable As DataTable = RegistrationsDataSet.Tables("Registrations")

            If Enrolment_ServiceOutput.ReturnMessage.ToString = "OK" Then

                Enrolment_Result = True

                ' The row with ID ENID must already exist, since Find looks only among the rows
                ' just loaded.
                Dim RegRow As DataRow = RegistrationsTable.Rows().Find(ENID)

                ' BeginEdit and EndEdit apply the fields as one edit. The row ends up Modified, so
                ' Update sends an UPDATE keyed on its ID.
                RegRow.BeginEdit()
                RegRow("ChildFirstName") = Enrolment_ServiceOutput.Enrolment.ChildFirstName
                RegRow("ChildLastName") = Enrolment_ServiceOutput.Enrolment.ChildLastName
                RegRow("ParentGuardianCRN") = Enrolment_ServiceOutput.Enrolment.ParentGuardianCRN
                RegRow("ChildCRN") = Enrolment_ServiceOutput.Enrolment.ChildCRN
                RegRow("Type") = Enrolment_ServiceOutput.Enrolment.Type
                RegRow("ServiceType") = Enrolment_ServiceOutput.Enrolment.ServiceType
                RegRow("CCBType") = Enrolment_ServiceOutput.Enrolment.CCBType
                RegRow("StartDate") = Enrolment_ServiceOutput.Enrolment.StartDate
                RegRow("EndDate") = Enrolment_ServiceOutput.Enrolment.EndDate
                RegRow("Status") = Enrolment_ServiceOutput.Enrolment.Status
                RegRow("CCBEligibleHours") = Enrolment_ServiceOutput.Enrolment.CCBEligibleHours
                RegRow("CCBMethod") = Enrolment_ServiceOutput.Enrolment.CCBMethod
                RegRow("CCBPercentage") = Enrolment_ServiceOutput.Enrolment.CCBPercentage
                RegRow("CCBParentChildStatus") = Enrolment_ServiceOutput.Enrolment.CCBParentChildStatus
                RegRow("CCBDetailsUpdated") = Enrolment_ServiceOutput.Enrolment.CCBDetailsUpdated
                RegRow("YTDAbsences") = NumCheck(Enrolment_ServiceOutput.Enrolment.YTDAbsences)
                RegRow("RequestEnrolmentAdvance") = Enrolment_ServiceOutput.Enrolment.RequestEnrolmentAdvance
                RegRow("EnrolmentAdvanceAmount") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceAmount
                RegRow("EnrolmentAdvanceStatus") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceStatus
                ' Stored as "Y" on every success, whatever the reply says.
                RegRow("JFAEligibilityDetailsRequest") = "Y"
                RegRow("ChildServiceClientID") = Enrolment_ServiceOutput.Enrolment.ChildServiceClientId
                RegRow("ParentGuardianServiceClientID") = Enrolment_ServiceOutput.Enrolment.ParentGuardianServiceClientId
                RegRow("CCRMethod") = Enrolment_ServiceOutput.Enrolment.CCRMethod
                RegRow.EndEdit()

                gblEnrolmentReturnMessage = ""

            Else
                Enrolment_Result = False
                gblEnrolmentReturnMessage = Enrolment_ServiceOutput.ReturnMessage
            End If

            ' Update runs in both branches; after a refusal no row was changed, so it writes
            ' nothing.
            Dim Cb As New MySqlCommandBuilder(RegistrationsAdapter)
            RegistrationsAdapter.Update(RegistrationsDataSet, "Registrations")
            RegistrationsTable.Clear()
            RegistrationsConnection.Close()
        Else
            Enrolment_Result = False
        End If

        Return Enrolment_Result

    End Function

    ''' <summary>
    ''' Creates an enrolment that carries CRNs, an optional end date, the enrolment advance request
    ''' and a JFA flag. On "OK" it inserts a row with more reply fields than the informal path, such
    ''' as names, CRNs and CCRMethod.
    ''' </summary>
    Public Function EnrolmentsCreate_Formal(ByVal EnrolmentType As String,
                                            ByVal EnrolmentChildID As Long, ByVal EnrolmentChildCRN As String, ByVal EnrolmentChildDateOfBirth As String,
                                            ByVal EnrolmentParentGuardianCRN As String, ByVal EnrolmentParentGuardianDateOfBirth As Date, ByVal EnrolmentStartDate As Date,
                                            ByVal EnrolmentEndDateSelected As Boolean, ByVal EnrolmentEndDate As Date,
                                            ByVal ServiceCCBApprovalID As String, ByVal ServiceType As String, ByVal EnrolmentRequestEnrolmentAdvance As String, ByVal ChildServiceClientID As String, ByVal ParentGuardianServiceClientID As String, ByVal IndigineousStatus As String, ByVal Disability As Boolean, ByVal DisabilityDate As Date, ByVal SpecialNeed As Boolean, ByVal SpecialNeedDate As Date, ByVal JFAEligibility As Boolean) As Boolean

        Dim Enrolment_Result As Boolean

        Dim Enrolment_Policy As New Microsoft.Web.Services3.Design.Policy()
        Enrolment_Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)
        Dim Enrolment_Service As New FaCSIAEnrolmentInterface
        Dim Enrolment_ServiceInput As New CreateEnrolment_Input
        Dim Enrolment_ServiceOutput As New CreateEnrolment_Output
        Dim Enrolment As New NewEnrolment

        Dim Enrolment_ServiceLogin As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
        Enrolment_Service.Url = gblFaCSIA_URL

        Enrolment_ServiceInput.TransactionId = Guid.NewGuid.ToString()
        Enrolment_ServiceInput.SourceSystemCode = gblSourceSystemCode

        'create reg object
        Enrolment.ServiceProviderEnrolmentReference = Guid.NewGuid.ToString()
        Enrolment.Type = EnrolmentType
        Enrolment.ChildCRN = EnrolmentChildCRN
        ' The child's date of birth arrives as a String and is converted on assignment, so its
        ' text must be parseable as a date.
        Enrolment.ChildDateOfBirth = EnrolmentChildDateOfBirth
        Enrolment.ChildDateOfBirthSpecified = True
        Enrolment.ParentGuardianCRN = EnrolmentParentGuardianCRN
        Enrolment.ParentGuardianDateOfBirth = FormatDateTime(EnrolmentParentGuardianDateOfBirth, DateFormat.ShortDate)
        Enrolment.ParentGuardianDateOfBirthSpecified = True
        Enrolment.StartDateSpecified = True
        Enrolment.StartDate = FormatDateTime(EnrolmentStartDate, DateFormat.ShortDate)
        ' The end date is sent only when the caller selected one; otherwise EndDateSpecified stays
        ' False and EnrolmentEndDate is ignored.
        If EnrolmentEndDateSelected Then
            Enrolment.EndDateSpecified = True
            Enrolment.EndDate = EnrolmentEndDate
        End If
        Enrolment.CCBApprovalId = ServiceCCBApprovalID
        Enrolment.ServiceType = ServiceType
        ' The informal path does not send this field.
        Enrolment.RequestEnrolmentAdvance = EnrolmentRequestEnrolmentAdvance
        SetAuthorisedPersonDetails(ServiceCCBApprovalID, Nothing)
        Enrolment.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        Enrolment.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        Enrolment.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        Enrolment.ChildDisability = If(Disability = True, "Y", "N")
        If Disability = True Then
            Enrolment.ChildDisabilityEffectiveDate = DisabilityDate
            Enrolment.ChildDisabilityEffectiveDateSpecified = True
        End If

        Enrolment.ChildIndigenousStatus = IndigineousStatus
        Enrolment.ChildServiceClientId = ChildServiceClientID
        Enrolment.ChildSpecialNeeds = If(SpecialNeed = True, "Y", "N")

        If SpecialNeed = True Then
            Enrolment.ChildSpecialNeedsEffectiveDate = SpecialNeedDate
            Enrolment.ChildSpecialNeedsEffectiveDateSpecified = True
        End If

        ' Maps the caller's Boolean to "Y" or "N"; the reply's value, not this one, is what gets
        ' stored.
        Enrolment.JFAEligibilityDetailsRequest = If(JFAEligibility = True, "Y", "N")
        Enrolment.ParentGuardianServiceClientId = ParentGuardianServiceClientID

        'attach reg and send
        Enrolment_ServiceInput.NewEnrolment = Enrolment

        Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
        Enrolment_Service.SetPolicy(Enrolment_Policy)
        SetProxy(Enrolment_Service)

        ' On an exception the user sees the message and False is returned, with no database work.
        Try
            Enrolment_ServiceOutput = Enrolment_Service.CreateEnrolment(Enrolment_ServiceInput)
        Catch ex As Exception
            MsgBox(ex.Message())
            Exit Function
        End Try

        Dim RegistrationsConnection As New MySqlConnection(gblConnectionString)
        RegistrationsConnection.Open()
        ' Same empty-schema technique as the informal create: no row matches ID 0, and the table
        ' gets its columns from FillSchema.
        Dim RegistrationsAdapter As New MySqlDataAdapter("Select * From CCMSEnrolments where ID = 0", RegistrationsConnection)
        Dim RegistrationsDataSet As New System.Data.DataSet("RegData")
        RegistrationsAdapter.FillSchema(RegistrationsDataSet, SchemaType.Source, "Registrations")
        RegistrationsAdapter.Fill(RegistrationsDataSet, "Registrations")
        Dim RegistrationsTable As DataTable = RegistrationsDataSet.Tables("Registrations")

        If Enrolment_ServiceOutput.ReturnMessage.ToString = "OK" Then

            Enrolment_Result = True

            Dim RegistrationRow As DataRow = RegistrationsTable.NewRow()

            RegistrationRow("ParentGuardianDateOfBirth") = Enrolment_ServiceOutput.Enrolment.ParentGuardianDateOfBirth
            RegistrationRow("ChildDateOfBirth") = Enrolment_ServiceOutput.Enrolment.ChildDateOfBirth
            RegistrationRow("ParentGuardianCRN") = Enrolment_ServiceOutput.Enrolment.ParentGuardianCRN
            RegistrationRow("ChildCRN") = Enrolment_ServiceOutput.Enrolment.ChildCRN
            RegistrationRow("ChildFirstName") = Enrolment_ServiceOutput.Enrolment.ChildFirstName
            RegistrationRow("ChildLastName") = Enrolment_ServiceOutput.Enrolment.ChildLastName
            RegistrationRow("CCBApprovalID") = ServiceCCBApprovalID
            RegistrationRow("FaCSIAEnrolmentID") = Enrolment_ServiceOutput.Enrolment.FaCSIAEnrolmentId
            RegistrationRow("ChildID") = EnrolmentChildID
            RegistrationRow("Type") = EnrolmentType
            RegistrationRow("ServiceType") = ServiceType
            RegistrationRow("CCBType") = Enrolment_ServiceOutput.Enrolment.CCBType
            RegistrationRow("StartDate") = Enrolment_ServiceOutput.Enrolment.StartDate
            RegistrationRow("EndDate") = Enrolment_ServiceOutput.Enrolment.EndDate
            RegistrationRow("Status") = Enrolment_ServiceOutput.Enrolment.Status
            RegistrationRow("CCBEligibleHours") = Enrolment_ServiceOutput.Enrolment.CCBEligibleHours
            RegistrationRow("CCBMethod") = Enrolment_ServiceOutput.Enrolment.CCBMethod
            RegistrationRow("CCBPercentage") = Enrolment_ServiceOutput.Enrolment.CCBPercentage
            RegistrationRow("CCBParentChildStatus") = Enrolment_ServiceOutput.Enrolment.CCBParentChildStatus
            RegistrationRow("CCBDetailsUpdated") = Enrolment_ServiceOutput.Enrolment.CCBDetailsUpdated
            RegistrationRow("YTDAbsences") = NumCheck(Enrolment_ServiceOutput.Enrolment.YTDAbsences)
            RegistrationRow("RequestEnrolmentAdvance") = Enrolment_ServiceOutput.Enrolment.RequestEnrolmentAdvance
            RegistrationRow("EnrolmentAdvanceAmount") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceAmount
            RegistrationRow("EnrolmentAdvanceStatus") = Enrolment_ServiceOutput.Enrolment.EnrolmentAdvanceStatus
            ' Normalises the reply to "Y" or "N". Any other value, including Nothing, which VB
            ' compares as an empty string, is stored as "N".
            RegistrationRow("Disability") = If(Enrolment_ServiceOutput.Enrolment.ChildDisability = "Y", "Y", "N")
            RegistrationRow("DisablityEffectiveDate") = DateCheck(Enrolment_ServiceOutput.Enrolment.ChildDisabilityEffectiveDate)
            RegistrationRow("SpecialNeeds") = If(Enrolment_ServiceOutput.Enrolment.ChildSpecialNeeds = "Y", "Y", "N")
            RegistrationRow("SpecialNeedsEffectiveDate") = DateCheck(Enrolment_ServiceOutput.Enrolment.ChildSpecialNeedsEffectiveDate)
            RegistrationRow("JFAEligibilityDetailsRequest") = If(Enrolment_ServiceOutput.Enrolment.JFAEligibilityDetailsRequest = "Y", "Y", "N")
            RegistrationRow("ChildServiceClientID") = Enrolment_ServiceOutput.Enrolment.ChildServiceClientId
            RegistrationRow("ParentGuardianServiceClientID") = Enrolment_ServiceOutput.Enrolment.ParentGuardianServiceClientId

            'enrolment 1.7 changes
            RegistrationRow("AuthorisedPersonFirstName") = clsCentreDetails.AuthorisedPersonnelFirstName
            RegistrationRow("AuthorisedPersonLastName") = clsCentreDetails.AuthorisedPersonnelLastName
            RegistrationRow("AuthorisedPersonId") = clsCentreDetails.AuthorisedPersonnelID
            RegistrationRow("CCRMethod") = Enrolment_ServiceOutput.Enrolment.CCRMethod


            RegistrationsTable.Rows.Add(RegistrationRow)

            ' Success leaves a single space here rather than the empty string the informal path
            ' uses.
            gblEnrolmentReturnMessage = " "

            ' The builder supplies the INSERT, and the adapter and connection are released right
            ' after the write; Clear then acts only on the in-memory table.
            Dim Cb As New MySqlCommandBuilder(RegistrationsAdapter)
            RegistrationsAdapter.Update(RegistrationsDataSet, "Registrations")
            RegistrationsAdapter.Dispose()
            RegistrationsConnection.Close()
            RegistrationsConnection.Dispose()

            RegistrationsTable.Clear()
        Else
            Enrolment_Result = False
            gblEnrolmentReturnMessage = Enrolment_ServiceOutput.ReturnMessage
            ' On a refusal the connection is closed without writing anything.
            RegistrationsConnection.Close()
        End If

        Return Enrolment_Result

    End Function

    ''' <summary>
    ''' Asks the service to cancel an enrolment and changes no local data. ENID here is the
    ''' service's enrolment ID as text, not the local row ID used by EnrolmentsFormalise.
    ''' </summary>
    Public Function EnrolmentsCancel(ByVal ServiceCCBApprovalID As String, ByVal ENID As String, ByVal NameOfTable As String) As Boolean

        Dim Enrolment_Result As Boolean

        Dim Enrolment_Policy As New Microsoft.Web.Services3.Design.Policy()
        Enrolment_Policy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)
        Dim Enrolment_Service As New FaCSIAEnrolmentInterface
        Dim Enrolment_ServiceInput As New CancelEnrolment_Input
        Dim Enrolment_ServiceOutput As New CancelEnrolment_Output
        Dim Enrolment As New EnrolmentCancellation

        Dim Enrolment_ServiceLogin As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Enrolment_Service.SetClientCredential(Of UsernameToken)(Enrolment_ServiceLogin)
        Enrolment_Service.Url = gblFaCSIA_URL

        Enrolment_ServiceInput.TransactionId = Guid.NewGuid.ToString()
        Enrolment_ServiceInput.SourceSystemCode = gblSourceSystemCode

        'create reg object
        Enrolment.CCBApprovalId = ServiceCCBApprovalID
        Enrolment.FaCSIAEnrolmentId = ENID
        SetAuthorisedPersonDetails(ServiceCCBApprovalID, Nothing)
        Enrolment.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        Enrolment.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        Enrolment.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        'attach reg and send
        Enrolment_ServiceInput.EnrolmentCancellation = Enrolment

        ' The credential was attached once above, so only the policy and proxy remain to be
        ' applied before sending.
        Enrolment_Service.SetPolicy(Enrolment_Policy)
        SetProxy(Enrolment_Service)

        ' As in the other functions, an exception shows its message and returns False, leaving
        ' gblEnrolmentReturnMessage unchanged.
        Try
            Enrolment_ServiceOutput = Enrolment_Service.CancelEnrolment(Enrolment_ServiceInput)
        Catch ex As Exception
            MsgBox(ex.Message())
            Exit Function
        End Try


        ' "OK" gives True and a single-space message; any other reply gives False and stores the
        ' reply's text.
        If Enrolment_ServiceOutput.ReturnMessage.ToString = "OK" Then
            gblEnrolmentReturnMessage = " "
            Enrolment_Result = True
        Else
            gblEnrolmentReturnMessage = Enrolment_ServiceOutput.ReturnMessage
            Enrolment_Result = False
        End If

        Return Enrolment_Result

    End Function

#End Region

End Module
