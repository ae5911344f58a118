' Uploads data to the admin server over HTTP and returns the server's JSON reply. The two upload
' methods share one pattern. Each serializes the payload compactly into a memory buffer and passes
' those exact bytes to KioskUtils.GenerateHash. The result goes in the uploadHash query value, and
' the same buffer is streamed as the request body. A success or 400 reply is parsed and returned,
' while a 401 or any other failure throws. The employee update first gets a token from
' KioskAuthenticate and turns a reply whose wasSuccessful is false into an exception.
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Serialization

Partial Public Class AdminApiClient

	Async Function UploadBookingsV2(token As String, jsonPayload As JObject) As Task(Of JObject)
		' Only an empty or missing token is rejected here; whether a non-empty token is accepted
		' is up to the server, whose 401 reply is turned into an exception below.
		If String.IsNullOrEmpty(token) Then
			Throw New ArgumentNullException("token")
		End If

		' Compact output with null values omitted; the bytes hashed below are the same bytes later
		' sent as the body.
		Dim serializer As New JsonSerializer With {
			.ContractResolver = New CamelCasePropertyNamesContractResolver(),
			.NullValueHandling = NullValueHandling.Ignore,
			.Formatting = Newtonsoft.Json.Formatting.None
		}

		Using memoryStream As New IO.MemoryStream()
			Using writer As New IO.StreamWriter(memoryStream)
				serializer.Serialize(writer, jsonPayload)
				' Flushing before ToArray is required, because the writer buffers text and the
				' hash would otherwise cover only part of the payload.
				writer.Flush()

				Dim uploadHash As String = KioskUtils.GenerateHash(memoryStream.ToArray())
				' ToArray ignores the position, but CopyTo in the push callback reads from it;
				' left at the end, the request body would be empty.
				memoryStream.Position = 0

				Dim uploadUrl As String = $"{serverUrl}{API_UPLOAD_BOOKINGS_V2}?uploadHash={uploadHash}"

				Using client As New HttpClient()
				client.AddAuthorizationHeader(token)
				client.Timeout = TimeSpan.FromMinutes(7)

				' The callback runs while PostAsync sends, copying the buffer into the request
				' stream, and closing that stream ends the body. The memory stream must stay open
				' until PostAsync completes, which the enclosing Using blocks ensure.
				Dim content As New PushStreamContent(Sub(stream, httpContent, transportContext)
														 memoryStream.CopyTo(stream)
														 stream.Flush()
														 stream.Close()
													 End Sub)
				content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

				Using response As HttpResponseMessage = Await client.PostAsync(uploadUrl, content)

				If response.IsSuccessStatusCode Then
					Dim stream = Await response.Content.ReadAsStreamAsync()
					Using reader = New IO.StreamReader(stream)
						Dim str = Await reader.ReadToEndAsync()
						Return JObject.Parse(str)
					End Using
				End If

				' A 400 reply is parsed and returned to the caller like a success rather than
				' thrown.
				Select Case response.StatusCode
					Case Net.HttpStatusCode.BadRequest
						Dim stream = Await response.Content.ReadAsStreamAsync()
						Using reader = New IO.StreamReader(stream)
							Dim str = Await reader.ReadToEndAsync()
							Return JObject.Parse(str)
						End Using
					Case Net.HttpStatusCode.Unauthorized
						Throw New Exception("Error to authenticate with the server. Check if the API token is update")
				End Select

				Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
				End Using
				End Using
			End Using
		End Using
	End Function

	Async Function UploadIntegrationData(payload As JObject) As Task(Of JObject)
		Dim serializer As New JsonSerializer With {
			.ContractResolver = New CamelCasePropertyNamesContractResolver(),
			.NullValueHandling = NullValueHandling.Ignore,
			.Formatting = Newtonsoft.Json.Formatting.None
		}

		Using memoryStream As New IO.MemoryStream()
			Using writer As New IO.StreamWriter(memoryStream)
				serializer.Serialize(writer, payload)
				writer.Flush()

				Dim uploadHash As String = KioskUtils.GenerateHash(memoryStream.ToArray())
				memoryStream.Position = 0

				Dim uploadUrl As String = $"{serverUrl}{API_UPLOAD_3RD_INTEGRATION_DATA}?uploadHash={uploadHash}"

				Using client As New HttpClient()
				' Unlike the bookings upload, this call authenticates with the centre's key in an
				' x-api-key header instead of a token.
				client.DefaultRequestHeaders.Add("x-api-key", clsCentreDetails.KmKioskDigitalKey)
				client.Timeout = TimeSpan.FromMinutes(7)

				Dim content As New PushStreamContent(Sub(stream, httpContent, transportContext)
														 memoryStream.CopyTo(stream)
														 stream.Flush()
														 stream.Close()
													 End Sub)
				content.Headers.ContentType = New MediaTypeHeaderValue("application/json")

				Using response As HttpResponseMessage = Await client.PostAsync(uploadUrl, content)

				If response.IsSuccessStatusCode Then
					Dim stream = Await response.Content.ReadAsStreamAsync()
					Using reader = New IO.StreamReader(stream)
						Dim str = Await reader.ReadToEndAsync()
						Return JObject.Parse(str)
					End Using
				End If

				Select Case response.StatusCode
					Case Net.HttpStatusCode.BadRequest
						Dim stream = Await response.Content.ReadAsStreamAsync()
						Using reader = New IO.StreamReader(stream)
							Dim str = Await reader.ReadToEndAsync()
							Return JObject.Parse(str)
						End Using
					Case Net.HttpStatusCode.Unauthorized
						Throw New Exception("Error to authenticate with the server. Check if the API token is update")
				End Select

				Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
				End Using
				End Using
			End Using
		End Using
	End Function

