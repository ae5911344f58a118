' Partial AdminApiClient methods that send booking edits, trigger report requests and upload a
' bookings table to the server over HTTP. Each method creates and disposes its own HttpClient,
' adds a token through AddAuthorizationHeader, and turns a non-success status into an exception.
' The caller supplies the token for booking updates and uploads, while the two report methods
' obtain their own through KioskAuthenticate or AdminAuthenticate. All endpoints are built from
' the shared serverUrl.
Imports EVNEFEN.AccessControlEntry
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Data
Imports CrystalDecisions.Shared
Imports KindyMate


Partial Public Class AdminApiClient

#Region "Booking Methods"

    Public Async Function UpdateBookingDetails(token As String, bookingId As String, bookingPayload As JObject) As Task
        ' The endpoint is relative and is resolved against the BaseAddress set below, so
        ' BaseAddress must be assigned before PostAsync runs.
        Dim endpoint As String = String.Format(API_UPDATE_BOOKING_DETAILS, bookingId)

        Using client As New HttpClient()
        client.AddAuthorizationHeader(token)
        client.BaseAddress = New Uri(serverUrl)

        Dim content As New StringContent(bookingPayload.ToString, Encoding.UTF8, "application/json")
        Using response As HttpResponseMessage = Await client.PostAsync(endpoint, content)

        ' On success the response body is not read.
        If response.IsSuccessStatusCode Then Return

        Select Case response.StatusCode
            Case HttpStatusCode.BadRequest
                Dim jsonResponseString As String = Await response.Content.ReadAsStringAsync()
                ' A BadRequest body must be JSON, or JObject.Parse throws instead. If it has no
                ' "message" property, the indexer yields Nothing and the exception text is empty.
                Throw New InvalidOperationException(String.Format("{0}", JObject.Parse(jsonResponseString)("message")))
            Case HttpStatusCode.NotFound
                Throw New InvalidOperationException("The booking was not found on the server.")
            Case Else
                Throw New InvalidOperationException(String.Format("The booking could not be upload, please try again or contact our support. Status Code: {0}", response.StatusCode))
        End Select
        End Using
        End Using
    End Function

#End Region

#Region "Reports"

    Public Async Function RequestStudentAttendancesReport(payload As StudentAttendancesReportRequest) As Task
        ' A fresh kiosk token is awaited on every call.
        Dim token As String = Await KioskAuthenticate()

        ' The URL is absolute, so no BaseAddress is set on this client.
        Dim endpoint As String = String.Format("{0}{1}", serverUrl, ApiReportsStudentAttendances)

        Using client As New HttpClient
        client.AddAuthorizationHeader(token)

        ' Serializza il payload in JSON
        Dim jsonContent = New StringContent(
            JsonConvert.SerializeObject(payload),
            Encoding.UTF8,
            "application/json"
        )

        Using response As HttpResponseMessage = Await client.PostAsync(endpoint, jsonContent)

        If Not response.IsSuccessStatusCode Then
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")

                Case Else
                    Dim responseContent As String = Await response.Content?.ReadAsStringAsync()
                    Dim errorMessage As String = Nothing

                    ' A body that is not JSON, or that lacks "message" (GetValue returns Nothing
                    ' and ToString throws), is swallowed here. errorMessage then stays Nothing,
                    ' and the message below falls back to ReasonPhrase.
                    Try
                        errorMessage = JObject.Parse(responseContent).GetValue("message").ToString()
                    Catch ex As Exception
                    End Try

                    Throw New Exception($"Error: ({If(errorMessage, response.ReasonPhrase)})")
            End Select
        End If
        End Using
        End Using
    End Function

    Public Async Function RequestWeeklyBookingReport(yearWeek As String) As Task
        ' AdminAuthenticate is not awaited, and its return value is used directly as the token.
        Dim token As String = AdminAuthenticate()

        ' Compose the endpoint using the serverUrl and yearWeek
        Dim endpoint As String = $"{serverUrl}/api/reports/kiosk/weekly-bookings/{yearWeek}/send"

        Using client As New HttpClient
        client.AddAuthorizationHeader(token)

        ' Create a POST request
        Dim request As New HttpRequestMessage(HttpMethod.Post, endpoint)
        ' The centre-id header is set on this request only, not on the client defaults.
        request.Headers.Add("centre-id", clsCentreDetails.CentreGUID)

        ' The POST carries no body, only the headers.
        Using response As HttpResponseMessage = Await client.SendAsync(request)

        If Not response.IsSuccessStatusCode Then
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")

                Case Else
                    ' The raw body becomes the message. An empty body gives an empty string rather
                    ' than Nothing, so If does not fall back to ReasonPhrase in that case.
                    Dim errorMessage As String = Await response.Content?.ReadAsStringAsync()
                    Throw New Exception($"Error: ({If(errorMessage, response.ReasonPhrase)})")
            End Select
        End If
        End Using
        End Using
    End Function

#End Region

#Region "Bookings Upload"

    Public Async Function UploadBookings(token As String, bookings As DataTable, uploadHash As String) As Task(Of JObject)
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        ' An empty table is rejected with ArgumentNullException, the same as a missing one.
        If bookings Is Nothing OrElse bookings.Rows.Count = 0 Then Throw New ArgumentNullException("bookings")

        ' uploadHash is placed in the query string unescaped.
        Dim endpoint = $"{serverUrl}{API_UPLOAD_BOOKINGS}?uploadHash={uploadHash}"

        Using client As New HttpClient()
        client.AddAuthorizationHeader(token)
        ' The timeout is raised from the HttpClient default of 100 seconds because a large table
        ' may take minutes to send.
        client.Timeout = TimeSpan.FromMinutes(7)

        ' Write the json into a stream
        Dim content As New PushStreamContent(Sub(targetStream As Stream, requestContent As HttpContent, context As TransportContext)
                                                 ' Property names are camel-cased and null values are
                                                 ' omitted. Dates are written only to the minute, so
                                                 ' seconds are dropped.
                                                 Dim serializer As New JsonSerializer() With {
                                                   .ContractResolver = New Newtonsoft.Json.Serialization.CamelCasePropertyNamesContractResolver(),
                                                   .NullValueHandling = NullValueHandling.Ignore,
                                                   .Formatting = Formatting.None,
                                                   .DateFormatString = "yyyy-MM-dd HH:mm"
                                                 }
                                                 ' Disposing the writer flushes and closes the target
                                                 ' stream. That close tells PushStreamContent the
                                                 ' body is complete; without it the request would
                                                 ' never finish.
                                                 Using writer As New StreamWriter(targetStream)
                                                     serializer.Serialize(writer, bookings)
                                                 End Using
                                             End Sub)
        ' PushStreamContent has no content type of its own, so it is set here.
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response As HttpResponseMessage = Await client.PostAsync(endpoint, content)

        If response.IsSuccessStatusCode Then
            Dim responseStream = Await response.Content.ReadAsStreamAsync()
            Using jStreamReader As New StreamReader(responseStream)
                Dim jsonString As String = Await jStreamReader.ReadToEndAsync()
                ' The body must be a JSON object. An array or other value makes JObject.Parse
                ' throw.
                Return JObject.Parse(jsonString)
            End Using
        Else
            ' Only Unauthorized gets its own message. Every other failure status falls through to
            ' the generic exception below.
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update")
            End Select

            Throw New Exception(String.Format("Error to communicate with the server. Please try again. ({0})", response.ReasonPhrase))
        End If
        End Using
        End Using
    End Function

#End Region

End Class
