Partial Public Class DevelopmentDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CCMSEnrolmentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CCMSEnrolmentsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddCCMSEnrolmentsRow(ByVal ChgDate As Date, ByVal ChgUser As Short, ByVal TransactionId As String, ByVal ReturnCode As String, ByVal ReturnError As String, ByVal ReturnMessage As String, ByVal CCBApprovalID As String, ByVal FaCSIAEnrolmentID As String, ByVal ServiceProviderEnrolmentReference As String, ByVal Type As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal FormalisedDate As Date, ByVal DeemedExitDate As Date, ByVal Status As String, ByVal ChildCRN As String, ByVal ChildFirstName As String, ByVal ChildMiddleName As String, ByVal ChildLastName As String, ByVal ChildDateOfBirth As Date, ByVal ChildGender As String, ByVal ParentGuardianCRN As String, ByVal ParentGuardianFirstName As String, ByVal ParentGuardianMiddleName As String, ByVal ParentGuardianLastName As String, ByVal ParentGuardianDateOfBirth As Date, ByVal ParentGuardianGender As String, ByVal CCBEligibleHours As String, ByVal CCBMethod As String, ByVal CCRMethod As String, ByVal CCBType As String, ByVal CCBPercentage As Decimal, ByVal CCBParentChildStatus As String, ByVal CCBParentChildStartDate As Date, ByVal CCBDetailsUpdated As Date, ByVal YTDAbsences As Short, ByVal RequestEnrolmentAdvance As String, ByVal ServiceType As String, ByVal EnrolmentAdvanceAmount As Decimal, ByVal EnrolmentAdvanceStatus As String, ByVal IndigenousStatus As String, ByVal ChildServiceClientID As String, ByVal ParentGuardianServiceClientID As String, ByVal AuthorisedPersonFirstName As String, ByVal AuthorisedPersonLastName As String, ByVal AuthorisedPersonId As String, ByVal ChildID As Integer, ByVal FamilyID As Integer, ByVal DisabledByUser As Boolean, ByVal Disability As String, ByVal DisablityEffectiveDate As Date, ByVal SpecialNeeds As String, ByVal SpecialNeedsEffectiveDate As Date, ByVal JetDetailsExist As String, ByVal JFAEligibilityDetailsRequest As String, ByVal NannyEligibilityId As String, ByVal NannyApplicationReferenceNumber As String, ByVal NannyEligibilityStatus As String, ByVal NannyEligibilityEffectiveDate As Date, ByVal NannyHouseholdIncome As Integer, ByVal NannyApprovedHours As Integer, ByVal NannyCurrentSubsidyPercentage As Decimal, ByVal NannyEligibilityUpdated As String, ByVal ModifiedOn As Date, ByVal ModifiedBy As String) As CCMSEnrolmentsRow
            Dim rowCCMSEnrolmentsRow As CCMSEnrolmentsRow = CType(Me.NewRow,CCMSEnrolmentsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ChgDate, ChgUser, TransactionId, ReturnCode, ReturnError, ReturnMessage, CCBApprovalID, FaCSIAEnrolmentID, ServiceProviderEnrolmentReference, Type, StartDate, EndDate, FormalisedDate, DeemedExitDate, Status, ChildCRN, ChildFirstName, ChildMiddleName, ChildLastName, ChildDateOfBirth, ChildGender, ParentGuardianCRN, ParentGuardianFirstName, ParentGuardianMiddleName, ParentGuardianLastName, ParentGuardianDateOfBirth, ParentGuardianGender, CCBEligibleHours, CCBMethod, CCRMethod, CCBType, CCBPercentage, CCBParentChildStatus, CCBParentChildStartDate, CCBDetailsUpdated, YTDAbsences, RequestEnrolmentAdvance, ServiceType, EnrolmentAdvanceAmount, EnrolmentAdvanceStatus, IndigenousStatus, ChildServiceClientID, ParentGuardianServiceClientID, AuthorisedPersonFirstName, AuthorisedPersonLastName, AuthorisedPersonId, ChildID, FamilyID, DisabledByUser, Disability, DisablityEffectiveDate, SpecialNeeds, SpecialNeedsEffectiveDate, JetDetailsExist, JFAEligibilityDetailsRequest, NannyEligibilityId, NannyApplicationReferenceNumber, NannyEligibilityStatus, NannyEligibilityEffectiveDate, NannyHouseholdIncome, NannyApprovedHours, NannyCurrentSubsidyPercentage, NannyEligibilityUpdated, ModifiedOn, ModifiedBy}
            rowCCMSEnrolmentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCCMSEnrolmentsRow)
            Return rowCCMSEnrolmentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CCMSEnrolmentsRow
            Return CType(Me.Rows.Find(New Object() {ID}),CCMSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CCMSEnrolmentsDataTable = CType(MyBase.Clone,CCMSEnrolmentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CCMSEnrolmentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnChgDate = MyBase.Columns("ChgDate")
            Me.columnChgUser = MyBase.Columns("ChgUser")
            Me.columnTransactionId = MyBase.Columns("TransactionId")
            Me.columnReturnCode = MyBase.Columns("ReturnCode")
            Me.columnReturnError = MyBase.Columns("ReturnError")
            Me.columnReturnMessage = MyBase.Columns("ReturnMessage")
            Me.columnCCBApprovalID = MyBase.Columns("CCBApprovalID")
            Me.columnFaCSIAEnrolmentID = MyBase.Columns("FaCSIAEnrolmentID")
            Me.columnServiceProviderEnrolmentReference = MyBase.Columns("ServiceProviderEnrolmentReference")
            Me.columnType = MyBase.Columns("Type")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnFormalisedDate = MyBase.Columns("FormalisedDate")
            Me.columnDeemedExitDate = MyBase.Columns("DeemedExitDate")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnChildCRN = MyBase.Columns("ChildCRN")
            Me.columnChildFirstName = MyBase.Columns("ChildFirstName")
            Me.columnChildMiddleName = MyBase.Columns("ChildMiddleName")
            Me.columnChildLastName = MyBase.Columns("ChildLastName")
            Me.columnChildDateOfBirth = MyBase.Columns("ChildDateOfBirth")
            Me.columnChildGender = MyBase.Columns("ChildGender")
            Me.columnParentGuardianCRN = MyBase.Columns("ParentGuardianCRN")
            Me.columnParentGuardianFirstName = MyBase.Columns("ParentGuardianFirstName")
            Me.columnParentGuardianMiddleName = MyBase.Columns("ParentGuardianMiddleName")
            Me.columnParentGuardianLastName = MyBase.Columns("ParentGuardianLastName")
            Me.columnParentGuardianDateOfBirth = MyBase.Columns("ParentGuardianDateOfBirth")
            Me.columnParentGuardianGender = MyBase.Columns("ParentGuardianGender")
            Me.columnCCBEligibleHours = MyBase.Columns("CCBEligibleHours")
            Me.columnCCBMethod = MyBase.Columns("CCBMethod")
            Me.columnCCRMethod = MyBase.Columns("CCRMethod")
            Me.columnCCBType = MyBase.Columns("CCBType")
            Me.columnCCBPercentage = MyBase.Columns("CCBPercentage")
            Me.columnCCBParentChildStatus = MyBase.Columns("CCBParentChildStatus")
            Me.columnCCBParentChildStartDate = MyBase.Columns("CCBParentChildStartDate")
            Me.columnCCBDetailsUpdated = MyBase.Columns("CCBDetailsUpdated")
            Me.columnYTDAbsences = MyBase.Columns("YTDAbsences")
            Me.columnRequestEnrolmentAdvance = MyBase.Columns("RequestEnrolmentAdvance")
            Me.columnServiceType = MyBase.Columns("ServiceType")
            Me.columnEnrolmentAdvanceAmount = MyBase.Columns("EnrolmentAdvanceAmount")
            Me.columnEnrolmentAdvanceStatus = MyBase.Columns("EnrolmentAdvanceStatus")
            Me.columnIndigenousStatus = MyBase.Columns("IndigenousStatus")
            Me.columnChildServiceClientID = MyBase.Columns("ChildServiceClientID")
            Me.columnParentGuardianServiceClientID = MyBase.Columns("ParentGuardianServiceClientID")
            Me.columnAuthorisedPersonFirstName = MyBase.Columns("AuthorisedPersonFirstName")
            Me.columnAuthorisedPersonLastName = MyBase.Columns("AuthorisedPersonLastName")
            Me.columnAuthorisedPersonId = MyBase.Columns("AuthorisedPersonId")
            Me.columnChildID = MyBase.Columns("ChildID")
            Me.columnFamilyID = MyBase.Columns("FamilyID")
            Me.columnDisabledByUser = MyBase.Columns("DisabledByUser")
            Me.columnDisability = MyBase.Columns("Disability")
            Me.columnDisablityEffectiveDate = MyBase.Columns("DisablityEffectiveDate")
            Me.columnSpecialNeeds = MyBase.Columns("SpecialNeeds")
            Me.columnSpecialNeedsEffectiveDate = MyBase.Columns("SpecialNeedsEffectiveDate")
            Me.columnJetDetailsExist = MyBase.Columns("JetDetailsExist")
            Me.columnJFAEligibilityDetailsRequest = MyBase.Columns("JFAEligibilityDetailsRequest")
            Me.columnNannyEligibilityId = MyBase.Columns("NannyEligibilityId")
            Me.columnNannyApplicationReferenceNumber = MyBase.Columns("NannyApplicationReferenceNumber")
            Me.columnNannyEligibilityStatus = MyBase.Columns("NannyEligibilityStatus")
            Me.columnNannyEligibilityEffectiveDate = MyBase.Columns("NannyEligibilityEffectiveDate")
            Me.columnNannyHouseholdIncome = MyBase.Columns("NannyHouseholdIncome")
            Me.columnNannyApprovedHours = MyBase.Columns("NannyApprovedHours")
            Me.columnNannyCurrentSubsidyPercentage = MyBase.Columns("NannyCurrentSubsidyPercentage")
            Me.columnNannyEligibilityUpdated = MyBase.Columns("NannyEligibilityUpdated")
            Me.columnModifiedOn = MyBase.Columns("ModifiedOn")
            Me.columnModifiedBy = MyBase.Columns("ModifiedBy")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnChgDate = New Global.System.Data.DataColumn("ChgDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgDate)
            Me.columnChgUser = New Global.System.Data.DataColumn("ChgUser", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChgUser)
            Me.columnTransactionId = New Global.System.Data.DataColumn("TransactionId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionId)
            Me.columnReturnCode = New Global.System.Data.DataColumn("ReturnCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnCode)
            Me.columnReturnError = New Global.System.Data.DataColumn("ReturnError", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnError)
            Me.columnReturnMessage = New Global.System.Data.DataColumn("ReturnMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnMessage)
            Me.columnCCBApprovalID = New Global.System.Data.DataColumn("CCBApprovalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBApprovalID)
            Me.columnFaCSIAEnrolmentID = New Global.System.Data.DataColumn("FaCSIAEnrolmentID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaCSIAEnrolmentID)
            Me.columnServiceProviderEnrolmentReference = New Global.System.Data.DataColumn("ServiceProviderEnrolmentReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceProviderEnrolmentReference)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnFormalisedDate = New Global.System.Data.DataColumn("FormalisedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormalisedDate)
            Me.columnDeemedExitDate = New Global.System.Data.DataColumn("DeemedExitDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeemedExitDate)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnChildCRN = New Global.System.Data.DataColumn("ChildCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildCRN)
            Me.columnChildFirstName = New Global.System.Data.DataColumn("ChildFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildFirstName)
            Me.columnChildMiddleName = New Global.System.Data.DataColumn("ChildMiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildMiddleName)
            Me.columnChildLastName = New Global.System.Data.DataColumn("ChildLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildLastName)
            Me.columnChildDateOfBirth = New Global.System.Data.DataColumn("ChildDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildDateOfBirth)
            Me.columnChildGender = New Global.System.Data.DataColumn("ChildGender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildGender)
            Me.columnParentGuardianCRN = New Global.System.Data.DataColumn("ParentGuardianCRN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianCRN)
            Me.columnParentGuardianFirstName = New Global.System.Data.DataColumn("ParentGuardianFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianFirstName)
            Me.columnParentGuardianMiddleName = New Global.System.Data.DataColumn("ParentGuardianMiddleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianMiddleName)
            Me.columnParentGuardianLastName = New Global.System.Data.DataColumn("ParentGuardianLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianLastName)
            Me.columnParentGuardianDateOfBirth = New Global.System.Data.DataColumn("ParentGuardianDateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianDateOfBirth)
            Me.columnParentGuardianGender = New Global.System.Data.DataColumn("ParentGuardianGender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianGender)
            Me.columnCCBEligibleHours = New Global.System.Data.DataColumn("CCBEligibleHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBEligibleHours)
            Me.columnCCBMethod = New Global.System.Data.DataColumn("CCBMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBMethod)
            Me.columnCCRMethod = New Global.System.Data.DataColumn("CCRMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCRMethod)
            Me.columnCCBType = New Global.System.Data.DataColumn("CCBType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBType)
            Me.columnCCBPercentage = New Global.System.Data.DataColumn("CCBPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBPercentage)
            Me.columnCCBParentChildStatus = New Global.System.Data.DataColumn("CCBParentChildStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBParentChildStatus)
            Me.columnCCBParentChildStartDate = New Global.System.Data.DataColumn("CCBParentChildStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBParentChildStartDate)
            Me.columnCCBDetailsUpdated = New Global.System.Data.DataColumn("CCBDetailsUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCBDetailsUpdated)
            Me.columnYTDAbsences = New Global.System.Data.DataColumn("YTDAbsences", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYTDAbsences)
            Me.columnRequestEnrolmentAdvance = New Global.System.Data.DataColumn("RequestEnrolmentAdvance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequestEnrolmentAdvance)
            Me.columnServiceType = New Global.System.Data.DataColumn("ServiceType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServiceType)
            Me.columnEnrolmentAdvanceAmount = New Global.System.Data.DataColumn("EnrolmentAdvanceAmount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentAdvanceAmount)
            Me.columnEnrolmentAdvanceStatus = New Global.System.Data.DataColumn("EnrolmentAdvanceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnrolmentAdvanceStatus)
            Me.columnIndigenousStatus = New Global.System.Data.DataColumn("IndigenousStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndigenousStatus)
            Me.columnChildServiceClientID = New Global.System.Data.DataColumn("ChildServiceClientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildServiceClientID)
            Me.columnParentGuardianServiceClientID = New Global.System.Data.DataColumn("ParentGuardianServiceClientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentGuardianServiceClientID)
            Me.columnAuthorisedPersonFirstName = New Global.System.Data.DataColumn("AuthorisedPersonFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonFirstName)
            Me.columnAuthorisedPersonLastName = New Global.System.Data.DataColumn("AuthorisedPersonLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonLastName)
            Me.columnAuthorisedPersonId = New Global.System.Data.DataColumn("AuthorisedPersonId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuthorisedPersonId)
            Me.columnChildID = New Global.System.Data.DataColumn("ChildID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildID)
            Me.columnFamilyID = New Global.System.Data.DataColumn("FamilyID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFamilyID)
            Me.columnDisabledByUser = New Global.System.Data.DataColumn("DisabledByUser", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabledByUser)
            Me.columnDisability = New Global.System.Data.DataColumn("Disability", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisability)
            Me.columnDisablityEffectiveDate = New Global.System.Data.DataColumn("DisablityEffectiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisablityEffectiveDate)
            Me.columnSpecialNeeds = New Global.System.Data.DataColumn("SpecialNeeds", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialNeeds)
            Me.columnSpecialNeedsEffectiveDate = New Global.System.Data.DataColumn("SpecialNeedsEffectiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialNeedsEffectiveDate)
            Me.columnJetDetailsExist = New Global.System.Data.DataColumn("JetDetailsExist", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJetDetailsExist)
            Me.columnJFAEligibilityDetailsRequest = New Global.System.Data.DataColumn("JFAEligibilityDetailsRequest", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJFAEligibilityDetailsRequest)
            Me.columnNannyEligibilityId = New Global.System.Data.DataColumn("NannyEligibilityId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyEligibilityId)
            Me.columnNannyApplicationReferenceNumber = New Global.System.Data.DataColumn("NannyApplicationReferenceNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyApplicationReferenceNumber)
            Me.columnNannyEligibilityStatus = New Global.System.Data.DataColumn("NannyEligibilityStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyEligibilityStatus)
            Me.columnNannyEligibilityEffectiveDate = New Global.System.Data.DataColumn("NannyEligibilityEffectiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyEligibilityEffectiveDate)
            Me.columnNannyHouseholdIncome = New Global.System.Data.DataColumn("NannyHouseholdIncome", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyHouseholdIncome)
            Me.columnNannyApprovedHours = New Global.System.Data.DataColumn("NannyApprovedHours", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyApprovedHours)
            Me.columnNannyCurrentSubsidyPercentage = New Global.System.Data.DataColumn("NannyCurrentSubsidyPercentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyCurrentSubsidyPercentage)
            Me.columnNannyEligibilityUpdated = New Global.System.Data.DataColumn("NannyEligibilityUpdated", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNannyEligibilityUpdated)
            Me.columnModifiedOn = New Global.System.Data.DataColumn("ModifiedOn", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedOn)
            Me.columnModifiedBy = New Global.System.Data.DataColumn("ModifiedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModifiedBy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnTransactionId.MaxLength = 36
            Me.columnReturnCode.MaxLength = 3
            Me.columnReturnError.MaxLength = 75
            Me.columnReturnMessage.MaxLength = 250
            Me.columnCCBApprovalID.MaxLength = 15
            Me.columnFaCSIAEnrolmentID.MaxLength = 15
            Me.columnServiceProviderEnrolmentReference.MaxLength = 50
            Me.columnType.MaxLength = 15
            Me.columnStatus.MaxLength = 30
            Me.columnChildCRN.MaxLength = 10
            Me.columnChildFirstName.MaxLength = 50
            Me.columnChildMiddleName.MaxLength = 50
            Me.columnChildLastName.MaxLength = 50
            Me.columnChildGender.MaxLength = 1
            Me.columnParentGuardianCRN.MaxLength = 10
            Me.columnParentGuardianFirstName.MaxLength = 50
            Me.columnParentGuardianMiddleName.MaxLength = 50
            Me.columnParentGuardianLastName.MaxLength = 50
            Me.columnParentGuardianGender.MaxLength = 1
            Me.columnCCBEligibleHours.MaxLength = 6
            Me.columnCCBMethod.MaxLength = 30
            Me.columnCCRMethod.MaxLength = 30
            Me.columnCCBType.MaxLength = 30
            Me.columnCCBParentChildStatus.MaxLength = 15
            Me.columnRequestEnrolmentAdvance.MaxLength = 1
            Me.columnServiceType.MaxLength = 30
            Me.columnEnrolmentAdvanceStatus.MaxLength = 30
            Me.columnIndigenousStatus.MaxLength = 30
            Me.columnChildServiceClientID.MaxLength = 20
            Me.columnParentGuardianServiceClientID.MaxLength = 20
            Me.columnAuthorisedPersonFirstName.MaxLength = 50
            Me.columnAuthorisedPersonLastName.MaxLength = 50
            Me.columnAuthorisedPersonId.MaxLength = 20
            Me.columnDisability.MaxLength = 1
            Me.columnSpecialNeeds.MaxLength = 1
            Me.columnJetDetailsExist.MaxLength = 1
            Me.columnJFAEligibilityDetailsRequest.MaxLength = 1
            Me.columnNannyEligibilityId.MaxLength = 15
            Me.columnNannyApplicationReferenceNumber.MaxLength = 15
            Me.columnNannyEligibilityStatus.MaxLength = 30
            Me.columnNannyEligibilityUpdated.MaxLength = 19
            Me.columnModifiedBy.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCCMSEnrolmentsRow() As CCMSEnrolmentsRow
            Return CType(Me.NewRow,CCMSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CCMSEnrolmentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CCMSEnrolmentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CCMSEnrolmentsRowChangedEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowChanged(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CCMSEnrolmentsRowChangingEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowChanging(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CCMSEnrolmentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowDeleted(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CCMSEnrolmentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent CCMSEnrolmentsRowDeleting(Me, New CCMSEnrolmentsRowChangeEvent(CType(e.Row,CCMSEnrolmentsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCCMSEnrolmentsRow(ByVal row As CCMSEnrolmentsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