#Region "Centre Employee"


	Async Function UpdateCentreEmployee(staffDetails As CentreEmployeePayload) As Task
		' A new token is requested on every call.
		Dim kioskToken As String = Await KioskAuthenticate()
		Dim EmployeesUrl As String = $"{serverUrl}{API_UPDATE_CENTRE_EMPLOYEE_DETAILS}"

		Using client As New HttpClient()
		client.AddAuthorizationHeader(kioskToken)

		' Serialized with JsonConvert defaults, so none of the camel-case or null-skipping
		' settings used by the uploads apply here.
		Dim stringContent = New StringContent(JsonConvert.SerializeObject(staffDetails))
		stringContent.Headers.ContentType = New MediaTypeHeaderValue("application/json")

		Using response = Await client.PostAsync(EmployeesUrl, stringContent)

		If response.IsSuccessStatusCode Or response.StatusCode = Net.HttpStatusCode.BadRequest Then
			Dim stream = Await response.Content.ReadAsStreamAsync()
			Using reader = New IO.StreamReader(stream)
				Dim str = Await reader.ReadToEndAsync()
				Dim container = JObject.Parse(str)

				' A missing wasSuccessful counts as success; only an explicit false throws, with
				' data.errorMessage as the text. For example,
				' {"wasSuccessful":false,"data":{"errorMessage":"X"}} throws with message X,
				' whether it came with a 200 or a 400.
				If Not IsNothing(container("wasSuccessful")) AndAlso Not container("wasSuccessful").ToObject(Of Boolean)() Then
					Throw New Exception(container("data")("errorMessage").ToString())
				End If

				Return
			End Using
		End If

		Select Case response.StatusCode
			Case Net.HttpStatusCode.Unauthorized
				Throw New Exception("Error to authenticate with the server. Check if the API token is update.")
		End Select

		' Reached for any status other than success, 400 or 401, such as 500, with the reason
		' phrase appended.
		Throw New Exception($"Error to communicate with the server. Please try again. ({response.ReasonPhrase})")
		End Using
		End Using
	End Function

#End Region

End Class
