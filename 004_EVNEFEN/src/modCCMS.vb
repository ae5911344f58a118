' Wraps calls to a remote enrolment web service. One function submits a new enrolment and, when
' the service replies "OK", saves the returned enrolment as a new row in the CCMSEnrolments table;
' the other sends selected changes for an existing enrolment. Both follow the same path: build a
' WSE policy with a username-over-transport assertion, attach a username token from the
' clsCentreDetails credentials, point the client at gblFaCSIA_URL, and fill the request. They then
' call SetAuthorisedPersonDetails so clsCentreDetails holds the authorised person copied into the
' request, apply the proxy, call the service and check ReturnMessage. Callers read
' gblEnrolmentReturnMessage after a False result: it holds a single space on success or the
' service's message on rejection.
Imports Microsoft.Web.Services3
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens

Partial Module modCCMS

#Region "Create A New Enrolment > Routine"
    ''' <summary>
    ''' Returns True only when the service answers with a ReturnMessage of exactly "OK". The child's
    ''' date of birth arrives as a string and is parsed with CDate, while the other dates arrive as
    ''' Date values. A transport exception shows a message box and leaves the function at its
    ''' default False, without changing gblEnrolmentReturnMessage, so that variable may still hold
    ''' text from an earlier call.
    ''' </summary>
    Public Function EnrolmentsCreate_AMEPOther(EnrolmentType As String, EnrolmentChildDateOfBirth As String,
                                               EnrolmentParentGuardianDateOfBirth As Date, EnrolmentStartDate As Date,
                                               EnrolmentEndDateSelected As Boolean, EnrolmentEndDate As Date,
                                               ServiceCCBApprovalID As String, ServiceType As String,
                                               EnrolmentRequestEnrolmentAdvance As String, EnrolmentChildID As Long,
                                               ChildServiceClientID As String, ParentGuardianServiceClientID As String,
                                               IndigineousStatus As String, Disability As Boolean, DisabilityDate As Date,
                                               SpecialNeed As Boolean, SpecialNeedDate As Date) As Boolean
        ' The policy is only attached to the client at the SetPolicy call below, after the request
        ' has been built.
        Dim Policy As Policy = New Policy

        ' Username
        Policy.Assertions.Add(New UsernameOverTransportAssertion)

        Dim FaCSIAEnrolmentInterfaceWS As New CCMSEnrolmentInterface.FaCSIAEnrolmentInterface
        Dim FaCSIAEnrolmentInterface_CreateEnrolmentInput As New CCMSEnrolmentInterface.CreateEnrolment_Input()
        Dim FaCSIAEnrolmentInterface_CreateEnrolmentOutput As New CCMSEnrolmentInterface.CreateEnrolment_Output()
        Dim FaCSIAEnrolmentInterface_NewEnrolment As New CCMSEnrolmentInterface.NewEnrolment

        ' The password goes in the SOAP header as plain text, which matches the over-transport
        ' assertion, where the channel rather than the token carries the protection.
        Dim CCMSLoginDetails As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        FaCSIAEnrolmentInterfaceWS.SetClientCredential(CCMSLoginDetails)

        FaCSIAEnrolmentInterfaceWS.Url = gblFaCSIA_URL

        'Enrolment Input

        FaCSIAEnrolmentInterface_CreateEnrolmentInput.TransactionId = System.Guid.NewGuid.ToString
        ' Every call gets a fresh GUID as its transaction id, so two submissions of the same
        ' enrolment are never treated as one transaction.
        FaCSIAEnrolmentInterface_CreateEnrolmentInput.SourceSystemCode = gblSourceSystemCode

        'Enrolment Details
        FaCSIAEnrolmentInterface_NewEnrolment.ServiceProviderEnrolmentReference = System.Guid.NewGuid.ToString
        ' The provider reference is also a new GUID on each call, so the value stored locally at
        ' the insert below comes from the service's reply rather than from this variable.
        FaCSIAEnrolmentInterface_NewEnrolment.Type = EnrolmentType

        ' Both CRNs go as empty strings, so the child and parent are described here only by their
        ' dates of birth and the service client ids set further down.
        FaCSIAEnrolmentInterface_NewEnrolment.ChildCRN = ""
        ' CDate parses the string with the current culture, so an unparsable value throws
        ' InvalidCastException before the web call is made.
        FaCSIAEnrolmentInterface_NewEnrolment.ChildDateOfBirth = CDate(EnrolmentChildDateOfBirth)
        ' With XmlSerializer-generated proxies, a value-type field is written to the message only
        ' when its matching Specified flag is True; without this line the date of birth would be
        ' left out.
        FaCSIAEnrolmentInterface_NewEnrolment.ChildDateOfBirthSpecified = True

        FaCSIAEnrolmentInterface_NewEnrolment.ParentGuardianCRN = ""
        ' The round trip through the short date format removes the time of day. For example, 3 Feb
        ' 1985 14:30 becomes 3 Feb 1985 00:00, assuming the culture's short date format can be
        ' parsed back by CDate.
        FaCSIAEnrolmentInterface_NewEnrolment.ParentGuardianDateOfBirth = CDate(FormatDateTime(EnrolmentParentGuardianDateOfBirth, DateFormat.ShortDate))
        FaCSIAEnrolmentInterface_NewEnrolment.ParentGuardianDateOfBirthSpecified = True

        ' The start date goes through the same round trip and so also goes as midnight.
        FaCSIAEnrolmentInterface_NewEnrolment.StartDate = CDate(FormatDateTime(EnrolmentStartDate, DateFormat.ShortDate))
        FaCSIAEnrolmentInterface_NewEnrolment.StartDateSpecified = True

        ' The end date is sent only when the caller selected one; otherwise EndDateSpecified stays
        ' False and the field is left out. The end date is sent with its time of day as given.
        If EnrolmentEndDateSelected Then
            FaCSIAEnrolmentInterface_NewEnrolment.EndDateSpecified = True
            FaCSIAEnrolmentInterface_NewEnrolment.EndDate = EnrolmentEndDate
        End If

        ' The approval id goes in the request and is also passed to SetAuthorisedPersonDetails, so
        ' the authorised person looked up there belongs to the same service.
        FaCSIAEnrolmentInterface_NewEnrolment.CCBApprovalId = ServiceCCBApprovalID
        FaCSIAEnrolmentInterface_NewEnrolment.ServiceType = ServiceType

        Dim Service As String = ServiceCCBApprovalID

        '******************************************************
        '      UPDATE AUTHORISED PERSONNEL DETAILS
        '******************************************************
        SetAuthorisedPersonDetails(Service, Nothing)

        ' These three values are read from clsCentreDetails after SetAuthorisedPersonDetails has
        ' run, so that call must come first. The same values are written again into the local row
        ' on success.
        FaCSIAEnrolmentInterface_NewEnrolment.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        FaCSIAEnrolmentInterface_NewEnrolment.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        FaCSIAEnrolmentInterface_NewEnrolment.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        ' The flag is always sent as "Y" or "N", but the effective date and its Specified flag are
        ' set only for "Y".
        FaCSIAEnrolmentInterface_NewEnrolment.ChildDisability = If(Disability = True, "Y", "N")

        If Disability = True Then
            FaCSIAEnrolmentInterface_NewEnrolment.ChildDisabilityEffectiveDate = DisabilityDate
            FaCSIAEnrolmentInterface_NewEnrolment.ChildDisabilityEffectiveDateSpecified = True
        End If


        FaCSIAEnrolmentInterface_NewEnrolment.ChildIndigenousStatus = IndigineousStatus
        FaCSIAEnrolmentInterface_NewEnrolment.ChildServiceClientId = ChildServiceClientID

        ' Special needs follows the same pattern as disability: a "Y"/"N" flag always, and a date
        ' only when the flag is "Y".
        FaCSIAEnrolmentInterface_NewEnrolment.ChildSpecialNeeds = If(SpecialNeed = True, "Y", "N")

        If SpecialNeed = True Then
            FaCSIAEnrolmentInterface_NewEnrolment.ChildSpecialNeedsEffectiveDate = SpecialNeedDate
            FaCSIAEnrolmentInterface_NewEnrolment.ChildSpecialNeedsEffectiveDateSpecified = True
        End If

        ' On creation, JFA eligibility details are always sent as "N"; only the update routine can
        ' send "Y".
        FaCSIAEnrolmentInterface_NewEnrolment.JFAEligibilityDetailsRequest = "N"
        FaCSIAEnrolmentInterface_NewEnrolment.ParentGuardianServiceClientId = ParentGuardianServiceClientID

        FaCSIAEnrolmentInterface_CreateEnrolmentInput.NewEnrolment = FaCSIAEnrolmentInterface_NewEnrolment

        ' The credential is attached a second time here, immediately before the policy that uses
        ' it.
        FaCSIAEnrolmentInterfaceWS.SetClientCredential(CCMSLoginDetails)
        FaCSIAEnrolmentInterfaceWS.SetPolicy(Policy)
        SetProxy(FaCSIAEnrolmentInterfaceWS)

        Try
            ' The whole request object, with the nested NewEnrolment attached just above, is sent
            ' in one call.
            FaCSIAEnrolmentInterface_CreateEnrolmentOutput = FaCSIAEnrolmentInterfaceWS.CreateEnrolment(FaCSIAEnrolmentInterface_CreateEnrolmentInput)
        Catch E As Exception
            MsgBox(E.Message)
            ' Exit Function leaves the Boolean result at False, and no database work happens.
            Exit Function
        End Try

        ' The database connection is only created after a successful web call. A failure to open
        ' it throws out of the function even though the enrolment already exists on the service.
        Dim SQLConnection As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
        Dim SQLDataAdapter As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim RegistrationsDataSet As DataSet
        Dim RegistrationsTable As DataTable
        Dim NewRegistrationsRow As DataRow

        SQLConnection.Open()
        Try

        ' "ID = 0" is used so the query returns no rows when no record has ID 0. The adapter is
        ' then used only to fetch the table's schema and to insert a new row.
        SQLDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From CCMSEnrolments Where ID = 0", SQLConnection)

        ' Create and fill a DataSet
        RegistrationsDataSet = New DataSet("RegData")

        ' FillSchema loads the column types and the key, which the command builder needs to
        ' generate the INSERT statement for this table.
        SQLDataAdapter.FillSchema(RegistrationsDataSet, SchemaType.Source, "Registrations")
        SQLDataAdapter.Fill(RegistrationsDataSet, "Registrations")

        RegistrationsTable = RegistrationsDataSet.Tables("Registrations")

        ' The comparison is exact and case-sensitive, so any reply other than "OK" is treated as a
        ' rejection.
        If FaCSIAEnrolmentInterface_CreateEnrolmentOutput.ReturnMessage.ToString = "OK" Then

            ' The result is set to True before the row is saved. If the insert throws, the
            ' exception passes through Finally to the caller and no value is returned.
            EnrolmentsCreate_AMEPOther = True

            NewRegistrationsRow = RegistrationsTable.NewRow()
            NewRegistrationsRow.Item("CCBApprovalID") = ServiceCCBApprovalID
            ' The enrolment id and reference come from the service's reply. ChildID is the local
            ' child key passed in by the caller.
            NewRegistrationsRow.Item("FaCSIAEnrolmentID") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.FaCSIAEnrolmentId
            NewRegistrationsRow.Item("ServiceProviderEnrolmentReference") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ServiceProviderEnrolmentReference
            NewRegistrationsRow.Item("ChildID") = EnrolmentChildID

            NewRegistrationsRow.Item("Type") = EnrolmentType
            NewRegistrationsRow.Item("ServiceType") = ServiceType

            NewRegistrationsRow.Item("CCBType") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBType
            NewRegistrationsRow.Item("StartDate") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.StartDate

            NewRegistrationsRow.Item("EndDate") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.EndDate
            NewRegistrationsRow.Item("DeemedExitDate") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.DeemedExitDate

            NewRegistrationsRow.Item("Status") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.Status
            NewRegistrationsRow.Item("CCBEligibleHours") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBEligibleHours
            NewRegistrationsRow.Item("CCBMethod") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBMethod
            NewRegistrationsRow.Item("CCBPercentage") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBPercentage
            NewRegistrationsRow.Item("CCBParentChildStatus") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBParentChildStatus
            NewRegistrationsRow.Item("CCBDetailsUpdated") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.CCBDetailsUpdated
            NewRegistrationsRow.Item("RequestEnrolmentAdvance") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.RequestEnrolmentAdvance
            NewRegistrationsRow.Item("EnrolmentAdvanceAmount") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.EnrolmentAdvanceAmount
            NewRegistrationsRow.Item("EnrolmentAdvanceStatus") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.EnrolmentAdvanceStatus

            NewRegistrationsRow.Item("Disability") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ChildDisability
            ' Both effective dates go through DateCheck before being stored. StartDate, EndDate
            ' and DeemedExitDate are stored exactly as the reply gives them.
            NewRegistrationsRow.Item("DisablityEffectiveDate") = DateCheck(FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ChildDisabilityEffectiveDate)

            NewRegistrationsRow.Item("SpecialNeeds") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ChildSpecialNeeds
            NewRegistrationsRow.Item("SpecialNeedsEffectiveDate") = DateCheck(FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ChildSpecialNeedsEffectiveDate)

            NewRegistrationsRow.Item("JFAEligibilityDetailsRequest") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.JFAEligibilityDetailsRequest
            NewRegistrationsRow.Item("ChildServiceClientID") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ChildServiceClientId
            NewRegistrationsRow.Item("ParentGuardianServiceClientID") = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.Enrolment.ParentGuardianServiceClientId

            ' The authorised person is taken from clsCentreDetails, not from the reply, so the row
            ' records what was sent.
            NewRegistrationsRow.Item("AuthorisedPersonFirstName") = clsCentreDetails.AuthorisedPersonnelFirstName
            NewRegistrationsRow.Item("AuthorisedPersonLastName") = clsCentreDetails.AuthorisedPersonnelLastName
            NewRegistrationsRow.Item("AuthorisedPersonId") = clsCentreDetails.AuthorisedPersonnelID

            RegistrationsTable.Rows.Add(NewRegistrationsRow)

            ' A single space, rather than an empty string, is the success value callers find in
            ' gblEnrolmentReturnMessage.
            gblEnrolmentReturnMessage = " "

            ' The command builder must exist before Update so the adapter can generate the INSERT
            ' for the row added above.
            Dim SQLCommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(SQLDataAdapter)
            SQLDataAdapter.Update(RegistrationsDataSet, "Registrations")
            SQLDataAdapter.Dispose()
            SQLConnection.Close()
            SQLConnection.Dispose()
            RegistrationsTable.Clear()
        Else
            ' On a rejected request nothing is written to the database, and the service's message
            ' is passed on to the caller.
            EnrolmentsCreate_AMEPOther = False
            gblEnrolmentReturnMessage = FaCSIAEnrolmentInterface_CreateEnrolmentOutput.ReturnMessage
        End If
        Finally
            ' This runs on both branches. On the success branch the adapter and connection have
            ' already been disposed above and are disposed again here.
            If SQLDataAdapter IsNot Nothing Then SQLDataAdapter.Dispose()
            SQLConnection.Dispose()
        End Try

    End Function
#End Region

#Region "4.9 Update An Enrolment > Routine"
    ''' <summary>
    ''' Sends only the fields the caller asks to change. String flags must equal "Y" exactly, so "y"
    ''' or "N" leaves that field out, while Boolean flags pair with their values. Returns True only
    ''' for an "OK" reply. Unlike the create routine, it writes nothing to CCMSEnrolments. However,
    ''' it may save newly built service client ids to the Children and Families tables before the
    ''' web call.
    ''' </summary>
    Public Function EnrolmentsUpdate(ServiceCCBApprovalID As String, ENID As String,
                                     PassedInUpdateGuardianDOB As String, PassedInGuardianDOB As Date,
                                     PassedInUpdateChildDOB As String, PassedInChildDOB As Date,
                                     PassedInUpdateStartDate As String, PassedInStartDate As Date,
                                     PassedInUpdateEndDate As String, PassedInEndDate As Date,
                                     PassedInClearEndDate As String,
                                     NameOfTable As String,
                                     ChildServiceClientID As String, ParentGuardianServiceClientID As String,
                                     IndigineousStatus As String, UpdateIndigeneousStatus As Boolean,
                                     Disability As Boolean, UpdateDisability As Boolean, DisabilityDate As Date,
                                     SpecialNeed As Boolean, UpdateSpecialNeed As Boolean, SpecialNeedDate As Date,
                                     JFAEligibility As Boolean, UpdateJFA As Boolean,
                                     UpdateParentCRN As Boolean, ParentCRN As String,
                                     UpdateChildCRN As Boolean, ChildCRN As String,
                                     SelectedChildID As Long, SelectedFamilyID As Long) As Boolean
        Dim Policy As Policy = New Policy

        ' Username
        Policy.Assertions.Add(New UsernameOverTransportAssertion)

        Dim FaCSIAEnrolmentInterfaceWS As New CCMSEnrolmentInterface.FaCSIAEnrolmentInterface
        Dim FaCSIAEnrolmentInterface_UpdateEnrolmentInput As New CCMSEnrolmentInterface.UpdateEnrolment_Input()
        Dim FaCSIAEnrolmentInterface_UpdateEnrolmentOutput As New CCMSEnrolmentInterface.UpdateEnrolment_Output()
        Dim FaCSIAEnrolmentInterface_EnrolmentUpdate As New CCMSEnrolmentInterface.EnrolmentUpdate

        Dim CCMSLoginDetails As New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        ' Here the credential is attached only once, before the request is built.
        FaCSIAEnrolmentInterfaceWS.SetClientCredential(CCMSLoginDetails)

        FaCSIAEnrolmentInterfaceWS.Url = gblFaCSIA_URL

        'Enrolment Input
        FaCSIAEnrolmentInterface_UpdateEnrolmentInput.TransactionId = System.Guid.NewGuid.ToString
        FaCSIAEnrolmentInterface_UpdateEnrolmentInput.SourceSystemCode = gblSourceSystemCode

        'Enrolment Details
        Dim Service As String
        Service = ServiceCCBApprovalID

        '******************************************************
        '      UPDATE AUTHORISED PERSONNEL DETAILS
        '******************************************************
        Dim CCBApprovalID As String = Nothing

        ' This must run before the three assignments below, which read the authorised person from
        ' clsCentreDetails.
        SetAuthorisedPersonDetails(Service, CCBApprovalID)

        FaCSIAEnrolmentInterface_EnrolmentUpdate.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
        FaCSIAEnrolmentInterface_EnrolmentUpdate.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
        FaCSIAEnrolmentInterface_EnrolmentUpdate.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID

        FaCSIAEnrolmentInterface_EnrolmentUpdate.CCBApprovalId = ServiceCCBApprovalID
        ' ENID identifies the existing enrolment on the service that the changes apply to.
        FaCSIAEnrolmentInterface_EnrolmentUpdate.FaCSIAEnrolmentId = ENID

        ' A date and its Specified flag are set together. Without the flag, XmlSerializer leaves
        ' the date out of the message.
        If PassedInUpdateGuardianDOB = "Y" Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianDateOfBirth = PassedInGuardianDOB
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianDateOfBirthSpecified = True
        End If

        If PassedInUpdateChildDOB = "Y" Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDateOfBirth = PassedInChildDOB
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDateOfBirthSpecified = True
        End If

        If PassedInUpdateStartDate = "Y" Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.StartDateSpecified = True
            FaCSIAEnrolmentInterface_EnrolmentUpdate.StartDate = PassedInStartDate
        End If

        If PassedInUpdateEndDate = "Y" Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.EndDateSpecified = True
            FaCSIAEnrolmentInterface_EnrolmentUpdate.EndDate = PassedInEndDate
        End If

        ' ClearEndDate is passed through exactly as given, independent of the end-date flag above.
        FaCSIAEnrolmentInterface_EnrolmentUpdate.ClearEndDate = PassedInClearEndDate

        ' A child id without "KM-" is rebuilt from local keys and saved to Children straight away.
        ' For example, child 42 in family 7 becomes "KM-42Fam7". Because the save happens first,
        ' the new id is kept even if the web call then fails.
        If ChildServiceClientID.Contains("KM-") = False And SelectedChildID > 0 Then
            ChildServiceClientID = "KM-" & SelectedChildID & "Fam" & SelectedFamilyID
            SetData("ChildServiceClientID", "Children", " ID = " & SelectedChildID, "'" & ChildServiceClientID & "'")
        End If

        ' The parent id is built from the family key alone. For example, family 7 becomes "KM-7",
        ' which is saved to Families before the call.
        If ParentGuardianServiceClientID.Contains("KM-") = False And SelectedFamilyID > 0 Then
            ParentGuardianServiceClientID = "KM-" & SelectedFamilyID
            SetData("ParentGuardianServiceClientID", "Families", " ID = " & SelectedFamilyID, "'" & ParentGuardianServiceClientID & "'")
        End If

        FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildServiceClientId = ChildServiceClientID
        FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianServiceClientId = ParentGuardianServiceClientID

        If UpdateIndigeneousStatus = True Then
            ' A blank or whitespace-only status sends ClearIndigenousStatus = "Y" instead of a
            ' value, which removes the status rather than sending an empty one.
            If Trim(IndigineousStatus) = "" Then
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ClearIndigenousStatus = "Y"
            Else
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildIndigenousStatus = IndigineousStatus
            End If
        End If

        If UpdateDisability = True Then
            If Disability = True Then
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDisability = "Y"
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDisabilityEffectiveDate = DisabilityDate
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDisabilityEffectiveDateSpecified = True
            Else
                ' A disability of False is sent as a clear request, not as "N", and no date goes
                ' with it.
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ClearDisability = "Y"
            End If
        End If

        If UpdateSpecialNeed = True Then
            If SpecialNeed = True Then
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildSpecialNeeds = "Y"
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildSpecialNeedsEffectiveDate = SpecialNeedDate
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildSpecialNeedsEffectiveDateSpecified = True
            Else
                ' Special needs is cleared the same way when SpecialNeed is False.
                FaCSIAEnrolmentInterface_EnrolmentUpdate.ClearSpecialNeeds = "Y"
            End If
        End If

        ' JFA is sent as "Y" or "N" only when UpdateJFA is set; otherwise the field is left empty.
        If UpdateJFA = True Then
            If JFAEligibility = True Then
                FaCSIAEnrolmentInterface_EnrolmentUpdate.JFAEligibilityDetailsRequest = "Y"
            Else
                FaCSIAEnrolmentInterface_EnrolmentUpdate.JFAEligibilityDetailsRequest = "N"
            End If
        End If

        ' A parent CRN update always sends the guardian's date of birth with its Specified flag,
        ' even when PassedInUpdateGuardianDOB is not "Y".
        If UpdateParentCRN = True Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.UpdateCRN = "Y"
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianCRN = ParentCRN
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianDateOfBirth = PassedInGuardianDOB
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ParentGuardianDateOfBirthSpecified = True
        End If

        ' The child CRN works the same way and shares the single UpdateCRN flag, so both CRNs can
        ' go in one request.
        If UpdateChildCRN = True Then
            FaCSIAEnrolmentInterface_EnrolmentUpdate.UpdateCRN = "Y"
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildCRN = ChildCRN
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDateOfBirth = PassedInChildDOB
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildDateOfBirthSpecified = True
            FaCSIAEnrolmentInterface_EnrolmentUpdate.ChildCRN = ChildCRN
        End If

        FaCSIAEnrolmentInterface_UpdateEnrolmentInput.EnrolmentUpdate = FaCSIAEnrolmentInterface_EnrolmentUpdate

        FaCSIAEnrolmentInterfaceWS.SetPolicy(Policy)
        SetProxy(FaCSIAEnrolmentInterfaceWS)

        Try
            ' A transport exception shows a message box and returns the default False, leaving
            ' gblEnrolmentReturnMessage unchanged.
            FaCSIAEnrolmentInterface_UpdateEnrolmentOutput = FaCSIAEnrolmentInterfaceWS.UpdateEnrolment(FaCSIAEnrolmentInterface_UpdateEnrolmentInput)
        Catch e As Exception
            MsgBox(e.Message)
            Exit Function
        End Try

        ' Only the service's reply decides the result. The single-space convention matches the
        ' create routine.
        If FaCSIAEnrolmentInterface_UpdateEnrolmentOutput.ReturnMessage.ToString = "OK" Then
            gblEnrolmentReturnMessage = " "
            EnrolmentsUpdate = True
        Else
            gblEnrolmentReturnMessage = FaCSIAEnrolmentInterface_UpdateEnrolmentOutput.ReturnMessage
            EnrolmentsUpdate = False
        End If

    End Function
#End Region

#Region "5.1 Create Sessions > Routine"
    Public Function Attendances_CreateSessions(ServiceProviderSessionReference As String, SessionDate As Date,
                                               SessionType As String, SessionHours As String,
                                               SessionStartTime As Date, SessionEndTime As Date,
                                               AttendedHours As String, FeeCharged As Decimal,
                                               AdditionalAbsenceReason As String, JFASession As String,
                                               CarerID As String,
                                               TimeIn1 As Date, TimeOut1 As Date, TimeIn12 As Date,
                                               TimeOut2 As Date, TimeIn3 As Date, TimeOut3 As Date,
                                               TimeIn4 As Date, TimeOut4 As Date, MoreThanFour As String,
                                               Startof24HourCarePeriod As String) As Boolean
    End Function

#End Region

End Module
