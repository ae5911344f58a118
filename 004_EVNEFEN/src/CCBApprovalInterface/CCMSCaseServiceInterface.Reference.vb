' Declares the completion-callback delegate types for the asynchronous calls of several service
' proxies, with one namespace per service interface. Each delegate takes the raising object plus
' an event-args type that belongs to one operation, and a handler attached to that operation's
' completed event receives the outcome through this second argument. Delegates that look alike but
' sit in different namespaces are still distinct types. Option Strict On forbids implicit
' narrowing conversions and late binding, so handlers must cast the sender explicitly and reach
' the outcome through the declared event-args type.
Option Strict On
Option Explicit On

Imports System


Namespace CCBApprovalInterface
    
    ''' <summary>
    ''' Completion handler for an asynchronous QueryCCBApproval call. Each operation has its own
    ''' delegate because the second argument's type carries that one operation's result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryCCBApprovalCompletedEventHandler(ByVal sender As Object, ByVal e As QueryCCBApprovalCompletedEventArgs)
    
    ''' <summary>
    ''' VB relaxed delegate conversion lets AddHandler with AddressOf accept a method with this
    ''' exact signature. It also accepts one whose parameters are base types of these, for example
    ''' Object for the second.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UpdateFeesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFeesCompletedEventArgs)
    
    ''' <summary>
    ''' A handler written for UpdateFees cannot be attached here unless its second parameter is a
    ''' type both event-args classes convert to. The two declared argument types differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UpdatePersonnelCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePersonnelCompletedEventArgs)
    
    ''' <summary>
    ''' The sender parameter is declared Object. A handler that needs the raising proxy must
    ''' therefore cast it with CType, DirectCast or TryCast, because Option Strict rejects an
    ''' implicit narrowing conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UpdateProfileCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateProfileCompletedEventArgs)
    
End Namespace

Namespace CCMSAttendanceInterface
    
    ''' <summary>
    ''' The attendance handlers are not interchangeable, because each one's event-args type ties it
    ''' to a single operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryAttendancesCompletedEventHandler(ByVal sender As Object, ByVal e As QueryAttendancesCompletedEventArgs)
    
    ''' <summary>
    ''' The name is plural (Attendances), unlike the cancel delegate below. Code that wires these
    ''' must use the names exactly as they stand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CreateAttendancesCompletedEventHandler(ByVal sender As Object, ByVal e As CreateAttendancesCompletedEventArgs)
    
    ''' <summary>
    ''' The name is singular (CancelAttendance), unlike the query and create delegates above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CancelAttendanceCompletedEventHandler(ByVal sender As Object, ByVal e As CancelAttendanceCompletedEventArgs)
    
End Namespace

Namespace CCMSCPOFRInterface
    
    ''' <summary>
    ''' These follow the same pattern for entitlement adjustments, with one delegate each for the
    ''' Query, Create and Cancel calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryEntlAdjustCompletedEventHandler(ByVal sender As Object, ByVal e As QueryEntlAdjustCompletedEventArgs)
    
    ''' <summary>
    ''' The create handler receives CreateEntlAdjustCompletedEventArgs, so its outcome never shares
    ''' a type with the query handler's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CreateEntlAdjustCompletedEventHandler(ByVal sender As Object, ByVal e As CreateEntlAdjustCompletedEventArgs)
    
    ''' <summary>
    ''' The cancel handler's argument type, CancelEntlAdjustCompletedEventArgs, is separate from
    ''' both the query and create types in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CancelEntlAdjustCompletedEventHandler(ByVal sender As Object, ByVal e As CancelEntlAdjustCompletedEventArgs)
    
End Namespace

Namespace CCMSDiagnosticInterface
    
    ''' <summary>
    ''' Ping's handler lets a connection check finish without blocking the calling thread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub PingCompletedEventHandler(ByVal sender As Object, ByVal e As PingCompletedEventArgs)
    
End Namespace

Namespace CCMSEnrolmentInterface
    
    ''' <summary>
    ''' There is one enrolment handler per operation. Renaming a delegate breaks any code that wires
    ''' it to the matching completed event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryEnrolmentsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryEnrolmentsCompletedEventArgs)
    
    ''' <summary>
    ''' Creating an enrolment uses its own delegate and args type, which keeps its completion
    ''' distinct from the update and cancel completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CreateEnrolmentCompletedEventHandler(ByVal sender As Object, ByVal e As CreateEnrolmentCompletedEventArgs)
    
    ''' <summary>
    ''' Update completions arrive through UpdateEnrolmentCompletedEventArgs, so this handler cannot
    ''' be swapped with the create one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UpdateEnrolmentCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateEnrolmentCompletedEventArgs)
    
    ''' <summary>
    ''' The cancel handler follows the same pattern, with CancelEnrolmentCompletedEventArgs as the
    ''' typed second argument.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CancelEnrolmentCompletedEventHandler(ByVal sender As Object, ByVal e As CancelEnrolmentCompletedEventArgs)
    
    ''' <summary>
    ''' Formalise is the fifth enrolment operation in this namespace and has its own
    ''' FormaliseEnrolmentCompletedEventArgs type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub FormaliseEnrolmentCompletedEventHandler(ByVal sender As Object, ByVal e As FormaliseEnrolmentCompletedEventArgs)
    
