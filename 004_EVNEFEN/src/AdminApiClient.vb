' Wraps the admin server's HTTP API for the kiosk. Each call joins the base URL chosen at
' construction to a path constant, adds the caller's token through AddAuthorizationHeader and
' turns non-success status codes into exceptions. Callers first get a token from
' AdminAuthenticate, which is cached in shared state and serialised by a lock, or from
' KioskAuthenticate, which requests a fresh one on every call. They then pass that token to the
' data methods. Every request creates its own HttpClient, which is disposed when the call ends.
Imports System.DateTime
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Threading
Imports System.Threading.Tasks
Imports EVNEFEN.KmUploadManager
Imports Newtonsoft.Json.Linq
Imports Serilog

Partial Public Class AdminApiClient
    ''' <summary>
    ''' Shared by every instance. Once it is set, AdminAuthenticate returns it without a new
    ''' request, whichever server URL the calling instance uses.
    ''' </summary>
    Private Shared CurrentAdminToken As String

    ''' <summary>
    ''' The parameterless constructor chooses between the live base and the training base.
    ''' </summary>
    Public Const API_BASE_URL As String = "https://admin.kiosk-sync.example"
    Public Const API_TRAINING_URL As String = "https://admin-testing.kiosk-sync.example"
    ''' <summary>
    ''' Paths are appended straight to serverUrl. Entries with {0} and {1} are composite format
    ''' templates for a booking id and a year-week.
    ''' </summary>
    Private Const API_REQUEST_TOKEN As String = "/api/v2/auth/token"
    Private Const API_FETCH_WEEK_WITHOUT_SIGNATURES As String = "/api/server-sync/bookings/week-without-signatures"
    Private Const API_UPLOAD_BOOKINGS As String = "/api/server-sync/bookings/upload"
    Private Const API_UPLOAD_BOOKINGS_V2 As String = "/api/v2/server-sync/bookings/upload"
    Private Const API_UPLOAD_3RD_INTEGRATION_DATA As String = "/api/integrations/data/upload"
    Private Const API_REMOVE_SIGN_IN As String = "/api/server-sync/bookings/remove-sign-in"
    Private Const API_REMOVE_SIGN_OUT As String = "/api/server-sync/bookings/remove-sign-out"
    Private Const API_REMOVE_ABSENCE_SIGN As String = "/api/server-sync/bookings/remove-absence-signature"
    Private Const API_UPDATE_CENTRE_DETAILS As String = "/api/centre/update"
    Private Const API_DOWNLOAD_CENTRE_DETAILS As String = "/api/km-desktop/centre/"
    Private Const API_UPDATE_CENTRE_PAYMENT_DETAILS As String = "/api/centre/update-payment-details"
    Private Const API_GET_KIOSK_SETTINGS As String = "/api/deviceinfo/centre-kiosk-settings"
    Private Const API_UPDATE_KIOSK_DEVICE_SETTINGS As String = "/api/deviceinfo/update-kiosk-settings"
    Private Const API_UPDATE_KIOSK_USER_PASSWORD As String = "/api/deviceinfo/update-kiosk-password"
    Private Const API_GET_CONNECTED_DEVICES As String = "/api/deviceinfo/connected-devices"
    Private Const API_DOWNLOAD_SIGNATURE_SIGNIN As String = "/api/bookings/{0}/signatures/sign-in?yearWeek={1}"
    Private Const API_DOWNLOAD_SIGNATURE_SIGNOUT As String = "/api/bookings/{0}/signatures/sign-out?yearWeek={1}"
    Private Const API_DOWNLOAD_SIGNATURE_ABSENT As String = "/api/bookings/{0}/signatures/absent?yearWeek={1}"
    Private Const API_FETCH_BOOKING_SIGNATURES As String = "/api/v2/server-sync/bookings/signatures/week/{0}"
    Private Const API_UPDATE_BOOKING_DETAILS As String = "/api/v2/server-sync/bookings/{0}/update"
    Private Const API_DOWNLOAD_CENTRE_MESSAGES As String = "/api/notifications/news"
    Private Const ApiReportsStudentAttendances As String = "/api/reports/kiosk/student-attendances"
    Private Const API_UPDATE_CENTRE_EMPLOYEE_DETAILS = "/api/centre-employee"
    Private Const API_Fetch_VISITORS = "/api/centre-visitors"
    ''' <summary>
    ''' This one uses a named placeholder instead of a numbered format item.
    ''' </summary>
    Private Const API_Fetch_VISITORS_SINGLE = "/api/centre-visitors/{visitorId}"
    Private Const API_EMAIL_VISITORS = "/api/centre-visitors/report/send"
    Private Const API_Fetch_EMPLOYEES_TIMESHEET = "/api/centre-employee-timesheet"
    Private Const API_UPLOAD_EMPLOYEE_TIMESHEET = "/api/centre-employee-timesheet/register"
    Private Const API_SMS_SEND = "/api/sms/send"
    Private Const API_SMS_BALANCE = "/api/sms/balance"

    ''' <summary>
    ''' Sent as the "apikey" property by AdminAuthenticate to obtain the shared admin token.
    ''' </summary>
    Private Const APP_TOKEN_KEY As String = "YOUR_APP_TOKEN_KEY"

    ''' <summary>
    ''' Default base URL; both constructors overwrite it.
    ''' </summary>
    Private serverUrl As String = API_BASE_URL

    ''' <summary>
    ''' Shared lock for AdminAuthenticate. A second concurrent caller waits, then finds the token
    ''' already cached and returns it.
    ''' </summary>
    Private Shared LockObject As New Object


    Public Sub New()
        ' Picks the training server when the kiosk's training-mode setting is on, otherwise the
        ' live server.
        Me.New(If(My.Settings.KM_KioskTrainingModeActivated, API_TRAINING_URL, API_BASE_URL))
    End Sub

    Public Sub New(apiUrl As String)
        ' The value is concatenated with paths that start with "/". A trailing slash here would
        ' put "//" into every request path.
        serverUrl = apiUrl
    End Sub

    ''' <summary>
    ''' Request an authentication token to validate other requests. If not validate header will return 401 status page
    ''' </summary>
    ''' <returns></returns>
    Public Function AdminAuthenticate() As String
        ' Await is not allowed inside SyncLock, so the request blocks with GetResult and the whole
        ' round trip runs while the lock is held.
        SyncLock LockObject
            If Not String.IsNullOrEmpty(CurrentAdminToken) Then Return CurrentAdminToken

            Using clientToken As New HttpClient
            Dim requestTokenContent = New JObject From {
                New JProperty("apikey", APP_TOKEN_KEY)
            }
            Dim postContent = New StringContent(requestTokenContent.ToString(), Encoding.UTF8, "application/json")
            Using response = clientToken.PostAsync($"{serverUrl}{API_REQUEST_TOKEN}", postContent).GetAwaiter().GetResult()

            ' The success body must be JSON with an accessToken property. That value is cached
            ' before it is returned.
            If response.IsSuccessStatusCode Then
                Dim responseContent = response.Content.ReadAsStringAsync.GetAwaiter.GetResult
                Dim responseJson = JObject.Parse(responseContent)
                Dim accessToken = responseJson?.GetValue("accessToken").ToString

                CurrentAdminToken = accessToken
                Return accessToken
            ElseIf response.StatusCode = HttpStatusCode.Unauthorized Then
                Throw New Exception($"Error to authenticate with the server. Check if the API token is update")
            End If

            Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Using
            End Using
        End SyncLock
    End Function

    ''' <summary>
    ''' Request an authentication token to upload centres details.
    ''' Method to allow the kiosk has offline mode to reset the centre details
    ''' </summary>
    ''' <returns></returns>
    Public Async Function KioskAuthenticate() As Task(Of String)
        ' Unlike AdminAuthenticate there is no lock and no caching. Each call posts the centre's
        ' kiosk digital key and returns whatever token the server issues.
        Using clientToken As New HttpClient
        Dim requestTokenContent = New JObject From {
            New JProperty("apikey", clsCentreDetails.KmKioskDigitalKey)
        }
        Dim postContent = New StringContent(requestTokenContent.ToString(), Encoding.UTF8, "application/json")
        Dim response = Await clientToken.PostAsync($"{serverUrl}{API_REQUEST_TOKEN}", postContent)

        ' Only 200 OK counts as success here, so any other status, 2xx included, ends in the
        ' support exception.
        If response.StatusCode = HttpStatusCode.Unauthorized Then
            Throw New Exception($"Error to authenticate with the server. Check if the API token is update")
        ElseIf response.StatusCode = HttpStatusCode.OK Then
            Dim responseContent = Await response.Content.ReadAsStringAsync
            Dim responseJson = JObject.Parse(responseContent)
            Dim accessToken = responseJson.GetValue("accessToken").ToString
            Dim children = responseJson.GetValue("Children")

            Return accessToken
        Else
            Throw New Exception($"Error to authenticate with the server. Please contact our support.")
        End If
        End Using
    End Function


    ''' <summary>
    ''' Fetches one week's bookings without signatures. yearWeek is appended as the last path
    ''' segment, and the parsed body is returned as a JObject.
    ''' </summary>
    Public Async Function GetWeekWithoutSignatureData(token As String, yearWeek As String) As Task(Of JObject)
        ' Empty strings are rejected the same way as Nothing, both with ArgumentNullException.
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException(NameOf(token))
        If String.IsNullOrEmpty(yearWeek) Then Throw New ArgumentNullException(NameOf(yearWeek))

        Dim uploadData As String
        Dim fetchWeekWithoutSignature = $"{serverUrl}{API_FETCH_WEEK_WITHOUT_SIGNATURES}/{yearWeek}"
        ' Raises the timeout from HttpClient's default of 100 seconds to ten minutes.
        Using client As New HttpClient() With {.Timeout = TimeSpan.FromMinutes(10)}

        client.AddAuthorizationHeader(token)

        ' No Method is set, so the message goes out as a GET.
        Dim request As New HttpRequestMessage()
        request.RequestUri = New Uri(fetchWeekWithoutSignature)

        Using response As HttpResponseMessage = Await client.SendAsync(request)

        If response.IsSuccessStatusCode Then

            ' Reading and parsing share one Try. Any stream or JSON error is rethrown with the
            ' formatting message and the original exception as InnerException. Status-code errors
            ' are thrown outside this block and are not wrapped.
            Try
                Dim responseBodyStream = Await response.Content.ReadAsStreamAsync()
                Using reader = New System.IO.StreamReader(responseBodyStream)
                    uploadData = Await reader.ReadToEndAsync
                    Return JObject.Parse(uploadData)
                End Using

            Catch ex As Exception
                Throw New Exception("Occurs an error to parse the selected week. The response is not well formatted or invalid.", ex)
            End Try

        ElseIf response.StatusCode = HttpStatusCode.Unauthorized Then
            Throw New Exception($"Error to authenticate with the server. Check if the API token is update")
        Else
            Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
        End If
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Posts the booking id with the current centre's GUID. It returns True only when the reply is
    ''' 2xx and its body reports no error; every other outcome throws.
    ''' </summary>
    Public Async Function RemoveAbsenceSignature(token As String, bookingId As String) As Task(Of Boolean)
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException(NameOf(token))
        If String.IsNullOrEmpty(bookingId) Then Throw New ArgumentNullException("bookings")

        Dim fetchWeekWithoutSignature = $"{serverUrl}{API_REMOVE_ABSENCE_SIGN}"
        Dim requestContent = New JObject From {
            {"bookingId", bookingId},
            {"centreId", clsCentreDetails.CentreGUID}
        }
        Using client As New HttpClient()

        client.AddAuthorizationHeader(token)

        ' The content type is replaced after construction. The header becomes plain
        ' application/json, without the text/plain charset value StringContent sets by default.
        Dim content = New StringContent(requestContent.ToString())
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response As HttpResponseMessage = Await client.PostAsync(fetchWeekWithoutSignature, content)

        If response.IsSuccessStatusCode Then
            Dim responseBodyStream = Await response.Content.ReadAsStreamAsync()
            Using reader = New System.IO.StreamReader(responseBodyStream)
                Dim responseBody = Await reader.ReadToEndAsync
                Dim result = JObject.Parse(responseBody)

                ' A 2xx reply can still report failure in its body. In that case the server's
                ' errorMessage becomes the exception message.
                If result("hasError").ToObject(Of Boolean) Then
                    Throw New Exception(result("errorMessage").ToObject(Of String))
                End If

                Return True
            End Using

        Else
            ' A 404 is reported as an unknown booking. 401 and other statuses reuse the same
            ' wording as the other calls.
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception($"Error to authenticate with the server. Check if the API token is update.")

                Case HttpStatusCode.NotFound
                    Throw New Exception($"Booking not found.")

                Case Else
                    Throw New Exception($"Error to communicate with the server. {response.ReasonPhrase}")
            End Select
        End If
        End Using
        End Using

    End Function

    Public Async Function RemoveSignIn(token As String, bookingId As String) As Task(Of Boolean)
        ' Sign-in and sign-out removal share RemoveSign and differ only in the flag, True here and
        ' False in RemoveSignOut.
        Return Await RemoveSign(token, bookingId, True)
    End Function

    Public Async Function RemoveSignOut(token As String, bookingId As String) As Task(Of Boolean)
        Return Await RemoveSign(token, bookingId, False)
    End Function
End Class
