' Defines the XML message bodies and nested records for an approval query and for profile and fee
' updates, as plain data holders whose public properties XmlSerializer maps onto child elements of
' the same name in one shared interface namespace. Data flows through nesting:
' QueryCCBApproval_Output carries one Approval, which holds arrays of Place, Accreditation,
' OperationalProfile and AllPersonnel records, while UpdateProfile_Input, UpdateProfile_Output and
' UpdateFees_Input are flat request and reply bodies keyed by the same CCBApprovalId string. No
' member does more than store a value, so every rule lives in the serializer attributes: optional
' Date elements are paired with ignored ...Specified flags, date-only fields use xs:date, and list
' properties are either wrapped or repeated inline. Elements are written in property declaration
' order.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCBApprovalInterface
    
    ''' <summary>
    ''' One person attached to an approval, held in Approval.ListOfAllPersonnel. Setters store
    ''' values as given with no checks: a Nothing string is left out of the XML and an empty string
    ''' writes an empty element. Serializable allows formatter-based copies, DebuggerStepThrough
    ''' makes the debugger step over every accessor, and DesignerCategory("code") keeps the class
    ''' opening in the code editor. XmlSerializer needs the implicit parameterless constructor, so
    ''' adding a constructor with parameters means also declaring an empty one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class AllPersonnel
        
        Private personnelRowIdField As String
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing, so an absent DoE element shows up here as
        ''' the default Date (midnight on 1 January of year 1) while doEFieldSpecified stays False.
        ''' </summary>
        Private doEField As Date
        
        ''' <summary>
        ''' Read and written only through DoESpecified. On write, False suppresses the DoE element
        ''' whatever doEField holds; on read, the serializer sets it True when a DoE element was
        ''' present.
        ''' </summary>
        Private doEFieldSpecified As Boolean
        
        Private currentField As String
        
        Private statusField As String
        
        Private rejectReasonField As String
        
        Private sPPersonnelIdField As String
        
        Private cCMSPersonnelIdField As String
        
        Private nqaIdField As String
        
        Private relationshipField As String
        
        Private carerStatusField As String
        
        Private startDateField As Date
        
        Private startDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private lastNameField As String
        
        Private firstNameField As String
        
        Private titleField As String
        
        Private positionTypeField As String
        
        Private positionTitleField As String
        
        Private roleField As String
        
        Private dOBField As Date
        
        Private dOBFieldSpecified As Boolean
        
        Private emailAddressField As String
        
        Private qualification1Field As String
        
        Private qualification2Field As String
        
        Private qualification3Field As String
        
        Private qualificationOtherField As String
        
        Private isContactField As String
        
        Private isKeyPersonField As String
        
        Private isAuthorisedPersonField As String
        
        Private authorisationStatusField As String
        
        Private lastUpdatedOnField As Date
        
        Private lastUpdatedOnFieldSpecified As Boolean
        
        Private lastUpdatedByField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private phoneNumberField As String
        
        Private carerCRNField As String
        
        Private addressField() As Address
        
        Public Property PersonnelRowId() As String
            Get
                Return Me.personnelRowIdField
            End Get
            Set
                Me.personnelRowIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as xs:date, so only the calendar day is sent. A value of 3:45 PM on some day
        ''' goes out as that day alone and reads back at midnight, so any time of day set here is
        ''' lost on a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DoE() As Date
            Get
                Return Me.doEField
            End Get
            Set
                Me.doEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag from becoming an element of its own. XmlSerializer pairs it
        ''' with DoE purely by the name DoE plus Specified, so renaming either property breaks the
        ''' pairing silently, and DoE would then be written on every serialization, default date
        ''' included.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DoESpecified() As Boolean
            Get
                Return Me.doEFieldSpecified
            End Get
            Set
                Me.doEFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as free text rather than Boolean, so whatever token the sender used passes through
        ''' unchanged, and any test on it has to compare against that exact text.
        ''' </summary>
        Public Property Current() As String
            Get
                Return Me.currentField
            End Get
            Set
                Me.currentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status and RejectReason are independent strings; nothing here requires a RejectReason
        ''' when Status is set, or the reverse.
        ''' </summary>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property RejectReason() As String
            Get
                Return Me.rejectReasonField
            End Get
            Set
                Me.rejectReasonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SPPersonnelId, CCMSPersonnelId and NqaId are three separate identifier elements with no
        ''' link kept between them, so any of them can arrive without the others.
        ''' </summary>
        Public Property SPPersonnelId() As String
            Get
                Return Me.sPPersonnelIdField
            End Get
            Set
                Me.sPPersonnelIdField = value
            End Set
        End Property
        
        Public Property CCMSPersonnelId() As String
            Get
                Return Me.cCMSPersonnelIdField
            End Get
            Set
                Me.cCMSPersonnelIdField = value
            End Set
        End Property
        
        Public Property NqaId() As String
            Get
                Return Me.nqaIdField
            End Get
            Set
                Me.nqaIdField = value
            End Set
        End Property
        
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
            End Set
        End Property
        
        Public Property CarerStatus() As String
            Get
                Return Me.carerStatusField
            End Get
            Set
                Me.carerStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check keeps EndDate on or after StartDate. Each is an optional xs:date sent only when
        ''' its own Specified flag is True, so assigning StartDate without also setting
        ''' StartDateSpecified = True leaves it out of the XML.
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
        ''' The same date-only typing and Specified pairing as StartDate apply; leaving
        ''' EndDateSpecified False omits the element even if EndDate was assigned.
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
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set
                Me.endDateFieldSpecified = value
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
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        Public Property PositionType() As String
            Get
                Return Me.positionTypeField
            End Get
            Set
                Me.positionTypeField = value
            End Set
        End Property
        
        Public Property PositionTitle() As String
            Get
                Return Me.positionTitleField
            End Get
            Set
                Me.positionTitleField = value
            End Set
        End Property
        
        Public Property Role() As String
            Get
                Return Me.roleField
            End Get
            Set
                Me.roleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because DOBSpecified starts False on a new object, assigning DOB alone sends no birth
        ''' date element; both must be set together.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DOB() As Date
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DOBSpecified() As Boolean
            Get
                Return Me.dOBFieldSpecified
            End Get
            Set
                Me.dOBFieldSpecified = value
            End Set
        End Property
        
        Public Property EmailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                Me.emailAddressField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Three fixed qualification slots plus QualificationOther, each its own optional string
        ''' element. There is no array here, so any further qualification can only be carried as
        ''' text in QualificationOther.
        ''' </summary>
        Public Property Qualification1() As String
            Get
                Return Me.qualification1Field
            End Get
            Set
                Me.qualification1Field = value
            End Set
        End Property
        
        Public Property Qualification2() As String
            Get
                Return Me.qualification2Field
            End Get
            Set
                Me.qualification2Field = value
            End Set
        End Property
        
        Public Property Qualification3() As String
            Get
                Return Me.qualification3Field
            End Get
            Set
                Me.qualification3Field = value
            End Set
        End Property
        
        Public Property QualificationOther() As String
            Get
                Return Me.qualificationOtherField
            End Get
            Set
                Me.qualificationOtherField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsContact, IsKeyPerson and IsAuthorisedPerson are strings, not Booleans, so an unset one
        ''' is Nothing and is left out of the XML rather than sent as a false value.
        ''' </summary>
        Public Property IsContact() As String
            Get
                Return Me.isContactField
            End Get
            Set
                Me.isContactField = value
            End Set
        End Property
        
        Public Property IsKeyPerson() As String
            Get
                Return Me.isKeyPersonField
            End Get
            Set
                Me.isKeyPersonField = value
            End Set
        End Property
        
        Public Property IsAuthorisedPerson() As String
            Get
                Return Me.isAuthorisedPersonField
            End Get
            Set
                Me.isAuthorisedPersonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A free-text status kept apart from Status above; the two are separate elements and this
        ''' class does not relate them.
        ''' </summary>
        Public Property AuthorisationStatus() As String
            Get
                Return Me.authorisationStatusField
            End Get
            Set
                Me.authorisationStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the date fields above, this has no DataType, so it travels as xs:dateTime and
        ''' keeps the time of day: a value at 09:15 is still 09:15 after a round trip. It is still
        ''' optional through LastUpdatedOnSpecified.
        ''' </summary>
        Public Property LastUpdatedOn() As Date
            Get
                Return Me.lastUpdatedOnField
            End Get
            Set
                Me.lastUpdatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LastUpdatedOnSpecified() As Boolean
            Get
                Return Me.lastUpdatedOnFieldSpecified
            End Get
            Set
                Me.lastUpdatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property LastUpdatedBy() As String
            Get
                Return Me.lastUpdatedByField
            End Get
            Set
                Me.lastUpdatedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The authorised person is carried as three loose strings (first name, last name, id)
        ''' instead of a nested element, the same flat layout the update request and reply bodies
        ''' use.
        ''' </summary>
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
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
        
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a string, so its exact text, including any leading zeros, is kept as received.
        ''' </summary>
        Public Property CarerCRN() As String
            Get
                Return Me.carerCRNField
            End Get
            Set
                Me.carerCRNField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElementAttribute on an array flattens it: each item is written as its own Address
        ''' element directly inside this element, with no wrapper, unlike the ListOf... properties
        ''' elsewhere. A Nothing array writes no Address elements, so readers should allow for
        ''' Nothing as well as an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Address")>  _
        Public Property Address() As Address()
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One operational profile entry, nested in Approval.ListOfOperationalProfiles. It pairs an
    ''' operational status and its change reason with weekly figures and a wrapped ListOfHours
    ''' array, and uses the same Specified flags as AllPersonnel for its optional dates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class OperationalProfile
        
        Private operationalProfileRowIdField As String
        
        Private statusField As String
        
        Private rejectReasonField As String
        
        Private doEField As Date
        
        Private doEFieldSpecified As Boolean
        
        Private currentField As String
        
        ''' <summary>
        ''' OperationalStatus and OperationalStatusChangeReason are separate strings; nothing here
        ''' requires a reason when the status is set.
        ''' </summary>
        Private operationalStatusField As String
        
        Private operationalStatusChangeReasonField As String
        
        Private weeksPerYearField As String
        
        Private hoursPerWeekField As String
        
        Private lastUpdatedOnField As Date
        
        Private lastUpdatedOnFieldSpecified As Boolean
        
        Private lastUpdatedByField As String
        
        Private updateAuthorisedPersonFirstNameField As String
        
        Private updateAuthorisedPersonLastNameField As String
        
        Private updateAuthorisedPersonIdField As String
        
        Private listOfHoursField() As Hours
        
        Public Property OperationalProfileRowId() As String
            Get
                Return Me.operationalProfileRowIdField
            End Get
            Set
                Me.operationalProfileRowIdField = value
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
        
        Public Property RejectReason() As String
            Get
                Return Me.rejectReasonField
            End Get
            Set
                Me.rejectReasonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only like AllPersonnel.DoE: the time of day is dropped on write, and the element is
        ''' sent only while DoESpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property DoE() As Date
            Get
                Return Me.doEField
            End Get
            Set
                Me.doEField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DoESpecified() As Boolean
            Get
                Return Me.doEFieldSpecified
            End Get
            Set
                Me.doEFieldSpecified = value
            End Set
        End Property
        
        Public Property Current() As String
            Get
                Return Me.currentField
            End Get
            Set
                Me.currentField = value
            End Set
        End Property
        
        Public Property OperationalStatus() As String
            Get
                Return Me.operationalStatusField
            End Get
            Set
                Me.operationalStatusField = value
            End Set
        End Property
        
        Public Property OperationalStatusChangeReason() As String
            Get
                Return Me.operationalStatusChangeReasonField
            End Get
            Set
                Me.operationalStatusChangeReasonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as xs:integer in the XML but held as a String, so no .NET numeric range applies
        ''' and nothing converts it. Callers must parse it (for example "48" to 48) before any
        ''' arithmetic. Text that is not a whole number is not rejected anywhere in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property WeeksPerYear() As String
            Get
                Return Me.weeksPerYearField
            End Get
            Set
                Me.weeksPerYearField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no DataType, unlike WeeksPerYear, so it is a plain string element and no integer
        ''' typing applies to it.
        ''' </summary>
        Public Property HoursPerWeek() As String
            Get
                Return Me.hoursPerWeekField
            End Get
            Set
                Me.hoursPerWeekField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as xs:dateTime with its time of day, and only while LastUpdatedOnSpecified is True.
        ''' </summary>
        Public Property LastUpdatedOn() As Date
            Get
                Return Me.lastUpdatedOnField
            End Get
            Set
                Me.lastUpdatedOnField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LastUpdatedOnSpecified() As Boolean
            Get
                Return Me.lastUpdatedOnFieldSpecified
            End Get
            Set
                Me.lastUpdatedOnFieldSpecified = value
            End Set
        End Property
        
        Public Property LastUpdatedBy() As String
            Get
                Return Me.lastUpdatedByField
            End Get
            Set
                Me.lastUpdatedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' These properties carry an Update prefix, and because element names follow property names
        ''' they produce UpdateAuthorisedPersonFirstName and so on, not the AuthorisedPerson...
        ''' names used in AllPersonnel and the update messages.
        ''' </summary>
        Public Property UpdateAuthorisedPersonFirstName() As String
            Get
                Return Me.updateAuthorisedPersonFirstNameField
            End Get
            Set
                Me.updateAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Written as a ListOfHours wrapper element with one child per entry, named after the item
        ''' type. IsNullable:=false makes the serializer skip Nothing entries instead of writing nil
        ''' elements, so an array of three with one Nothing gives two children. A Nothing array
        ''' leaves the wrapper out.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfHours() As Hours()
            Get
                Return Me.listOfHoursField
            End Get
            Set
                Me.listOfHoursField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One accreditation held by an approval, nested under Approval.ListOfAccreditations. All three
    ''' of its dates are optional value-type fields, each emitted only when its Specified flag is
    ''' True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Accreditation
        
        Private typeField As String
        
        Private nameField As String
        
        Private numberField As String
        
        Private statusField As String
        
        Private issuedByField As String
        
        Private issuedDateField As Date
        
        Private issuedDateFieldSpecified As Boolean
        
        Private endDateField As Date
        
        Private endDateFieldSpecified As Boolean
        
        Private lastUpdatedDateField As Date
        
        Private lastUpdatedDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Square brackets escape the reserved word Type so it can be a property name; the
        ''' serialized element is simply Type.
        ''' </summary>
        Public Property [Type]() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property Number() As String
            Get
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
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
        
        Public Property IssuedBy() As String
            Get
                Return Me.issuedByField
            End Get
            Set
                Me.issuedByField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only; the issue day is sent without time and only while IssuedDateSpecified is
        ''' True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property IssuedDate() As Date
            Get
                Return Me.issuedDateField
            End Get
            Set
                Me.issuedDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IssuedDateSpecified() As Boolean
            Get
                Return Me.issuedDateFieldSpecified
            End Get
            Set
                Me.issuedDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No check keeps EndDate after IssuedDate; each is an independent optional xs:date.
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
        ''' Despite the name this has no DataType, so it is xs:dateTime and keeps the time of day,
        ''' unlike IssuedDate and EndDate.
        ''' </summary>
        Public Property LastUpdatedDate() As Date
            Get
                Return Me.lastUpdatedDateField
            End Get
            Set
                Me.lastUpdatedDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LastUpdatedDateSpecified() As Boolean
            Get
                Return Me.lastUpdatedDateFieldSpecified
            End Get
            Set
                Me.lastUpdatedDateFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A count of places for one age group; Approval.ListOfPlaces holds one of these per entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Place
        
        Private ageGroupField As String
        
        Private numberOfPlacesField As String
        
        Public Property AgeGroup() As String
            Get
                Return Me.ageGroupField
            End Get
            Set
                Me.ageGroupField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An xs:integer held as a String. To total places across an approval each entry must be
        ''' parsed first, for example "20" and "15" give 35, whereas string concatenation would give
        ''' "2015".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property NumberOfPlaces() As String
            Get
                Return Me.numberOfPlacesField
            End Get
            Set
                Me.numberOfPlacesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The aggregate returned inside QueryCCBApproval_Output: the approval's identity, status and
    ''' optional dates, three flat address blocks, contact details, and five wrapped arrays of
    ''' nested records. Every array may be Nothing when the reply lacks its wrapper element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class Approval
        
        ''' <summary>
        ''' The one identifier this record shares by name with both update request bodies and the
        ''' profile update reply, so it is the value to carry from a query into an update.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private serviceTypeField As String
        
        ''' <summary>
        ''' Named ApprovalSourceSystemCode here but SourceSystemCode in the update inputs; the
        ''' element names differ, so values must be copied across explicitly.
        ''' </summary>
        Private approvalSourceSystemCodeField As String
        
        ''' <summary>
        ''' CCBStartDate, CCBEndDate and CCBPendingClosureDate are each an optional date-only
        ''' element guarded by its own Specified flag; no ordering between them is enforced.
        ''' </summary>
        Private cCBStartDateField As Date
        
        Private cCBStartDateFieldSpecified As Boolean
        
        Private cCBEndDateField As Date
        
        Private cCBEndDateFieldSpecified As Boolean
        
        Private cCBApprovalStatusField As String
        
        Private cCBPendingClosureDateField As Date
        
        Private cCBPendingClosureDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Service, postal and operator addresses are each spread over flat strings (building,
        ''' street, suburb, state, postcode) instead of the Address type used by AllPersonnel, so
        ''' code that copies or formats an address must handle each set on its own.
        ''' </summary>
        Private serviceNameField As String
        
        Private serviceBuildingField As String
        
        Private serviceStreetField As String
        
        Private serviceSuburbField As String
        
        Private serviceStateField As String
        
        ''' <summary>
        ''' Postcodes are strings, so any leading zero survives unchanged.
        ''' </summary>
        Private servicePostcodeField As String
        
        Private postalBuildingField As String
        
        Private postalStreetField As String
        
        Private postalSuburbField As String
        
        Private postalStateField As String
        
        Private postalPostcodeField As String
        
        Private serviceABNField As String
        
        ''' <summary>
        ''' ServicePhoneNumber, ServiceFaxNumber, ServiceEmail and ServiceWebAddress are the same
        ''' four contact elements that UpdateProfile_Input sends and UpdateProfile_Output returns.
        ''' </summary>
        Private servicePhoneNumberField As String
        
        Private serviceFaxNumberField As String
        
        Private serviceEmailField As String
        
        Private serviceWebAddressField As String
        
        Private operatorNameField As String
        
        Private operatorBuildingField As String
        
        Private operatorStreetField As String
        
        Private operatorSuburbField As String
        
        Private operatorStateField As String
        
        Private operatorPostcodeField As String
        
        ''' <summary>
        ''' Five array fields back the wrapped ListOf... properties; each stays Nothing until set or
        ''' read from XML that contains its wrapper element.
        ''' </summary>
        Private listOfPlacesField() As Place
        
        Private listOfAccreditationsField() As Accreditation
        
        Private listOfOperationalProfilesField() As OperationalProfile
        
        Private listOfAllPersonnelField() As AllPersonnel
        
        Private listOfFeeHeadersField() As FeeHeader
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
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
        
        Public Property ApprovalSourceSystemCode() As String
            Get
                Return Me.approvalSourceSystemCodeField
            End Get
            Set
                Me.approvalSourceSystemCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property CCBStartDate() As Date
            Get
                Return Me.cCBStartDateField
            End Get
            Set
                Me.cCBStartDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CCBStartDateSpecified() As Boolean
            Get
                Return Me.cCBStartDateFieldSpecified
            End Get
            Set
                Me.cCBStartDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property CCBEndDate() As Date
            Get
                Return Me.cCBEndDateField
            End Get
            Set
                Me.cCBEndDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CCBEndDateSpecified() As Boolean
            Get
                Return Me.cCBEndDateFieldSpecified
            End Get
            Set
                Me.cCBEndDateFieldSpecified = value
            End Set
        End Property
        
        Public Property CCBApprovalStatus() As String
            Get
                Return Me.cCBApprovalStatusField
            End Get
            Set
                Me.cCBApprovalStatusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property CCBPendingClosureDate() As Date
            Get
                Return Me.cCBPendingClosureDateField
            End Get
            Set
                Me.cCBPendingClosureDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CCBPendingClosureDateSpecified() As Boolean
            Get
                Return Me.cCBPendingClosureDateFieldSpecified
            End Get
            Set
                Me.cCBPendingClosureDateFieldSpecified = value
            End Set
        End Property
        
        Public Property ServiceName() As String
            Get
                Return Me.serviceNameField
            End Get
            Set
                Me.serviceNameField = value
            End Set
        End Property
        
        Public Property ServiceBuilding() As String
            Get
                Return Me.serviceBuildingField
            End Get
            Set
                Me.serviceBuildingField = value
            End Set
        End Property
        
        Public Property ServiceStreet() As String
            Get
                Return Me.serviceStreetField
            End Get
            Set
                Me.serviceStreetField = value
            End Set
        End Property
        
        Public Property ServiceSuburb() As String
            Get
                Return Me.serviceSuburbField
            End Get
            Set
                Me.serviceSuburbField = value
            End Set
        End Property
        
        Public Property ServiceState() As String
            Get
                Return Me.serviceStateField
            End Get
            Set
                Me.serviceStateField = value
            End Set
        End Property
        
        Public Property ServicePostcode() As String
            Get
                Return Me.servicePostcodeField
            End Get
            Set
                Me.servicePostcodeField = value
            End Set
        End Property
        
        Public Property PostalBuilding() As String
            Get
                Return Me.postalBuildingField
            End Get
            Set
                Me.postalBuildingField = value
            End Set
        End Property
        
        Public Property PostalStreet() As String
            Get
                Return Me.postalStreetField
            End Get
            Set
                Me.postalStreetField = value
            End Set
        End Property
        
        Public Property PostalSuburb() As String
            Get
                Return Me.postalSuburbField
            End Get
            Set
                Me.postalSuburbField = value
            End Set
        End Property
        
        Public Property PostalState() As String
            Get
                Return Me.postalStateField
            End Get
            Set
                Me.postalStateField = value
            End Set
        End Property
        
        Public Property PostalPostcode() As String
            Get
                Return Me.postalPostcodeField
            End Get
            Set
                Me.postalPostcodeField = value
            End Set
        End Property
        
        Public Property ServiceABN() As String
            Get
                Return Me.serviceABNField
            End Get
            Set
                Me.serviceABNField = value
            End Set
        End Property
        
        Public Property ServicePhoneNumber() As String
            Get
                Return Me.servicePhoneNumberField
            End Get
            Set
                Me.servicePhoneNumberField = value
            End Set
        End Property
        
        Public Property ServiceFaxNumber() As String
            Get
                Return Me.serviceFaxNumberField
            End Get
            Set
                Me.serviceFaxNumberField = value
            End Set
        End Property
        
        Public Property ServiceEmail() As String
            Get
                Return Me.serviceEmailField
            End Get
            Set
                Me.serviceEmailField = value
            End Set
        End Property
        
        Public Property ServiceWebAddress() As String
            Get
                Return Me.serviceWebAddressField
            End Get
            Set
                Me.serviceWebAddressField = value
            End Set
        End Property
        
        Public Property OperatorName() As String
            Get
                Return Me.operatorNameField
            End Get
            Set
                Me.operatorNameField = value
            End Set
        End Property
        
        Public Property OperatorBuilding() As String
            Get
                Return Me.operatorBuildingField
            End Get
            Set
                Me.operatorBuildingField = value
            End Set
        End Property
        
        Public Property OperatorStreet() As String
            Get
                Return Me.operatorStreetField
            End Get
            Set
                Me.operatorStreetField = value
            End Set
        End Property
        
        Public Property OperatorSuburb() As String
            Get
                Return Me.operatorSuburbField
            End Get
            Set
                Me.operatorSuburbField = value
            End Set
        End Property
        
        Public Property OperatorState() As String
            Get
                Return Me.operatorStateField
            End Get
            Set
                Me.operatorStateField = value
            End Set
        End Property
        
        Public Property OperatorPostcode() As String
            Get
                Return Me.operatorPostcodeField
            End Get
            Set
                Me.operatorPostcodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as a ListOfPlaces wrapper holding one Place child per entry, with Nothing
        ''' entries skipped because IsNullable is false. A Nothing array drops the wrapper entirely,
        ''' so test for Nothing before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPlaces() As Place()
            Get
                Return Me.listOfPlacesField
            End Get
            Set
                Me.listOfPlacesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAccreditations() As Accreditation()
            Get
                Return Me.listOfAccreditationsField
            End Get
            Set
                Me.listOfAccreditationsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same wrapper pattern; each OperationalProfile child in turn carries its own
        ''' wrapped ListOfHours.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfOperationalProfiles() As OperationalProfile()
            Get
                Return Me.listOfOperationalProfilesField
            End Get
            Set
                Me.listOfOperationalProfilesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapped like the other lists; each AllPersonnel child may itself hold repeated,
        ''' unwrapped Address elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAllPersonnel() As AllPersonnel()
            Get
                Return Me.listOfAllPersonnelField
            End Get
            Set
                Me.listOfAllPersonnelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only list here whose item type, FeeHeader, differs from the single UpdateFeeHeader
        ''' that UpdateFees_Input sends.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfFeeHeaders() As FeeHeader()
            Get
                Return Me.listOfFeeHeadersField
            End Get
            Set
                Me.listOfFeeHeadersField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply body of the approval query. AnonymousType:=true means its schema type is declared
    ''' inline by the element that carries it, so the class name never appears in the XML; only the
    ''' element name and the child elements do.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class QueryCCBApproval_Output
        
        ''' <summary>
        ''' Held as a string; matching a reply to a request means comparing this text with the
        ''' TransactionId that was sent.
        ''' </summary>
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private approvalField As Approval
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' An xs:integer held as a String, so it must be parsed before a numeric test: "0" and "00"
        ''' are the same integer but different strings.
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
        ''' ReturnError and ReturnMessage are separate text elements next to ReturnCode; this class
        ''' does not tie any code value to either.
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
        ''' Text only; the class keeps no paging state, and any meaning of this value is left to the
        ''' caller.
        ''' </summary>
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A single Approval, not an array. It stays Nothing when the reply has no Approval
        ''' element, so check it before reading its nested lists.
        ''' </summary>
        Public Property Approval() As Approval
            Get
                Return Me.approvalField
            End Get
            Set
                Me.approvalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for a profile update, also anonymous in the schema. Its properties are declared
    ''' in a non-alphabetical order, and XmlSerializer writes elements in declaration order, so this
    ''' order is the element sequence sent; moving a property changes the XML and may break a
    ''' receiver that expects a fixed sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateProfile_Input
        
        ''' <summary>
        ''' ClearServiceFaxNumber and ServiceFaxNumber go out as two independent string elements.
        ''' Nothing here relates them, so the outcome when both are set is decided by the receiver.
        ''' </summary>
        Private clearServiceFaxNumberField As String
        
        Private serviceFaxNumberField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        ''' <summary>
        ''' Wrapped list of UpdateOperationalProfile entries; Nothing entries are skipped, and a
        ''' Nothing array sends no wrapper.
        ''' </summary>
        Private listOfUpdateOperationalProfilesField() As UpdateOperationalProfile
        
        Private serviceEmailField As String
        
        Private sourceSystemCodeField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' The web address has a Clear... counterpart like the fax number; phone number and email
        ''' have none in this body.
        ''' </summary>
        Private clearServiceWebAddressField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private servicePhoneNumberField As String
        
        Private serviceWebAddressField As String
        
        ''' <summary>
        ''' All four message bodies here carry a TransactionId string, so a reply can be paired with
        ''' its request by comparing the two values.
        ''' </summary>
        Private transactionIdField As String
        
        Public Property ClearServiceFaxNumber() As String
            Get
                Return Me.clearServiceFaxNumberField
            End Get
            Set
                Me.clearServiceFaxNumberField = value
            End Set
        End Property
        
        Public Property ServiceFaxNumber() As String
            Get
                Return Me.serviceFaxNumberField
            End Get
            Set
                Me.serviceFaxNumberField = value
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
        
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfUpdateOperationalProfiles() As UpdateOperationalProfile()
            Get
                Return Me.listOfUpdateOperationalProfilesField
            End Get
            Set
                Me.listOfUpdateOperationalProfilesField = value
            End Set
        End Property
        
        Public Property ServiceEmail() As String
            Get
                Return Me.serviceEmailField
            End Get
            Set
                Me.serviceEmailField = value
            End Set
        End Property
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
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
        
        Public Property ClearServiceWebAddress() As String
            Get
                Return Me.clearServiceWebAddressField
            End Get
            Set
                Me.clearServiceWebAddressField = value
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
        
        Public Property ServicePhoneNumber() As String
            Get
                Return Me.servicePhoneNumberField
            End Get
            Set
                Me.servicePhoneNumberField = value
            End Set
        End Property
        
        Public Property ServiceWebAddress() As String
            Get
                Return Me.serviceWebAddressField
            End Get
            Set
                Me.serviceWebAddressField = value
            End Set
        End Property
        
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
    ''' Reply to a profile update. It has fields of the same names as the request (approval id,
    ''' authorised person, the four service contact fields), the same
    ''' ReturnCode/ReturnError/ReturnMessage/LastPage set as the query reply, and a wrapped array of
    ''' UpdateOperationalProfileResponse entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateProfile_Output
        
        Private transactionIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private cCBApprovalIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private lastPageField As String
        
        Private serviceFaxNumberField As String
        
        Private servicePhoneNumberField As String
        
        Private serviceWebAddressField As String
        
        Private serviceEmailField As String
        
        Private listOfUpdateOperationalProfileResponsesField() As UpdateOperationalProfileResponse
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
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
        
        Public Property CCBApprovalId() As String
            Get
                Return Me.cCBApprovalIdField
            End Get
            Set
                Me.cCBApprovalIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' xs:integer held as a String, as in QueryCCBApproval_Output; parse before comparing
        ''' numerically.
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
        
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The four contact fields come back as strings; this class does not mark which of them
        ''' were changed by the request.
        ''' </summary>
        Public Property ServiceFaxNumber() As String
            Get
                Return Me.serviceFaxNumberField
            End Get
            Set
                Me.serviceFaxNumberField = value
            End Set
        End Property
        
        Public Property ServicePhoneNumber() As String
            Get
                Return Me.servicePhoneNumberField
            End Get
            Set
                Me.servicePhoneNumberField = value
            End Set
        End Property
        
        Public Property ServiceWebAddress() As String
            Get
                Return Me.serviceWebAddressField
            End Get
            Set
                Me.serviceWebAddressField = value
            End Set
        End Property
        
        Public Property ServiceEmail() As String
            Get
                Return Me.serviceEmailField
            End Get
            Set
                Me.serviceEmailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wrapped array with Nothing entries skipped on write; it is Nothing when the reply
        ''' contains no wrapper element, so check before iterating.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfUpdateOperationalProfileResponses() As UpdateOperationalProfileResponse()
            Get
                Return Me.listOfUpdateOperationalProfileResponsesField
            End Get
            Set
                Me.listOfUpdateOperationalProfileResponsesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for a fee update. It carries the same identification set as UpdateProfile_Input
    ''' (approval id, source system code, authorised person, transaction id) plus one
    ''' UpdateFeeHeader element rather than an array, so each request holds a single fee header.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Public Class UpdateFees_Input
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private sourceSystemCodeField As String
        
        Private cCBApprovalIdField As String
        
        ''' <summary>
        ''' A single nested object, not a list; leaving it Nothing omits the UpdateFeeHeader element
        ''' from the request.
        ''' </summary>
        Private updateFeeHeaderField As UpdateFeeHeader
        
        Private authorisedPersonFirstNameField As String
        
        Private transactionIdField As String
        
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
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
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
        
        ''' <summary>
        ''' Element named UpdateFeeHeader after the property; renaming the property renames the
        ''' element sent.
        ''' </summary>
        Public Property UpdateFeeHeader() As UpdateFeeHeader
            Get
                Return Me.updateFeeHeaderField
            End Get
            Set
                Me.updateFeeHeaderField = value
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
        
        ''' <summary>
        ''' Declared last, so under declaration order the TransactionId element comes after all the
        ''' other elements of this body.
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
