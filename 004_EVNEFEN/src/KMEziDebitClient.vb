''' <summary>
''' Asks the EziDebit non-PCI service for a customer by centre ID and returns its customer ID, or
''' Nothing when no result or data comes back.
''' </summary>
Public Class KMEziDebitClient
    Dim EziDebitClient As New EVNEFEN.EziPaymentsV3_5DemoNonPCI.NonPCIService("https://api.ezidebit.com.au/v3-5/nonpci")

    Public Sub New()

    End Sub

    Public Function SearchForEziDebitIdByCentreGuid(centreId As String) As String
        Dim result = EziDebitClient.GetCustomerDetails("YOUR-EZIDEBIT-DIGITAL-KEY", Nothing, centreId)
        Return result?.Data?.EzidebitCustomerID
    End Function
End Class