End Namespace

Namespace CCMSISSCaseClaimInterface
    
    ''' <summary>
    ''' This namespace has two distinct query delegates, this one and QueryISCaseClaim below. Each
    ''' has its own args type, so wiring one to the other's event does not compile.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryISInnovativeSolutionsCaseClaimCompletedEventHandler(ByVal sender As Object, ByVal e As QueryISInnovativeSolutionsCaseClaimCompletedEventArgs)
    
    ''' <summary>
    ''' The create handler for case claims takes CreateISCaseClaimCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CreateISCaseClaimCompletedEventHandler(ByVal sender As Object, ByVal e As CreateISCaseClaimCompletedEventArgs)
    
    ''' <summary>
    ''' This is the plainer of the two case-claim queries. Its args type,
    ''' QueryISCaseClaimCompletedEventArgs, is unrelated by name to the one above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryISCaseClaimCompletedEventHandler(ByVal sender As Object, ByVal e As QueryISCaseClaimCompletedEventArgs)
    
    ''' <summary>
    ''' Cancelling a case claim completes through CancelISCaseClaimCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub CancelISCaseClaimCompletedEventHandler(ByVal sender As Object, ByVal e As CancelISCaseClaimCompletedEventArgs)
    
End Namespace

Namespace CCMSISSCaseInterface
    
    ''' <summary>
    ''' This shares a prefix with the case-claim query delegate but lives in another namespace and
    ''' uses a different args type, so the two are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryISInnovativeSolutionsCaseCompletedEventHandler(ByVal sender As Object, ByVal e As QueryISInnovativeSolutionsCaseCompletedEventArgs)
    
    ''' <summary>
    ''' The plural QueryISCases name must be used exactly as it stands when attaching handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryISCasesCompletedEventHandler(ByVal sender As Object, ByVal e As QueryISCasesCompletedEventArgs)
    
End Namespace

Namespace CCMSMessageInterface
    
    ''' <summary>
    ''' RetrieveMessages is the only operation with a handler in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub RetrieveMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveMessagesCompletedEventArgs)
    
End Namespace

Namespace CCMSRemittanceInterface
    
    ''' <summary>
    ''' Remittance and payment queries have separate delegates, so a single method can serve both
    ''' only if its second parameter is a common base type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryRemittanceCompletedEventHandler(ByVal sender As Object, ByVal e As QueryRemittanceCompletedEventArgs)
    
    ''' <summary>
    ''' The payments query delivers its outcome through QueryPaymentsCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub QueryPaymentsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryPaymentsCompletedEventArgs)
    
End Namespace

Namespace CCMSVacanciesInterface
    
    ''' <summary>
    ''' The lowercase "and" is part of the declared identifier. VB identifiers are case-insensitive,
    ''' but the spelling must still match when the name is referenced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub UpdateCareProvidedandVacanciesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateCareProvidedandVacanciesCompletedEventArgs)
    
End Namespace
