' Downloads staff, visitor, timesheet and booking lists from remote HTTP endpoints for the admin
' client. Three of the four methods follow one path: they get a key from KioskAuthenticate, attach
' it through AddAuthorizationHeader, send a GET to serverUrl plus an endpoint constant, and
' deserialize the JSON body with Newtonsoft. The booking query instead calls a fixed address with
' its key in the query string and turns the result into a DataTable. Every method treats 404 as an
' empty result and turns 401 and other failures into exceptions. Each call creates and disposes
' its own HttpClient.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports VALLANOR.CCS.Client
Imports DordaNia.Services.Messaging
Imports MySql.Data
Imports Newtonsoft.Json

Partial Public Class AdminApiClient

    ''' <summary>
    ''' Returns the employee list. KioskAuthenticate is awaited before the header is set, so each
    ''' call first makes its own authentication round trip.
    ''' </summary>
    Public Async Function FetchCentreEmployees() As Threading.Tasks.Task(Of List(Of CentreEmployeePayload))
        Using httpClient As New HttpClient()

        Dim apiKey As String = Await KioskAuthenticate()

        httpClient.AddAuthorizationHeader(apiKey)

        Dim url = $"{serverUrl}{API_UPDATE_CENTRE_EMPLOYEE_DETAILS}"

        Using request As HttpRequestMessage = New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(request)

        ' Only success codes reach deserialization, and the body is read whole as a string before
        ' it is parsed.
        If response.IsSuccessStatusCode Then
            Dim responseContent As String = Await response.Content.ReadAsStringAsync()
            Return JsonConvert.DeserializeObject(Of List(Of CentreEmployeePayload))(responseContent)
        Else
            ' A 404 yields an empty list, so callers can loop over the result without checking for
            ' a missing list. A 401 gets its own message pointing at the token, and every other
            ' status reports the ReasonPhrase.
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Net.HttpStatusCode.NotFound
                    Return New List(Of CentreEmployeePayload)()
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
        End Using

    End Function

    ''' <summary>
    ''' Both dates go into the query string as given, with no formatting or URL encoding, so the
    ''' caller must pass text the endpoint accepts.
    ''' </summary>
    Public Async Function FetchVisitors(FromDate As String, ToDate As String) As Threading.Tasks.Task(Of List(Of VisitorsPayloadDownload))
        Using httpClient As New HttpClient()

        Dim apiKey As String = Await KioskAuthenticate()

        httpClient.AddAuthorizationHeader(apiKey)

        Dim url = $"{serverUrl}{API_Fetch_VISITORS}?dateFrom={FromDate}&dateTo={ToDate}"

        Using request As HttpRequestMessage = New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(request)

        If response.IsSuccessStatusCode Then
            Dim responseContent As String = Await response.Content.ReadAsStringAsync()
            Return JsonConvert.DeserializeObject(Of List(Of VisitorsPayloadDownload))(responseContent)
        Else
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Net.HttpStatusCode.NotFound
                    Return New List(Of VisitorsPayloadDownload)()
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
        End Using

    End Function

    ''' <summary>
    ''' Unlike the other methods, this one skips KioskAuthenticate and serverUrl, and the key
    ''' travels as a query parameter rather than in a header.
    ''' </summary>
    Public Async Function BookingsByDate(CentreGuid As String, FromDate As String, ToDate As String) As Threading.Tasks.Task(Of DataTable)
        Using httpClient As New HttpClient()

        Dim apiKey As String = "YOUR_API_TOKEN"

        Dim url = $"https://api.example/api/KMMobile/GetBookingsByDateRange?centreId={CentreGuid}&token={apiKey}&from={FromDate}&to={ToDate}"

        Using request As HttpRequestMessage = New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(request)

        If response.IsSuccessStatusCode Then
            Dim responseContent As String = Await response.Content.ReadAsStringAsync()

            ' The KioskBooking list is converted with ToDataTable so callers get rows and columns.
            ' The 404 branch converts an empty list the same way, so both paths return the same
            ' shape.
            Return JsonConvert.DeserializeObject(Of List(Of KioskBooking))(responseContent).ToDataTable()
        Else
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception($"Error to authenticate with the server. {response.ReasonPhrase}")
                Case Net.HttpStatusCode.NotFound
                    Return New List(Of KioskBooking)().ToDataTable
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Follows the same flow as FetchVisitors against the timesheet endpoint, with the same
    ''' dateFrom and dateTo parameter names.
    ''' </summary>
    Public Async Function FetchEmployeeTimesheets(FromDate As String, ToDate As String) As Threading.Tasks.Task(Of List(Of EmployeesTimesheetPayloadDownload))
        Using httpClient As New HttpClient()

        Dim apiKey As String = Await KioskAuthenticate()

        httpClient.AddAuthorizationHeader(apiKey)

        Dim url = $"{serverUrl}{API_Fetch_EMPLOYEES_TIMESHEET}?dateFrom={FromDate}&dateTo={ToDate}"

        Using request As HttpRequestMessage = New HttpRequestMessage(HttpMethod.Get, url)

        Using response As HttpResponseMessage = Await httpClient.SendAsync(request)

        If response.IsSuccessStatusCode Then
            Dim responseContent As String = Await response.Content.ReadAsStringAsync()
            Return JsonConvert.DeserializeObject(Of List(Of EmployeesTimesheetPayloadDownload))(responseContent)
        Else
            Select Case response.StatusCode
                Case Net.HttpStatusCode.Unauthorized
                    Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
                Case Net.HttpStatusCode.NotFound
                    Return New List(Of EmployeesTimesheetPayloadDownload)()
                Case Else
                    Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
            End Select
        End If
        End Using
        End Using
        End Using
    End Function

End Class
