' Defines the XML message shapes for an enrolment interface: Payment and JFAEligibility records,
' an Enrolment record that nests arrays of those plus ISCase entries, and request and response
' wrappers for the formalise, update, cancel and create operations. Every class here is a plain
' property bag for System.Xml.Serialization.XmlSerializer, and each public property just reads or
' writes one private backing field with no checks. The serializer turns each public read/write
' property into an XML element named after the property. Optional Decimal and Date values are
' paired with an XmlIgnore'd "...Specified" Boolean, which the serializer reads to decide whether
' to write the element and sets when it reads one. Callers fill these objects before serializing
' and read them back after deserializing. Option Strict Off allows implicit narrowing conversions
' in this file, so assigning a Double to a Decimal property compiles without a cast.
Option Strict Off
Option Explicit On

Namespace CCMSEnrolmentInterface
   
   ''' <summary>
   ''' XmlType places Payment in the interface's XML namespace. Its elements appear wherever a
   ''' member of this type is serialized, such as each item of Enrolment.ListOfPayments.
   ''' XmlSerializer needs a public parameterless constructor, and this class relies on the implicit
   ''' one. Adding a constructor that takes parameters therefore also requires declaring an empty
   ''' one. DebuggerStepThrough makes stepping into these accessors step over them.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class Payment
      
      ''' <summary>
      ''' Backing fields hold exactly what their property was last given. String fields start as
      ''' Nothing, and XmlSerializer omits a Nothing string entirely, whereas an empty string
      ''' produces an empty element.
      ''' </summary>
      Private caseIdField As String
      
      Private caseClaimsIdField As String
      
      Private paymentLineItemIdField As String
      
      ''' <summary>
      ''' A Decimal can't be Nothing, so this starts at 0, and only the matching Specified flag
      ''' tells an absent amount apart from a real zero.
      ''' </summary>
      Private gSTExclusiveAmountField As Decimal
      
      ''' <summary>
      ''' Starts False, so a new Payment writes no GSTExclusiveAmount element until the flag is set.
      ''' </summary>
      Private gSTExclusiveAmountFieldSpecified As Boolean
      
      Private remittanceDescriptionField As String
      
      Private paymentTypeField As String
      
      ''' <summary>
      ''' Starts at the Date default, which is indistinguishable from "not supplied" without
      ''' processingDateFieldSpecified.
      ''' </summary>
      Private processingDateField As Date
      
      ''' <summary>
      ''' Starts False, so a freshly built Payment omits ProcessingDate.
      ''' </summary>
      Private processingDateFieldSpecified As Boolean
      
      Private clearingNumberField As String
      
      Private payeeIdField As String
      
      ''' <summary>
      ''' Same pattern as processingDateField: this value is only meaningful when
      ''' datePaidFieldSpecified is True.
      ''' </summary>
      Private datePaidField As Date
      
      Private datePaidFieldSpecified As Boolean
      
      ''' <summary>
      ''' Reference-number fields are kept as String, so leading zeros and non-digit characters pass
      ''' through unchanged.
      ''' </summary>
      Private invoiceNumberField As String
      
      Private financialYearField As String
      
      Private organisationInvoiceNumberField As String
      
      Private cCBApprovalIdField As String
      
      Private paymentOrRefundField As String
      
      Private offsetIndicatorField As String
      
      Private enrolmentIdField As String
      
      Private attendanceIdField As String
      
      ''' <summary>
      ''' Held separately from gSTExclusiveAmountField; nothing in this class computes one amount
      ''' from the other.
      ''' </summary>
      Private gSTInclusiveAmountField As Decimal
      
      ''' <summary>
      ''' Starts False, so the inclusive amount is left out of the XML until a caller sets the flag.
      ''' </summary>
      Private gSTInclusiveAmountFieldSpecified As Boolean
      
      ''' <summary>
      ''' The element name comes from the property name. Renaming this property renames the CaseId
      ''' element, and the peer reading the XML would no longer match it.
      ''' </summary>
      Public Property CaseId() As String
         Get
            Return Me.caseIdField
         End Get
         Set
            Me.caseIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' XmlSerializer writes elements in the order the properties are declared. Moving this
      ''' property changes where CaseClaimsId appears relative to its neighbours.
      ''' </summary>
      Public Property CaseClaimsId() As String
         Get
            Return Me.caseClaimsIdField
         End Get
         Set
            Me.caseClaimsIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Plain text; no format or length is enforced here, so whatever is assigned is written as
      ''' is.
      ''' </summary>
      Public Property PaymentLineItemId() As String
         Get
            Return Me.paymentLineItemIdField
         End Get
         Set
            Me.paymentLineItemIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written as an xs:decimal only while GSTExclusiveAmountSpecified is True. The setter
      ''' doesn't touch the flag, so assigning 12.50 alone still leaves the element out of the XML.
      ''' </summary>
      Public Property GSTExclusiveAmount() As Decimal
         Get
            Return Me.gSTExclusiveAmountField
         End Get
         Set
            Me.gSTExclusiveAmountField = value
         End Set
      End Property
      
      ''' <summary>
      ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs it with
      ''' GSTExclusiveAmount by the "Specified" suffix, and sets it True when that element is read.
      ''' After deserializing, False means the element was absent and the 0 held in the amount is
      ''' just the default.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property GSTExclusiveAmountSpecified() As Boolean
         Get
            Return Me.gSTExclusiveAmountFieldSpecified
         End Get
         Set
            Me.gSTExclusiveAmountFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Free text; XmlSerializer escapes characters such as &lt; and &amp; when writing, so
      ''' callers assign the raw text.
      ''' </summary>
      Public Property RemittanceDescription() As String
         Get
            Return Me.remittanceDescriptionField
         End Get
         Set
            Me.remittanceDescriptionField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Held as a String with no restriction in this class, so any code value the caller assigns
      ''' is sent unchecked.
      ''' </summary>
      Public Property PaymentType() As String
         Get
            Return Me.paymentTypeField
         End Get
         Set
            Me.paymentTypeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' DataType "date" writes only year, month and day. Any time of day stored here is dropped on
      ''' output, and a value read back carries midnight as its time.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property ProcessingDate() As Date
         Get
            Return Me.processingDateField
         End Get
         Set
            Me.processingDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Governs whether ProcessingDate is written. When False, the element is skipped even if
      ''' ProcessingDate holds a real value.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ProcessingDateSpecified() As Boolean
         Get
            Return Me.processingDateFieldSpecified
         End Get
         Set
            Me.processingDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' As a String, a value such as "00123" keeps its leading zeros through a serialize and
      ''' deserialize round trip.
      ''' </summary>
      Public Property ClearingNumber() As String
         Get
            Return Me.clearingNumberField
         End Get
         Set
            Me.clearingNumberField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Plain text written under the element name PayeeId; it is Nothing and omitted until
      ''' assigned.
      ''' </summary>
      Public Property PayeeId() As String
         Get
            Return Me.payeeIdField
         End Get
         Set
            Me.payeeIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Same date-only mapping as ProcessingDate: the time component is lost when written.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property DatePaid() As Date
         Get
            Return Me.datePaidField
         End Get
         Set
            Me.datePaidField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Left False, DatePaid is omitted even if assigned, and a reader then sees DatePaid as the
      ''' Date default.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property DatePaidSpecified() As Boolean
         Get
            Return Me.datePaidFieldSpecified
         End Get
         Set
            Me.datePaidFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Kept as text; nothing here relates it to OrganisationInvoiceNumber.
      ''' </summary>
      Public Property InvoiceNumber() As String
         Get
            Return Me.invoiceNumberField
         End Get
         Set
            Me.invoiceNumberField = value
         End Set
      End Property
      
      ''' <summary>
      ''' A String, so no year format is imposed; the value is written exactly as assigned.
      ''' </summary>
      Public Property FinancialYear() As String
         Get
            Return Me.financialYearField
         End Get
         Set
            Me.financialYearField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Independent of InvoiceNumber; both can be set, either one, or neither.
      ''' </summary>
      Public Property OrganisationInvoiceNumber() As String
         Get
            Return Me.organisationInvoiceNumberField
         End Get
         Set
            Me.organisationInvoiceNumberField = value
         End Set
      End Property
      
      ''' <summary>
      ''' A separate copy from Enrolment.CCBApprovalId; nothing keeps the two in step when a Payment
      ''' sits inside an Enrolment.
      ''' </summary>
      Public Property CCBApprovalId() As String
         Get
            Return Me.cCBApprovalIdField
         End Get
         Set
            Me.cCBApprovalIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Typed as String rather than Boolean, so any text is accepted and written verbatim.
      ''' </summary>
      Public Property PaymentOrRefund() As String
         Get
            Return Me.paymentOrRefundField
         End Get
         Set
            Me.paymentOrRefundField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Plain text with no fixed set of values in this class.
      ''' </summary>
      Public Property OffsetIndicator() As String
         Get
            Return Me.offsetIndicatorField
         End Get
         Set
            Me.offsetIndicatorField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Stored per payment; nothing checks it against the enclosing Enrolment's identifiers.
      ''' </summary>
      Public Property EnrolmentId() As String
         Get
            Return Me.enrolmentIdField
         End Get
         Set
            Me.enrolmentIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Text written as the AttendanceId element, omitted while Nothing.
      ''' </summary>
      Public Property AttendanceId() As String
         Get
            Return Me.attendanceIdField
         End Get
         Set
            Me.attendanceIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Stored independently of GSTExclusiveAmount, and no tax arithmetic is done here. If a
      ''' caller changes one amount, the other is left as it was.
      ''' </summary>
      Public Property GSTInclusiveAmount() As Decimal
         Get
            Return Me.gSTInclusiveAmountField
         End Get
         Set
            Me.gSTInclusiveAmountField = value
         End Set
      End Property
      
      ''' <summary>
      ''' With both amount flags False, a serialized Payment contains neither amount element, even
      ''' if both values are nonzero.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property GSTInclusiveAmountSpecified() As Boolean
         Get
            Return Me.gSTInclusiveAmountFieldSpecified
         End Get
         Set
            Me.gSTInclusiveAmountFieldSpecified = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' JFAEligibility records travel as items of Enrolment.ListOfJFAEligibility. Their date fields
   ''' mix two XML mappings: JFADetailsUpdated carries a time of day, while StartDate and EndDate
   ''' don't.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class JFAEligibility
      
      ''' <summary>
      ''' Kept as text, so no numeric parsing or range check happens on assignment.
      ''' </summary>
      Private daysField As String
      
      Private commentsField As String
      
      Private idField As String
      
      ''' <summary>
      ''' Unlike startDateField and endDateField, this one has no date-only mapping, so its time of
      ''' day survives serialization.
      ''' </summary>
      Private jFADetailsUpdatedField As Date
      
      ''' <summary>
      ''' Starts False; JFADetailsUpdated is omitted from a new record until this is set.
      ''' </summary>
      Private jFADetailsUpdatedFieldSpecified As Boolean
      
      Private startDateField As Date
      
      ''' <summary>
      ''' Each Date field here has its own flag, so StartDate can be sent without EndDate or the
      ''' reverse.
      ''' </summary>
      Private startDateFieldSpecified As Boolean
      
      Private endDateField As Date
      
      Private endDateFieldSpecified As Boolean
      
      ''' <summary>
      ''' A String, so "5" and "05" are stored and written exactly as given. Callers needing a
      ''' number must parse it themselves.
      ''' </summary>
      Public Property Days() As String
         Get
            Return Me.daysField
         End Get
         Set
            Me.daysField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Free text; markup characters are escaped by the serializer on output.
      ''' </summary>
      Public Property Comments() As String
         Get
            Return Me.commentsField
         End Get
         Set
            Me.commentsField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written as the Id element; its uniqueness within the list is not checked here.
      ''' </summary>
      Public Property Id() As String
         Get
            Return Me.idField
         End Get
         Set
            Me.idField = value
         End Set
      End Property
      
      ''' <summary>
      ''' With no DataType attribute, the Date maps to xs:dateTime, so date and time of day are both
      ''' written.
      ''' </summary>
      Public Property JFADetailsUpdated() As Date
         Get
            Return Me.jFADetailsUpdatedField
         End Get
         Set
            Me.jFADetailsUpdatedField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Set by the serializer when a JFADetailsUpdated element is read; it must be set by hand
      ''' before writing.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property JFADetailsUpdatedSpecified() As Boolean
         Get
            Return Me.jFADetailsUpdatedFieldSpecified
         End Get
         Set
            Me.jFADetailsUpdatedFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Date-only mapping: a value carrying 14:30 is written as the bare date, and it reads back
      ''' at midnight.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property StartDate() As Date
         Get
            Return Me.startDateField
         End Get
         Set
            Me.startDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Controls whether StartDate is written at all; when False, the StartDate value is ignored
      ''' on output.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property StartDateSpecified() As Boolean
         Get
            Return Me.startDateFieldSpecified
         End Get
         Set
            Me.startDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' No ordering rule ties EndDate to StartDate here; an EndDate earlier than StartDate is
      ''' stored and written unchanged.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property EndDate() As Date
         Get
            Return Me.endDateField
         End Get
         Set
            Me.endDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Leaving this False while StartDateSpecified is True sends a start without an end.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property EndDateSpecified() As Boolean
         Get
            Return Me.endDateFieldSpecified
         End Get
         Set
            Me.endDateFieldSpecified = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Enrolment is the main record and is used by the formalise and update responses. It holds
   ''' child, parent or guardian, authorised-person, CCB and nanny fields, plus three nested arrays.
   ''' As elsewhere, optional Dates and Decimals depend on their Specified flags. startDateField is
   ''' the one Date with no flag, so it is written on every serialization.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class Enrolment
      
      ''' <summary>
      ''' The update and formalise authorised-person groups each hold an Id, FirstName and LastName
      ''' as separate strings, and nothing links the two groups.
      ''' </summary>
      Private updateAuthorisedPersonLastNameField As String
      
      Private updateAuthorisedPersonIdField As String
      
      Private updateAuthorisedPersonFirstNameField As String
      
      Private childSpecialNeedsField As String
      
      Private parentGuardianServiceClientIdField As String
      
      ''' <summary>
      ''' A String rather than a Boolean, so any text assigned is passed through unchanged.
      ''' </summary>
      Private jFAEligibilityDetailsRequestField As String
      
      Private childIndigenousStatusField As String
      
      ''' <summary>
      ''' This and the next two Date fields each rely on their own Specified flag to appear in the
      ''' XML.
      ''' </summary>
      Private childSpecialNeedsEffectiveDateField As Date
      
      Private childSpecialNeedsEffectiveDateFieldSpecified As Boolean
      
      Private formalisedDateField As Date
      
      Private formalisedDateFieldSpecified As Boolean
      
      Private childDisabilityEffectiveDateField As Date
      
      Private childDisabilityEffectiveDateFieldSpecified As Boolean
      
      Private formaliseAuthorisedPersonLastNameField As String
      
      Private formaliseAuthorisedPersonIdField As String
      
      Private formaliseAuthorisedPersonFirstNameField As String
      
      ''' <summary>
      ''' The parent and child identifiers in this block are plain strings; no cross-check against
      ''' the CRN or service-client ids is made here.
      ''' </summary>
      Private faHCSIAParentIdField As String
      
      Private faHCSIAChildIdField As String
      
      Private childDisabilityField As String
      
      Private childServiceClientIdField As String
      
      Private cCRMethodField As String
      
      Private cCBApprovalIdField As String
      
      Private faCSIAEnrolmentIdField As String
      
      Private serviceProviderEnrolmentReferenceField As String
      
      Private typeField As String
      
      ''' <summary>
      ''' Has no Specified partner, so StartDate is written on every serialization. An unset value
      ''' goes out as the Date default rather than being omitted.
      ''' </summary>
      Private startDateField As Date
      
      ''' <summary>
      ''' Unlike startDateField, this is optional because of endDateFieldSpecified.
      ''' </summary>
      Private endDateField As Date
      
      Private endDateFieldSpecified As Boolean
      
      Private statusField As String
      
      Private serviceTypeField As String
      
      Private childCRNField As String
      
      Private childFirstNameField As String
      
      Private childMiddleNameField As String
      
      Private childLastNameField As String
      
      ''' <summary>
      ''' Optional date, only written when deemedExitDateFieldSpecified is True.
      ''' </summary>
      Private deemedExitDateField As Date
      
      Private deemedExitDateFieldSpecified As Boolean
      
      ''' <summary>
      ''' The child's and the parent's dates of birth each have their own flag, so either can be
      ''' sent without the other.
      ''' </summary>
      Private childDateOfBirthField As Date
      
      Private childDateOfBirthFieldSpecified As Boolean
      
      Private childGenderField As String
      
      Private parentGuardianCRNField As String
      
      Private parentGuardianFirstNameField As String
      
      Private parentGuardianMiddleNameField As String
      
      Private parentGuardianLastNameField As String
      
      Private parentGuardianDateOfBirthField As Date
      
      Private parentGuardianDateOfBirthFieldSpecified As Boolean
      
      Private parentGuardianGenderField As String
      
      ''' <summary>
      ''' Starts at 0; without enrolmentAdvanceAmountFieldSpecified, a zero advance can't be told
      ''' apart from no advance.
      ''' </summary>
      Private enrolmentAdvanceAmountField As Decimal
      
      Private enrolmentAdvanceAmountFieldSpecified As Boolean
      
      Private enrolmentAdvanceStatusField As String
      
      Private cCBEligibleHoursField As String
      
      Private cCBMethodField As String
      
      Private cCBTypeField As String
      
      ''' <summary>
      ''' A Decimal with no range check, so any value the caller assigns is written as given.
      ''' </summary>
      Private cCBPercentageField As Decimal
      
      Private cCBPercentageFieldSpecified As Boolean
      
      Private cCBParentChildStatusField As String
      
      Private cCBParentChildStartDateField As Date
      
      Private cCBParentChildStartDateFieldSpecified As Boolean
      
      ''' <summary>
      ''' Maps to xs:dateTime, so unlike the date-only fields it keeps its time of day.
      ''' </summary>
      Private cCBDetailsUpdatedField As Date
      
      Private cCBDetailsUpdatedFieldSpecified As Boolean
      
      ''' <summary>
      ''' Backs an xs:integer element but is held as text, so values beyond the range of Long
      ''' survive. No numeric conversion happens in this class.
      ''' </summary>
      Private yTDAbsencesField As String
      
      Private requestEnrolmentAdvanceField As String
      
      Private nannyEligibilityIdField As String
      
      Private nannyApplicationReferenceNumberField As String
      
      Private nannyEligibilityStatusField As String
      
      ''' <summary>
      ''' Held as a String although it names a date, so no date formatting or parsing is applied:
      ''' the text goes out exactly as assigned.
      ''' </summary>
      Private nannyEligibilityEffectiveDateField As String
      
      ''' <summary>
      ''' The three nanny Decimals below each have their own Specified flag and start at 0.
      ''' </summary>
      Private nannyHouseholdIncomeField As Decimal
      
      Private nannyHouseholdIncomeFieldSpecified As Boolean
      
      Private nannyApprovedHoursField As Decimal
      
      Private nannyApprovedHoursFieldSpecified As Boolean
      
      Private nannyCurrentSubsidyPercentageField As Decimal
      
      Private nannyCurrentSubsidyPercentageFieldSpecified As Boolean
      
      ''' <summary>
      ''' Also a String despite the name, so it is not mapped to xs:dateTime like
      ''' cCBDetailsUpdatedField.
      ''' </summary>
      Private nannyEligibilityUpdatedField As String
      
      ''' <summary>
      ''' The three array fields start as Nothing, and a Nothing array writes no wrapper element at
      ''' all.
      ''' </summary>
      Private listOfJFAEligibilityField() As JFAEligibility
      
      Private listOfPaymentsField() As Payment
      
      Private listOfISCasesField() As ISCase
      
      ''' <summary>
      ''' The element name matches the property name exactly, so renaming changes the XML the peer
      ''' sees.
      ''' </summary>
      Public Property UpdateAuthorisedPersonLastName() As String
         Get
            Return Me.updateAuthorisedPersonLastNameField
         End Get
         Set
            Me.updateAuthorisedPersonLastNameField = value
         End Set
      End Property
      
      Public Property UpdateAuthorisedPersonId() As String
         Get
            Return Me.updateAuthorisedPersonIdField
         End Get
         Set
            Me.updateAuthorisedPersonIdField = value
         End Set
      End Property
      
      Public Property UpdateAuthorisedPersonFirstName() As String
         Get
            Return Me.updateAuthorisedPersonFirstNameField
         End Get
         Set
            Me.updateAuthorisedPersonFirstNameField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Plain text with no set of allowed values enforced in this class.
      ''' </summary>
      Public Property ChildSpecialNeeds() As String
         Get
            Return Me.childSpecialNeedsField
         End Get
         Set
            Me.childSpecialNeedsField = value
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
      
      ''' <summary>
      ''' Whatever text is assigned is written as is; the class gives it no special meaning.
      ''' </summary>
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
      
      ''' <summary>
      ''' Date-only mapping; only written while ChildSpecialNeedsEffectiveDateSpecified is True.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property ChildSpecialNeedsEffectiveDate() As Date
         Get
            Return Me.childSpecialNeedsEffectiveDateField
         End Get
         Set
            Me.childSpecialNeedsEffectiveDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Set True by the serializer when the element is present in incoming XML.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ChildSpecialNeedsEffectiveDateSpecified() As Boolean
         Get
            Return Me.childSpecialNeedsEffectiveDateFieldSpecified
         End Get
         Set
            Me.childSpecialNeedsEffectiveDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written without a time of day, and only when FormalisedDateSpecified is True.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property FormalisedDate() As Date
         Get
            Return Me.formalisedDateField
         End Get
         Set
            Me.formalisedDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Controls whether FormalisedDate appears in the XML; assigning FormalisedDate alone does
      ''' not set it.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property FormalisedDateSpecified() As Boolean
         Get
            Return Me.formalisedDateFieldSpecified
         End Get
         Set
            Me.formalisedDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Same date-only, flag-controlled pattern as ChildSpecialNeedsEffectiveDate.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property ChildDisabilityEffectiveDate() As Date
         Get
            Return Me.childDisabilityEffectiveDateField
         End Get
         Set
            Me.childDisabilityEffectiveDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Left False, ChildDisabilityEffectiveDate is omitted even when ChildDisability holds a
      ''' value.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property ChildDisabilityEffectiveDateSpecified() As Boolean
         Get
            Return Me.childDisabilityEffectiveDateFieldSpecified
         End Get
         Set
            Me.childDisabilityEffectiveDateFieldSpecified = value
         End Set
      End Property
      
      Public Property FormaliseAuthorisedPersonLastName() As String
         Get
            Return Me.formaliseAuthorisedPersonLastNameField
         End Get
         Set
            Me.formaliseAuthorisedPersonLastNameField = value
         End Set
      End Property
      
      Public Property FormaliseAuthorisedPersonId() As String
         Get
            Return Me.formaliseAuthorisedPersonIdField
         End Get
         Set
            Me.formaliseAuthorisedPersonIdField = value
         End Set
      End Property
      
      Public Property FormaliseAuthorisedPersonFirstName() As String
         Get
            Return Me.formaliseAuthorisedPersonFirstNameField
         End Get
         Set
            Me.formaliseAuthorisedPersonFirstNameField = value
         End Set
      End Property
      
      ''' <summary>
      ''' FaHCSIAParentId and FaHCSIAChildId are separate strings; neither is derived from the CRN
      ''' properties.
      ''' </summary>
      Public Property FaHCSIAParentId() As String
         Get
            Return Me.faHCSIAParentIdField
         End Get
         Set
            Me.faHCSIAParentIdField = value
         End Set
      End Property
      
      Public Property FaHCSIAChildId() As String
         Get
            Return Me.faHCSIAChildIdField
         End Get
         Set
            Me.faHCSIAChildIdField = value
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
      
      ''' <summary>
      ''' CCRMethod is independent of CCBMethod; both are plain strings.
      ''' </summary>
      Public Property CCRMethod() As String
         Get
            Return Me.cCRMethodField
         End Get
         Set
            Me.cCRMethodField = value
         End Set
      End Property
      
      ''' <summary>
      ''' A separate copy from each Payment's CCBApprovalId; no propagation happens between them.
      ''' </summary>
      Public Property CCBApprovalId() As String
         Get
            Return Me.cCBApprovalIdField
         End Get
         Set
            Me.cCBApprovalIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Stored as text; the class does not compare it with ServiceProviderEnrolmentReference.
      ''' </summary>
      Public Property FaCSIAEnrolmentId() As String
         Get
            Return Me.faCSIAEnrolmentIdField
         End Get
         Set
            Me.faCSIAEnrolmentIdField = value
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
      
      ''' <summary>
      ''' A String, so any value is accepted; callers that branch on it must compare the text
      ''' themselves.
      ''' </summary>
      Public Property Type() As String
         Get
            Return Me.typeField
         End Get
         Set
            Me.typeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written on every serialization because it has no Specified flag. An Enrolment that never
      ''' set it sends the Date default, time dropped by the date-only mapping.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property StartDate() As Date
         Get
            Return Me.startDateField
         End Get
         Set
            Me.startDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Optional, unlike StartDate: it is written only when EndDateSpecified is True.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property EndDate() As Date
         Get
            Return Me.endDateField
         End Get
         Set
            Me.endDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Set this True together with EndDate; assigning EndDate alone leaves it out of the XML.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property EndDateSpecified() As Boolean
         Get
            Return Me.endDateFieldSpecified
         End Get
         Set
            Me.endDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Text with no enumeration enforced here; unexpected values pass through both ways.
      ''' </summary>
      Public Property Status() As String
         Get
            Return Me.statusField
         End Get
         Set
            Me.statusField = value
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
      
      ''' <summary>
      ''' ChildCRN and ParentGuardianCRN are kept as strings, preserving leading zeros and any
      ''' letters.
      ''' </summary>
      Public Property ChildCRN() As String
         Get
            Return Me.childCRNField
         End Get
         Set
            Me.childCRNField = value
         End Set
      End Property
      
      ''' <summary>
      ''' The three name parts are written as separate elements; a Nothing middle name is simply
      ''' omitted.
      ''' </summary>
      Public Property ChildFirstName() As String
         Get
            Return Me.childFirstNameField
         End Get
         Set
            Me.childFirstNameField = value
         End Set
      End Property
      
      Public Property ChildMiddleName() As String
         Get
            Return Me.childMiddleNameField
         End Get
         Set
            Me.childMiddleNameField = value
         End Set
      End Property
      
      Public Property ChildLastName() As String
         Get
            Return Me.childLastNameField
         End Get
         Set
            Me.childLastNameField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Only written when DeemedExitDateSpecified is True; the time of day is dropped.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property DeemedExitDate() As Date
         Get
            Return Me.deemedExitDateField
         End Get
         Set
            Me.deemedExitDateField = value
         End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property DeemedExitDateSpecified() As Boolean
         Get
            Return Me.deemedExitDateFieldSpecified
         End Get
         Set
            Me.deemedExitDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Date-only mapping, guarded by ChildDateOfBirthSpecified.
      ''' </summary>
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
      
      ''' <summary>
      ''' ChildGender and ParentGuardianGender are free strings with no fixed set of values here.
      ''' </summary>
      Public Property ChildGender() As String
         Get
            Return Me.childGenderField
         End Get
         Set
            Me.childGenderField = value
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
      
      Public Property ParentGuardianFirstName() As String
         Get
            Return Me.parentGuardianFirstNameField
         End Get
         Set
            Me.parentGuardianFirstNameField = value
         End Set
      End Property
      
      Public Property ParentGuardianMiddleName() As String
         Get
            Return Me.parentGuardianMiddleNameField
         End Get
         Set
            Me.parentGuardianMiddleNameField = value
         End Set
      End Property
      
      Public Property ParentGuardianLastName() As String
         Get
            Return Me.parentGuardianLastNameField
         End Get
         Set
            Me.parentGuardianLastNameField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Same date-only, flag-controlled pattern as ChildDateOfBirth.
      ''' </summary>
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
      
      Public Property ParentGuardianGender() As String
         Get
            Return Me.parentGuardianGenderField
         End Get
         Set
            Me.parentGuardianGenderField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written as xs:decimal only when EnrolmentAdvanceAmountSpecified is True.
      ''' </summary>
      Public Property EnrolmentAdvanceAmount() As Decimal
         Get
            Return Me.enrolmentAdvanceAmountField
         End Get
         Set
            Me.enrolmentAdvanceAmountField = value
         End Set
      End Property
      
      ''' <summary>
      ''' After deserializing, False means no amount element arrived and the 0 held in the amount is
      ''' just the default.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property EnrolmentAdvanceAmountSpecified() As Boolean
         Get
            Return Me.enrolmentAdvanceAmountFieldSpecified
         End Get
         Set
            Me.enrolmentAdvanceAmountFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' Independent of RequestEnrolmentAdvance; nothing here derives one from the other.
      ''' </summary>
      Public Property EnrolmentAdvanceStatus() As String
         Get
            Return Me.enrolmentAdvanceStatusField
         End Get
         Set
            Me.enrolmentAdvanceStatusField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Text, not a number: a value such as "50.5" is kept verbatim and never parsed.
      ''' </summary>
      Public Property CCBEligibleHours() As String
         Get
            Return Me.cCBEligibleHoursField
         End Get
         Set
            Me.cCBEligibleHoursField = value
         End Set
      End Property
      
      Public Property CCBMethod() As String
         Get
            Return Me.cCBMethodField
         End Get
         Set
            Me.cCBMethodField = value
         End Set
      End Property
      
      Public Property CCBType() As String
         Get
            Return Me.cCBTypeField
         End Get
         Set
            Me.cCBTypeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written only while CCBPercentageSpecified is True; no scale or bounds are applied.
      ''' </summary>
      Public Property CCBPercentage() As Decimal
         Get
            Return Me.cCBPercentageField
         End Get
         Set
            Me.cCBPercentageField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Set by the serializer on read when the CCBPercentage element is present.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property CCBPercentageSpecified() As Boolean
         Get
            Return Me.cCBPercentageFieldSpecified
         End Get
         Set
            Me.cCBPercentageFieldSpecified = value
         End Set
      End Property
      
      Public Property CCBParentChildStatus() As String
         Get
            Return Me.cCBParentChildStatusField
         End Get
         Set
            Me.cCBParentChildStatusField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Date-only mapping, emitted only with CCBParentChildStartDateSpecified set.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
      Public Property CCBParentChildStartDate() As Date
         Get
            Return Me.cCBParentChildStartDateField
         End Get
         Set
            Me.cCBParentChildStartDateField = value
         End Set
      End Property
      
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property CCBParentChildStartDateSpecified() As Boolean
         Get
            Return Me.cCBParentChildStartDateFieldSpecified
         End Get
         Set
            Me.cCBParentChildStartDateFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' No DataType attribute, so it serializes as xs:dateTime including the time of day.
      ''' </summary>
      Public Property CCBDetailsUpdated() As Date
         Get
            Return Me.cCBDetailsUpdatedField
         End Get
         Set
            Me.cCBDetailsUpdatedField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Governs whether CCBDetailsUpdated is written; it starts False.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property CCBDetailsUpdatedSpecified() As Boolean
         Get
            Return Me.cCBDetailsUpdatedFieldSpecified
         End Get
         Set
            Me.cCBDetailsUpdatedFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' The xs:integer content stays a string, so code that needs a count must parse it.
      ''' Integer.Parse throws on Nothing, which is what an absent element leaves.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
      Public Property YTDAbsences() As String
         Get
            Return Me.yTDAbsencesField
         End Get
         Set
            Me.yTDAbsencesField = value
         End Set
      End Property
      
      ''' <summary>
      ''' A String flag of sorts; any text is accepted and written unchanged.
      ''' </summary>
      Public Property RequestEnrolmentAdvance() As String
         Get
            Return Me.requestEnrolmentAdvanceField
         End Get
         Set
            Me.requestEnrolmentAdvanceField = value
         End Set
      End Property
      
      Public Property NannyEligibilityId() As String
         Get
            Return Me.nannyEligibilityIdField
         End Get
         Set
            Me.nannyEligibilityIdField = value
         End Set
      End Property
      
      Public Property NannyApplicationReferenceNumber() As String
         Get
            Return Me.nannyApplicationReferenceNumberField
         End Get
         Set
            Me.nannyApplicationReferenceNumberField = value
         End Set
      End Property
      
      Public Property NannyEligibilityStatus() As String
         Get
            Return Me.nannyEligibilityStatusField
         End Get
         Set
            Me.nannyEligibilityStatusField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Unlike the Date properties, no xs:date mapping applies: the text is written as assigned.
      ''' </summary>
      Public Property NannyEligibilityEffectiveDate() As String
         Get
            Return Me.nannyEligibilityEffectiveDateField
         End Get
         Set
            Me.nannyEligibilityEffectiveDateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' The nanny Decimals are only written when their own Specified flags are set.
      ''' </summary>
      Public Property NannyHouseholdIncome() As Decimal
         Get
            Return Me.nannyHouseholdIncomeField
         End Get
         Set
            Me.nannyHouseholdIncomeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Left False, NannyHouseholdIncome is skipped on output even when nonzero.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NannyHouseholdIncomeSpecified() As Boolean
         Get
            Return Me.nannyHouseholdIncomeFieldSpecified
         End Get
         Set
            Me.nannyHouseholdIncomeFieldSpecified = value
         End Set
      End Property
      
      Public Property NannyApprovedHours() As Decimal
         Get
            Return Me.nannyApprovedHoursField
         End Get
         Set
            Me.nannyApprovedHoursField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Controls whether NannyApprovedHours is emitted; set by the serializer when reading.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NannyApprovedHoursSpecified() As Boolean
         Get
            Return Me.nannyApprovedHoursFieldSpecified
         End Get
         Set
            Me.nannyApprovedHoursFieldSpecified = value
         End Set
      End Property
      
      Public Property NannyCurrentSubsidyPercentage() As Decimal
         Get
            Return Me.nannyCurrentSubsidyPercentageField
         End Get
         Set
            Me.nannyCurrentSubsidyPercentageField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Must be set True for NannyCurrentSubsidyPercentage to reach the XML.
      ''' </summary>
      <System.Xml.Serialization.XmlIgnoreAttribute()>  _
      Public Property NannyCurrentSubsidyPercentageSpecified() As Boolean
         Get
            Return Me.nannyCurrentSubsidyPercentageFieldSpecified
         End Get
         Set
            Me.nannyCurrentSubsidyPercentageFieldSpecified = value
         End Set
      End Property
      
      ''' <summary>
      ''' A String, so no dateTime formatting applies, unlike CCBDetailsUpdated.
      ''' </summary>
      Public Property NannyEligibilityUpdated() As String
         Get
            Return Me.nannyEligibilityUpdatedField
         End Get
         Set
            Me.nannyEligibilityUpdatedField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Serialized as a ListOfJFAEligibility wrapper element holding one child element per item.
      ''' IsNullable false means a Nothing slot produces no element rather than an xsi:nil entry.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
      Public Property ListOfJFAEligibility() As JFAEligibility()
         Get
            Return Me.listOfJFAEligibilityField
         End Get
         Set
            Me.listOfJFAEligibilityField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Same wrapper-plus-items layout as ListOfJFAEligibility. Each Payment item is written with
      ''' its own Specified-flag rules.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
      Public Property ListOfPayments() As Payment()
         Get
            Return Me.listOfPaymentsField
         End Get
         Set
            Me.listOfPaymentsField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Wrapper element holding one element per ISCase. Leaving the array as Nothing omits the
      ''' wrapper entirely.
      ''' </summary>
      <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
      Public Property ListOfISCases() As ISCase()
         Get
            Return Me.listOfISCasesField
         End Get
         Set
            Me.listOfISCasesField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' AnonymousType maps this class to a type declared inline in the schema rather than a named
   ''' type. It is the response shape of the formalise operation: a transaction id, return fields
   ''' and the resulting Enrolment.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class FormaliseEnrolment_Output
      
      Private transactionIdField As String
      
      ''' <summary>
      ''' Backs an xs:integer element as text; it is Nothing when the response carried no
      ''' ReturnCode.
      ''' </summary>
      Private returnCodeField As String
      
      Private returnErrorField As String
      
      Private returnMessageField As String
      
      ''' <summary>
      ''' Starts as Nothing, and a Nothing Enrolment writes no element.
      ''' </summary>
      Private enrolmentField As Enrolment
      
      ''' <summary>
      ''' Plain text; nothing in this class ties it to the TransactionId of any request object.
      ''' </summary>
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Held as a String, so a caller testing the code must parse it or compare the text. An
      ''' absent element leaves Nothing.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
      Public Property ReturnCode() As String
         Get
            Return Me.returnCodeField
         End Get
         Set
            Me.returnCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' ReturnError and ReturnMessage are independent strings; either, both or neither may be
      ''' present.
      ''' </summary>
      Public Property ReturnError() As String
         Get
            Return Me.returnErrorField
         End Get
         Set
            Me.returnErrorField = value
         End Set
      End Property
      
      Public Property ReturnMessage() As String
         Get
            Return Me.returnMessageField
         End Get
         Set
            Me.returnMessageField = value
         End Set
      End Property
      
      ''' <summary>
      ''' The whole Enrolment is nested here and follows its own omission rules for optional fields.
      ''' </summary>
      Public Property Enrolment() As Enrolment
         Get
            Return Me.enrolmentField
         End Get
         Set
            Me.enrolmentField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Request shape for the update operation. In declaration order, SourceSystemCode is written
   ''' first, then EnrolmentUpdate, then TransactionId.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class UpdateEnrolment_Input
      
      ''' <summary>
      ''' Starts as Nothing and is omitted from the XML until assigned.
      ''' </summary>
      Private sourceSystemCodeField As String
      
      ''' <summary>
      ''' Holds the update payload; a Nothing value writes no EnrolmentUpdate element.
      ''' </summary>
      Private enrolmentUpdateField As EnrolmentUpdate
      
      Private transactionIdField As String
      
      ''' <summary>
      ''' Written first in this request; moving the property changes the element order.
      ''' </summary>
      Public Property SourceSystemCode() As String
         Get
            Return Me.sourceSystemCodeField
         End Get
         Set
            Me.sourceSystemCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' The payload object is serialized in place under an element named EnrolmentUpdate.
      ''' </summary>
      Public Property EnrolmentUpdate() As EnrolmentUpdate
         Get
            Return Me.enrolmentUpdateField
         End Get
         Set
            Me.enrolmentUpdateField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written last in this request, after the payload element.
      ''' </summary>
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Response shape for the update operation, with the same members as FormaliseEnrolment_Output.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class UpdateEnrolment_Output
      
      ''' <summary>
      ''' Returned text only; no link to the request's TransactionId exists in this class.
      ''' </summary>
      Private transactionIdField As String
      
      Private returnCodeField As String
      
      Private returnErrorField As String
      
      Private returnMessageField As String
      
      Private enrolmentField As Enrolment
      
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' xs:integer kept as text; parse before any numeric comparison.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
      Public Property ReturnCode() As String
         Get
            Return Me.returnCodeField
         End Get
         Set
            Me.returnCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Nothing when the response had no ReturnError element.
      ''' </summary>
      Public Property ReturnError() As String
         Get
            Return Me.returnErrorField
         End Get
         Set
            Me.returnErrorField = value
         End Set
      End Property
      
      Public Property ReturnMessage() As String
         Get
            Return Me.returnMessageField
         End Get
         Set
            Me.returnMessageField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Nothing when the response carried no Enrolment element, so check before dereferencing.
      ''' </summary>
      Public Property Enrolment() As Enrolment
         Get
            Return Me.enrolmentField
         End Get
         Set
            Me.enrolmentField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Request shape for the cancel operation. Here the payload EnrolmentCancellation comes first,
   ''' ahead of SourceSystemCode and TransactionId.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class CancelEnrolment_Input
      
      ''' <summary>
      ''' A Nothing cancellation payload is simply omitted from the request XML.
      ''' </summary>
      Private enrolmentCancellationField As EnrolmentCancellation
      
      Private sourceSystemCodeField As String
      
      Private transactionIdField As String
      
      ''' <summary>
      ''' Declared first, so its element precedes SourceSystemCode in the output.
      ''' </summary>
      Public Property EnrolmentCancellation() As EnrolmentCancellation
         Get
            Return Me.enrolmentCancellationField
         End Get
         Set
            Me.enrolmentCancellationField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Same text field as in the other inputs, but written second here.
      ''' </summary>
      Public Property SourceSystemCode() As String
         Get
            Return Me.sourceSystemCodeField
         End Get
         Set
            Me.sourceSystemCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Declared last, so it is written after the other two members.
      ''' </summary>
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Response shape for the cancel operation. It returns a CancelledEnrolment rather than a full
   ''' Enrolment.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class CancelEnrolment_Output
      
      Private transactionIdField As String
      
      Private returnCodeField As String
      
      Private returnErrorField As String
      
      Private returnMessageField As String
      
      ''' <summary>
      ''' Starts as Nothing; absent from the response means it stays Nothing after reading.
      ''' </summary>
      Private cancelledEnrolmentField As CancelledEnrolment
      
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
      
      ''' <summary>
      ''' ReturnCode as xs:integer text, as in the other outputs.
      ''' </summary>
      <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
      Public Property ReturnCode() As String
         Get
            Return Me.returnCodeField
         End Get
         Set
            Me.returnCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Free text copied as received; nothing here interprets it.
      ''' </summary>
      Public Property ReturnError() As String
         Get
            Return Me.returnErrorField
         End Get
         Set
            Me.returnErrorField = value
         End Set
      End Property
      
      Public Property ReturnMessage() As String
         Get
            Return Me.returnMessageField
         End Get
         Set
            Me.returnMessageField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Nothing when the response omits this element, so callers must check before use.
      ''' </summary>
      Public Property CancelledEnrolment() As CancelledEnrolment
         Get
            Return Me.cancelledEnrolmentField
         End Get
         Set
            Me.cancelledEnrolmentField = value
         End Set
      End Property
   End Class
   
   ''' <summary>
   ''' Request shape for the create operation. Its NewEnrolment payload is written first, then
   ''' SourceSystemCode and TransactionId.
   ''' </summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
    System.SerializableAttribute(),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://facsia.gov.au/interfaces")>  _
   Public Class CreateEnrolment_Input
      
      ''' <summary>
      ''' A Nothing payload writes no NewEnrolment element at all.
      ''' </summary>
      Private newEnrolmentField As NewEnrolment
      
      Private sourceSystemCodeField As String
      
      Private transactionIdField As String
      
      ''' <summary>
      ''' Declared first, so the payload leads the request XML.
      ''' </summary>
      Public Property NewEnrolment() As NewEnrolment
         Get
            Return Me.newEnrolmentField
         End Get
         Set
            Me.newEnrolmentField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written after NewEnrolment; omitted while Nothing.
      ''' </summary>
      Public Property SourceSystemCode() As String
         Get
            Return Me.sourceSystemCodeField
         End Get
         Set
            Me.sourceSystemCodeField = value
         End Set
      End Property
      
      ''' <summary>
      ''' Written last; as with the other inputs, the class assigns no value, so the caller must
      ''' supply one.
      ''' </summary>
      Public Property TransactionId() As String
         Get
            Return Me.transactionIdField
         End Get
         Set
            Me.transactionIdField = value
         End Set
      End Property
   End Class
   
End Namespace
