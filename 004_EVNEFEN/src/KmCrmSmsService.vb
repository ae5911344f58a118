' Sends SMS text through a kiosk admin API client. The training-mode setting picks either the
' testing or the live base address. Both overloads end in a single SendSms call that takes a list
' of destinations and the text.
Imports System.Threading
Imports DordaNia.Services.Sms
Imports VALLANOR.CCS.Client

Public Class KmCrmSmsService
    Implements ISmsService

    Dim _kioskApiClient As AdminApiClient

    Sub New()
        ' The setting is read only here, so changing it later does not affect an existing
        ' instance.
        Dim testMode As Boolean = My.Settings.KM_KioskTrainingModeActivated
        Dim baseUrl As String = If(testMode, "https://admin-testing.example", "https://admin.example")

        _kioskApiClient = New AdminApiClient(baseUrl)
    End Sub

    Public Async Function SendTextAsync(text As String, destination As String, Optional cancellationToken As CancellationToken = Nothing) As Task Implements ISmsService.SendTextAsync
        ' The single destination is wrapped in a one-item list to match the client's list-based
        ' call.
        Await _kioskApiClient.SendSms(New List(Of String) From {destination}, text)
    End Function

    Public Async Function SendTextAsync(text As String, destination As IEnumerable(Of String), Optional cancellationToken As CancellationToken = Nothing) As Task Implements ISmsService.SendTextAsync
        Await _kioskApiClient.SendSms(destination, text)
    End Function
End Class
