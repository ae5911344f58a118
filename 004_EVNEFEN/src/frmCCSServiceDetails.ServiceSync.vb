' Loads a childcare service record from the CCS account-management client and sends edits back as
' partial update requests. A download fetches the service with a fixed set of related entities
' expanded, stores it in ServiceResponse and has DisplayServiceDetails show it. Each update button
' builds a CCSServiceUpdate holding only the section it edits, and UpdateServiceDetails submits
' it, shows the response message and returns whether it succeeded. Every remote call is bracketed
' by BeginLongTaskRequested and FinishLongTaskRequested.
Imports VALLANOR.CCS
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities
Imports VALLANOR.CCS.Client.Entities.AccountManagement
Imports VALLANOR.CCS.Client.Entities.AccountManagement.Service
Imports Newtonsoft.Json
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports VALLANOR.CCS.Client.Entities.TypesAndCodes


Partial Public Class frmCCSServiceDetails
    Inherits Form

    ''' <summary>
    ''' The begin, display and finish steps run through Me.Invoke, so they execute on the form's own
    ''' thread.
    ''' </summary>
    Private Async Function DownloadServiceDetails() As Task
        Me.Invoke(New MethodInvoker(AddressOf BeginLongTaskRequested))
        Try
            ' Each To names a related entity to include in the response;
            ' "ExternalManagement/Address" reaches the address nested under external management.
            Dim fluent = FluentExpandOptions.Create()
            fluent.To("ServiceName")
            fluent.To("CCSApproval")
            fluent.To("Address")
            fluent.To("ExternalManagement")
            fluent.To("ExternalManagement/Address")
            fluent.To("Fees")
            fluent.To("ChildCarePlaces")
            fluent.To("Contact")
            fluent.To("ServiceTemporarilyCeasing")
            fluent.To("Financial")
            fluent.To("ACCSCapPercentages")

            Dim service = Await _ccsClient.AccountManagement.GetServiceAsync(clsCentreDetails.CCSServiceID, fluent)
            ' A Nothing result counts as not found, and ServiceResponse keeps its earlier value in
            ' that case.
            If service IsNot Nothing Then
                ServiceResponse = service
                Me.Invoke(New MethodInvoker(AddressOf DisplayServiceDetails))
            Else
                Me.ShowErrorMessage("Service not found", "Unsuccessful")
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Sits in Finally so the form leaves its long-task state even when the request throws.
            Me.Invoke(New MethodInvoker(AddressOf FinishLongTaskRequested))
        End Try
    End Function

    Private Async Sub butDownLoad_Click(sender As Object, e As EventArgs) Handles butDownLoad.Click
        Await DownloadServiceDetails()
    End Sub

    Private Async Sub btnUpdateServiceDetails_Click(sender As Object, e As EventArgs) Handles btnUpdateServiceDetails.Click
        ' The name counts as changed only when Tag is set and differs from the text. For example,
        ' Tag "Sunny" and text "Sunny Days" sends the new name with today's start date. If Tag is
        ' Nothing, the name and start date go as Nothing.
        Dim serviceNameChanged = txtServiceName.Tag IsNot Nothing AndAlso Not txtServiceName.Text.Equals(txtServiceName.Tag)

        ' Weeks per year and number of places are sent on every click, each dated today, whether
        ' or not they were edited.
        Await UpdateServiceDetails(New CCSServiceUpdate() With {
                                   .ServiceId = clsCentreDetails.CCSServiceID,
                                   .ServiceName = If(serviceNameChanged, txtServiceName.Text, Nothing),
                                   .ServiceNameStartDate = If(serviceNameChanged, CType(Date.Today, Date?), Nothing),
                                   .NumberOfWeeksPerYear = txtWeeksPerYear.Text,
                                   .NumberOfweeksPerYearDateOfEvent = Date.Today,
                                   .ChildCarePlaces = New List(Of ChildCarePlaces) From {
                                       New ChildCarePlaces() With {
                                           .NumberOffered = NumCheck(txtNumberOfPlaces.Text),
                                           .DateOfEvent = Date.Today
                                        }
                                   }
                               })
    End Sub

    Private Async Sub btnUpdateContactAddresses_Click(sender As Object, e As EventArgs) Handles btnUpdateContactAddresses.Click
        Dim addresses = New List(Of AccountAddress)
        ' A physical address is included only when its first street line is filled in, tagged with
        ' type "ZPHYSICAL".
        If Not String.IsNullOrEmpty(txtAddressStreet1Physical.Text) Then
            addresses.Add(New AccountAddress() With {
                          .StartDate = Date.Today,
                          .Postcode = txtPostcodePhyiscal.Text,
                          .State = txtStatePhyiscal.Text,
                          .StreetLine1 = txtAddressStreet1Physical.Text,
                          .StreetLine2 = txtAddressStreet2Physical.Text,
                          .Suburb = txtAddressPhysicalSuburb.Text,
                          .Type = "ZPHYSICAL"
                          })
        End If
        ' The postal address follows the same rule, with type "ZPOSTAL".
        If Not String.IsNullOrEmpty(txtAddressStreet1Postal.Text) Then
            addresses.Add(New AccountAddress() With {
                          .StartDate = Date.Today,
                          .Postcode = txtPostcodePostal.Text,
                          .State = txtStatePostal.Text,
                          .StreetLine1 = txtAddressStreet1Postal.Text,
                          .StreetLine2 = txtAddressStreet2Postal.Text,
                          .Suburb = txtAddressPostalSuburb.Text,
                          .Type = "ZPOSTAL"
                          })
        End If
        ' One contact entry is always sent, even with blank fields. Addresses become Nothing
        ' rather than an empty list when neither street line was entered.
        Await UpdateServiceDetails(New CCSServiceUpdate() With {
                                   .ServiceId = clsCentreDetails.CCSServiceID,
                                   .Contacts = New List(Of VALLANOR.CCS.Client.Entities.AccountManagement.ContactDetail) From {
                                       New VALLANOR.CCS.Client.Entities.AccountManagement.ContactDetail() With {
                                           .DateOfEvent = Date.Today,
                                           .Email = txtContactEmail.Text,
                                           .Mobile = txtContactMobile.Text,
                                           .Phone = txtContactPhone.Text
                                       }
                                   },
                                   .Addresses = If(addresses.Any(), addresses, Nothing)
                               })
    End Sub

    ''' <summary>
    ''' Returns False when the call throws; otherwise it returns response.Success after showing the
    ''' response's message. Unlike the download path, it calls the begin and finish steps directly,
    ''' not through Invoke.
    ''' </summary>
    Private Async Function UpdateServiceDetails(request As CCSServiceUpdate) As Task(Of Boolean)
        BeginLongTaskRequested()
        Dim result = False
        Try

            Dim response = Await _ccsClient.AccountManagement.SubmitServiceAsync(request)
            response.ShowMessage()
            result = response.Success

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try
        Return result
    End Function

    Private Async Sub btnAddManagement_Click(sender As Object, e As EventArgs) Handles btnAddManagement.Click
        Dim request = GetExternalManagementRequest()
        ' Action "01" marks the external-management request as an add. The state change below runs
        ' only when submission succeeds.
        request.ExternalManagement.Action = "01"
        Dim result = Await UpdateServiceDetails(request)
        If result Then
            ChangeExternalManagementState(False)
        End If
    End Sub

    Private Async Sub btnUpdateManagement_Click(sender As Object, e As EventArgs) Handles btnUpdateManagement.Click
        Dim request = GetExternalManagementRequest()
        ' Action "02" marks it as an update. The returned success flag is not used here.
        request.ExternalManagement.Action = "02"
        Await UpdateServiceDetails(request)
    End Sub

End Class
