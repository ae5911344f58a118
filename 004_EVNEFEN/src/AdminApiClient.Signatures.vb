' Fetches booking signature data from the admin API: a JSON array of signature metadata for one
' week, and signature images as byte arrays. The sign-in, sign-out and absent downloads fill an
' endpoint template with the booking id and year-week, then share one private downloader that
' prefixes serverUrl and attaches the token. Each call creates and disposes its own HttpClient and
' response. For the image downloads, a 200 returns the body bytes and any other success status
' returns Nothing. A 401 and other failures throw an Exception carrying a message.
Imports System.Net
Imports System.Net.Http
Imports Newtonsoft.Json.Linq

Partial Public Class AdminApiClient

    ''' <summary>
    ''' Download the singInSignature from the booking.
    ''' </summary>
    Public Async Function DownloadSignInSignature(token As String, bookingId As String, yearWeek As String) As Task(Of Byte())
        ' Callers must handle Nothing, which is returned for a success status other than 200, such
        ' as 204.
        Return Await DownloadSignatureAsByteArray(token, String.Format(API_DOWNLOAD_SIGNATURE_SIGNIN, bookingId, yearWeek))
    End Function

    Public Async Function DownloadSignOutSignature(token As String, bookingId As String, yearWeek As String) As Task(Of Byte())
        Return Await DownloadSignatureAsByteArray(token, String.Format(API_DOWNLOAD_SIGNATURE_SIGNOUT, bookingId, yearWeek))
    End Function

    Public Async Function DownloadAbsentSignature(token As String, bookingId As String, yearWeek As String) As Task(Of Byte())
        Return Await DownloadSignatureAsByteArray(token, String.Format(API_DOWNLOAD_SIGNATURE_ABSENT, bookingId, yearWeek))
    End Function

    Public Async Function FetchBookingSignaturesMetadata(token As String, yearWeek As String) As Task(Of JArray)
        ' An empty token fails before any request is built; yearWeek is not checked.
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")

        ' The server url is interpolated first, then String.Format fills the template's format
        ' items with yearWeek.
        Dim url = String.Format($"{serverUrl}{API_FETCH_BOOKING_SIGNATURES}", yearWeek)

        Dim response As HttpResponseMessage

        ' The ten-minute timeout replaces HttpClient's default of 100 seconds for this request
        ' only.
        Using client As New HttpClient With {.Timeout = TimeSpan.FromMinutes(10)}
        client.AddAuthorizationHeader(token)
        Dim request = New HttpRequestMessage With {.RequestUri = New Uri(url)}
        response = Await client.SendAsync(request)
        Using response

        If response.IsSuccessStatusCode Then
            ' Any read or parse failure is wrapped with the original kept as the inner exception,
            ' including a body that is a JSON object rather than an array.
            Try
                Using buffer = New IO.StreamReader(Await response.Content.ReadAsStreamAsync)
                    Return JArray.Parse(Await buffer.ReadToEndAsync)
                End Using
            Catch ex As Exception
                Throw New Exception($"Occurs an error to parse the selected week. The response is not well formatted or invalid.", ex)
            End Try

        ElseIf response.StatusCode = HttpStatusCode.Unauthorized Then
            Throw New Exception("Error to authenticate with the server. Check if the API token is update")
        End If

        ' Reached for every non-success status other than 401, with the server's reason phrase
        ' appended.
        Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
        End Using
        End Using
    End Function

    ''' <summary>Descargar la imagen png de la firma</summary>
    Public Async Function DownloadSignature(token As String, url As String) As Task(Of Byte())
        Using client = New HttpClient()
        Dim request = New HttpRequestMessage()
        Dim response As HttpResponseMessage

        ' The relative check runs first. A relative path like "sig/1.png" becomes serverUrl +
        ' "/sig/1.png" and is sent with the token. An absolute url is fetched as given, with no
        ' authorization header.
        If Uri.IsWellFormedUriString(url, uriKind:=UriKind.Relative) Then
            client.AddAuthorizationHeader(token)
            request.RequestUri = New Uri($"{serverUrl}/{url}")
        ElseIf Uri.IsWellFormedUriString(url, uriKind:=UriKind.Absolute) Then
            request.RequestUri = New Uri(url)
        Else
            Throw New InvalidOperationException($"Bad formed uri string {url}")
        End If

        response = Await client.SendAsync(request)
        Using response

        If response.IsSuccessStatusCode Then

            ' A success status other than 200, such as 204, yields Nothing instead of an empty
            ' array.
            If response.StatusCode = HttpStatusCode.OK Then
                Return Await response.Content.ReadAsByteArrayAsync()
            Else
                Return Nothing
            End If
        Else
            Select response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
    End Function

    ''' <summary>
    ''' The endpoint is appended directly to serverUrl with no separator, unlike DownloadSignature,
    ''' which inserts "/". The endpoint must therefore carry its own leading slash if the server url
    ''' lacks a trailing one.
    ''' </summary>
    Private Async Function DownloadSignatureAsByteArray(token As String, endpoint As String) As Task(Of Byte())
        If String.IsNullOrEmpty(token) Then Throw New ArgumentNullException("token")
        If String.IsNullOrEmpty(endpoint) Then Throw New ArgumentNullException("endpoint")

        Dim url = $"{serverUrl}{endpoint}"

        Dim response As HttpResponseMessage

        Using client As New HttpClient
        client.AddAuthorizationHeader(token)
        Dim request = New HttpRequestMessage With {.RequestUri = New Uri(url)}
        response = Await client.SendAsync(request)
        ' Disposing the response only after the bytes are read keeps the content stream open for
        ' ReadAsByteArrayAsync.
        Using response

        If response.IsSuccessStatusCode Then

            If response.StatusCode = HttpStatusCode.OK Then
                Return Await response.Content.ReadAsByteArrayAsync
            Else
                Return Nothing
            End If
        Else

            Select response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select

        End If
        End Using
        End Using
    End Function
End Class
