' Sends kiosk-authenticated JSON requests to the admin server to upload a timesheet, send SMS
' messages and read SMS balances, plus an extension that attaches a bearer token. Each method
' first gets a token from KioskAuthenticate, builds its URL from serverUrl and an endpoint
' constant, and uses a new HttpClient for that one call. Errors surface as plain Exceptions. A 401
' gets an authentication message, and other failures get a generic message with the reason phrase
' or the response body.
Imports System.Net
Imports System.Net.Http
Imports System.IO
Imports DordaNia.Services.Sms
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class AdminApiClient

    Public Async Function UploadEmployeeTimesheet(timeSheet As TimesheetPayload, tsId As String) As Task
        Dim token = Await KioskAuthenticate()
        Dim uri = $"{serverUrl}{API_UPLOAD_EMPLOYEE_TIMESHEET}/{tsId}"

        Using _httpClient As New HttpClient()
        _httpClient.AddAuthorizationHeader(token)

        Dim jsonContent As New StringContent(JsonConvert.SerializeObject(timeSheet))
        jsonContent.Headers.ContentType = New Headers.MediaTypeHeaderValue("application/json")
        Using response = Await _httpClient.PostAsync(uri, jsonContent)

        ' A 400 is read like a success because the server still returns its wasSuccessful/data
        ' envelope. A false wasSuccessful throws, with data.errorMessage as the exception text.
        If response.IsSuccessStatusCode Or response.StatusCode = HttpStatusCode.BadRequest Then
            Using stream = New StreamReader(Await response.Content.ReadAsStreamAsync())
                Dim json = Await stream.ReadToEndAsync()
                Dim dataResponse = JObject.Parse(json)
                If Not dataResponse("wasSuccessful").ToObject(Of Boolean) Then
                    Throw New Exception(dataResponse("data")("errorMessage").ToString())
                End If
            End Using
        Else
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using

    End Function

    Public Async Function SendSms(destinations As IEnumerable(Of String), text As String) As Task
        Dim token = Await KioskAuthenticate()
        Dim uri = $"{serverUrl}{API_SMS_SEND}"

        Using _httpClient As New HttpClient()
        _httpClient.AddAuthorizationHeader(token)

        ' The anonymous object serializes to {"Destinations": [...], "Message": "..."}, with
        ' property names kept as written.
        Dim jsonContent As New StringContent(JsonConvert.SerializeObject(New With {.Destinations = destinations, .Message = text}))
        jsonContent.Headers.ContentType = New Headers.MediaTypeHeaderValue("application/json")
        Using response = Await _httpClient.PostAsync(uri, jsonContent)

        If Not response.IsSuccessStatusCode Then

            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else
                    ' Unlike the other two methods, this message carries the raw response body
                    ' instead of the reason phrase.
                    Throw New Exception($"Error to communicate with the server. Please try again. ({Await response.Content.ReadAsStringAsync()})")
            End Select

        End If
        End Using
        End Using

    End Function

    Public Async Function FetchSmsBalance() As Task(Of ICollection(Of SmsServiceBalance))
        Dim response As HttpResponseMessage = Nothing
        Dim smsServiceBalance As ICollection(Of SmsServiceBalance) = Nothing

        Using _httpClient As New HttpClient()
        ' The token is fetched after the client is created, so the client is still disposed if
        ' authentication throws.
        Dim token = Await KioskAuthenticate()

        _httpClient.AddAuthorizationHeader(token)

        Dim url = $"{serverUrl}{API_SMS_BALANCE}"
        Using request As HttpRequestMessage = New HttpRequestMessage(HttpMethod.Get, url)
        response = Await _httpClient.SendAsync(request)
        ' The response was assigned to the outer variable on the line above, and this Using
        ' ensures it is disposed.
        Using response

        If response.IsSuccessStatusCode Then
            Dim json = Await response.Content.ReadAsStringAsync()
            smsServiceBalance = JsonConvert.DeserializeObject(Of ICollection(Of SmsServiceBalance))(json)
        Else
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                ' A 404 means there are no balances. It returns an empty list instead of throwing,
                ' so callers can iterate the result without special handling.
                Case HttpStatusCode.NotFound
                    smsServiceBalance = New List(Of SmsServiceBalance)
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
        End Using

        Return smsServiceBalance
    End Function

End Class

Public Module RequestExtensions

    <Runtime.CompilerServices.Extension>
    Public Sub AddAuthorizationHeader(httpClient As HttpClient, token As String)
        ' Add appends a value rather than replacing it. Each method here calls this once on a
        ' fresh client, so every request carries exactly one Authorization header.
        httpClient.DefaultRequestHeaders.Add("Authorization", $"Bearer {token}")
    End Sub

End Module
