Option Strict On
Option Explicit On


Namespace CCMSEnrolmentInterface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2")>  _
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class NewEnrolment
        Inherits Object
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private childSpecialNeedsEffectiveDateField As Date
        
        Private childSpecialNeedsEffectiveDateFieldSpecified As Boolean
        
        Private childSpecialNeedsField As String
        
        Private serviceTypeField As String
        
        Private serviceProviderEnrolmentReferenceField As String
        
        Private parentGuardianServiceClientIdField As String
        
        Private parentGuardianDateOfBirthField As Date
        
        Private parentGuardianDateOfBirthFieldSpecified As Boolean
        
        Private parentGuardianCRNField As String
        
        Private jFAEligibilityDetailsRequestField As String
        
        Private childIndigenousStatusField As String
        
        Private typeField As String
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private childDisabilityEffectiveDateField As Date
        
        Private childDisabilityEffectiveDateFieldSpecified As Boolean
        
        Private childDisabilityField As String
        
        Private childServiceClientIdField As String
        
        Private childDateOfBirthField As Date
        
        Private childDateOfBirthFieldSpecified As Boolean
        
        Private childCRNField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private cCBApprovalIdField As String
        
        Private requestEnrolmentAdvanceField As String
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildSpecialNeedsEffectiveDate() As Date
            Get
                Return Me.childSpecialNeedsEffectiveDateField
            End Get
            Set
                Me.childSpecialNeedsEffectiveDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildSpecialNeedsEffectiveDateSpecified() As Boolean
            Get
                Return Me.childSpecialNeedsEffectiveDateFieldSpecified
            End Get
            Set
                Me.childSpecialNeedsEffectiveDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildSpecialNeeds() As String
            Get
                Return Me.childSpecialNeedsField
            End Get
            Set
                Me.childSpecialNeedsField = value
            End Set
        End Property
        
        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                Me.serviceTypeField = value
            End Set
        End Property
        
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Return Me.serviceProviderEnrolmentReferenceField
            End Get
            Set
                Me.serviceProviderEnrolmentReferenceField = value
            End Set
        End Property
        
        Public Property ParentGuardianServiceClientId() As String
            Get
                Return Me.parentGuardianServiceClientIdField
            End Get
            Set
                Me.parentGuardianServiceClientIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ParentGuardianDateOfBirth() As Date
            Get
                Return Me.parentGuardianDateOfBirthField
            End Get
            Set
                Me.parentGuardianDateOfBirthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ParentGuardianDateOfBirthSpecified() As Boolean
            Get
                Return Me.parentGuardianDateOfBirthFieldSpecified
            End Get
            Set
                Me.parentGuardianDateOfBirthFieldSpecified = value
            End Set
        End Property
        
        Public Property ParentGuardianCRN() As String
            Get
                Return Me.parentGuardianCRNField
            End Get
            Set
                Me.parentGuardianCRNField = value
            End Set
        End Property
        
        Public Property JFAEligibilityDetailsRequest() As String
            Get
                Return Me.jFAEligibilityDetailsRequestField
            End Get
            Set
                Me.jFAEligibilityDetailsRequestField = value
            End Set
        End Property
        
        Public Property ChildIndigenousStatus() As String
            Get
                Return Me.childIndigenousStatusField
            End Get
            Set
                Me.childIndigenousStatusField = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildDisabilityEffectiveDate() As Date
            Get
                Return Me.childDisabilityEffectiveDateField
            End Get
            Set
                Me.childDisabilityEffectiveDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDisabilityEffectiveDateSpecified() As Boolean
            Get
                Return Me.childDisabilityEffectiveDateFieldSpecified
            End Get
            Set
                Me.childDisabilityEffectiveDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildDisability() As String
            Get
                Return Me.childDisabilityField
            End Get
            Set
                Me.childDisabilityField = value
            End Set
        End Property
        
        Public Property ChildServiceClientId() As String
            Get
                Return Me.childServiceClientIdField
            End Get
            Set
                Me.childServiceClientIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildDateOfBirth() As Date
            Get
                Return Me.childDateOfBirthField
            End Get
            Set
                Me.childDateOfBirthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDateOfBirthSpecified() As Boolean
            Get
                Return Me.childDateOfBirthFieldSpecified
            End Get
            Set
                Me.childDateOfBirthFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set
                Me.childCRNField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        Public Property RequestEnrolmentAdvance() As String
            Get
                Return Me.requestEnrolmentAdvanceField
            End Get
            Set
                Me.requestEnrolmentAdvanceField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CancelledEnrolment
        Inherits Object
        
        Private cCBApprovalIdField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private statusField As String
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class EnrolmentCancellation
        Inherits Object
        
        Private faCSIAEnrolmentIdField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private cCBApprovalIdField As String
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class EnrolmentUpdate
        Inherits Object
        
        Private updateCRNField As String
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private childSpecialNeedsEffectiveDateField As Date
        
        Private childSpecialNeedsEffectiveDateFieldSpecified As Boolean
        
        Private childSpecialNeedsField As String
        
        Private serviceProviderEnrolmentReferenceField As String
        
        Private parentGuardianServiceClientIdField As String
        
        Private parentGuardianDateOfBirthField As Date
        
        Private parentGuardianDateOfBirthFieldSpecified As Boolean
        
        Private parentGuardianCRNField As String
        
        Private jFAEligibilityDetailsRequestField As String
        
        Private childIndigenousStatusField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private childDisabilityEffectiveDateField As Date
        
        Private childDisabilityEffectiveDateFieldSpecified As Boolean
        
        Private childDisabilityField As String
        
        Private clearSpecialNeedsField As String
        
        Private clearIndigenousStatusField As String
        
        Private clearEndDateField As String
        
        Private clearDisabilityField As String
        
        Private childServiceClientIdField As String
        
        Private childDateOfBirthField As Date
        
        Private childDateOfBirthFieldSpecified As Boolean
        
        Private childCRNField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private cCBApprovalIdField As String
        
        Public Property UpdateCRN() As String
            Get
                Return Me.updateCRNField
            End Get
            Set
                Me.updateCRNField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildSpecialNeedsEffectiveDate() As Date
            Get
                Return Me.childSpecialNeedsEffectiveDateField
            End Get
            Set
                Me.childSpecialNeedsEffectiveDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildSpecialNeedsEffectiveDateSpecified() As Boolean
            Get
                Return Me.childSpecialNeedsEffectiveDateFieldSpecified
            End Get
            Set
                Me.childSpecialNeedsEffectiveDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildSpecialNeeds() As String
            Get
                Return Me.childSpecialNeedsField
            End Get
            Set
                Me.childSpecialNeedsField = value
            End Set
        End Property
        
        Public Property ServiceProviderEnrolmentReference() As String
            Get
                Return Me.serviceProviderEnrolmentReferenceField
            End Get
            Set
                Me.serviceProviderEnrolmentReferenceField = value
            End Set
        End Property
        
        Public Property ParentGuardianServiceClientId() As String
            Get
                Return Me.parentGuardianServiceClientIdField
            End Get
            Set
                Me.parentGuardianServiceClientIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ParentGuardianDateOfBirth() As Date
            Get
                Return Me.parentGuardianDateOfBirthField
            End Get
            Set
                Me.parentGuardianDateOfBirthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ParentGuardianDateOfBirthSpecified() As Boolean
            Get
                Return Me.parentGuardianDateOfBirthFieldSpecified
            End Get
            Set
                Me.parentGuardianDateOfBirthFieldSpecified = value
            End Set
        End Property
        
        Public Property ParentGuardianCRN() As String
            Get
                Return Me.parentGuardianCRNField
            End Get
            Set
                Me.parentGuardianCRNField = value
            End Set
        End Property
        
        Public Property JFAEligibilityDetailsRequest() As String
            Get
                Return Me.jFAEligibilityDetailsRequestField
            End Get
            Set
                Me.jFAEligibilityDetailsRequestField = value
            End Set
        End Property
        
        Public Property ChildIndigenousStatus() As String
            Get
                Return Me.childIndigenousStatusField
            End Get
            Set
                Me.childIndigenousStatusField = value
            End Set
        End Property
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildDisabilityEffectiveDate() As Date
            Get
                Return Me.childDisabilityEffectiveDateField
            End Get
            Set
                Me.childDisabilityEffectiveDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDisabilityEffectiveDateSpecified() As Boolean
            Get
                Return Me.childDisabilityEffectiveDateFieldSpecified
            End Get
            Set
                Me.childDisabilityEffectiveDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildDisability() As String
            Get
                Return Me.childDisabilityField
            End Get
            Set
                Me.childDisabilityField = value
            End Set
        End Property
        
        Public Property ClearSpecialNeeds() As String
            Get
                Return Me.clearSpecialNeedsField
            End Get
            Set
                Me.clearSpecialNeedsField = value
            End Set
        End Property
        
        Public Property ClearIndigenousStatus() As String
            Get
                Return Me.clearIndigenousStatusField
            End Get
            Set
                Me.clearIndigenousStatusField = value
            End Set
        End Property
        
        Public Property ClearEndDate() As String
            Get
                Return Me.clearEndDateField
            End Get
            Set
                Me.clearEndDateField = value
            End Set
        End Property
        
        Public Property ClearDisability() As String
            Get
                Return Me.clearDisabilityField
            End Get
            Set
                Me.clearDisabilityField = value
            End Set
        End Property
        
        Public Property ChildServiceClientId() As String
            Get
                Return Me.childServiceClientIdField
            End Get
            Set
                Me.childServiceClientIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ChildDateOfBirth() As Date
            Get
                Return Me.childDateOfBirthField
            End Get
            Set
                Me.childDateOfBirthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDateOfBirthSpecified() As Boolean
            Get
                Return Me.childDateOfBirthFieldSpecified
            End Get
            Set
                Me.childDateOfBirthFieldSpecified = value
            End Set
        End Property
        
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set
                Me.childCRNField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
            End Set
        End Property
        
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Carer
        Inherits Object
        
        Private primaryCarerField As String
        
        Private sPPersonnelIdField As String
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private postcodeField As String
        
        Public Property PrimaryCarer() As String
            Get
                Return Me.primaryCarerField
            End Get
            Set
                Me.primaryCarerField = value
            End Set
        End Property
        
        Public Property SPPersonnelId() As String
            Get
                Return Me.sPPersonnelIdField
            End Get
            Set
                Me.sPPersonnelIdField = value
            End Set
        End Property
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set
                Me.postcodeField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class SupportHours
        Inherits Object
        
        Private balanceField As String
        
        Private hoursField As String
        
        Private paymentTypeField As String
        
        Private periodField As String
        
        Private toleranceField As String
        
        Public Property Balance() As String
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        Public Property Hours() As String
            Get
                Return Me.hoursField
            End Get
            Set
                Me.hoursField = value
            End Set
        End Property
        
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        Public Property Period() As String
            Get
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
            End Set
        End Property
        
        Public Property Tolerance() As String
            Get
                Return Me.toleranceField
            End Get
            Set
                Me.toleranceField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Day
        Inherits Object
        
        Private faHCSIAChildIdField As String
        
        Private dayOfCareField As String
        
        Private paymentTypeField As String
        
        Private variableWeekField As String
        
        Public Property FaHCSIAChildId() As String
            Get
                Return Me.faHCSIAChildIdField
            End Get
            Set
                Me.faHCSIAChildIdField = value
            End Set
        End Property
        
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set
                Me.dayOfCareField = value
            End Set
        End Property
        
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        Public Property VariableWeek() As String
            Get
                Return Me.variableWeekField
            End Get
            Set
                Me.variableWeekField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class CareHours
        Inherits Object
        
        Private dayOfCareField As String
        
        Private maximumHrsForSettingField As String
        
        Private paymentTypeField As String
        
        Private dayHoursField As String
        
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set
                Me.dayOfCareField = value
            End Set
        End Property
        
        Public Property MaximumHrsForSetting() As String
            Get
                Return Me.maximumHrsForSettingField
            End Get
            Set
                Me.maximumHrsForSettingField = value
            End Set
        End Property
        
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        Public Property DayHours() As String
            Get
                Return Me.dayHoursField
            End Get
            Set
                Me.dayHoursField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class ISCase
        Inherits Object
        
        Private iSARegionField As String
        
        Private iSCaseIdField As String
        
        Private totalISNonFaceToFaceHrsAllowedField As String
        
        Private backup1CarerFirstNameField As String
        
        Private backup1CarerIdField As String
        
        Private backup1CarerLastNameField As String
        
        Private backup1CarerPostcodeField As String
        
        Private backup2CarerFirstNameField As String
        
        Private backup2CarerIdField As String
        
        Private backup2CarerLastNameField As String
        
        Private backup2CarerPostcodeField As String
        
        Private backup3CarerFirstNameField As String
        
        Private backup3CarerIdField As String
        
        Private backup3CarerLastNameField As String
        
        Private backup3CarerPostcodeField As String
        
        Private typeField As String
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private iSAOrgNameField As String
        
        Private iSFLastNameField As String
        
        Private iSFFirstNameField As String
        
        Private iSNonFaceToFaceHrsBalanceField As String
        
        Private primaryCarerFirstNameField As String
        
        Private primaryCarerIdField As String
        
        Private primaryCarerLastNameField As String
        
        Private primaryCarerPostcodeField As String
        
        Private reviewDateField As Date
        
        Private reviewDateFieldSpecified As Boolean
        
        Private dateLastWithdrawnField As Date
        
        Private dateLastWithdrawnFieldSpecified As Boolean
        
        Private settingField As String
        
        Private dateLastInactivatedField As Date
        
        Private dateLastInactivatedFieldSpecified As Boolean
        
        Private dateLastReactivatedField As Date
        
        Private dateLastReactivatedFieldSpecified As Boolean
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private statusField As String
        
        Private careProvisionField As String
        
        Private careEnvironmentNameField As String
        
        Private iARegionField As String
        
        Private iPFirstNameField As String
        
        Private iPLastNameField As String
        
        Private iAOrgNameField As String
        
        Private listOfCareHoursField() As CareHours
        
        Private listOfDaysField() As Day
        
        Private listOfSupportHoursField() As SupportHours
        
        Private listOfCarersField() As Carer
        
        Public Property ISARegion() As String
            Get
                Return Me.iSARegionField
            End Get
            Set
                Me.iSARegionField = value
            End Set
        End Property
        
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
            End Set
        End Property
        
        Public Property TotalISNonFaceToFaceHrsAllowed() As String
            Get
                Return Me.totalISNonFaceToFaceHrsAllowedField
            End Get
            Set
                Me.totalISNonFaceToFaceHrsAllowedField = value
            End Set
        End Property
        
        Public Property Backup1CarerFirstName() As String
            Get
                Return Me.backup1CarerFirstNameField
            End Get
            Set
                Me.backup1CarerFirstNameField = value
            End Set
        End Property
        
        Public Property Backup1CarerId() As String
            Get
                Return Me.backup1CarerIdField
            End Get
            Set
                Me.backup1CarerIdField = value
            End Set
        End Property
        
        Public Property Backup1CarerLastName() As String
            Get
                Return Me.backup1CarerLastNameField
            End Get
            Set
                Me.backup1CarerLastNameField = value
            End Set
        End Property
        
        Public Property Backup1CarerPostcode() As String
            Get
                Return Me.backup1CarerPostcodeField
            End Get
            Set
                Me.backup1CarerPostcodeField = value
            End Set
        End Property
        
        Public Property Backup2CarerFirstName() As String
            Get
                Return Me.backup2CarerFirstNameField
            End Get
            Set
                Me.backup2CarerFirstNameField = value
            End Set
        End Property
        
        Public Property Backup2CarerId() As String
            Get
                Return Me.backup2CarerIdField
            End Get
            Set
                Me.backup2CarerIdField = value
            End Set
        End Property
        
        Public Property Backup2CarerLastName() As String
            Get
                Return Me.backup2CarerLastNameField
            End Get
            Set
                Me.backup2CarerLastNameField = value
            End Set
        End Property
        
        Public Property Backup2CarerPostcode() As String
            Get
                Return Me.backup2CarerPostcodeField
            End Get
            Set
                Me.backup2CarerPostcodeField = value
            End Set
        End Property
        
        Public Property Backup3CarerFirstName() As String
            Get
                Return Me.backup3CarerFirstNameField
            End Get
            Set
                Me.backup3CarerFirstNameField = value
            End Set
        End Property
        
        Public Property Backup3CarerId() As String
            Get
                Return Me.backup3CarerIdField
            End Get
            Set
                Me.backup3CarerIdField = value
            End Set
        End Property
        
        Public Property Backup3CarerLastName() As String
            Get
                Return Me.backup3CarerLastNameField
            End Get
            Set
                Me.backup3CarerLastNameField = value
            End Set
        End Property
        
        Public Property Backup3CarerPostcode() As String
            Get
                Return Me.backup3CarerPostcodeField
            End Get
            Set
                Me.backup3CarerPostcodeField = value
            End Set
        End Property
        
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set
                Me.endDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ISAOrgName() As String
            Get
                Return Me.iSAOrgNameField
            End Get
            Set
                Me.iSAOrgNameField = value
            End Set
        End Property
        
        Public Property ISFLastName() As String
            Get
                Return Me.iSFLastNameField
            End Get
            Set
                Me.iSFLastNameField = value
            End Set
        End Property
        
        Public Property ISFFirstName() As String
            Get
                Return Me.iSFFirstNameField
            End Get
            Set
                Me.iSFFirstNameField = value
            End Set
        End Property
        
        Public Property ISNonFaceToFaceHrsBalance() As String
            Get
                Return Me.iSNonFaceToFaceHrsBalanceField
            End Get
            Set
                Me.iSNonFaceToFaceHrsBalanceField = value
            End Set
        End Property
        
        Public Property PrimaryCarerFirstName() As String
            Get
                Return Me.primaryCarerFirstNameField
            End Get
            Set
                Me.primaryCarerFirstNameField = value
            End Set
        End Property
        
        Public Property PrimaryCarerId() As String
            Get
                Return Me.primaryCarerIdField
            End Get
            Set
                Me.primaryCarerIdField = value
            End Set
        End Property
        
        Public Property PrimaryCarerLastName() As String
            Get
                Return Me.primaryCarerLastNameField
            End Get
            Set
                Me.primaryCarerLastNameField = value
            End Set
        End Property
        
        Public Property PrimaryCarerPostcode() As String
            Get
                Return Me.primaryCarerPostcodeField
            End Get
            Set
                Me.primaryCarerPostcodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property ReviewDate() As Date
            Get
                Return Me.reviewDateField
            End Get
            Set
                Me.reviewDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ReviewDateSpecified() As Boolean
            Get
                Return Me.reviewDateFieldSpecified
            End Get
            Set
                Me.reviewDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastWithdrawn() As Date
            Get
                Return Me.dateLastWithdrawnField
            End Get
            Set
                Me.dateLastWithdrawnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastWithdrawnSpecified() As Boolean
            Get
                Return Me.dateLastWithdrawnFieldSpecified
            End Get
            Set
                Me.dateLastWithdrawnFieldSpecified = value
            End Set
        End Property
        
        Public Property Setting() As String
            Get
                Return Me.settingField
            End Get
            Set
                Me.settingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastInactivated() As Date
            Get
                Return Me.dateLastInactivatedField
            End Get
            Set
                Me.dateLastInactivatedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastInactivatedSpecified() As Boolean
            Get
                Return Me.dateLastInactivatedFieldSpecified
            End Get
            Set
                Me.dateLastInactivatedFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DateLastReactivated() As Date
            Get
                Return Me.dateLastReactivatedField
            End Get
            Set
                Me.dateLastReactivatedField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateLastReactivatedSpecified() As Boolean
            Get
                Return Me.dateLastReactivatedFieldSpecified
            End Get
            Set
                Me.dateLastReactivatedFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set
                Me.startDateFieldSpecified = value
            End Set
        End Property
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property CareProvision() As String
            Get
                Return Me.careProvisionField
            End Get
            Set
                Me.careProvisionField = value
            End Set
        End Property
        
        Public Property CareEnvironmentName() As String
            Get
                Return Me.careEnvironmentNameField
            End Get
            Set
                Me.careEnvironmentNameField = value
            End Set
        End Property
        
        Public Property IARegion() As String
            Get
                Return Me.iARegionField
            End Get
            Set
                Me.iARegionField = value
            End Set
        End Property
        
        Public Property IPFirstName() As String
            Get
                Return Me.iPFirstNameField
            End Get
            Set
                Me.iPFirstNameField = value
            End Set
        End Property
        
        Public Property IPLastName() As String
            Get
                Return Me.iPLastNameField
            End Get
            Set
                Me.iPLastNameField = value
            End Set
        End Property
        
        Public Property IAOrgName() As String
            Get
                Return Me.iAOrgNameField
            End Get
            Set
                Me.iAOrgNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCareHours() As CareHours()
            Get
                Return Me.listOfCareHoursField
            End Get
            Set
                Me.listOfCareHoursField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfDays() As Day()
            Get
                Return Me.listOfDaysField
            End Get
            Set
                Me.listOfDaysField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfSupportHours() As SupportHours()
            Get
                Return Me.listOfSupportHoursField
            End Get
            Set
                Me.listOfSupportHoursField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCarers() As Carer()
            Get
                Return Me.listOfCarersField
            End Get
            Set
                Me.listOfCarersField = value
            End Set
        End Property
    End Class
    
End Namespace
