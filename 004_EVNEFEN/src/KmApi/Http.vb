' Sends JSON requests to a REST server and returns the reply as text or as a typed object. Both
' SendAsync overloads hand off to Execute. Execute joins baseUrl to the relative url, adds the
' token when one is set, picks the verb, and turns the status code into a result or an exception.
' The generic overload then parses the reply text with Json.NET.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Net.Http.Headers
Imports System.Threading
Imports Newtonsoft.Json


Namespace KmApi
Public Class Http
    Public Property timeout As Integer

    Public Sub New(baseUrl As String, Optional apiToken As String = Nothing)
        Me.baseUrl = baseUrl
        Me.apiToken = apiToken
    End Sub

    Public Async Function Execute(method As HttpMethod, url As String, Optional body As Object = Nothing) As Task(Of String)

        Dim fullUrl As String = $"{baseUrl}/{url}"
        Using client As HttpClient = New HttpClient()

        ' apiToken is read on each call, so changing the public field affects later requests.
        If apiToken IsNot Nothing Then
            client.AddAuthorizationHeader(apiToken)
        End If

        ' The body is always serialized, and Nothing becomes the text "null". GET sends no
        ' content, so only PUT and POST use it.
        Dim content As New StringContent(JsonConvert.SerializeObject(body))
        content.Headers.ContentType = New MediaTypeHeaderValue("application/json")
        Dim response As HttpResponseMessage

        Select Case method
            Case HttpMethod.Put
                response = Await client.PutAsync(fullUrl, content)
            Case HttpMethod.Get
                response = Await client.GetAsync(fullUrl)
            ' Any verb other than PUT or GET, including DELETE, is sent as POST.
            Case Else
                response = Await client.PostAsync(fullUrl, content)
        End Select

        Using response

        If response.IsSuccessStatusCode Then

            Select Case response.StatusCode
                Case HttpStatusCode.OK
                    Using streamReader = New StreamReader(Await response.Content.ReadAsStreamAsync())
                        Return Await streamReader.ReadToEndAsync()
                    End Using
                Case HttpStatusCode.NoContent
                    Return ""
                ' Other 2xx codes, such as 201, fall through and the function returns Nothing.
                Case Else

            End Select
        Else


            ' A 401 gets a message about the token, and every other failure carries the server's
            ' reason phrase.
            Select Case response.StatusCode
                Case HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is updated.")
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If

        End Using
        End Using
    End Function


    Public Async Function SendAsync(method As HttpMethod, url As String, Optional parameters As Object = Nothing) As Task(Of String)
        Return Await Execute(method, url, parameters)
    End Function

    Public Async Function SendAsync(Of T)(method As HttpMethod, url As String, Optional parameters As Object = Nothing) As Task(Of T)
        ' Exceptions from Execute propagate unchanged, and T must match the shape of the reply's
        ' JSON.
        Return JsonConvert.DeserializeObject(Of T)(Await Execute(method, url, parameters))
    End Function

    ''' <summary>
    ''' Set only by the constructor.
    ''' </summary>
    Private baseUrl As String
    Public ApiAction As Action(Of String)
    Public retry As Integer = 0
    Public apiToken As String

End Class

End Namespace
