' Supplies the booking list form with weekly bookings, signature images and edit operations, all
' served by a kiosk admin server through an AdminApiClient. FetchWeek signs in only when no token
' is held, turns the server's JSON bookings into BookingListFormItem rows and records the server's
' last-changes id, which ShouldShowPendingDownload compares with the centre's stored id. Each
' row's signature fields hold "kind@id@week" keys, which DownloadSignatureAsStream later splits to
' pick the signature to download. One auth token is shared by every server call, and the remove
' and download calls pass it as it is, so they rely on FetchWeek or UpdateBookingDetails having
' obtained one first.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Threading.Tasks
Imports CCS
Imports Newtonsoft.Json.Linq

Public Class KioskBookingListProvider
    Implements IBookingListFormProvider

    ''' <summary>
    ''' The constructor replaces this client with one built for the server that matches the
    ''' training-mode setting.
    ''' </summary>
    Dim kioskClient As New AdminApiClient()
    ''' <summary>
    ''' Token cached from KioskAuthenticate; while it is Nothing or empty, the next FetchWeek or
    ''' UpdateBookingDetails authenticates first.
    ''' </summary>
    Dim authToken As String
    ''' <summary>
    ''' Last-changes id from the most recently fetched week; it stays 0 until a fetch succeeds.
    ''' </summary>
    Dim lastChangesLogId As Long
    Shared settingsHandlerAdded As Boolean = False
    Shared activeProvider As KioskBookingListProvider

    Public Sub New()
        kioskClient = New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated,
            "https://admin-testing.kiosk.example", "https://admin.kiosk.example"))
        ' Each settings save rebuilds the client of the most recently created provider, so switching
        ' training mode changes the server without restarting.
        activeProvider = Me
        ' The shared flag means the handler is attached only once for all instances, so one save
        ' rebuilds only the latest provider's client; providers created earlier keep their old
        ' client and token.
        If Not settingsHandlerAdded Then
            AddHandler My.Settings.SettingsSaving, AddressOf OnSharedSettingsSaving
            settingsHandlerAdded = True
        End If
    End Sub

    Private Shared Sub OnSharedSettingsSaving()
        activeProvider?.OnSettingsSaving()
    End Sub

    Public ReadOnly Property BackgroundColor As Color Implements IBookingListFormProvider.BackgroundColor
        Get
            Return Color.FromKnownColor(KnownColor.ActiveCaption)
        End Get
    End Property

    Public ReadOnly Property GridColor As Color Implements IBookingListFormProvider.GridColor
        Get
            Return Color.FromKnownColor(KnownColor.SteelBlue)
        End Get
    End Property

    Public ReadOnly Property FormTitle As String Implements IBookingListFormProvider.FormTitle
        Get
            Return "Booking List from Kiosk Server"
        End Get
    End Property

    Public ReadOnly Property IsDigialKeyProvided As Boolean Implements IBookingListFormProvider.IsDigialKeyProvided
        Get
            ' The provider counts as configured as soon as the centre details hold any non-empty
            ' kiosk key.
            Return Not String.IsNullOrEmpty(clsCentreDetails.KmKioskDigitalKey)
        End Get
    End Property

    Public ReadOnly Property DigitalKeyMissingMessage As String Implements IBookingListFormProvider.DigitalKeyMissingMessage
        Get
            Return $"The digital key to connect with KM Kiosk Server is missing.{Environment.NewLine}{Environment.NewLine}Please go to Settings > Centre Details > Integration and fill up the field KM Kiosk Digital Key with your key."
        End Get
    End Property

    Public ReadOnly Property EnableRemoveSignature As Boolean Implements IBookingListFormProvider.EnableRemoveSignature
        Get
            Return True
        End Get
    End Property

    Public Sub OpenDownloadDialog(yearWeek As String, autoStartAndClose As Boolean) Implements IBookingListFormProvider.OpenDownloadDialog
        If autoStartAndClose Then
            ' With auto start, the download for the given week begins at once; otherwise the form
            ' is only shown and yearWeek is not passed on.
            frmKioskDownload.ShowAndStartDownload(yearWeek)
        Else
            frmKioskDownload.Show()
            frmKioskDownload.BringToFront()
        End If
    End Sub

    Public Sub OpenUploadDialog(yearWeek As String, autoStartAndClose As Boolean) Implements IBookingListFormProvider.OpenUploadDialog
        ' The upload form is shown and raised the same way whatever arguments are given.
        frmKioskUpload.Show()
        frmKioskUpload.BringToFront()
    End Sub

    Public Function ShouldShowPendingDownload() As Boolean Implements IBookingListFormProvider.ShouldShowPendingDownload
        ' True whenever the fetched id and the stored id differ, e.g. no fetch yet (0) against a
        ' stored 57 gives True, and a fetch reporting 57 makes it False.
        Return Not lastChangesLogId = clsCentreDetails.LastChangesId
    End Function

    Private Sub OnSettingsSaving()
        Try
            kioskClient = New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated,
                "https://admin-testing.kiosk.example", "https://admin.kiosk.example"))
            ' Clearing the token makes the next fetch or update authenticate against the newly
            ' chosen server; if building the client throws, both the old client and the old token
            ' stay in use.
            authToken = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Being Async Sub, callers cannot await it or see its errors; a downloaded stream is
    ''' preferred, and only when none comes back is a non-empty signature handed to the Base64
    ''' dialog.
    ''' </summary>
    Public Async Sub ShowSignatureAsync(signature As String,
                                        title As String,
                                        Optional signedBy As String = "",
                                        Optional contactNumber As String = "") Implements IBookingListFormProvider.ShowSignatureAsync
        Dim stream = Await DownloadSignatureAsStream(signature)
        If stream IsNot Nothing Then
            frmSignatureDialog.ShowPictureFromStreamDialog(stream, title, signedBy, contactNumber)
        ElseIf Not String.IsNullOrEmpty(signature) Then
            frmSignatureDialog.ShowPictureFromBase64Dialog(signature, title, signedBy, contactNumber)
        End If
    End Sub

    Public Async Function FetchWeek(yearWeek As String) As Task(Of IEnumerable(Of BookingListFormItem)) Implements IBookingListFormProvider.FetchWeek
        If String.IsNullOrEmpty(authToken) Then
            authToken = Await kioskClient.KioskAuthenticate
        End If
        Dim result = Await kioskClient.GetWeekWithoutSignatureData(authToken, yearWeek)
        Dim booking = CType(result, JObject)
        Dim bookingList = CType(booking("bookings"), JArray)
        ' The id is stored before the rows are built, so ShouldShowPendingDownload reflects this
        ' fetch even if a later row fails to convert.
        lastChangesLogId = booking("lastChangesId").ToObject(Of Long)
        Dim bookingRows As New List(Of BookingListFormItem)
        For Each book As JObject In bookingList
            Dim bookingRow As BookingListFormItem
            ' A missing sign-in or sign-out time formats as an empty string; signature keys are
            ' built only for times that are present, e.g. id 42 in week W signed in gives
            ' "signin@42@W", and the absent key needs attendanceStatus to equal "absent" exactly,
            ' with matching case.
            bookingRow = New BookingListFormItem() With {
                .Id = book("id").ToString(),
                .ChildName = $"{book("studentSurname")}, {book("studentFirstname")}",
                .ClassName = $"{book("className")}",
                .SessionName = $"{book("sessionName")}",
                .YearWeek = $"{book("yearWeek")}",
                .AttendanceDate = book("date").ToObject(Of Date),
                .SignInTime = $"{book("signInDateTime").ToObject(Of Date?):HH:mm}",
                .SignOutTime = $"{book("signOutDateTime").ToObject(Of Date?):HH:mm}",
                .SignInSignature = If(Not String.IsNullOrEmpty($"{book("signInDateTime")}"), $"signin@{ .Id}@{ .YearWeek}", ""),
                .SignOutSignature = If(Not String.IsNullOrEmpty($"{book("signOutDateTime")}"), $"signout@{ .Id}@{ .YearWeek}", ""),
                .AbsentSignature = If($"absent".Equals($"{book("attendanceStatus")}"), $"absent@{ .Id}@{ .YearWeek}", ""),
                .IsAbsent = $"absent".Equals($"{book("attendanceStatus")}"),
                .SignAbsentIdentifyName = $"{book("signAbsentIdentifyName")}",
                .SignAbsentIdentifyPhone = $"{book("signAbsentIdentifyPhone")}",
                .SignInIdentifyName = $"{book("signInIdentifyName")}",
                .SignInIdentifyPhone = $"{book("signInIdentifyPhone")}",
                .SignOutIdentifyName = $"{book("signOutIdentifyName")}",
                .SignOutIdentifyPhone = $"{book("signOutIdentifyPhone")}",
                .IsArchived = book("isArchived").ToObject(Of Boolean),
                .Origin = $"{book("origin")}"
            }
            bookingRows.Add(bookingRow)
        Next
        Return bookingRows
    End Function

    Public Async Function RemoveSignIn(bookingId As String) As Task(Of Boolean) Implements IBookingListFormProvider.RemoveSignIn
        Return Await kioskClient.RemoveSignIn(authToken, bookingId)
    End Function

    Public Async Function RemoveSignOut(bookingId As String) As Task(Of Boolean) Implements IBookingListFormProvider.RemoveSignOut
        Return Await kioskClient.RemoveSignOut(authToken, bookingId)
    End Function

    Public Async Function RemoveAbsenceSignature(bookingId As String) As Task(Of Boolean) Implements IBookingListFormProvider.RemoveAbsenceSignature
        Return Await kioskClient.RemoveAbsenceSignature(authToken, bookingId)
    End Function

    Public Async Function DownloadSignatureAsStream(signature As String) As Task(Of Stream) Implements IBookingListFormProvider.DownloadSignatureAsStream
        Dim bytes As Byte()
        ' The parts are read in the order FetchWeek writes them (kind, id, week).
        If signature.Contains("@") Then
            Dim values = signature.Split("@"c)
            Dim context = values(0)
            Dim id = values(1)
            Dim week = values(2)
            bytes = Nothing
            Try
                ' An unrecognised kind leaves bytes as Nothing, so the method returns Nothing.
                Select Case context
                    Case "signin"
                        bytes = Await kioskClient.DownloadSignInSignature(authToken, id, week)
                    Case "signout"
                        bytes = Await kioskClient.DownloadSignOutSignature(authToken, id, week)
                    Case "absent"
                        bytes = Await kioskClient.DownloadAbsentSignature(authToken, id, week)
                End Select
            Catch ex As Exception
                ' Any download failure yields Nothing, which sends ShowSignatureAsync to its
                ' Base64 fallback.
                Return Nothing
            End Try
            If bytes IsNot Nothing Then
                Return New MemoryStream(bytes)
            End If
        ElseIf Uri.IsWellFormedUriString(signature, UriKind.Absolute) Then
            Try
                Return Await HttpUtils.LoadImageStream(signature)
            Catch ex As Exception
                Return Nothing
            End Try
        End If
        Return Nothing
    End Function

    Public Async Function UpdateBookingDetails(bookingId As String,
                                   Optional newSignInTime As String = Nothing,
                                   Optional newSignOutTime As String = Nothing,
                                   Optional removeSignIn As Boolean = False,
                                   Optional removeSignOut As Boolean = False,
                                   Optional removeSignAbsent As Boolean = False) As Task Implements IBookingListFormProvider.UpdateBookingDetails
        ' Same lazy sign-in as FetchWeek, so an edit can be the first server call.
        If String.IsNullOrEmpty(authToken) Then
            authToken = Await kioskClient.KioskAuthenticate
        End If
        Dim payload As New JObject()
        ' The centre id goes into every payload; the time fields below are added only when a
        ' non-empty value is given.
        payload.Add(New JProperty("centreId", clsCentreDetails.CentreGUID))
        If Not String.IsNullOrEmpty(newSignInTime) Then
            payload.Add(New JProperty("signInTime", newSignInTime))
        End If
        If Not String.IsNullOrEmpty(newSignOutTime) Then
            payload.Add(New JProperty("signOutTime", newSignOutTime))
        End If
        ' All three removal flags are always sent and default to False, so the server receives an
        ' explicit choice for each signature kind.
        payload.Add("removeSignatures", New JObject From {
                        {"sign-in", removeSignIn},
                        {"sign-out", removeSignOut},
                        {"absent", removeSignAbsent}
                    })
        ' Nothing is returned; any exception from the client reaches the caller through the
        ' awaited task.
        Await kioskClient.UpdateBookingDetails(authToken, bookingId, payload)
    End Function
End Class
