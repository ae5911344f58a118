' Supplies a booking list form with everything it shows and changes, so the form can work against
' any implementation. It covers bookings loaded per week, keyed by a year-week string that the
' download and upload dialogs also take. It also covers signature display, download and removal,
' sign time edits, and appearance and title settings.
Imports System.IO
Imports System.Threading.Tasks

Public Interface IBookingListFormProvider
    Function FetchWeek(yearWeek As String) As Task(Of IEnumerable(Of BookingListFormItem))
    Sub ShowSignatureAsync(signature As String, title As String, Optional signedBy As String = "", Optional contactNumber As String = "")
    ''' <summary>
    ''' The optional arguments default to Nothing and False, so a call with only bookingId passes no
    ''' new times and no removal flags.
    ''' </summary>
    Function UpdateBookingDetails(bookingId As String, Optional newSignInTime As String = Nothing, Optional newSignOutTime As String = Nothing, Optional removeSignIn As Boolean = False, Optional removeSignOut As Boolean = False, Optional removeSignAbsent As Boolean = False) As Task
    Function RemoveSignIn(bookingId As String) As Task(Of Boolean)
    Function RemoveSignOut(bookingId As String) As Task(Of Boolean)
    Function RemoveAbsenceSignature(bookingId As String) As Task(Of Boolean)
    Function DownloadSignatureAsStream(signature As String) As Task(Of Stream)
    Function ShouldShowPendingDownload() As Boolean
    Sub OpenDownloadDialog(yearWeek As String, autoStartAndClose As Boolean)
    Sub OpenUploadDialog(yearWeek As String, autoStartAndClose As Boolean)
    ReadOnly Property BackgroundColor() As Drawing.Color
    ReadOnly Property GridColor() As Drawing.Color

    ReadOnly Property FormTitle() As String
    ReadOnly Property IsDigialKeyProvided() As Boolean
    ReadOnly Property DigitalKeyMissingMessage() As String

    ReadOnly Property EnableRemoveSignature() As Boolean
End Interface
