' Calls the admin server's kiosk endpoints for one centre: it reads kiosk settings and connected
' devices, and posts new device settings or a kiosk user password. Each method checks its
' arguments and builds the URL from serverUrl, an endpoint constant and a centreid query
' parameter. It then sends the request through a new HttpClient that has been given the token
' through AddAuthorizationHeader. Success bodies are read to a string and parsed with
' Newtonsoft.Json. Failures become plain Exceptions, and a 401 response gets its own
' authentication message.
Imports System.IO
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports EVNEFEN.WeeklyReportResponse
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class AdminApiClient

    ''' <summary>
    ''' Get settings for a centre.
    ''' </summary>
    Public Async Function FetchKioskSettingsAsync(token As String, centreId As String) As Task(Of JObject)
        ' An empty string is rejected the same way as Nothing, and both raise
        ' ArgumentNullException.
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        If String.IsNullOrEmpty(centreId) Then Throw New ArgumentNullException("centreId")

        ' centreId is inserted verbatim by String.Format with no encoding, so centreId "42" ends
        ' the URL with "?centreid=42".
        Dim requestUri As String = String.Format("{0}{1}?centreid={2}", serverUrl, API_GET_KIOSK_SETTINGS, centreId)

        Using client As New HttpClient
        client.AddAuthorizationHeader(token)

        ' A new HttpRequestMessage defaults to GET, so this is a GET with no body.
        Dim request As New HttpRequestMessage()
        request.RequestUri = New Uri(requestUri)

        Using response As HttpResponseMessage = Await client.SendAsync(request)
        If response.IsSuccessStatusCode Then
            ' Any failure while reading or parsing is rewrapped here with the original kept as the
            ' inner exception. This includes a body whose top level is an array, because
            ' JObject.Parse accepts only a JSON object.
            Try
                Dim content As Stream = Await response.Content.ReadAsStreamAsync()
                Using reader As New StreamReader(content)
                    Dim json As String = Await reader.ReadToEndAsync
                    Dim obj As JObject = JObject.Parse(json)
                    Return obj
                End Using
            Catch e As Exception
                Throw New Exception("Occurs an error to parse the selected week. The response is not well formatted or invalid.", e)
            End Try
        Else
            ' A 401 is tested first; every other non-success status falls through to the generic
            ' message, which carries the server's ReasonPhrase.
            If response.StatusCode = Net.HttpStatusCode.Unauthorized Then Throw New Exception("Error to authenticate with the server. Check if the API token is update")

            Throw New Exception(String.Format("Error to communicate with the server. Please try again. ({0})", response.ReasonPhrase))
        End If
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Update settings for a centre.
    ''' </summary>
    Public Async Function UpdateKioskDeviceSettings(token As String, centreId As String, settings As KioskSettings) As Task(Of String)
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        If String.IsNullOrEmpty(centreId) Then Throw New ArgumentNullException("centreId")

        Dim requestUri As String = String.Format("{0}{1}?centreid={2}", serverUrl, API_UPDATE_KIOSK_DEVICE_SETTINGS, centreId)

        Using client As New System.Net.Http.HttpClient()
        client.AddAuthorizationHeader(token)

        ' The anonymous type's property names become the JSON keys exactly as written, with the
        ' email and report flags nested under "notification". settings itself is not checked
        ' before its members are read.
        Using content As New StringContent(JsonConvert.SerializeObject(New With {
                    .newPinNumber = settings.SettingsPinNumber,
                    .allowSkipPendingSignature = settings.AllowSkipPendingSignature,
                    .notification = New With {
                            .email = settings.Email,
                            .weeklyReport = settings.WeeklyReport,
                            .weekCompleted = settings.WeekCompleted
                        }
                    }))

        ' This replaces StringContent's default text/plain type so the body is labelled as JSON.
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")


        Using response As HttpResponseMessage = Await client.PostAsync(requestUri, content)
        If response.IsSuccessStatusCode Then
            ' Unlike the fetch methods, this parse is not inside a Try, so a malformed body
            ' surfaces as Newtonsoft's own exception.
            Dim result As Stream = Await response.Content.ReadAsStreamAsync()
            Using reader As New StreamReader(result)
                Dim json As String = Await reader.ReadToEndAsync
                Dim obj As JObject = JObject.Parse(json)
                ' Formatting through "{0}" turns a missing "message" key (Nothing) into an empty
                ' string. A string token yields its bare text, so {"message":"Saved"} returns
                ' "Saved".
                Dim message = String.Format("{0}", obj("message"))

                Return message
            End Using
        Else
            ' Both cases throw, so a non-success status never returns a value.
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized : Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else : Throw New Exception(String.Format("Error to communicate with the server. Please try again. ({0})", response.ReasonPhrase))
            End Select
        End If
        End Using
        End Using
        End Using

        ' Every branch above either returns or throws, so callers get the server message or an
        ' exception.
        Return Nothing
    End Function

    ''' <summary>
    ''' Posts a user name and new password for a centre's kiosk. The password travels in the JSON
    ''' body, while the centre id goes in the query string.
    ''' </summary>
    Public Async Function UpdateKioskUserPassword(token As String, centreId As String, userName As String, newPassword As String) As Task(Of String)
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        If String.IsNullOrEmpty(centreId) Then Throw New ArgumentNullException("centreId")
        ' All four arguments must be non-empty before any request is built.
        If String.IsNullOrEmpty(userName) Then Throw New ArgumentNullException("userName")
        If String.IsNullOrEmpty(newPassword) Then Throw New ArgumentNullException("newPassword")

        Dim requestUri As String = String.Format("{0}{1}?centreid={2}", serverUrl, API_UPDATE_KIOSK_USER_PASSWORD, centreId)

        Using client As New System.Net.Http.HttpClient()
        client.AddAuthorizationHeader(token)

        Using content As New StringContent(JsonConvert.SerializeObject(New With {
                    .userName = userName,
                    .newPassword = newPassword
                    }))

        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

        Using response As HttpResponseMessage = Await client.PostAsync(requestUri, content)
        If response.IsSuccessStatusCode Then
            Dim result As Stream = Await response.Content.ReadAsStreamAsync()
            Using reader As New StreamReader(result)
                Dim json As String = Await reader.ReadToEndAsync
                Dim obj As JObject = JObject.Parse(json)
                ' Same extraction as in UpdateKioskDeviceSettings: a missing "message" yields an
                ' empty string.
                Dim message = String.Format("{0}", obj("message"))

                Return message
            End Using
        Else
            ' The 401 text here matches the settings update, including its trailing period, which
            ' the GET methods omit.
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized : Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Else : Throw New Exception(String.Format("Error to communicate with the server. Please try again. ({0})", response.ReasonPhrase))
            End Select
        End If
        End Using
        End Using
        End Using

        ' As above, each branch returns or throws before this line.
        Return Nothing
    End Function

    ''' <summary>
    ''' Follows FetchKioskSettingsAsync step for step, but expects the response's top-level JSON to
    ''' be an array.
    ''' </summary>
    Public Async Function FetchConnetedDevices(token As String, centreId As String) As Task(Of JArray)
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        If String.IsNullOrEmpty(centreId) Then Throw New ArgumentNullException("centreId")

        Dim requestUri As String = String.Format("{0}{1}?centreid={2}", serverUrl, API_GET_CONNECTED_DEVICES, centreId)

        Using client As New HttpClient
        client.AddAuthorizationHeader(token)

        Dim request As New HttpRequestMessage()
        request.RequestUri = New Uri(requestUri)

        Using response As HttpResponseMessage = Await client.SendAsync(request)
        If response.IsSuccessStatusCode Then
            Try
                Dim content As Stream = Await response.Content.ReadAsStreamAsync()
                Using reader As New StreamReader(content)
                    Dim json As String = Await reader.ReadToEndAsync
                    ' JArray.Parse throws on an object or non-JSON body, and the Catch below wraps
                    ' that failure.
                    Dim obj As JArray = JArray.Parse(json)
                    Return obj
                End Using
            Catch e As Exception
                Throw New Exception("Occurs an error to parse the selected week. The response is not well formatted or invalid.", e)
            End Try
        Else
            ' Status handling matches FetchKioskSettingsAsync: 401 first, then a generic error
            ' with the ReasonPhrase.
            If response.StatusCode = Net.HttpStatusCode.Unauthorized Then Throw New Exception("Error to authenticate with the server. Check if the API token is update")

            Throw New Exception(String.Format("Error to communicate with the server. Please try again. ({0})", response.ReasonPhrase))
        End If
        End Using
        End Using
    End Function

End Class
