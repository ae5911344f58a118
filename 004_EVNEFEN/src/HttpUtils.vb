' Fetches a remote image as a stream, reusing one HttpClient for every call; the caller must
' dispose the returned stream.
Imports System.Net.Http
Imports System.Threading.Tasks

Public Class HttpUtils
    Private Shared ReadOnly SharedHttpClient As New HttpClient()
    Public Shared Async Function LoadImageStream(imageUrl As String) As Task(Of System.IO.Stream)
        Return Await SharedHttpClient.GetStreamAsync(imageUrl)
    End Function

End Class
