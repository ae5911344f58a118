' Wraps calls to a grants web API. The constructor requests a client-credentials access token and
' attaches it as a default header on one shared HttpClient. Get, NGet and Post then pick a test or
' production base address from the test flag and a version string, and send requests through that
' client. The test flag, client, base address and credential flag are Shared, so every instance
' sees the values set by the most recently constructed one. Construct an instance before any
' request so the header is in place. Get and NGet return parsed JSON, while Post returns the raw
' response.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Text
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json


Public Class ApiClient

    ''' <summary>
    ''' Created on the first construction and reused by all instances; later constructions only
    ''' replace its accessToken header.
    ''' </summary>
    Private Shared _httpClient As HttpClient

    Private Shared _BaseEndPoint As String = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/kindy4-all/"
    ''' <summary>
    ''' Each constructor call resets this, which switches every existing instance, including the
    ''' token host and all later requests.
    ''' </summary>
    Private Shared _WorkWithTestLinks As Boolean
    ''' <summary>
    ''' True after a token is received and False after any failure in AuthTOKEN, so other code can
    ''' read it to see whether the last login worked.
    ''' </summary>
    Public Shared Valid_Credentials As Boolean

    Public Sub New(UseTestLink As Boolean)
        _WorkWithTestLinks = UseTestLink
        If _httpClient Is Nothing Then _httpClient = New HttpClient()
        ' Removing first stops the header from holding two values after a second construction; if
        ' the token call fails, the header stays absent.
        _httpClient.DefaultRequestHeaders.Remove("accessToken")
        Dim accessTokenValue As String = AuthTOKEN()
        If Not String.IsNullOrEmpty(accessTokenValue) Then _httpClient.DefaultRequestHeaders.Add("accessToken", $"{accessTokenValue}")
    End Sub

    ''' <summary>
    ''' Posts form-encoded client credentials to the token path of the test or production host and
    ''' returns the access token. If any step throws, including a non-success status, it shows a
    ''' message box and returns Nothing. It blocks on .Result, so a caller on the UI thread waits
    ''' for the whole round trip.
    ''' </summary>
    Public Function AuthTOKEN() As String
        Try
            Dim TestPath = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443"
            If _WorkWithTestLinks Then
                TestPath = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443"
            End If
            Using Token_HttpClient As HttpClient = New HttpClient()
            Dim Dict As Dictionary(Of String, String) = New Dictionary(Of String, String)()

            If _WorkWithTestLinks Then
                'we are working with test links
                Dict.Add("grant_type", "client_credentials")
                Dict.Add("client_id", "YOUR_TEST_CLIENT_ID")
                Dict.Add("client_secret", "YOUR_TEST_CLIENT_SECRET")
            Else
                ' all the other times  - because we are operational on every day basis... we will work with this link
                'get the key form the clsCENTREDetails Credential Settings for QFKS if available. 
                'then use it. if it fails inform too .. 
                Dict.Add("grant_type", "client_credentials")
                ' Production credentials come from the centre details settings; empty or wrong
                ' values fail the request and end in the catch below.
                Dict.Add("client_id", clsCentreDetails.QKFSClientKey)
                Dict.Add("client_secret", clsCentreDetails.QKFSSecretKey)
            End If

            Using Response As HttpResponseMessage = Token_HttpClient.PostAsync(TestPath & "/QGK4A_Token/token", New FormUrlEncodedContent(Dict)).Result
            ' Throws on a non-success status, so rejected credentials reach the catch block.
            Response.EnsureSuccessStatusCode()

            ' Only access_token is used; expires_in is read but never checked, so this class does
            ' not renew a token.
            Dim Token As Token = Response.Content.ReadAsAsync(Of Token)(New MediaTypeFormatter() {New JsonMediaTypeFormatter()}).Result
            Valid_Credentials = True

            Return Token.AccessToken
            End Using
            End Using
        Catch ex As Exception
            MsgBox("Settings - Centre Details - QKFS", MsgBoxStyle.OkOnly, "Check QKFS Login Credentials")
            Valid_Credentials = False
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns in both branches, so callers go on to read the body whatever the status.
    ''' </summary>
    Public Sub EnsureSuccessStatusCode(response As HttpResponseMessage)
        If response.IsSuccessStatusCode Then
            Return
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen base in the shared _BaseEndPoint, appends uri, and parses the body into a
    ''' JObject, a JArray or a plain value.
    ''' </summary>
    Public Async Function [Get](uri As String, Optional Ver As String = "2023") As Task(Of Object)
        If _WorkWithTestLinks = True Then
            If Ver = "2024" Then
                _BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                _BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/kindy4-all/"
            End If
            ' This check runs after the first choice. For Ver "2024 Results", the 2024 test fails
            ' and the older path is chosen, then this line overrides it with the results path. Any
            ' other unrecognised Ver keeps the older path.
            If Ver = "2024 Results" Then
                _BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/getresults/"
            End If
        Else
            If Ver = "2024" Then
                _BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                _BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/kindy4-all/"
            End If
            If Ver = "2024 Results" Then
                _BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/getresults/"
            End If
        End If

        Dim response = Await _httpClient.GetAsync(New Uri(_BaseEndPoint & uri), HttpCompletionOption.ResponseContentRead)
        EnsureSuccessStatusCode(response)
        Dim json = Await response.Content.ReadAsStringAsync()

        Return Newtonsoft.Json.JsonConvert.DeserializeObject(json)
    End Function
    ''' <summary>
    ''' Same flow as Get, but the base lives in a local variable, so _BaseEndPoint is left
    ''' untouched. Its non-2024 base also stops one level higher, so uri must carry the rest of the
    ''' path.
    ''' </summary>
    Public Async Function NGet(uri As String, Optional Ver As String = "2023") As Task(Of Object)

        Dim BaseEndPoint As String = ""
        If _WorkWithTestLinks Then
            If Ver = "2024" Then
                BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/"
            End If
        Else
            If Ver = "2024" Then
                BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/"
            End If
        End If


        Dim response = Await _httpClient.GetAsync(New Uri(BaseEndPoint & uri), HttpCompletionOption.ResponseContentRead)
        EnsureSuccessStatusCode(response)
        Dim json = Await response.Content.ReadAsStringAsync()

        Return Newtonsoft.Json.JsonConvert.DeserializeObject(json)
    End Function

    ''' <summary>
    ''' Sends content as UTF-8 JSON and returns the HttpResponseMessage itself, typed as Object,
    ''' without checking its status. Callers must cast it and inspect the status; there is no "2024
    ''' Results" case here.
    ''' </summary>
    Public Async Function Post(uri As String, content As String, Optional Ver As String = "2023") As Task(Of Object)

        If _WorkWithTestLinks = True Then
            If Ver = "2024" Then
                _BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                _BaseEndPoint = "https://qgrants-test-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/kindy4-all/"
            End If
        Else
            If Ver = "2024" Then
                _BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/v2/k4a/"
            Else
                _BaseEndPoint = "https://qgrants-prod-apps.apimanagement.ap10.hana.ondemand.com:443/QGK4A/kindy4-all/"
            End If
        End If

        Dim requestContent As New StringContent(content, Encoding.UTF8, "application/json")
        Dim response = Await _httpClient.PostAsync(New Uri(_BaseEndPoint & uri), requestContent)
        Return response
    End Function
End Class

''' <summary>
''' Shape of the token endpoint's JSON reply; the JsonProperty attributes map its snake_case names.
''' </summary>
Friend Class Token
    <JsonProperty("access_token")>
    Public Property AccessToken() As String
    <JsonProperty("token_type")>
    Public Property TokenType() As String
    <JsonProperty("expires_in")>
    Public Property ExpiresIn() As Integer
End Class
