' Part of AdminApiClient that calls the admin server over HTTP: it removes a booking's sign-in or
' sign-out, updates centre details and payment details, and downloads centre messages and centre
' details. Each method builds its URL from serverUrl plus an endpoint constant, creates its own
' HttpClient and attaches a token with AddAuthorizationHeader. The public methods get that token
' from AdminAuthenticate, while RemoveSign takes one from its caller. The POST methods send JSON
' and read a JSON envelope whose flag decides between finishing normally and throwing. Non-success
' HTTP statuses become exceptions whose message depends on the status code, except in
' FetchCentreMessage.
Imports System.DirectoryServices
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Net.Http.Headers
Imports System.Threading.Tasks
Imports JWT.Algorithms
Imports JWT.Builder
Imports VALLANOR.CCS.Client
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Serilog

Partial Public Class AdminApiClient

    ''' <summary>
    ''' Returns True only when the server gives a success status and hasError is false. Every other
    ''' outcome throws, so the result is never False. The centre is always
    ''' clsCentreDetails.CentreGUID, not a parameter.
    ''' </summary>
    Private Async Function RemoveSign(token As String, bookingId As String, removeSignIn As Boolean) As Task(Of Boolean)
        If String.IsNullOrEmpty(token) Then
            Throw New ArgumentNullException(NameOf(token))
        End If

        If String.IsNullOrEmpty(bookingId) Then
            Throw New ArgumentNullException("bookings")
        End If

        ' removeSignIn picks the endpoint. For example, True gives serverUrl directly followed by
        ' API_REMOVE_SIGN_IN, with no separator added, so the two strings must already join
        ' correctly.
        Dim url As String = $"{serverUrl}{If(removeSignIn, API_REMOVE_SIGN_IN, API_REMOVE_SIGN_OUT)}"
        Dim data As New JObject From {
            {"bookingId", bookingId},
            {"centreId", clsCentreDetails.CentreGUID}
        }

        Using httpClient As New HttpClient
        httpClient.AddAuthorizationHeader(token)

        ' The content type is replaced with application/json because StringContent on its own
        ' labels the body text/plain.
        Dim content As New StringContent(data.ToString)
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response = Await httpClient.PostAsync(url, content)
        If response.IsSuccessStatusCode Then
            Using stream As New System.IO.StreamReader(Await response.Content.ReadAsStreamAsync)
                Dim responsePayload = JObject.Parse(Await stream.ReadToEndAsync)
                ' This endpoint's envelope uses top-level hasError and errorMessage, unlike the
                ' update methods below, which read wasSuccessful and data.errorMessage.
                If responsePayload("hasError").ToObject(Of Boolean) Then
                    Throw New Exception(responsePayload("errorMessage").ToObject(Of String))
                Else
                    Return True
                End If
            End Using
        Else
            ' 401 points the user at the token, 404 is reported as a missing booking, and any
            ' other status includes the reason phrase.
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Net.HttpStatusCode.NotFound
                    Throw New Exception("Booking not found.")
                Case Else
                    Throw New Exception($"Error to communicate with the server. {response.ReasonPhrase}")
            End Select
        End If
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Serializes the whole payload with Newtonsoft defaults. The task completes with no value on
    ''' success, so failure is signalled only by exceptions. AdminAuthenticate is called
    ''' synchronously before any request is made.
    ''' </summary>
    Public Async Function UpdateCentreDetails(centreDetails As AdminCentrePayloadUpload) As Task

        Dim token As String = AdminAuthenticate()

        Dim url As String = $"{serverUrl}{API_UPDATE_CENTRE_DETAILS}"

        Using httpClient As New HttpClient
        httpClient.AddAuthorizationHeader(token)

        Dim content As New StringContent(JsonConvert.SerializeObject(centreDetails))
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response = Await httpClient.PostAsync(url, content)
        If response.IsSuccessStatusCode Then
            Using stream As New System.IO.StreamReader(Await response.Content.ReadAsStreamAsync)
                Dim responsePayload = JObject.Parse(Await stream.ReadToEndAsync)
                ' A 2xx response can still carry a logical failure. When wasSuccessful is false,
                ' the server's data.errorMessage text becomes the exception message.
                If Not responsePayload("wasSuccessful").ToObject(Of Boolean) Then
                    Throw New Exception(responsePayload("data")("errorMessage").ToString)
                End If
            End Using
        Else
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Requests messages newer than MessageTimeStamp, which is sent as the lastnotification query
    ''' value. This method never throws on HTTP status: only 200 is deserialized, and any other
    ''' status, including other 2xx codes, returns an empty list.
    ''' </summary>
    Public Async Function FetchCentreMessage(centreGuid As String, MessageTimeStamp As Long) As Task(Of List(Of AdminMessagePayloadDownload))
        If String.IsNullOrEmpty(centreGuid) Then
            Throw New ArgumentNullException(NameOf(centreGuid))
        End If

        Using httpClient As New HttpClient()

        Dim token As String = AdminAuthenticate()
        httpClient.AddAuthorizationHeader(token)

        Dim url As String = $"{serverUrl}{API_DOWNLOAD_CENTRE_MESSAGES}?centreid={centreGuid}&lastnotification={MessageTimeStamp}"
        Using requestMessage As New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(requestMessage)

        If response.StatusCode = Net.HttpStatusCode.OK Then

            Dim responseContent As String = Await response.Content.ReadAsStringAsync
            ' If the body is the JSON literal null, DeserializeObject returns Nothing, so callers
            ' can get Nothing as well as a list.
            Return JsonConvert.DeserializeObject(Of List(Of AdminMessagePayloadDownload))(responseContent)

        End If

        Return New List(Of AdminMessagePayloadDownload)

        End Using
        End Using
        End Using
    End Function

    ''' <summary>
    ''' The centre GUID is appended as a path segment after a slash, giving serverUrl +
    ''' API_DOWNLOAD_CENTRE_DETAILS + "/" + GUID.
    ''' </summary>
    Public Async Function FetchCentreDetails(centreGuid As String) As Task(Of AdminCentreDetailsResponse)
        If String.IsNullOrEmpty(centreGuid) Then
            Throw New ArgumentNullException(NameOf(centreGuid))
        End If

        Using httpClient As New HttpClient()

        Dim token As String = AdminAuthenticate()
        httpClient.AddAuthorizationHeader(token)

        Dim url As String = $"{Me.serverUrl}{API_DOWNLOAD_CENTRE_DETAILS}/{centreGuid}"
        Dim requestMessage As New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(requestMessage)

        ' Only 404 maps to Nothing. Any other error status throws, and a success body is
        ' deserialized as centre details.
        If response.StatusCode = Net.HttpStatusCode.NotFound Then
            Return Nothing
        End If

        If Not response.IsSuccessStatusCode Then
            Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
        End If

        Dim responseContent As String = Await response.Content.ReadAsStringAsync
        Return JsonConvert.DeserializeObject(Of AdminCentreDetailsResponse)(responseContent)
        End Using
        End Using

    End Function

    ''' <summary>
    ''' The anonymous object serializes to {"CustomerId":…,"Reference":…}, with the property names
    ''' exactly as written. An empty centreId gives a URL that ends in the slash.
    ''' </summary>
    Public Async Function UpdateCentrePaymentDetails(centreId As String, paymentCustomerId As String, paymentCustomerReference As String) As Task

        Dim token As String = AdminAuthenticate()

        Dim url As String = $"{serverUrl}{API_UPDATE_CENTRE_PAYMENT_DETAILS}/{centreId}"

        Dim payload = New With {.CustomerId = paymentCustomerId, .Reference = paymentCustomerReference}

        Using httpClient As New HttpClient
        httpClient.AddAuthorizationHeader(token)

        Dim content As New StringContent(JsonConvert.SerializeObject(payload))
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response = Await httpClient.PostAsync(url, content)
        If response.IsSuccessStatusCode Then
            Using stream As New System.IO.StreamReader(Await response.Content.ReadAsStreamAsync)
                Dim responsePayload = JObject.Parse(Await stream.ReadToEndAsync)
                ' This is the same envelope check as in UpdateCentreDetails: when wasSuccessful is
                ' false, it throws with data.errorMessage.
                If Not responsePayload("wasSuccessful").ToObject(Of Boolean) Then
                    Throw New Exception(responsePayload("data")("errorMessage").ToString)
                End If
            End Using
        Else
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
    End Function

End Class
