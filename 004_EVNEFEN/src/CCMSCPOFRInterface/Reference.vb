' Defines the XML message shapes for creating, querying and cancelling entitlement adjustments,
' plus event-argument classes that hand back the outcome of asynchronous calls.
' CreateEntlAdjust_Input nests one NewCPOFR, and CreateEntlAdjust_Output nests one
' NewCPOFRResponse; QueryEntlAdjust_Output and CancelEntlAdjust_Output each carry an array of the
' fuller CPOFR record. Every class only holds data: private fields sit behind pass-through
' properties with no validation. XmlSerializer attributes decide element names, how dates are
' written, which integer elements stay text and which value-type elements may be left out. Each
' completed-event-args class unpacks the first slot of a result array into the matching output
' type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSCPOFRInterface
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class NewCPOFRResponse
        
        ''' <summary>
        ''' Every field backs exactly one property, and no property transforms or checks its value,
        ''' so what is deserialized is what callers read. String elements that were absent read as
        ''' Nothing, and a Nothing string is left out when the object is written.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private faCSIAAttendanceIdField As String
        
        Private entitlementAdjustmentIdField As String
        
        Private serviceProviderCPOFRReferenceField As String
        
        ''' <summary>
        ''' Written as a date-only element through WeekEnding; whether it is written or was present
        ''' at all is tracked by weekEndingFieldSpecified, not by its value.
        ''' </summary>
        Private weekEndingField As Date
        
        ''' <summary>
        ''' XmlSerializer writes WeekEnding only while this is True and sets it True when the
        ''' element is read. If it is False after a read, the element was missing and
        ''' weekEndingField holds Date's default of 0001-01-01.
        ''' </summary>
        Private weekEndingFieldSpecified As Boolean
        
        Private reasonForAdjustmentField As String
        
        ''' <summary>
        ''' Has no Specified partner, so it is always written, and an unset value goes out as
        ''' 0001-01-01. On read, an absent element and that default cannot be told apart.
        ''' </summary>
        Private adjustmentIncurredDateField As Date
        
        ''' <summary>
        ''' Paired with amountNotPassedOnFieldSpecified, so a zero here is ambiguous until that flag
        ''' is checked.
        ''' </summary>
        Private amountNotPassedOnField As Decimal
        
        ''' <summary>
        ''' True means AmountNotPassedOn was present or should be written. For example, a read with
        ''' no AmountNotPassedOn element leaves this False and the amount at 0.
        ''' </summary>
        Private amountNotPassedOnFieldSpecified As Boolean
        
        ''' <summary>
        ''' Unlike the CCR and nanny amounts, this decimal has no Specified flag. It is therefore
        ''' always serialized, and a missing element reads back as 0.
        ''' </summary>
        Private cCBAdjustmentAmountField As Decimal
        
        Private cCRAdjustmentAmountField As Decimal
        
        ''' <summary>
        ''' Governs whether CCRAdjustmentAmount is emitted or was received, in the same way as the
        ''' other Specified flags.
        ''' </summary>
        Private cCRAdjustmentAmountFieldSpecified As Boolean
        
        Private cPOFRStatusField As String
        
        Private cPOFRCLKInterfaceStatusField As String
        
        Private cPOFRCCBAdjustmentPaymentStatusField As String
        
        Private cPOFRCCRAdjustmentPaymentStatusField As String
        
        ''' <summary>
        ''' The three create-authorised-person fields are independent strings, and nothing keeps
        ''' them consistent with each other.
        ''' </summary>
        Private createAuthorisedPersonFirstNameField As String
        
        Private createAuthorisedPersonLastNameField As String
        
        Private createAuthorisedPersonIdField As String
        
        Private activityIdField As String
        
        ''' <summary>
        ''' Optional amount whose presence is tracked by nannyAdjustmentAmountFieldSpecified.
        ''' </summary>
        Private nannyAdjustmentAmountField As Decimal
        
        ''' <summary>
        ''' False after a read means no nanny amount came back, even though NannyAdjustmentAmount
        ''' reads 0.
        ''' </summary>
        Private nannyAdjustmentAmountFieldSpecified As Boolean
        
        Private cPOFRNannyAdjustmentPaymentStatusField As String

        ''' <summary>
        ''' Element names come from the property names, not the field names, so renaming a property
        ''' changes the XML it reads and writes.
        ''' </summary>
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
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property
        
        Public Property EntitlementAdjustmentId() As String
            Get
                Return Me.entitlementAdjustmentIdField
            End Get
            Set
                Me.entitlementAdjustmentIdField = value
            End Set
        End Property
        
        Public Property ServiceProviderCPOFRReference() As String
            Get
                Return Me.serviceProviderCPOFRReferenceField
            End Get
            Set
                Me.serviceProviderCPOFRReferenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataType "date" writes only the yyyy-MM-dd part, so any time of day is dropped on write
        ''' and reads back as midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML, and XmlSerializer uses it through the
        ''' PropertyNameSpecified naming convention. Renaming it breaks the pairing with WeekEnding.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        Public Property ReasonForAdjustment() As String
            Get
                Return Me.reasonForAdjustmentField
            End Get
            Set
                Me.reasonForAdjustmentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as a date-only value and, lacking a Specified flag, always present in written
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property AdjustmentIncurredDate() As Date
            Get
                Return Me.adjustmentIncurredDateField
            End Get
            Set
                Me.adjustmentIncurredDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only meaningful when AmountNotPassedOnSpecified is True; otherwise 0 may just mean the
        ''' element was absent.
        ''' </summary>
        Public Property AmountNotPassedOn() As Decimal
            Get
                Return Me.amountNotPassedOnField
            End Get
            Set
                Me.amountNotPassedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flag read and written by XmlSerializer for AmountNotPassedOn; set it True yourself when
        ''' building this object for output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AmountNotPassedOnSpecified() As Boolean
            Get
                Return Me.amountNotPassedOnFieldSpecified
            End Get
            Set
                Me.amountNotPassedOnFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized; 0 is both the unset value and a possible real amount.
        ''' </summary>
        Public Property CCBAdjustmentAmount() As Decimal
            Get
                Return Me.cCBAdjustmentAmountField
            End Get
            Set
                Me.cCBAdjustmentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Check CCRAdjustmentAmountSpecified before treating 0 as a real amount.
        ''' </summary>
        Public Property CCRAdjustmentAmount() As Decimal
            Get
                Return Me.cCRAdjustmentAmountField
            End Get
            Set
                Me.cCRAdjustmentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with CCRAdjustmentAmount through the Specified naming convention, and is excluded
        ''' from the XML itself.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CCRAdjustmentAmountSpecified() As Boolean
            Get
                Return Me.cCRAdjustmentAmountFieldSpecified
            End Get
            Set
                Me.cCRAdjustmentAmountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The status properties are free text with no enumeration here, so callers compare them as
        ''' strings.
        ''' </summary>
        Public Property CPOFRStatus() As String
            Get
                Return Me.cPOFRStatusField
            End Get
            Set
                Me.cPOFRStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as an opaque string; nothing in this class interprets it.
        ''' </summary>
        Public Property CPOFRCLKInterfaceStatus() As String
            Get
                Return Me.cPOFRCLKInterfaceStatusField
            End Get
            Set
                Me.cPOFRCLKInterfaceStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Separate payment statuses are kept for CCB, CCR and nanny amounts, each as plain text.
        ''' </summary>
        Public Property CPOFRCCBAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRCCBAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRCCBAdjustmentPaymentStatusField = value
            End Set
        End Property
        
        Public Property CPOFRCCRAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRCCRAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRCCRAdjustmentPaymentStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' First, last name and id of the creating person travel as three separate elements.
        ''' </summary>
        Public Property CreateAuthorisedPersonFirstName() As String
            Get
                Return Me.createAuthorisedPersonFirstNameField
            End Get
            Set
                Me.createAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CreateAuthorisedPersonLastName() As String
            Get
                Return Me.createAuthorisedPersonLastNameField
            End Get
            Set
                Me.createAuthorisedPersonLastNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a string, so leading zeros or non-numeric ids survive unchanged.
        ''' </summary>
        Public Property CreateAuthorisedPersonId() As String
            Get
                Return Me.createAuthorisedPersonIdField
            End Get
            Set
                Me.createAuthorisedPersonIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Opaque identifier passed through as text.
        ''' </summary>
        Public Property ActivityId() As String
            Get
                Return Me.activityIdField
            End Get
            Set
                Me.activityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Check NannyAdjustmentAmountSpecified before using; 0 is also what an absent element
        ''' yields.
        ''' </summary>
        Public Property NannyAdjustmentAmount() As Decimal
            Get
                Return Me.nannyAdjustmentAmountField
            End Get
            Set
                Me.nannyAdjustmentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for NannyAdjustmentAmount to be written, and is set True when that element
        ''' is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NannyAdjustmentAmountSpecified() As Boolean
            Get
                Return Me.nannyAdjustmentAmountFieldSpecified
            End Get
            Set
                Me.nannyAdjustmentAmountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain-text payment status for the nanny amount.
        ''' </summary>
        Public Property CPOFRNannyAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRNannyAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRNannyAdjustmentPaymentStatusField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class NewCPOFR
        
        ''' <summary>
        ''' Request-side record carried inside CreateEntlAdjust_Input, holding only six values. No
        ''' dates, statuses or computed amounts are included.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private faCSIAAttendanceIdField As String
        
        ''' <summary>
        ''' The property over this field yields an element named SPCPOFRReference, which differs
        ''' from the ServiceProviderCPOFRReference element used by NewCPOFRResponse and CPOFR.
        ''' </summary>
        Private sPCPOFRReferenceField As String
        
        Private reasonForAdjustmentField As String
        
        ''' <summary>
        ''' No Specified flag, so an AmountNotPassedOn element is always sent. Leaving it unset
        ''' sends 0 rather than omitting the element.
        ''' </summary>
        Private amountNotPassedOnField As Decimal

        ''' <summary>
        ''' A Nothing identifier is omitted from the request, not sent empty.
        ''' </summary>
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
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Keep this exact property name; renaming it to match the response classes would change
        ''' the element the service receives.
        ''' </summary>
        Public Property SPCPOFRReference() As String
            Get
                Return Me.sPCPOFRReferenceField
            End Get
            Set
                Me.sPCPOFRReferenceField = value
            End Set
        End Property
        
        Public Property ReasonForAdjustment() As String
            Get
                Return Me.reasonForAdjustmentField
            End Get
            Set
                Me.reasonForAdjustmentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always written. For example, a caller who never sets it sends an AmountNotPassedOn of 0.
        ''' </summary>
        Public Property AmountNotPassedOn() As Decimal
            Get
                Return Me.amountNotPassedOnField
            End Get
            Set
                Me.amountNotPassedOnField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class CPOFR
        
        ''' <summary>
        ''' Full adjustment record used as the array item in both query and cancel outputs. It adds
        ''' cancel-person details, a cancellation result and a reversal id to the fields of
        ''' NewCPOFRResponse.
        ''' </summary>
        Private cCBApprovalIdField As String
        
        Private faCSIAEnrolmentIdField As String
        
        Private faCSIAAttendanceIdField As String
        
        Private entitlementAdjustmentIdField As String
        
        Private serviceProviderCPOFRReferenceField As String
        
        Private reasonForAdjustmentField As String
        
        Private adjustmentIncurredDateField As Date
        
        ''' <summary>
        ''' Here AmountNotPassedOn has no Specified flag, unlike in NewCPOFRResponse. A record
        ''' without that element reads as 0, with no way to detect the absence.
        ''' </summary>
        Private amountNotPassedOnField As Decimal
        
        Private cCBAdjustmentAmountField As Decimal
        
        Private cCRAdjustmentAmountField As Decimal
        
        ''' <summary>
        ''' Only the CCR and nanny amounts and WeekEnding have Specified flags in this class; every
        ''' other decimal and date is always present after a write.
        ''' </summary>
        Private cCRAdjustmentAmountFieldSpecified As Boolean
        
        Private cPOFRStatusField As String
        
        Private cPOFRCLKInterfaceStatusField As String
        
        Private cPOFRCCBAdjustmentPaymentStatusField As String
        
        Private cPOFRCCRAdjustmentPaymentStatusField As String
        
        Private createAuthorisedPersonFirstNameField As String
        
        Private createAuthorisedPersonLastNameField As String
        
        Private createAuthorisedPersonIdField As String
        
        ''' <summary>
        ''' The three cancel-person fields stay Nothing on records whose XML lacks them.
        ''' </summary>
        Private cancelAuthorisedPersonFirstNameField As String
        
        Private cancelAuthorisedPersonLastNameField As String
        
        Private cancelAuthorisedPersonIdField As String
        
        ''' <summary>
        ''' Date-only element that is optional through weekEndingFieldSpecified.
        ''' </summary>
        Private weekEndingField As Date
        
        Private weekEndingFieldSpecified As Boolean
        
        ''' <summary>
        ''' Plain text, interpreted only by callers.
        ''' </summary>
        Private cancellationRequestResultField As String
        
        ''' <summary>
        ''' Identifier kept as a string, Nothing when not supplied.
        ''' </summary>
        Private reversalIdField As String
        
        Private activityIdField As String
        
        ''' <summary>
        ''' Optional amount paired with nannyAdjustmentAmountFieldSpecified.
        ''' </summary>
        Private nannyAdjustmentAmountField As Decimal
        
        Private nannyAdjustmentAmountFieldSpecified As Boolean
        
        Private cPOFRNannyAdjustmentPaymentStatusField As String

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
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
            End Set
        End Property
        
        Public Property EntitlementAdjustmentId() As String
            Get
                Return Me.entitlementAdjustmentIdField
            End Get
            Set
                Me.entitlementAdjustmentIdField = value
            End Set
        End Property
        
        Public Property ServiceProviderCPOFRReference() As String
            Get
                Return Me.serviceProviderCPOFRReferenceField
            End Get
            Set
                Me.serviceProviderCPOFRReferenceField = value
            End Set
        End Property
        
        Public Property ReasonForAdjustment() As String
            Get
                Return Me.reasonForAdjustmentField
            End Get
            Set
                Me.reasonForAdjustmentField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date-only and always serialized; an unset value is written as 0001-01-01.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property AdjustmentIncurredDate() As Date
            Get
                Return Me.adjustmentIncurredDateField
            End Get
            Set
                Me.adjustmentIncurredDateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Absent and zero read the same here, because there is no AmountNotPassedOnSpecified in
        ''' this class.
        ''' </summary>
        Public Property AmountNotPassedOn() As Decimal
            Get
                Return Me.amountNotPassedOnField
            End Get
            Set
                Me.amountNotPassedOnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized, with 0 as default.
        ''' </summary>
        Public Property CCBAdjustmentAmount() As Decimal
            Get
                Return Me.cCBAdjustmentAmountField
            End Get
            Set
                Me.cCBAdjustmentAmountField = value
            End Set
        End Property
        
        Public Property CCRAdjustmentAmount() As Decimal
            Get
                Return Me.cCRAdjustmentAmountField
            End Get
            Set
                Me.cCRAdjustmentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for CCRAdjustmentAmount to appear in written XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CCRAdjustmentAmountSpecified() As Boolean
            Get
                Return Me.cCRAdjustmentAmountFieldSpecified
            End Get
            Set
                Me.cCRAdjustmentAmountFieldSpecified = value
            End Set
        End Property
        
        Public Property CPOFRStatus() As String
            Get
                Return Me.cPOFRStatusField
            End Get
            Set
                Me.cPOFRStatusField = value
            End Set
        End Property
        
        Public Property CPOFRCLKInterfaceStatus() As String
            Get
                Return Me.cPOFRCLKInterfaceStatusField
            End Get
            Set
                Me.cPOFRCLKInterfaceStatusField = value
            End Set
        End Property
        
        Public Property CPOFRCCBAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRCCBAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRCCBAdjustmentPaymentStatusField = value
            End Set
        End Property
        
        Public Property CPOFRCCRAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRCCRAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRCCRAdjustmentPaymentStatusField = value
            End Set
        End Property
        
        Public Property CreateAuthorisedPersonFirstName() As String
            Get
                Return Me.createAuthorisedPersonFirstNameField
            End Get
            Set
                Me.createAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CreateAuthorisedPersonLastName() As String
            Get
                Return Me.createAuthorisedPersonLastNameField
            End Get
            Set
                Me.createAuthorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property CreateAuthorisedPersonId() As String
            Get
                Return Me.createAuthorisedPersonIdField
            End Get
            Set
                Me.createAuthorisedPersonIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The cancel-person properties mirror the create-person ones but are separate elements.
        ''' </summary>
        Public Property CancelAuthorisedPersonFirstName() As String
            Get
                Return Me.cancelAuthorisedPersonFirstNameField
            End Get
            Set
                Me.cancelAuthorisedPersonFirstNameField = value
            End Set
        End Property
        
        Public Property CancelAuthorisedPersonLastName() As String
            Get
                Return Me.cancelAuthorisedPersonLastNameField
            End Get
            Set
                Me.cancelAuthorisedPersonLastNameField = value
            End Set
        End Property
        
        Public Property CancelAuthorisedPersonId() As String
            Get
                Return Me.cancelAuthorisedPersonIdField
            End Get
            Set
                Me.cancelAuthorisedPersonIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Time of day is dropped because of the date data type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                Me.weekEndingField = value
            End Set
        End Property
        
        ''' <summary>
        ''' False after a read means WeekEnding held no value in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeekEndingSpecified() As Boolean
            Get
                Return Me.weekEndingFieldSpecified
            End Get
            Set
                Me.weekEndingFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as text; no set of values is enforced here.
        ''' </summary>
        Public Property CancellationRequestResult() As String
            Get
                Return Me.cancellationRequestResultField
            End Get
            Set
                Me.cancellationRequestResultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Passed through unchanged as a string.
        ''' </summary>
        Public Property ReversalId() As String
            Get
                Return Me.reversalIdField
            End Get
            Set
                Me.reversalIdField = value
            End Set
        End Property
        
        Public Property ActivityId() As String
            Get
                Return Me.activityIdField
            End Get
            Set
                Me.activityIdField = value
            End Set
        End Property
        
        Public Property NannyAdjustmentAmount() As Decimal
            Get
                Return Me.nannyAdjustmentAmountField
            End Get
            Set
                Me.nannyAdjustmentAmountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Controls output and records input presence of NannyAdjustmentAmount.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property NannyAdjustmentAmountSpecified() As Boolean
            Get
                Return Me.nannyAdjustmentAmountFieldSpecified
            End Get
            Set
                Me.nannyAdjustmentAmountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain-text status, compared as a string by callers.
        ''' </summary>
        Public Property CPOFRNannyAdjustmentPaymentStatus() As String
            Get
                Return Me.cPOFRNannyAdjustmentPaymentStatusField
            End Get
            Set
                Me.cPOFRNannyAdjustmentPaymentStatusField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class CancelEntlAdjust_Output
        
        ''' <summary>
        ''' AnonymousType means this maps to an element whose type is declared inline in the schema,
        ''' so it has no separate schema type name.
        ''' </summary>
        Private transactionIdField As String
        
        ''' <summary>
        ''' Backs ReturnCode, which is an xs:integer in the XML but is held as text, so callers
        ''' parse or compare it as a string.
        ''' </summary>
        Private returnCodeField As String
        
        ''' <summary>
        ''' ReturnError and ReturnMessage are free text, and either may be Nothing when absent.
        ''' </summary>
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' An integer count held as text. Nothing here checks it against the length of
        ''' ListOfCPOFRs, so callers should size loops from the array itself.
        ''' </summary>
        Private numberOfEntitlementAdjustmentsInResponseField As String
        
        ''' <summary>
        ''' Declared without a data type, so it is plain text and its allowed values are not fixed
        ''' here.
        ''' </summary>
        Private lastPageField As String
        
        ''' <summary>
        ''' Nothing when the list element is missing, so check for Nothing before looping.
        ''' </summary>
        Private listOfCPOFRsField() As CPOFR
        
        ''' <summary>
        ''' Kept as text, with no link made here to any request.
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
        ''' The integer data type on a String property keeps the value as text. For example, "0"
        ''' must be compared as a string or parsed first.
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
        
        ''' <summary>
        ''' Count kept as text, for example "3". Parse it before arithmetic.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property NumberOfEntitlementAdjustmentsInResponse() As String
            Get
                Return Me.numberOfEntitlementAdjustmentsInResponseField
            End Get
            Set
                Me.numberOfEntitlementAdjustmentsInResponseField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text flag for paging; how it is set is up to the sender, not this class.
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
        ''' Serialized as a ListOfCPOFRs wrapper element holding one CPOFR element per item. With
        ''' IsNullable false, Nothing entries are skipped when writing. An empty wrapper reads as a
        ''' zero-length array; a missing wrapper leaves Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCPOFRs() As CPOFR()
            Get
                Return Me.listOfCPOFRsField
            End Get
            Set
                Me.listOfCPOFRsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class QueryEntlAdjust_Input
        
        ''' <summary>
        ''' Request holding query values, all optional at the XML level. Strings left as Nothing are
        ''' omitted, and UpdatedSince goes out only when its Specified flag is True.
        ''' </summary>
        Private faCSIAEnrolmentIdField As String
        
        Private entitlementAdjustmentStatusField As String
        
        ''' <summary>
        ''' Distinct from EntitlementAdjustmentId on CPOFR because this element is named
        ''' FaCSIAEntitlementAdjustmentId.
        ''' </summary>
        Private faCSIAEntitlementAdjustmentIdField As String
        
        ''' <summary>
        ''' Page number as text for an xs:integer element, for example "1".
        ''' </summary>
        Private pageNumberField As String
        
        Private serviceProviderCPOFRReferenceField As String
        
        ''' <summary>
        ''' No DataType is given, so this is written as a full dateTime with its time part, unlike
        ''' the date-only fields elsewhere.
        ''' </summary>
        Private updatedSinceField As Date
        
        ''' <summary>
        ''' Setting UpdatedSince alone sends nothing; this must also be set True for the element to
        ''' be written.
        ''' </summary>
        Private updatedSinceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Page size as text for an xs:integer element, set together with PageNumber when paging.
        ''' </summary>
        Private pageSizeField As String
        
        Private sourceSystemCodeField As String
        
        Private cCBApprovalIdField As String
        
        Private faCSIAAttendanceIdField As String
        
        ''' <summary>
        ''' Echoed in the output classes' own TransactionId properties; no matching is done here.
        ''' </summary>
        Private transactionIdField As String
        
        Public Property FaCSIAEnrolmentId() As String
            Get
                Return Me.faCSIAEnrolmentIdField
            End Get
            Set
                Me.faCSIAEnrolmentIdField = value
            End Set
        End Property
        
        Public Property EntitlementAdjustmentStatus() As String
            Get
                Return Me.entitlementAdjustmentStatusField
            End Get
            Set
                Me.entitlementAdjustmentStatusField = value
            End Set
        End Property
        
        Public Property FaCSIAEntitlementAdjustmentId() As String
            Get
                Return Me.faCSIAEntitlementAdjustmentIdField
            End Get
            Set
                Me.faCSIAEntitlementAdjustmentIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any string is accepted by the property, so number formatting is the caller's job.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageNumber() As String
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        Public Property ServiceProviderCPOFRReference() As String
            Get
                Return Me.serviceProviderCPOFRReferenceField
            End Get
            Set
                Me.serviceProviderCPOFRReferenceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kind and time of the Date affect the dateTime text written, because the full value is
        ''' sent.
        ''' </summary>
        Public Property UpdatedSince() As Date
            Get
                Return Me.updatedSinceField
            End Get
            Set
                Me.updatedSinceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pairs with UpdatedSince via the Specified naming convention and is excluded from the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UpdatedSinceSpecified() As Boolean
            Get
                Return Me.updatedSinceFieldSpecified
            End Get
            Set
                Me.updatedSinceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text value for an integer element, for example "50".
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")>  _
        Public Property PageSize() As String
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SourceSystemCode is free text passed through unchanged.
        ''' </summary>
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
        
        Public Property FaCSIAAttendanceId() As String
            Get
                Return Me.faCSIAAttendanceIdField
            End Get
            Set
                Me.faCSIAAttendanceIdField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class QueryEntlAdjust_Output
        
        ''' <summary>
        ''' Query result; its array property is named ListOfCPOFRs_Query, so the wrapper element
        ''' differs from the cancel output even though the items are the same CPOFR type.
        ''' </summary>
        Private lastPageField As String
        
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        ''' <summary>
        ''' Stays Nothing when the wrapper element is missing from the reply.
        ''' </summary>
        Private listOfCPOFRs_QueryField() As CPOFR
        
        Public Property LastPage() As String
            Get
                Return Me.lastPageField
            End Get
            Set
                Me.lastPageField = value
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
        
        ''' <summary>
        ''' An xs:integer held as a string, in the same way as in the other outputs.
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
        
        ''' <summary>
        ''' The wrapper element is named ListOfCPOFRs_Query with CPOFR children; null items are
        ''' never written, and a missing wrapper reads as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfCPOFRs_Query() As CPOFR()
            Get
                Return Me.listOfCPOFRs_QueryField
            End Get
            Set
                Me.listOfCPOFRs_QueryField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class CreateEntlAdjust_Input
        
        ''' <summary>
        ''' Request for creation: one nested NewCPOFR plus the authorising person and source system.
        ''' If NewCPOFR is Nothing, its element is simply omitted.
        ''' </summary>
        Private newCPOFRField As NewCPOFR
        
        ''' <summary>
        ''' The authorised-person values here sit at request level, separate from the adjustment
        ''' record.
        ''' </summary>
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private sourceSystemCodeField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private transactionIdField As String
        
        ''' <summary>
        ''' The property shares its type's name, so its element is also named NewCPOFR.
        ''' </summary>
        Public Property NewCPOFR() As NewCPOFR
            Get
                Return Me.newCPOFRField
            End Get
            Set
                Me.newCPOFRField = value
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
        
        Public Property SourceSystemCode() As String
            Get
                Return Me.sourceSystemCodeField
            End Get
            Set
                Me.sourceSystemCodeField = value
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
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://facsia.gov.au/interfaces")>  _
    Partial Public Class CreateEntlAdjust_Output
        
        ''' <summary>
        ''' Result of creation; carries the code, error and message text plus the created record.
        ''' </summary>
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private transactionIdField As String
        
        ''' <summary>
        ''' Nothing when the reply lacks a NewCPOFRResponse element, so test for Nothing before
        ''' reading its values.
        ''' </summary>
        Private newCPOFRResponseField As NewCPOFRResponse
        
        ''' <summary>
        ''' Text form of an xs:integer return code.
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
        
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the service's view of the new adjustment, including ids and statuses not present
        ''' in NewCPOFR.
        ''' </summary>
        Public Property NewCPOFRResponse() As NewCPOFRResponse
            Get
                Return Me.newCPOFRResponseField
            End Get
            Set
                Me.newCPOFRResponseField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CancelEntlAdjustCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of the completed call; Result reads only slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one; the exception, cancellation flag
        ''' and user state go to AsyncCompletedEventArgs.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As CancelEntlAdjust_Output
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so check Error and Cancelled
                ' first.
                Me.RaiseExceptionIfNecessary
                ' CType leaves Nothing as Nothing and throws InvalidCastException if slot 0 holds
                ' another type.
                Return CType(Me.results(0),CancelEntlAdjust_Output)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class QueryEntlAdjustCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array from the query call, of which only slot 0 is used.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this rethrows a failure or cancellation, through RaiseExceptionIfNecessary,
        ''' before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As QueryEntlAdjust_Output
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when slot 0 is Nothing.
                Return CType(Me.results(0),QueryEntlAdjust_Output)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CreateEntlAdjustCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array from the create call, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Raises the stored error or cancellation before casting slot 0 to
        ''' CreateEntlAdjust_Output.
        ''' </summary>
        Public ReadOnly Property Result() As CreateEntlAdjust_Output
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CreateEntlAdjust_Output)
            End Get
        End Property
    End Class
    
End Namespace
