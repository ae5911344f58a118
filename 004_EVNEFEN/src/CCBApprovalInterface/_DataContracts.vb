' Defines the XML message shapes for a service that updates fee headers with their fee rows and
' operational profiles with their opening hours, and that reads fee headers back. Request types
' (UpdateFeeHeader, UpdateFees, UpdateOperationalProfile) pair with response types that add row
' ids, status and audit fields. FeeHeader with Fees is a fuller read shape. Every class is a plain
' property bag for XmlSerializer: each setter stores the value unchanged, with no validation.
' Element names come from property names, and each type's elements sit in one shared XML
' namespace, so renaming a property changes the wire format.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace CCBApprovalInterface

	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateFeesResponse
		
		''' <summary>
		''' Response counterpart of UpdateFees: the same rate and meal fields plus FeeDetailRowId,
		''' which identifies the stored fee row the service returns. The class is Partial, so
		''' members can be added in another file without editing this one.
		''' </summary>
		Private feeDetailRowIdField As String
		
		Private ageGroupField As String
		
		Private periodField As String
		
		''' <summary>
		''' RateMin and RateMax have no Specified companion, so XmlSerializer always writes them. A
		''' value never set goes out as 0 rather than being left out. Fees handles this differently:
		''' there the rate elements are omitted when RateMinSpecified or RateMaxSpecified is False.
		''' </summary>
		Private rateMinField As Decimal
		
		Private rateMaxField As Decimal
		
		''' <summary>
		''' The meal and nappy flags are plain strings. Whatever text the other side sends is stored
		''' as is, and an unset flag (Nothing) is simply not written. Nothing here limits them to a
		''' fixed set of values.
		''' </summary>
		Private nappiesIncludedField As String
		
		Private breakfastIncludedField As String
		
		Private morningTeaIncludedField As String
		
		Private lunchIncludedField As String
		
		Private afternoonTeaIncludedField As String
		
		Private otherMealsIncludedField As String
		
		Public Property FeeDetailRowId() As String
			Get
				Return Me.feeDetailRowIdField
			End Get
			Set
				Me.feeDetailRowIdField = Value
			End Set
		End Property
		
		Public Property AgeGroup() As String
			Get
				Return Me.ageGroupField
			End Get
			Set
				Me.ageGroupField = Value
			End Set
		End Property
		
		Public Property Period() As String
			Get
				Return Me.periodField
			End Get
			Set
				Me.periodField = Value
			End Set
		End Property
		
		Public Property RateMin() As Decimal
			Get
				Return Me.rateMinField
			End Get
			Set
				Me.rateMinField = Value
			End Set
		End Property
		
		Public Property RateMax() As Decimal
			Get
				Return Me.rateMaxField
			End Get
			Set
				Me.rateMaxField = Value
			End Set
		End Property
		
		Public Property NappiesIncluded() As String
			Get
				Return Me.nappiesIncludedField
			End Get
			Set
				Me.nappiesIncludedField = Value
			End Set
		End Property
		
		Public Property BreakfastIncluded() As String
			Get
				Return Me.breakfastIncludedField
			End Get
			Set
				Me.breakfastIncludedField = Value
			End Set
		End Property
		
		Public Property MorningTeaIncluded() As String
			Get
				Return Me.morningTeaIncludedField
			End Get
			Set
				Me.morningTeaIncludedField = Value
			End Set
		End Property
		
		Public Property LunchIncluded() As String
			Get
				Return Me.lunchIncludedField
			End Get
			Set
				Me.lunchIncludedField = Value
			End Set
		End Property
		
		Public Property AfternoonTeaIncluded() As String
			Get
				Return Me.afternoonTeaIncludedField
			End Get
			Set
				Me.afternoonTeaIncludedField = Value
			End Set
		End Property
		
		Public Property OtherMealsIncluded() As String
			Get
				Return Me.otherMealsIncludedField
			End Get
			Set
				Me.otherMealsIncludedField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateFeeHeaderResponse
		
		''' <summary>
		''' Reply to UpdateFeeHeader. It echoes the header fields, and adds the stored row id, the
		''' audit date, the current and expiry markers, the contact name, phone and email fields,
		''' the fee status, and one UpdateFeesResponse per fee row.
		''' </summary>
		Private feeHeaderRowIdField As String
		
		''' <summary>
		''' Has no DataType, so unlike DoE and ExpiryDate it is serialized as a full dateTime,
		''' including the time of day.
		''' </summary>
		Private lastUpdatedOnField As Date
		
		''' <summary>
		''' Backing field for the XmlSerializer "Specified" pattern. When it is False, LastUpdatedOn
		''' is neither written nor read as present. When the element is found during
		''' deserialization, the serializer sets this to True. A Date that was never set therefore
		''' reads as Date.MinValue with this flag False.
		''' </summary>
		Private lastUpdatedOnFieldSpecified As Boolean
		
		''' <summary>
		''' DoE, ExpiryDate and LevyAmount are value types that cannot be Nothing. Each one's
		''' Specified flag is the only way to tell "absent" apart from the default value.
		''' </summary>
		Private doEField As Date
		
		Private doEFieldSpecified As Boolean
		
		Private currentField As String
		
		Private expiryDateField As Date
		
		Private expiryDateFieldSpecified As Boolean
		
		Private transportServiceField As String
		
		Private educationalProgramsField As String
		
		Private excursionIncursionField As String
		
		Private additionalCommentsField As String
		
		Private additionalLevyField As String
		
		Private levyAmountField As Decimal
		
		Private levyAmountFieldSpecified As Boolean
		
		Private emailField As String
		
		Private phoneField As String
		
		Private websiteField As String
		
		''' <summary>
		''' The element is named AdditionalCommentsPublication here but
		''' AdditionalCommentsForPublication in FeeHeader. Code moving the value between the two
		''' types must copy it explicitly, and neither name can be changed without changing the XML.
		''' </summary>
		Private additionalCommentsPublicationField As String
		
		''' <summary>
		''' Of the MyChildContact fields, only the personnel id also appears in the UpdateFeeHeader
		''' request. The name, phone and email fields occur only in this reply and in FeeHeader.
		''' </summary>
		Private myChildContactPersonnelIdField As String
		
		Private myChildContactLastNameField As String
		
		Private myChildContactFirstNameField As String
		
		Private myChildContactPhoneField As String
		
		Private myChildContactEmailField As String
		
		Private feeStatusField As String
		
		''' <summary>
		''' Holds the array that the caller assigned, not a copy. Changes to its elements after
		''' assignment are seen by the serializer.
		''' </summary>
		Private listOfUpdateFeesResponsesField() As UpdateFeesResponse
		
		Public Property FeeHeaderRowId() As String
			Get
				Return Me.feeHeaderRowIdField
			End Get
			Set
				Me.feeHeaderRowIdField = Value
			End Set
		End Property
		
		Public Property LastUpdatedOn() As Date
			Get
				Return Me.lastUpdatedOnField
			End Get
			Set
				Me.lastUpdatedOnField = Value
			End Set
		End Property
		
		''' <summary>
		''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still uses it, by its
		''' name, to decide whether LastUpdatedOn is emitted.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LastUpdatedOnSpecified() As Boolean
			Get
				Return Me.lastUpdatedOnFieldSpecified
			End Get
			Set
				Me.lastUpdatedOnFieldSpecified = Value
			End Set
		End Property
		
		''' <summary>
		''' DataType "date" writes only the calendar day. A value holding 14:30 on some day goes out
		''' without its time, and reads back at midnight of that day.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property DoE() As Date
			Get
				Return Me.doEField
			End Get
			Set
				Me.doEField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property DoESpecified() As Boolean
			Get
				Return Me.doEFieldSpecified
			End Get
			Set
				Me.doEFieldSpecified = Value
			End Set
		End Property
		
		''' <summary>
		''' Current is text, not Boolean, so any value the service sends is kept verbatim.
		''' </summary>
		Public Property Current() As String
			Get
				Return Me.currentField
			End Get
			Set
				Me.currentField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property ExpiryDate() As Date
			Get
				Return Me.expiryDateField
			End Get
			Set
				Me.expiryDateField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ExpiryDateSpecified() As Boolean
			Get
				Return Me.expiryDateFieldSpecified
			End Get
			Set
				Me.expiryDateFieldSpecified = Value
			End Set
		End Property
		
		Public Property TransportService() As String
			Get
				Return Me.transportServiceField
			End Get
			Set
				Me.transportServiceField = Value
			End Set
		End Property
		
		Public Property EducationalPrograms() As String
			Get
				Return Me.educationalProgramsField
			End Get
			Set
				Me.educationalProgramsField = Value
			End Set
		End Property
		
		Public Property ExcursionIncursion() As String
			Get
				Return Me.excursionIncursionField
			End Get
			Set
				Me.excursionIncursionField = Value
			End Set
		End Property
		
		Public Property AdditionalComments() As String
			Get
				Return Me.additionalCommentsField
			End Get
			Set
				Me.additionalCommentsField = Value
			End Set
		End Property
		
		Public Property AdditionalLevy() As String
			Get
				Return Me.additionalLevyField
			End Get
			Set
				Me.additionalLevyField = Value
			End Set
		End Property
		
		''' <summary>
		''' LevyAmount is written only when LevyAmountSpecified is True. Setting the amount alone,
		''' with the flag left False, sends nothing.
		''' </summary>
		Public Property LevyAmount() As Decimal
			Get
				Return Me.levyAmountField
			End Get
			Set
				Me.levyAmountField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LevyAmountSpecified() As Boolean
			Get
				Return Me.levyAmountFieldSpecified
			End Get
			Set
				Me.levyAmountFieldSpecified = Value
			End Set
		End Property
		
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = Value
			End Set
		End Property
		
		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = Value
			End Set
		End Property
		
		Public Property Website() As String
			Get
				Return Me.websiteField
			End Get
			Set
				Me.websiteField = Value
			End Set
		End Property
		
		Public Property AdditionalCommentsPublication() As String
			Get
				Return Me.additionalCommentsPublicationField
			End Get
			Set
				Me.additionalCommentsPublicationField = Value
			End Set
		End Property
		
		Public Property MyChildContactPersonnelId() As String
			Get
				Return Me.myChildContactPersonnelIdField
			End Get
			Set
				Me.myChildContactPersonnelIdField = Value
			End Set
		End Property
		
		Public Property MyChildContactLastName() As String
			Get
				Return Me.myChildContactLastNameField
			End Get
			Set
				Me.myChildContactLastNameField = Value
			End Set
		End Property
		
		Public Property MyChildContactFirstName() As String
			Get
				Return Me.myChildContactFirstNameField
			End Get
			Set
				Me.myChildContactFirstNameField = Value
			End Set
		End Property
		
		Public Property MyChildContactPhone() As String
			Get
				Return Me.myChildContactPhoneField
			End Get
			Set
				Me.myChildContactPhoneField = Value
			End Set
		End Property
		
		Public Property MyChildContactEmail() As String
			Get
				Return Me.myChildContactEmailField
			End Get
			Set
				Me.myChildContactEmailField = Value
			End Set
		End Property
		
		Public Property FeeStatus() As String
			Get
				Return Me.feeStatusField
			End Get
			Set
				Me.feeStatusField = Value
			End Set
		End Property
		
		''' <summary>
		''' The array becomes a ListOfUpdateFeesResponses wrapper with one UpdateFeesResponse child
		''' per item. IsNullable False means Nothing entries are skipped instead of being written as
		''' nil elements.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property ListOfUpdateFeesResponses() As UpdateFeesResponse()
			Get
				Return Me.listOfUpdateFeesResponsesField
			End Get
			Set
				Me.listOfUpdateFeesResponsesField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateFees
		
		''' <summary>
		''' One fee row in an update request. It matches UpdateFeesResponse without FeeDetailRowId,
		''' so the request carries no row id for its fee rows.
		''' </summary>
		Private ageGroupField As String
		
		Private periodField As String
		
		''' <summary>
		''' With no RateMinSpecified or RateMaxSpecified, both rates are always sent. A row where
		''' only RateMax is set to 85.50 is sent with RateMin 0 and RateMax 85.50.
		''' </summary>
		Private rateMinField As Decimal
		
		Private rateMaxField As Decimal
		
		Private nappiesIncludedField As String
		
		Private breakfastIncludedField As String
		
		Private morningTeaIncludedField As String
		
		Private lunchIncludedField As String
		
		Private afternoonTeaIncludedField As String
		
		Private otherMealsIncludedField As String
		
		Public Property AgeGroup() As String
			Get
				Return Me.ageGroupField
			End Get
			Set
				Me.ageGroupField = Value
			End Set
		End Property
		
		Public Property Period() As String
			Get
				Return Me.periodField
			End Get
			Set
				Me.periodField = Value
			End Set
		End Property
		
		Public Property RateMin() As Decimal
			Get
				Return Me.rateMinField
			End Get
			Set
				Me.rateMinField = Value
			End Set
		End Property
		
		Public Property RateMax() As Decimal
			Get
				Return Me.rateMaxField
			End Get
			Set
				Me.rateMaxField = Value
			End Set
		End Property
		
		Public Property NappiesIncluded() As String
			Get
				Return Me.nappiesIncludedField
			End Get
			Set
				Me.nappiesIncludedField = Value
			End Set
		End Property
		
		Public Property BreakfastIncluded() As String
			Get
				Return Me.breakfastIncludedField
			End Get
			Set
				Me.breakfastIncludedField = Value
			End Set
		End Property
		
		Public Property MorningTeaIncluded() As String
			Get
				Return Me.morningTeaIncludedField
			End Get
			Set
				Me.morningTeaIncludedField = Value
			End Set
		End Property
		
		Public Property LunchIncluded() As String
			Get
				Return Me.lunchIncludedField
			End Get
			Set
				Me.lunchIncludedField = Value
			End Set
		End Property
		
		Public Property AfternoonTeaIncluded() As String
			Get
				Return Me.afternoonTeaIncludedField
			End Get
			Set
				Me.afternoonTeaIncludedField = Value
			End Set
		End Property
		
		Public Property OtherMealsIncluded() As String
			Get
				Return Me.otherMealsIncludedField
			End Get
			Set
				Me.otherMealsIncludedField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateFeeHeader
		
		''' <summary>
		''' Request to change a fee header and its fee rows. It carries the effective date, the
		''' service-description strings, the levy, the contact channels, one contact personnel id
		''' and the UpdateFees list. There is no row id, so the header is not identified by any
		''' field of this type.
		''' </summary>
		Private doEField As Date
		
		Private doEFieldSpecified As Boolean
		
		Private transportServiceField As String
		
		Private educationalProgramsField As String
		
		Private excursionIncursionField As String
		
		''' <summary>
		''' Here AdditionalLevy is declared before AdditionalComments, which is the reverse of the
		''' response and FeeHeader types. XmlSerializer emits elements in declaration order, so
		''' reordering these fields changes the element sequence the receiver sees.
		''' </summary>
		Private additionalLevyField As String
		
		Private additionalCommentsField As String
		
		''' <summary>
		''' The levy is written only when levyAmountFieldSpecified is True. A levy of 0 can be sent
		''' by setting the flag, while leaving the flag False omits the element.
		''' </summary>
		Private levyAmountField As Decimal
		
		Private levyAmountFieldSpecified As Boolean
		
		Private emailField As String
		
		Private phoneField As String
		
		Private websiteField As String
		
		Private myChildContactPersonnelIdField As String
		
		''' <summary>
		''' Serialized under a ListOfUpdateFees wrapper with one UpdateFees element per non-Nothing
		''' entry. If the array itself is Nothing, no fee rows are sent.
		''' </summary>
		Private listOfUpdateFeesField() As UpdateFees
		
		''' <summary>
		''' Only the date part of DoE is sent, and only while DoESpecified is True. A DoE assigned
		''' without setting DoESpecified is dropped from the request.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property DoE() As Date
			Get
				Return Me.doEField
			End Get
			Set
				Me.doEField = Value
			End Set
		End Property
		
		''' <summary>
		''' This must be set to True by the caller whenever DoE should appear. Deserialization sets
		''' it to True when the element is present.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property DoESpecified() As Boolean
			Get
				Return Me.doEFieldSpecified
			End Get
			Set
				Me.doEFieldSpecified = Value
			End Set
		End Property
		
		Public Property TransportService() As String
			Get
				Return Me.transportServiceField
			End Get
			Set
				Me.transportServiceField = Value
			End Set
		End Property
		
		Public Property EducationalPrograms() As String
			Get
				Return Me.educationalProgramsField
			End Get
			Set
				Me.educationalProgramsField = Value
			End Set
		End Property
		
		Public Property ExcursionIncursion() As String
			Get
				Return Me.excursionIncursionField
			End Get
			Set
				Me.excursionIncursionField = Value
			End Set
		End Property
		
		Public Property AdditionalLevy() As String
			Get
				Return Me.additionalLevyField
			End Get
			Set
				Me.additionalLevyField = Value
			End Set
		End Property
		
		Public Property AdditionalComments() As String
			Get
				Return Me.additionalCommentsField
			End Get
			Set
				Me.additionalCommentsField = Value
			End Set
		End Property
		
		Public Property LevyAmount() As Decimal
			Get
				Return Me.levyAmountField
			End Get
			Set
				Me.levyAmountField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LevyAmountSpecified() As Boolean
			Get
				Return Me.levyAmountFieldSpecified
			End Get
			Set
				Me.levyAmountFieldSpecified = Value
			End Set
		End Property
		
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = Value
			End Set
		End Property
		
		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = Value
			End Set
		End Property
		
		Public Property Website() As String
			Get
				Return Me.websiteField
			End Get
			Set
				Me.websiteField = Value
			End Set
		End Property
		
		''' <summary>
		''' The only contact field in the request. The contact name, phone and email appear only on
		''' the response and FeeHeader side.
		''' </summary>
		Public Property MyChildContactPersonnelId() As String
			Get
				Return Me.myChildContactPersonnelIdField
			End Get
			Set
				Me.myChildContactPersonnelIdField = Value
			End Set
		End Property
		
		''' <summary>
		''' Each array item is written as an UpdateFees element inside the list wrapper. Nothing
		''' entries are left out rather than written as nil.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property ListOfUpdateFees() As UpdateFees()
			Get
				Return Me.listOfUpdateFeesField
			End Get
			Set
				Me.listOfUpdateFeesField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateOperationalProfileResponse
		
		''' <summary>
		''' Reply to UpdateOperationalProfile. It echoes the profile fields and adds the stored row
		''' id, Status and Current.
		''' </summary>
		Private operationalProfileRowIdField As String
		
		Private statusField As String
		
		Private doEField As Date
		
		Private doEFieldSpecified As Boolean
		
		Private currentField As String
		
		Private operationalStatusField As String
		
		Private operationalStatusChangeReasonField As String
		
		''' <summary>
		''' Held as a string even though its element is typed xs:integer. The digits pass through as
		''' text and are not parsed into a .NET number here.
		''' </summary>
		Private weeksPerYearField As String
		
		''' <summary>
		''' Unlike WeeksPerYear, this has no DataType, so it is an ordinary string element whose
		''' content is not constrained by this type.
		''' </summary>
		Private hoursPerWeekField As String
		
		''' <summary>
		''' The postal and business address fields are separate strings for building, street,
		''' suburb, state and postcode. The postcode is text, so leading zeros survive a round trip.
		''' </summary>
		Private newPostalBuildingField As String
		
		Private newPostalStreetField As String
		
		Private newPostalSuburbField As String
		
		Private newPostalStateField As String
		
		Private newPostalPostcodeField As String
		
		Private newBusinessBuildingField As String
		
		Private newBusinessStreetField As String
		
		Private newBusinessSuburbField As String
		
		Private newBusinessStateField As String
		
		Private newBusinessPostcodeField As String
		
		Private newServiceNameField As String
		
		''' <summary>
		''' Uses the same Hours type as the request, so one Hours instance can be moved between the
		''' two without conversion.
		''' </summary>
		Private listOfHoursField() As Hours
		
		Public Property OperationalProfileRowId() As String
			Get
				Return Me.operationalProfileRowIdField
			End Get
			Set
				Me.operationalProfileRowIdField = Value
			End Set
		End Property
		
		Public Property Status() As String
			Get
				Return Me.statusField
			End Get
			Set
				Me.statusField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property DoE() As Date
			Get
				Return Me.doEField
			End Get
			Set
				Me.doEField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property DoESpecified() As Boolean
			Get
				Return Me.doEFieldSpecified
			End Get
			Set
				Me.doEFieldSpecified = Value
			End Set
		End Property
		
		Public Property Current() As String
			Get
				Return Me.currentField
			End Get
			Set
				Me.currentField = Value
			End Set
		End Property
		
		Public Property OperationalStatus() As String
			Get
				Return Me.operationalStatusField
			End Get
			Set
				Me.operationalStatusField = Value
			End Set
		End Property
		
		Public Property OperationalStatusChangeReason() As String
			Get
				Return Me.operationalStatusChangeReasonField
			End Get
			Set
				Me.operationalStatusChangeReasonField = Value
			End Set
		End Property
		
		''' <summary>
		''' The integer DataType only affects how the element is typed on the wire. The property
		''' stays a String, so the caller must supply digit text.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
		Public Property WeeksPerYear() As String
			Get
				Return Me.weeksPerYearField
			End Get
			Set
				Me.weeksPerYearField = Value
			End Set
		End Property
		
		Public Property HoursPerWeek() As String
			Get
				Return Me.hoursPerWeekField
			End Get
			Set
				Me.hoursPerWeekField = Value
			End Set
		End Property
		
		Public Property NewPostalBuilding() As String
			Get
				Return Me.newPostalBuildingField
			End Get
			Set
				Me.newPostalBuildingField = Value
			End Set
		End Property
		
		Public Property NewPostalStreet() As String
			Get
				Return Me.newPostalStreetField
			End Get
			Set
				Me.newPostalStreetField = Value
			End Set
		End Property
		
		Public Property NewPostalSuburb() As String
			Get
				Return Me.newPostalSuburbField
			End Get
			Set
				Me.newPostalSuburbField = Value
			End Set
		End Property
		
		Public Property NewPostalState() As String
			Get
				Return Me.newPostalStateField
			End Get
			Set
				Me.newPostalStateField = Value
			End Set
		End Property
		
		Public Property NewPostalPostcode() As String
			Get
				Return Me.newPostalPostcodeField
			End Get
			Set
				Me.newPostalPostcodeField = Value
			End Set
		End Property
		
		Public Property NewBusinessBuilding() As String
			Get
				Return Me.newBusinessBuildingField
			End Get
			Set
				Me.newBusinessBuildingField = Value
			End Set
		End Property
		
		Public Property NewBusinessStreet() As String
			Get
				Return Me.newBusinessStreetField
			End Get
			Set
				Me.newBusinessStreetField = Value
			End Set
		End Property
		
		Public Property NewBusinessSuburb() As String
			Get
				Return Me.newBusinessSuburbField
			End Get
			Set
				Me.newBusinessSuburbField = Value
			End Set
		End Property
		
		Public Property NewBusinessState() As String
			Get
				Return Me.newBusinessStateField
			End Get
			Set
				Me.newBusinessStateField = Value
			End Set
		End Property
		
		Public Property NewBusinessPostcode() As String
			Get
				Return Me.newBusinessPostcodeField
			End Get
			Set
				Me.newBusinessPostcodeField = Value
			End Set
		End Property
		
		Public Property NewServiceName() As String
			Get
				Return Me.newServiceNameField
			End Get
			Set
				Me.newServiceNameField = Value
			End Set
		End Property
		
		''' <summary>
		''' Written as a ListOfHours wrapper with one Hours element per non-Nothing entry, in array
		''' order.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property ListOfHours() As Hours()
			Get
				Return Me.listOfHoursField
			End Get
			Set
				Me.listOfHoursField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class Hours
		
		''' <summary>
		''' One opening-hours entry: a day with its opening and closing values. It is shared by
		''' UpdateOperationalProfile and its response.
		''' </summary>
		Private dayField As String
		
		''' <summary>
		''' Open and Close are free text with no DataType. The format of times and any check that
		''' Close comes after Open are left to the two ends of the exchange.
		''' </summary>
		Private openField As String
		
		Private closeField As String
		
		Public Property Day() As String
			Get
				Return Me.dayField
			End Get
			Set
				Me.dayField = Value
			End Set
		End Property
		
		Public Property Open() As String
			Get
				Return Me.openField
			End Get
			Set
				Me.openField = Value
			End Set
		End Property
		
		Public Property Close() As String
			Get
				Return Me.closeField
			End Get
			Set
				Me.closeField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class UpdateOperationalProfile
		
		''' <summary>
		''' Request to change a service's operational profile: effective date, operational status
		''' and its change reason, weekly and yearly operating figures, new postal and business
		''' addresses, a new service name and the opening hours.
		''' </summary>
		Private doEField As Date
		
		Private doEFieldSpecified As Boolean
		
		Private operationalStatusField As String
		
		Private operationalStatusChangeReasonField As String
		
		''' <summary>
		''' HoursPerWeek comes before WeeksPerYear here, but after it in the response. Because
		''' element order follows declaration order, the two messages list these fields in different
		''' sequences.
		''' </summary>
		Private hoursPerWeekField As String
		
		Private weeksPerYearField As String
		
		Private newPostalBuildingField As String
		
		Private newPostalStreetField As String
		
		Private newPostalSuburbField As String
		
		Private newPostalStateField As String
		
		Private newPostalPostcodeField As String
		
		Private newBusinessBuildingField As String
		
		Private newBusinessStreetField As String
		
		Private newBusinessSuburbField As String
		
		Private newBusinessStateField As String
		
		Private newBusinessPostcodeField As String
		
		Private newServiceNameField As String
		
		Private listOfHoursField() As Hours
		
		''' <summary>
		''' Sent as a date-only element, and only while DoESpecified is True.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property DoE() As Date
			Get
				Return Me.doEField
			End Get
			Set
				Me.doEField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property DoESpecified() As Boolean
			Get
				Return Me.doEFieldSpecified
			End Get
			Set
				Me.doEFieldSpecified = Value
			End Set
		End Property
		
		Public Property OperationalStatus() As String
			Get
				Return Me.operationalStatusField
			End Get
			Set
				Me.operationalStatusField = Value
			End Set
		End Property
		
		Public Property OperationalStatusChangeReason() As String
			Get
				Return Me.operationalStatusChangeReasonField
			End Get
			Set
				Me.operationalStatusChangeReasonField = Value
			End Set
		End Property
		
		Public Property HoursPerWeek() As String
			Get
				Return Me.hoursPerWeekField
			End Get
			Set
				Me.hoursPerWeekField = Value
			End Set
		End Property
		
		''' <summary>
		''' Text typed as xs:integer on the wire. The caller must supply digits, because the
		''' property does not convert or check numbers itself.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
		Public Property WeeksPerYear() As String
			Get
				Return Me.weeksPerYearField
			End Get
			Set
				Me.weeksPerYearField = Value
			End Set
		End Property
		
		Public Property NewPostalBuilding() As String
			Get
				Return Me.newPostalBuildingField
			End Get
			Set
				Me.newPostalBuildingField = Value
			End Set
		End Property
		
		Public Property NewPostalStreet() As String
			Get
				Return Me.newPostalStreetField
			End Get
			Set
				Me.newPostalStreetField = Value
			End Set
		End Property
		
		Public Property NewPostalSuburb() As String
			Get
				Return Me.newPostalSuburbField
			End Get
			Set
				Me.newPostalSuburbField = Value
			End Set
		End Property
		
		Public Property NewPostalState() As String
			Get
				Return Me.newPostalStateField
			End Get
			Set
				Me.newPostalStateField = Value
			End Set
		End Property
		
		Public Property NewPostalPostcode() As String
			Get
				Return Me.newPostalPostcodeField
			End Get
			Set
				Me.newPostalPostcodeField = Value
			End Set
		End Property
		
		Public Property NewBusinessBuilding() As String
			Get
				Return Me.newBusinessBuildingField
			End Get
			Set
				Me.newBusinessBuildingField = Value
			End Set
		End Property
		
		Public Property NewBusinessStreet() As String
			Get
				Return Me.newBusinessStreetField
			End Get
			Set
				Me.newBusinessStreetField = Value
			End Set
		End Property
		
		Public Property NewBusinessSuburb() As String
			Get
				Return Me.newBusinessSuburbField
			End Get
			Set
				Me.newBusinessSuburbField = Value
			End Set
		End Property
		
		Public Property NewBusinessState() As String
			Get
				Return Me.newBusinessStateField
			End Get
			Set
				Me.newBusinessStateField = Value
			End Set
		End Property
		
		Public Property NewBusinessPostcode() As String
			Get
				Return Me.newBusinessPostcodeField
			End Get
			Set
				Me.newBusinessPostcodeField = Value
			End Set
		End Property
		
		Public Property NewServiceName() As String
			Get
				Return Me.newServiceNameField
			End Get
			Set
				Me.newServiceNameField = Value
			End Set
		End Property
		
		''' <summary>
		''' Each non-Nothing Hours entry becomes one child of the ListOfHours wrapper, and their
		''' order is preserved.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property ListOfHours() As Hours()
			Get
				Return Me.listOfHoursField
			End Get
			Set
				Me.listOfHoursField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class Fees
		
		''' <summary>
		''' Fee row in the read shape under FeeHeader. It differs from UpdateFeesResponse in that
		''' both rates carry Specified flags, so an absent rate can be told apart from a rate of 0.
		''' </summary>
		Private feeDetailRowIdField As String
		
		Private ageGroupField As String
		
		Private periodField As String
		
		Private rateMinField As Decimal
		
		''' <summary>
		''' When this is False, RateMin is omitted on write. On read it stays False if the element
		''' was missing, and RateMin then reads as 0.
		''' </summary>
		Private rateMinFieldSpecified As Boolean
		
		Private rateMaxField As Decimal
		
		Private rateMaxFieldSpecified As Boolean
		
		Private nappiesIncludedField As String
		
		Private breakfastIncludedField As String
		
		Private morningTeaIncludedField As String
		
		Private lunchIncludedField As String
		
		Private afternoonTeaIncludedField As String
		
		Private otherMealsIncludedField As String
		
		Public Property FeeDetailRowId() As String
			Get
				Return Me.feeDetailRowIdField
			End Get
			Set
				Me.feeDetailRowIdField = Value
			End Set
		End Property
		
		Public Property AgeGroup() As String
			Get
				Return Me.ageGroupField
			End Get
			Set
				Me.ageGroupField = Value
			End Set
		End Property
		
		Public Property Period() As String
			Get
				Return Me.periodField
			End Get
			Set
				Me.periodField = Value
			End Set
		End Property
		
		Public Property RateMin() As Decimal
			Get
				Return Me.rateMinField
			End Get
			Set
				Me.rateMinField = Value
			End Set
		End Property
		
		''' <summary>
		''' XmlIgnore keeps the flag off the wire. XmlSerializer pairs it with RateMin by name, and
		''' renaming either property would break that link.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RateMinSpecified() As Boolean
			Get
				Return Me.rateMinFieldSpecified
			End Get
			Set
				Me.rateMinFieldSpecified = Value
			End Set
		End Property
		
		Public Property RateMax() As Decimal
			Get
				Return Me.rateMaxField
			End Get
			Set
				Me.rateMaxField = Value
			End Set
		End Property
		
		''' <summary>
		''' Same rule for RateMax: a RateMax of 120 with this flag False produces no RateMax element
		''' at all.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RateMaxSpecified() As Boolean
			Get
				Return Me.rateMaxFieldSpecified
			End Get
			Set
				Me.rateMaxFieldSpecified = Value
			End Set
		End Property
		
		Public Property NappiesIncluded() As String
			Get
				Return Me.nappiesIncludedField
			End Get
			Set
				Me.nappiesIncludedField = Value
			End Set
		End Property
		
		Public Property BreakfastIncluded() As String
			Get
				Return Me.breakfastIncludedField
			End Get
			Set
				Me.breakfastIncludedField = Value
			End Set
		End Property
		
		Public Property MorningTeaIncluded() As String
			Get
				Return Me.morningTeaIncludedField
			End Get
			Set
				Me.morningTeaIncludedField = Value
			End Set
		End Property
		
		Public Property LunchIncluded() As String
			Get
				Return Me.lunchIncludedField
			End Get
			Set
				Me.lunchIncludedField = Value
			End Set
		End Property
		
		Public Property AfternoonTeaIncluded() As String
			Get
				Return Me.afternoonTeaIncludedField
			End Get
			Set
				Me.afternoonTeaIncludedField = Value
			End Set
		End Property
		
		Public Property OtherMealsIncluded() As String
			Get
				Return Me.otherMealsIncludedField
			End Get
			Set
				Me.otherMealsIncludedField = Value
			End Set
		End Property
	End Class
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
	Partial Public Class FeeHeader
		
		''' <summary>
		''' Full fee header record. It holds everything UpdateFeeHeaderResponse has, plus the audit
		''' user, the authorising person's names and id, and a reject reason. Its fee rows use Fees
		''' instead of UpdateFeesResponse.
		''' </summary>
		Private feeHeaderRowIdField As String
		
		Private lastUpdatedOnField As Date
		
		Private lastUpdatedOnFieldSpecified As Boolean
		
		''' <summary>
		''' Who last updated the header is a string, kept separately from the authorising person
		''' fields that follow.
		''' </summary>
		Private lastUpdatedByField As String
		
		Private updateAuthorisedPersonFirstNameField As String
		
		Private updateAuthorisedPersonLastNameField As String
		
		Private updateAuthorisedPersonIdField As String
		
		Private doEField As Date
		
		Private doEFieldSpecified As Boolean
		
		Private currentField As String
		
		''' <summary>
		''' ExpiryDate is date-only like DoE, and is written only while expiryDateFieldSpecified is
		''' True.
		''' </summary>
		Private expiryDateField As Date
		
		Private expiryDateFieldSpecified As Boolean
		
		Private transportServiceField As String
		
		Private educationalProgramsField As String
		
		Private excursionIncursionField As String
		
		Private additionalCommentsField As String
		
		Private additionalLevyField As String
		
		Private levyAmountField As Decimal
		
		Private levyAmountFieldSpecified As Boolean
		
		Private emailField As String
		
		Private phoneField As String
		
		Private websiteField As String
		
		Private myChildContactPersonnelIdField As String
		
		Private myChildContactLastNameField As String
		
		Private myChildContactFirstNameField As String
		
		Private myChildContactPhoneField As String
		
		Private myChildContactEmailField As String
		
		''' <summary>
		''' Named AdditionalCommentsForPublication, which is not the same element name as
		''' AdditionalCommentsPublication in UpdateFeeHeaderResponse.
		''' </summary>
		Private additionalCommentsForPublicationField As String
		
		Private feeStatusField As String
		
		''' <summary>
		''' RejectReason and FeeStatus are free text. Nothing here ties a reject reason to any
		''' particular status value.
		''' </summary>
		Private rejectReasonField As String
		
		''' <summary>
		''' The fee rows as Fees items. The array stored is the one assigned, by reference.
		''' </summary>
		Private listOfFeesField() As Fees
		
		Public Property FeeHeaderRowId() As String
			Get
				Return Me.feeHeaderRowIdField
			End Get
			Set
				Me.feeHeaderRowIdField = Value
			End Set
		End Property
		
		Public Property LastUpdatedOn() As Date
			Get
				Return Me.lastUpdatedOnField
			End Get
			Set
				Me.lastUpdatedOnField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LastUpdatedOnSpecified() As Boolean
			Get
				Return Me.lastUpdatedOnFieldSpecified
			End Get
			Set
				Me.lastUpdatedOnFieldSpecified = Value
			End Set
		End Property
		
		Public Property LastUpdatedBy() As String
			Get
				Return Me.lastUpdatedByField
			End Get
			Set
				Me.lastUpdatedByField = Value
			End Set
		End Property
		
		Public Property UpdateAuthorisedPersonFirstName() As String
			Get
				Return Me.updateAuthorisedPersonFirstNameField
			End Get
			Set
				Me.updateAuthorisedPersonFirstNameField = Value
			End Set
		End Property
		
		Public Property UpdateAuthorisedPersonLastName() As String
			Get
				Return Me.updateAuthorisedPersonLastNameField
			End Get
			Set
				Me.updateAuthorisedPersonLastNameField = Value
			End Set
		End Property
		
		Public Property UpdateAuthorisedPersonId() As String
			Get
				Return Me.updateAuthorisedPersonIdField
			End Get
			Set
				Me.updateAuthorisedPersonIdField = Value
			End Set
		End Property
		
		''' <summary>
		''' DataType "date" drops the time of day, so an effective date round-trips only to the day.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property DoE() As Date
			Get
				Return Me.doEField
			End Get
			Set
				Me.doEField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property DoESpecified() As Boolean
			Get
				Return Me.doEFieldSpecified
			End Get
			Set
				Me.doEFieldSpecified = Value
			End Set
		End Property
		
		Public Property Current() As String
			Get
				Return Me.currentField
			End Get
			Set
				Me.currentField = Value
			End Set
		End Property
		
		''' <summary>
		''' Same date-only rule as DoE. The value is used only if ExpiryDateSpecified is True.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
		Public Property ExpiryDate() As Date
			Get
				Return Me.expiryDateField
			End Get
			Set
				Me.expiryDateField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ExpiryDateSpecified() As Boolean
			Get
				Return Me.expiryDateFieldSpecified
			End Get
			Set
				Me.expiryDateFieldSpecified = Value
			End Set
		End Property
		
		Public Property TransportService() As String
			Get
				Return Me.transportServiceField
			End Get
			Set
				Me.transportServiceField = Value
			End Set
		End Property
		
		Public Property EducationalPrograms() As String
			Get
				Return Me.educationalProgramsField
			End Get
			Set
				Me.educationalProgramsField = Value
			End Set
		End Property
		
		Public Property ExcursionIncursion() As String
			Get
				Return Me.excursionIncursionField
			End Get
			Set
				Me.excursionIncursionField = Value
			End Set
		End Property
		
		Public Property AdditionalComments() As String
			Get
				Return Me.additionalCommentsField
			End Get
			Set
				Me.additionalCommentsField = Value
			End Set
		End Property
		
		Public Property AdditionalLevy() As String
			Get
				Return Me.additionalLevyField
			End Get
			Set
				Me.additionalLevyField = Value
			End Set
		End Property
		
		''' <summary>
		''' Omitted on write unless LevyAmountSpecified is True. After a read, check that flag
		''' before treating a LevyAmount of 0 as a real levy.
		''' </summary>
		Public Property LevyAmount() As Decimal
			Get
				Return Me.levyAmountField
			End Get
			Set
				Me.levyAmountField = Value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LevyAmountSpecified() As Boolean
			Get
				Return Me.levyAmountFieldSpecified
			End Get
			Set
				Me.levyAmountFieldSpecified = Value
			End Set
		End Property
		
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = Value
			End Set
		End Property
		
		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = Value
			End Set
		End Property
		
		Public Property Website() As String
			Get
				Return Me.websiteField
			End Get
			Set
				Me.websiteField = Value
			End Set
		End Property
		
		Public Property MyChildContactPersonnelId() As String
			Get
				Return Me.myChildContactPersonnelIdField
			End Get
			Set
				Me.myChildContactPersonnelIdField = Value
			End Set
		End Property
		
		Public Property MyChildContactLastName() As String
			Get
				Return Me.myChildContactLastNameField
			End Get
			Set
				Me.myChildContactLastNameField = Value
			End Set
		End Property
		
		Public Property MyChildContactFirstName() As String
			Get
				Return Me.myChildContactFirstNameField
			End Get
			Set
				Me.myChildContactFirstNameField = Value
			End Set
		End Property
		
		Public Property MyChildContactPhone() As String
			Get
				Return Me.myChildContactPhoneField
			End Get
			Set
				Me.myChildContactPhoneField = Value
			End Set
		End Property
		
		Public Property MyChildContactEmail() As String
			Get
				Return Me.myChildContactEmailField
			End Get
			Set
				Me.myChildContactEmailField = Value
			End Set
		End Property
		
		Public Property AdditionalCommentsForPublication() As String
			Get
				Return Me.additionalCommentsForPublicationField
			End Get
			Set
				Me.additionalCommentsForPublicationField = Value
			End Set
		End Property
		
		Public Property FeeStatus() As String
			Get
				Return Me.feeStatusField
			End Get
			Set
				Me.feeStatusField = Value
			End Set
		End Property
		
		Public Property RejectReason() As String
			Get
				Return Me.rejectReasonField
			End Get
			Set
				Me.rejectReasonField = Value
			End Set
		End Property
		
		''' <summary>
		''' Serialized as a ListOfFees wrapper containing one Fees element per non-Nothing entry.
		''' When the wrapper is missing on read, the array is left as Nothing.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property ListOfFees() As Fees()
			Get
				Return Me.listOfFeesField
			End Get
			Set
				Me.listOfFeesField = Value
			End Set
		End Property
	End Class
	
End Namespace
