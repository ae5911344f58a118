' Defines plain data classes that XmlSerializer turns into the XML elements of SOAP messages and
' reads back from them: sorting and paging controls, a message header, processing instructions,
' and enrolment, support-hours and care-hours records. Each class keeps one private backing field
' per property, and each setter stores the value and then raises PropertyChanged with the
' property's name, so bound views or other listeners hear about every assignment. The XmlElement
' Order values set the sequence of child elements, and the XmlType namespaces put each class in
' its schema's XML namespace. The classes share no state, and no call order is needed: the
' serializer just reads and writes these properties.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CCMSISCaseV2
	
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Partial Public Class sortablePageableType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the sort criteria as a plain array, so adding a criterion means building a new
        ''' array and assigning it through SortExpression; changing an element in place raises no
        ''' PropertyChanged on this object.
        ''' </summary>
        Private sortExpressionField() As sortControlType
        
        ''' <summary>
        ''' When this is left as Nothing, XmlSerializer writes no PagingControlInput element.
        ''' </summary>
        Private pagingControlInputField As pagingControlInputType
        
        ''' <summary>
        ''' Serializes as a SortExpression wrapper element with one SortControl child per entry. For
        ''' example, two sortControlType items give a wrapper with two SortControl children, written
        ''' before PagingControlInput because of Order 0 versus 1. IsNullable false means a null
        ''' entry is not written as an xsi:nil item.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("SortControl", IsNullable:=false)>  _
        Public Property SortExpression() As sortControlType()
            Get
                Return Me.sortExpressionField
            End Get
            Set
                ' The array reference is stored as given, so a caller that keeps the array and
                ' changes it later also changes what this object serializes.
                Me.sortExpressionField = value
                ' The event is raised on every assignment, even when the same value is assigned
                ' again; nothing compares old and new values.
                Me.RaisePropertyChanged("SortExpression")
            End Set
        End Property
        
        ''' <summary>
        ''' Once one member of a class has an Order value, XmlSerializer requires an Order on every
        ''' serialized member of that class, so a new property here needs one too.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PagingControlInput() As pagingControlInputType
            Get
                Return Me.pagingControlInputField
            End Get
            Set
                Me.pagingControlInputField = value
                Me.RaisePropertyChanged("PagingControlInput")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers are optional: in Visual Basic, RaiseEvent does nothing when no handler is
        ''' attached, so the setters work even when nothing is listening.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this with its own property name as a literal string, so renaming a
        ''' property also means changing that string, or listeners will be given a name that no
        ''' longer matches.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Partial Public Class sortControlType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A null column name leaves out the SortColumn element, because a String member without
        ''' IsNullable is skipped when it is Nothing.
        ''' </summary>
        Private sortColumnField As String
        
        ''' <summary>
        ''' Boolean has no Specified companion here, so IsAscending is always written; an object
        ''' that is never set sends false.
        ''' </summary>
        Private isAscendingField As Boolean
        
        ''' <summary>
        ''' SortSequence is written for every item, with a default of 0, so ranking several
        ''' SortControl entries depends on the caller setting distinct values.
        ''' </summary>
        Private sortSequenceField As Integer
        
        ''' <summary>
        ''' Element order within SortControl is SortColumn, IsAscending, then SortSequence, which
        ''' follows Order 0, 1 and 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SortColumn() As String
            Get
                Return Me.sortColumnField
            End Get
            Set
                Me.sortColumnField = value
                Me.RaisePropertyChanged("SortColumn")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning False to a new object still raises PropertyChanged even though the field was
        ''' already False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property IsAscending() As Boolean
            Get
                Return Me.isAscendingField
            End Get
            Set
                Me.isAscendingField = value
                Me.RaisePropertyChanged("IsAscending")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property SortSequence() As Integer
            Get
                Return Me.sortSequenceField
            End Get
            Set
                Me.sortSequenceField = value
                Me.RaisePropertyChanged("SortSequence")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Partial Public Class pagingControlInputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' PageNumber and PageSize are plain Integers with no range check, so zero or negative
        ''' values are stored and serialized unchanged.
        ''' </summary>
        Private pageNumberField As Integer
        
        ''' <summary>
        ''' A paging input that is never set sends PageSize 0, because value types are always
        ''' written.
        ''' </summary>
        Private pageSizeField As Integer
        
        ''' <summary>
        ''' PageNumber comes before PageSize in the XML because of Order 0 and 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PageNumber() As Integer
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
                Me.RaisePropertyChanged("PageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter takes any Integer; no limit on page size is applied here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PageSize() As Integer
            Get
                Return Me.pageSizeField
            End Get
            Set
                Me.pageSizeField = value
                Me.RaisePropertyChanged("PageSize")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common/v2")>  _
    Partial Public Class pagingControlOutputType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike pagingControlInputType, this class carries only a record count, so page number
        ''' and size are not echoed back through it.
        ''' </summary>
        Private totalRecordsField As Integer
        
        ''' <summary>
        ''' The serializer fills this when it reads a response; if the element is absent, the value
        ''' stays 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TotalRecords() As Integer
            Get
                Return Me.totalRecordsField
            End Get
            Set
                Me.totalRecordsField = value
                Me.RaisePropertyChanged("TotalRecords")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Like the other classes, this keeps its own PropertyChanged event and raiser, because the
        ''' classes do not share a base class beyond Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Partial Public Class ProcessingInstructions
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Held as a String rather than a Boolean, so the serializer accepts and sends any text
        ''' here without checking it.
        ''' </summary>
        Private includeEmptyElementsField As String
        
        ''' <summary>
        ''' When the value is Nothing, no IncludeEmptyElements element is written, and the
        ''' ProcessingInstructions element is then empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property IncludeEmptyElements() As String
            Get
                Return Me.includeEmptyElementsField
            End Get
            Set
                Me.includeEmptyElementsField = value
                Me.RaisePropertyChanged("IncludeEmptyElements")
            End Set
        End Property
        
        ''' <summary>
        ''' ProcessingInstructions and Header use a different XML namespace from the v2 paging
        ''' types, so their elements are qualified differently even when they appear in the same
        ''' message.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/Common")>  _
    Partial Public Class Header
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Date is a value type with no Specified companion, so CreateDateTime is always written; a
        ''' header built without setting it sends the default Date value, Date.MinValue.
        ''' </summary>
        Private createDateTimeField As Date
        
        ''' <summary>
        ''' Each string field in Header becomes an element only when it is not Nothing; an empty
        ''' string still produces an empty element.
        ''' </summary>
        Private requestUserField As String
        
        Private applicationNameField As String
        
        Private sourceIDField As String
        
        Private targetIDField As String
        
        Private businessIDField As String
        
        Private clientRequestIDField As String
        
        Private clientSessionIDField As String
        
        Private securityIdentifierIDField As String
        
        Private correlationIDField As String
        
        ''' <summary>
        ''' Without a DataType, this Date is serialized as xs:dateTime, so the time of day is kept,
        ''' unlike ChildDateOfBirth, which writes only the date.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property CreateDateTime() As Date
            Get
                Return Me.createDateTimeField
            End Get
            Set
                Me.createDateTimeField = value
                Me.RaisePropertyChanged("CreateDateTime")
            End Set
        End Property
        
        ''' <summary>
        ''' The ten Header elements are written in the order 0 to 9 set on the properties. Inserting
        ''' a new member in the middle means renumbering the later Order values, and the result must
        ''' still match the sequence the receiving schema expects.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property RequestUser() As String
            Get
                Return Me.requestUserField
            End Get
            Set
                Me.requestUserField = value
                Me.RaisePropertyChanged("RequestUser")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ApplicationName() As String
            Get
                Return Me.applicationNameField
            End Get
            Set
                Me.applicationNameField = value
                Me.RaisePropertyChanged("ApplicationName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property SourceID() As String
            Get
                Return Me.sourceIDField
            End Get
            Set
                Me.sourceIDField = value
                Me.RaisePropertyChanged("SourceID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property TargetID() As String
            Get
                Return Me.targetIDField
            End Get
            Set
                Me.targetIDField = value
                Me.RaisePropertyChanged("TargetID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property BusinessID() As String
            Get
                Return Me.businessIDField
            End Get
            Set
                Me.businessIDField = value
                Me.RaisePropertyChanged("BusinessID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property ClientRequestID() As String
            Get
                Return Me.clientRequestIDField
            End Get
            Set
                Me.clientRequestIDField = value
                Me.RaisePropertyChanged("ClientRequestID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ClientSessionID() As String
            Get
                Return Me.clientSessionIDField
            End Get
            Set
                Me.clientSessionIDField = value
                Me.RaisePropertyChanged("ClientSessionID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property SecurityIdentifierID() As String
            Get
                Return Me.securityIdentifierIDField
            End Get
            Set
                Me.securityIdentifierIDField = value
                Me.RaisePropertyChanged("SecurityIdentifierID")
            End Set
        End Property
        
        ''' <summary>
        ''' CorrelationID is the last element of the header, at Order 9.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CorrelationID() As String
            Get
                Return Me.correlationIDField
            End Get
            Set
                Me.correlationIDField = value
                Me.RaisePropertyChanged("CorrelationID")
            End Set
        End Property
        
        ''' <summary>
        ''' Raising PropertyChanged for each of the ten header fields happens once per assignment,
        ''' so filling a whole header notifies listeners ten times.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase")>  _
    Partial Public Class ISEnrolment2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The identifiers and CRN are kept as strings, so leading zeros and non-numeric characters
        ''' survive the round trip unchanged.
        ''' </summary>
        Private enrolmentIdField As String
        
        Private childIdField As String
        
        Private childCRNField As String
        
        ''' <summary>
        ''' The date alone does not decide whether the element is sent;
        ''' childDateOfBirthFieldSpecified does.
        ''' </summary>
        Private childDateOfBirthField As Date

        ''' <summary>
        ''' Defaults to False, so a newly created enrolment leaves out ChildDateOfBirth until this
        ''' flag is set to True.
        ''' </summary>
        Private childDateOfBirthFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property EnrolmentId() As String
            Get
                Return Me.enrolmentIdField
            End Get
            Set
                Me.enrolmentIdField = value
                Me.RaisePropertyChanged("EnrolmentId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ChildId() As String
            Get
                Return Me.childIdField
            End Get
            Set
                Me.childIdField = value
                Me.RaisePropertyChanged("ChildId")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ChildCRN() As String
            Get
                Return Me.childCRNField
            End Get
            Set
                Me.childCRNField = value
                Me.RaisePropertyChanged("ChildCRN")
            End Set
        End Property
        
        ''' <summary>
        ''' DataType date makes the serializer write only the date part, as xs:date; any time of day
        ''' in the value is dropped, and reading a document back gives a Date at midnight.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", Order:=3)> _
        Public Property ChildDateOfBirth() As Date
            Get
                Return Me.childDateOfBirthField
            End Get
            Set
                Me.childDateOfBirthField = value
                Me.RaisePropertyChanged("ChildDateOfBirth")
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer treats a Boolean property named after another member with a Specified
        ''' suffix as that member's presence flag: when it is False, ChildDateOfBirth is left out;
        ''' when it is True, the date is written even if it is still Date.MinValue. On reading, the
        ''' serializer sets this to True when the element is present. XmlIgnore keeps the flag
        ''' itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ChildDateOfBirthSpecified() As Boolean
            Get
                Return Me.childDateOfBirthFieldSpecified
            End Get
            Set
                ' Setting ChildDateOfBirth does not set this flag, so callers must set both, or
                ' the date is silently left out of the message.
                Me.childDateOfBirthFieldSpecified = value
                Me.RaisePropertyChanged("ChildDateOfBirthSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase")>  _
    Partial Public Class SupportHours2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every SupportHours2_0 value is a String, so no numeric format or range is checked here;
        ''' the text is sent exactly as assigned.
        ''' </summary>
        Private paymentTypeField As String
        
        Private periodField As String
        
        ''' <summary>
        ''' Hours, Tolerance and Balance are strings, so any arithmetic on them needs parsing
        ''' elsewhere, and invalid text passes through serialization without error.
        ''' </summary>
        Private hoursField As String
        
        Private toleranceField As String
        
        Private balanceField As String
        
        ''' <summary>
        ''' Element order is PaymentType, Period, Hours, Tolerance, Balance, which follows Order 0
        ''' to 4.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Period() As String
            Get
                Return Me.periodField
            End Get
            Set
                Me.periodField = value
                Me.RaisePropertyChanged("Period")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Hours() As String
            Get
                Return Me.hoursField
            End Get
            Set
                Me.hoursField = value
                Me.RaisePropertyChanged("Hours")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property Tolerance() As String
            Get
                Return Me.toleranceField
            End Get
            Set
                Me.toleranceField = value
                Me.RaisePropertyChanged("Tolerance")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Balance() As String
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
                Me.RaisePropertyChanged("Balance")
            End Set
        End Property
        
        ''' <summary>
        ''' As in the other classes, a listener gets the property name only, so it must read the
        ''' property again to get the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://api.socialservices.gov.au/ebo/ISCase")>  _
    Partial Public Class CareHours2_0
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' DayOfCare is free text as far as this class goes; no date or weekday format is applied
        ''' when it is serialized.
        ''' </summary>
        Private dayOfCareField As String
        
        Private paymentTypeField As String
        
        Private dayHoursField As String
        
        ''' <summary>
        ''' The three CareHours2_0 elements are written as DayOfCare, PaymentType and DayHours, in
        ''' that order; any that are Nothing are skipped, and the rest keep their relative order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property DayOfCare() As String
            Get
                Return Me.dayOfCareField
            End Get
            Set
                Me.dayOfCareField = value
                Me.RaisePropertyChanged("DayOfCare")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property PaymentType() As String
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
                Me.RaisePropertyChanged("PaymentType")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property DayHours() As String
            Get
                Return Me.dayHoursField
            End Get
            Set
                ' Stored as text, so a value such as an hour count with decimals goes out exactly
                ' as the caller formatted it.
                Me.dayHoursField = value
                Me.RaisePropertyChanged("DayHours")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected rather than Private, so a derived class or other partial code can raise the
        ''' same notification for properties it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
