' Defines six XML-serializable data classes for case claims and the cancellation of a claim: an
' existing claim with its payments, a new claim with additional educators and enrolments, a
' cancellation input, the cancelled-claim result, and an output envelope that wraps that result.
' Every property setter stores its value and then calls its class's own RaisePropertyChanged, so
' bound listeners see each assignment. XmlSerializer reads and writes each class's properties in
' the sequence set by their Order arguments. A value-type property that has a companion
' ...Specified flag is written only when that flag is True. CancelISCaseClaim_Output holds one
' CancelledISCaseClaim, and NewISCaseClaim holds arrays of AdditionalEducators and Enrolment.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseClaimV2
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class ISInnovativeSolutionsCaseClaim
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one existing case claim: identifiers, type and status text, the approved amount,
        ''' creation and cancellation timestamps, and its payments. Identifiers and codes are plain
        ''' strings, so no format, length or emptiness is checked here, and a Nothing string is
        ''' simply left out of the XML.
        ''' </summary>
        Private approvalIdField As String
        
        Private innovationCaseIdField As String
        
        Private innovationCaseClaimIdField As String
        
        Private caseTypeField As String
        
        Private paymentTypeField As String
        
        Private approvedPaymentAmountField As Decimal
        
        ''' <summary>
        ''' Companion flag for approvedPaymentAmountField. A Decimal can never be Nothing, so
        ''' XmlSerializer uses this flag to decide whether the amount element exists at all. When
        ''' deserializing, the flag becomes True only if the element was present. A 0 amount with
        ''' the flag False therefore means absent, not zero.
        ''' </summary>
        Private approvedPaymentAmountFieldSpecified As Boolean
        
        Private caseClaimStatusField As String
        
        Private createDateField As Date
        
        ''' <summary>
        ''' Lets an unset creation date be left out of the XML, which a Date value on its own could
        ''' not express.
        ''' </summary>
        Private createDateFieldSpecified As Boolean
        
        Private cancelDateField As Date
        
        Private cancelDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing and an empty array differ on the wire: Nothing leaves out the ListOfPayments
        ''' wrapper element, while a zero-length array writes an empty wrapper.
        ''' </summary>
        Private listOfPaymentsField() As Payment
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ApprovalId() As String
            Get
                ' Order 0 makes this the first child element. Once any member of a class carries
                ' Order, XmlSerializer requires it on every serialized member, so a new property
                ' needs the next unused number.
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                ' The literal must equal the property name, because listeners such as data binding
                ' match on this string. Renaming the property without changing the literal leaves
                ' them watching a name that is never raised. The event is raised on every
                ' assignment, even when the new value equals the old one.
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property InnovationCaseId() As String
            Get
                Return Me.innovationCaseIdField
            End Get
            Set
                Me.innovationCaseIdField = value
                Me.RaisePropertyChanged("InnovationCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property InnovationCaseClaimId() As String
            Get
                Return Me.innovationCaseClaimIdField
            End Get
            Set
                Me.innovationCaseClaimIdField = value
                Me.RaisePropertyChanged("InnovationCaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property CaseType() As String
            Get
                Return Me.caseTypeField
            End Get
            Set
                Me.caseTypeField = value
                Me.RaisePropertyChanged("CaseType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ApprovedPaymentAmount() As Decimal
            Get
                Return Me.approvedPaymentAmountField
            End Get
            Set
                ' Assigning the amount leaves ApprovedPaymentAmountSpecified untouched. Code
                ' building an outgoing object must set both; for example, setting 250.00D alone
                ' sends no amount element.
                Me.approvedPaymentAmountField = value
                Me.RaisePropertyChanged("ApprovedPaymentAmount")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ApprovedPaymentAmountSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag out of the XML itself; its only job is to switch the
                ' ApprovedPaymentAmount element on or off.
                Return Me.approvedPaymentAmountFieldSpecified
            End Get
            Set
                Me.approvedPaymentAmountFieldSpecified = value
                Me.RaisePropertyChanged("ApprovedPaymentAmountSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CaseClaimStatus() As String
            Get
                Return Me.caseClaimStatusField
            End Get
            Set
                Me.caseClaimStatusField = value
                Me.RaisePropertyChanged("CaseClaimStatus")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property CreateDate() As Date
            Get
                Return Me.createDateField
            End Get
            Set
                ' No DataType is given, so XmlSerializer writes a full xs:dateTime including the
                ' time of day. Depending on the Date's Kind, it also writes a UTC marker or a
                ' local offset.
                Me.createDateField = value
                Me.RaisePropertyChanged("CreateDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CreateDateSpecified() As Boolean
            Get
                Return Me.createDateFieldSpecified
            End Get
            Set
                ' As with the amount, CreateDate is written only while this is True, and reading
                ' sets it True only when the element was present.
                Me.createDateFieldSpecified = value
                Me.RaisePropertyChanged("CreateDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property CancelDate() As Date
            Get
                Return Me.cancelDateField
            End Get
            Set
                ' Serialized as a full dateTime like CreateDate, and emitted only while
                ' CancelDateSpecified is True.
                Me.cancelDateField = value
                Me.RaisePropertyChanged("CancelDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CancelDateSpecified() As Boolean
            Get
                Return Me.cancelDateFieldSpecified
            End Get
            Set
                Me.cancelDateFieldSpecified = value
                Me.RaisePropertyChanged("CancelDateSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=9),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfPayments() As Payment()
            Get
                ' Returns the stored array itself, so changing its elements alters this object
                ' without raising PropertyChanged. Only replacing the whole array through the
                ' setter notifies listeners.
                Return Me.listOfPaymentsField
            End Get
            Set
                Me.listOfPaymentsField = value
                Me.RaisePropertyChanged("ListOfPayments")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local before testing it means a handler removed on
            ' another thread between the test and the call cannot make the invocation hit Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and nothing is raised, so the class
            ' behaves the same whether or not anything is bound to it.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. The field is assigned before
                ' this call, so if a handler throws, the exception leaves the setter with the new
                ' value already stored.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class AdditionalEducators
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Describes one additional educator entry inside NewISCaseClaim: an identifier, first and
        ''' last name, hours, and the date of care.
        ''' </summary>
        Private additionalEducatorIdField As String
        
        Private additionalEducatorFirstNameField As String
        
        Private additionalEducatorLastNameField As String
        
        ''' <summary>
        ''' Hours are carried as text, so no numeric range or format is enforced here; any parsing
        ''' happens in the code that reads this value.
        ''' </summary>
        Private additionalEducatorHoursField As String
        
        Private careDateField As Date
        
        ''' <summary>
        ''' CareDate appears in the XML only while this is True; setting CareDate alone does not set
        ''' it.
        ''' </summary>
        Private careDateFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property AdditionalEducatorId() As String
            Get
                Return Me.additionalEducatorIdField
            End Get
            Set
                Me.additionalEducatorIdField = value
                Me.RaisePropertyChanged("AdditionalEducatorId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property AdditionalEducatorFirstName() As String
            Get
                Return Me.additionalEducatorFirstNameField
            End Get
            Set
                Me.additionalEducatorFirstNameField = value
                Me.RaisePropertyChanged("AdditionalEducatorFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property AdditionalEducatorLastName() As String
            Get
                Return Me.additionalEducatorLastNameField
            End Get
            Set
                Me.additionalEducatorLastNameField = value
                Me.RaisePropertyChanged("AdditionalEducatorLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property AdditionalEducatorHours() As String
            Get
                Return Me.additionalEducatorHoursField
            End Get
            Set
                Me.additionalEducatorHoursField = value
                Me.RaisePropertyChanged("AdditionalEducatorHours")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=4)>  _
        Public Property CareDate() As Date
            Get
                ' DataType date makes XmlSerializer write only the calendar date and drop the time
                ' of day. A value of 3:45 PM on a given day comes back as midnight of that day
                ' after a round trip.
                Return Me.careDateField
            End Get
            Set
                Me.careDateField = value
                Me.RaisePropertyChanged("CareDate")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CareDateSpecified() As Boolean
            Get
                Return Me.careDateFieldSpecified
            End Get
            Set
                Me.careDateFieldSpecified = value
                Me.RaisePropertyChanged("CareDateSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each class has its own copy of this helper because every class inherits directly from
        ''' Object with no shared base. A change to notification behaviour must therefore be
        ''' repeated in all six classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class NewISCaseClaim
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds a claim being lodged: approval and case identifiers, the service provider's own
        ''' reference, the week-ending date, payment type, provision and hours text, the authorising
        ''' person, an additional-educator declaration, and the educator and enrolment lists.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private serviceProviderISCaseClaimReferenceField As String
        
        ''' <summary>
        ''' Has no Specified companion, so XmlSerializer always writes it. If it is never assigned,
        ''' it goes out as the Date default, the first day of year 1.
        ''' </summary>
        Private weekEndingField As Date
        
        Private iSPaymentTypeField As String
        
        Private serviceProvisionField As String
        
        ''' <summary>
        ''' Hours claimed are text, as in AdditionalEducators, so nothing here checks that the value
        ''' is numeric or within a range.
        ''' </summary>
        Private hoursClaimedField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        Private additionalEducatorDeclarationField As stringBYN
        
        ''' <summary>
        ''' XmlSerializer writes AdditionalEducatorDeclaration only while this is True, and sets it
        ''' True when the element is read. Assigning the declaration alone does not set the flag, so
        ''' the declaration would be dropped.
        ''' </summary>
        Private additionalEducatorDeclarationFieldSpecified As Boolean
        
        ''' <summary>
        ''' Order 11 and 12 put the two lists last. Each list is a wrapper element of non-nullable
        ''' items, and a Nothing array leaves out its wrapper entirely.
        ''' </summary>
        Private listOfAdditionalEducatorsField() As AdditionalEducators
        
        Private listOfEnrolmentsField() As Enrolment
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ServiceProviderISCaseClaimReference() As String
            Get
                Return Me.serviceProviderISCaseClaimReferenceField
            End Get
            Set
                Me.serviceProviderISCaseClaimReferenceField = value
                Me.RaisePropertyChanged("ServiceProviderISCaseClaimReference")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)>  _
        Public Property WeekEnding() As Date
            Get
                Return Me.weekEndingField
            End Get
            Set
                ' With DataType date only the day is sent, so any time portion held in the value
                ' is lost on the wire.
                Me.weekEndingField = value
                Me.RaisePropertyChanged("WeekEnding")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ISPaymentType() As String
            Get
                Return Me.iSPaymentTypeField
            End Get
            Set
                Me.iSPaymentTypeField = value
                Me.RaisePropertyChanged("ISPaymentType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property ServiceProvision() As String
            Get
                Return Me.serviceProvisionField
            End Get
            Set
                Me.serviceProvisionField = value
                Me.RaisePropertyChanged("ServiceProvision")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property HoursClaimed() As String
            Get
                Return Me.hoursClaimedField
            End Get
            Set
                Me.hoursClaimedField = value
                Me.RaisePropertyChanged("HoursClaimed")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
                Me.RaisePropertyChanged("AuthorisedPersonId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property AdditionalEducatorDeclaration() As stringBYN
            Get
                ' Typed as stringBYN and governed by AdditionalEducatorDeclarationSpecified rather
                ' than by being Nothing.
                Return Me.additionalEducatorDeclarationField
            End Get
            Set
                Me.additionalEducatorDeclarationField = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclaration")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdditionalEducatorDeclarationSpecified() As Boolean
            Get
                Return Me.additionalEducatorDeclarationFieldSpecified
            End Get
            Set
                Me.additionalEducatorDeclarationFieldSpecified = value
                Me.RaisePropertyChanged("AdditionalEducatorDeclarationSpecified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfAdditionalEducators() As AdditionalEducators()
            Get
                ' Returns the stored array, not a copy; editing entries in place changes this
                ' claim without raising PropertyChanged.
                Return Me.listOfAdditionalEducatorsField
            End Get
            Set
                Me.listOfAdditionalEducatorsField = value
                Me.RaisePropertyChanged("ListOfAdditionalEducators")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ListOfEnrolments() As Enrolment()
            Get
                ' Like the educator list, the enrolment array is returned as stored, and only
                ' assigning a new array notifies listeners.
                Return Me.listOfEnrolmentsField
            End Get
            Set
                Me.listOfEnrolmentsField = value
                Me.RaisePropertyChanged("ListOfEnrolments")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class CancelledISCaseClaim
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the approval, case and claim identifiers and the status text of a cancelled claim,
        ''' as carried inside CancelISCaseClaim_Output. There are no value-type members and no
        ''' Specified flags, so any member may simply be Nothing and be left out.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private iSCaseClaimStatusField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ApprovalId() As String
            Get
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
                Me.RaisePropertyChanged("ISCaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ISCaseClaimStatus() As String
            Get
                ' Status is plain text, so comparisons against expected status values must be made
                ' by the code that reads it.
                Return Me.iSCaseClaimStatusField
            End Get
            Set
                Me.iSCaseClaimStatusField = value
                Me.RaisePropertyChanged("ISCaseClaimStatus")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke approach as the other classes, so a handler detached
        ''' concurrently cannot cause a null invocation here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebm/ISCaseClaim")>  _
    Partial Public Class CancelISCaseClaim_Output
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Envelope for a cancellation result: a transaction identifier, a return code, error and
        ''' message texts, and the cancelled claim. Its XmlType namespace differs from the one
        ''' shared by the other five classes. The CancelledISCaseClaim element is written in this
        ''' class's namespace, while its children use CancelledISCaseClaim's own namespace.
        ''' </summary>
        Private transactionIdField As String
        
        Private returnCodeField As String
        
        Private returnErrorField As String
        
        Private returnMessageField As String
        
        Private cancelledISCaseClaimField As CancelledISCaseClaim
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionId() As String
            Get
                Return Me.transactionIdField
            End Get
            Set
                Me.transactionIdField = value
                Me.RaisePropertyChanged("TransactionId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="integer", Order:=1)>  _
        Public Property ReturnCode() As String
            Get
                ' DataType integer maps an XML Schema integer, which has no size limit, onto a
                ' String, so codes of any length survive without overflow. Compare the code as
                ' text or parse it deliberately; Nothing means the element was absent.
                Return Me.returnCodeField
            End Get
            Set
                Me.returnCodeField = value
                Me.RaisePropertyChanged("ReturnCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ReturnError() As String
            Get
                ' The error and message texts are independent strings; any of them may be Nothing
                ' when the response leaves that element out.
                Return Me.returnErrorField
            End Get
            Set
                Me.returnErrorField = value
                Me.RaisePropertyChanged("ReturnError")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ReturnMessage() As String
            Get
                Return Me.returnMessageField
            End Get
            Set
                Me.returnMessageField = value
                Me.RaisePropertyChanged("ReturnMessage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property CancelledISCaseClaim() As CancelledISCaseClaim
            Get
                ' Nothing when the response carries no cancelled-claim element, so check it before
                ' reading its members.
                Return Me.cancelledISCaseClaimField
            End Get
            Set
                Me.cancelledISCaseClaimField = value
                Me.RaisePropertyChanged("CancelledISCaseClaim")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the backing delegate, taken for the same reason as in the classes above,
            ' so the check and the call see the same delegate.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCaseClaim")>  _
    Partial Public Class ISCaseClaimCancellation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Names a claim to cancel by approval, case and claim identifier, together with the
        ''' authorising person's first name, last name and identifier. The first three match the
        ''' identifiers that CancelledISCaseClaim carries back.
        ''' </summary>
        Private approvalIdField As String
        
        Private iSCaseIdField As String
        
        Private iSCaseClaimIdField As String
        
        Private authorisedPersonFirstNameField As String
        
        Private authorisedPersonLastNameField As String
        
        Private authorisedPersonIdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ApprovalId() As String
            Get
                ' Order 0 through 5 fix the element sequence. Adding a member means giving it the
                ' next number, because the serializer rejects a mix of ordered and unordered
                ' members.
                Return Me.approvalIdField
            End Get
            Set
                Me.approvalIdField = value
                Me.RaisePropertyChanged("ApprovalId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ISCaseId() As String
            Get
                Return Me.iSCaseIdField
            End Get
            Set
                Me.iSCaseIdField = value
                Me.RaisePropertyChanged("ISCaseId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ISCaseClaimId() As String
            Get
                Return Me.iSCaseClaimIdField
            End Get
            Set
                Me.iSCaseClaimIdField = value
                Me.RaisePropertyChanged("ISCaseClaimId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property AuthorisedPersonFirstName() As String
            Get
                Return Me.authorisedPersonFirstNameField
            End Get
            Set
                Me.authorisedPersonFirstNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonFirstName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property AuthorisedPersonLastName() As String
            Get
                Return Me.authorisedPersonLastNameField
            End Get
            Set
                Me.authorisedPersonLastNameField = value
                Me.RaisePropertyChanged("AuthorisedPersonLastName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property AuthorisedPersonId() As String
            Get
                Return Me.authorisedPersonIdField
            End Get
            Set
                Me.authorisedPersonIdField = value
                ' Raised after the identifier is stored, so a handler reading AuthorisedPersonId
                ' during the event sees the new value.
                Me.RaisePropertyChanged("AuthorisedPersonId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises PropertyChanged for the named property; it does nothing when no handler is
        ''' attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The test and the call both use the local copy, so a handler detached after the copy
            ' is taken may still be called once.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
