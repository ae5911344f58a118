' Two plain data classes that describe a cancelled attendance record, shaped so XmlSerializer can
' read and write them as XML in the namespace given by their XmlTypeAttribute. Neither class has
' any behaviour. CancelledAttendance uses auto-implemented properties. AttendanceCancellation
' keeps each value in an explicit private field behind its property. Both carry the same approval,
' enrolment and attendance identifiers, so code can move those values between the two by straight
' copies.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Xml.Serialization

Namespace CCMSAttendanceInterface
''' <summary>
''' XmlSerializer writes each public property as a child element. A String property left as Nothing
''' produces no element, because no IsNullable setting asks for a nil element.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")> _
Public Class CancelledAttendance

    Public Property CCBApprovalId() As String

    Public Property FaCSIAEnrolmentId() As String

    Public Property FaCSIAAttendanceId() As String

    Public Property AttendanceStatus() As String
End Class

''' <summary>
''' Adds the authorised person's id and names to the identifiers. Nothing checks that these are
''' filled in, so an empty or Nothing value is serialized exactly as it was set.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://facsia.gov.au/interfaces")> _
Public Class AttendanceCancellation
    Private faCSIAEnrolmentIdField As String

    Private authorisedPersonLastNameField As String

    Private authorisedPersonIdField As String

    Private authorisedPersonFirstNameField As String

    Private faCSIAAttendanceIdField As String

    Private cCBApprovalIdField As String

    ''' <summary>
    ''' Each accessor reads or writes its backing field directly, with no trimming or validation, so
    ''' a value written and read back is the same reference.
    ''' </summary>
    Public Property FaCSIAEnrolmentId() As String
        Get
            Return Me.faCSIAEnrolmentIdField
        End Get
        Set(value As String)
            Me.faCSIAEnrolmentIdField = value
        End Set
    End Property

    Public Property AuthorisedPersonLastName() As String
        Get
            Return Me.authorisedPersonLastNameField
        End Get
        Set(value As String)
            Me.authorisedPersonLastNameField = value
        End Set
    End Property

    Public Property AuthorisedPersonId() As String
        Get
            Return Me.authorisedPersonIdField
        End Get
        Set(value As String)
            Me.authorisedPersonIdField = value
        End Set
    End Property

    Public Property AuthorisedPersonFirstName() As String
        Get
            Return Me.authorisedPersonFirstNameField
        End Get
        Set(value As String)
            Me.authorisedPersonFirstNameField = value
        End Set
    End Property

    Public Property FaCSIAAttendanceId() As String
        Get
            Return Me.faCSIAAttendanceIdField
        End Get
        Set(value As String)
            Me.faCSIAAttendanceIdField = value
        End Set
    End Property

    Public Property CCBApprovalId() As String
        Get
            Return Me.cCBApprovalIdField
        End Get
        Set(value As String)
            Me.cCBApprovalIdField = value
        End Set
    End Property
End Class
End Namespace
