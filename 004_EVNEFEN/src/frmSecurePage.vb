' Part of the main MDI form that keeps this centre in step with the kiosk admin server and then
' shows any new centre messages. RunLoadedTasks sets the order: push the local CentreDetails row
' up, run the SMS manager's centre step, pull the server's kiosk settings back, label the status
' strip, then fetch messages on a pool thread. Each admin call builds its own AdminApiClient,
' whose base address depends on the training-mode setting. The pull step writes into the local
' database, the shared clsCentreDetails and clsCCSCalculator state, and the form's toolbar.
' Messages reach the UI thread as DisplayMessage objects.
Imports System.Threading.Tasks
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client.Api
Imports VALLANOR.CCS.Client.Models
Imports EVNEFEN.Crisis
Imports EVNEFEN.Utilities
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports System.Web.UI.WebControls
Imports DordaNia.Services.CentreService
Imports DordaNia.Services.Models.Requests
Imports DordaNia.Services.Models.Responses
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Serilog
Imports System.ComponentModel.DataAnnotations
Imports DordaNia.Reports
Imports System
Imports Microsoft.Extensions.Logging
Imports DordaNia.Services.Models
Imports Janus.Data.DAO
Imports Janus.Data
Imports DordaNia.Services.Models.ViewModels

Partial Public Class frmMDIParent
    Inherits Form

    ''' <summary>
    ''' Parameterless signature so DisplayMessage.ShowMsg can be queued with BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Runs off the UI thread (started through Task.Run), so each dialog is handed to the form's
    ''' thread instead of being built here.
    ''' </summary>
    Private Async Function GetCentreMessages() As Task
        Dim kKMAdminApiClient = New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated, "https://admin-testing.kioskadmin.example", "https://admin.kioskadmin.example"))
        Try
            Dim getAdminCentreMessages = Await kKMAdminApiClient.FetchCentreMessage(clsCentreDetails.CentreGUID, 0L)
            For Each adminCentreMessage In getAdminCentreMessages
                ' Only messages newer than the stored timestamp are shown; with a stored value of
                ' 100, messages stamped 90 and 120 give one dialog, for 120.
                If clsCentreDetails.KMLoginUserLastMessageTimeStamp < adminCentreMessage.Timestamp Then
                    Dim message = New DisplayMessage(adminCentreMessage.Content, adminCentreMessage.Title, adminCentreMessage.Timestamp)
                    ' BeginInvoke queues the dialog without waiting, so the loop finishes before
                    ' any dialog is closed.
                    Me.BeginInvoke(New InvokeDelegate(AddressOf message.ShowMsg))
                End If
            Next
        Catch ex As Exception
            ' A failure in the fetch or the loop ends the method here; messages after the failing
            ' one are not shown.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function

    ''' <summary>
    ''' The order matters: local details are pushed before the server's copy is pulled back, and the
    ''' status label reads clsCentreDetails only after the pull has refreshed it.
    ''' </summary>
    Private Async Function RunLoadedTasks() As Task
        Await UpdateCentreToKioskServer()
        Await UpdateKMAdmin()
        Await FetchCentreDetailsFromAdminServer()

        ' The status label is set on the UI thread (Control.Invoke: Mono runs no WPF Dispatcher).
        Me.Invoke(New MethodInvoker(Sub() Me.StripStatusLabel.Text = clsCentreDetails.CentreName))

        ' Awaited, so RunLoadedTasks finishes only once all messages have been queued.
        Await Task.Run(AddressOf GetCentreMessages)
    End Function

    ''' <summary>
    ''' Contains no Await, so it runs fully on the caller's thread; with no Try here, an exception
    ''' faults the returned task and the awaiting RunLoadedTasks skips its later steps.
    ''' </summary>
    Private Async Function UpdateKMAdmin() As Task
        Dim objSMSManager As New clsSMSManager()
        objSMSManager.AddCentreDetails()
    End Function


    ''' <summary>
    ''' Sends the first CentreDetails row, with suburb, state and postcode taken from the suburb
    ''' lookup, plus the program version and CCS ids.
    ''' </summary>
    Private Async Function UpdateCentreToKioskServer() As Task
        Dim kKMAdminApiClient = New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated, "https://admin-testing.kioskadmin.example", "https://admin.kioskadmin.example"))
        Try
            Dim getCentre = Vars.gblDBConnector.GetDataTable($"select * from CentreDetails")
            If getCentre.Rows.Count > 0 Then
                With getCentre.Rows(0)

                    Dim postCodeV As String = ""
                    Dim stateV As String = ""
                    Dim suburbV As String = "Not Complete"

                    ' A DBNull SuburbGuid formats as an empty string, leaving suburb "Not
                    ' Complete" and empty state and postcode.
                    If Not String.IsNullOrEmpty($"{ .Item("SuburbGuid")}") Then
                        Dim sbv As DataRow = Vars.GetSuburbByGuid(.Item("SuburbGuid"))
                        ' The null-conditional reads give empty strings when the lookup returns no
                        ' row.
                        postCodeV = $"{sbv?("Text2")}"
                        stateV = $"{sbv?("Text1")}"
                        suburbV = $"{sbv?("Name")}"
                    End If

                    Dim dateFieldNull As Date = Nothing

                    ' mmm need to filter some fields 
                    Dim jsonObjectModel As JObject = JArray.FromObject(getCentre).FirstOrDefault()

                    ' The row becomes a JSON object and properties whose value formats as empty
                    ' are dropped, so {"Name":"A","ABN":null} becomes {"Name":"A"}; the compact
                    ' result is sent as CentreBundle.
                    Dim jsonObjectModelFiltered As JObject = New JObject(jsonObjectModel.Children().Where(Function(token As JToken)
                                                                                                              Dim v = DirectCast(token, JProperty)
                                                                                                              Return Not String.IsNullOrEmpty($"{v.Value}")
                                                                                                          End Function))

                    ' Inside the initializer ".Item" would mean the new payload, so the row is named.
                    Dim centreRow As DataRow = getCentre.Rows(0)
                    ' An empty MaxNumberOfChildren is sent as 0; a value that cannot convert to
                    ' Integer throws and ends in the catch below.
                    Dim updateCentre As New AdminCentrePayloadUpload() With {
                            .Id = $"{centreRow.Item("CentreDetailsGuid")}",
                            .Name = $"{centreRow.Item("Name")}",
                            .ABN = $"{centreRow.Item("ABN")}",
                            .ACN = $"{centreRow.Item("ACN")}",
                            .Email = $"{centreRow.Item("EmailAddress")}",
                            .Phone = $"{centreRow.Item("Phone")}",
                            .Street = $"{centreRow.Item("Street")}",
                            .Suburb = $"{suburbV}",
                            .State = $"{ stateV}",
                            .PostCode = $"{postCodeV}",
                            .TypeOfCentre = $"{centreRow.Item("TypeOfCentre")}",
                            .OpeningTime = $"{centreRow.Item("OpeningTime")}",
                            .ClosingTime = $"{centreRow.Item("ClosingTime")}",
                            .MaxNumberOfChildren = If(String.IsNullOrEmpty($"{centreRow.Item("MaxNumberOfChildren")}"), 0, CType(centreRow.Item("MaxNumberOfChildren"), Integer)),
                            .VersionNo = clsCentreDetails.ProgramVersion,
                            .ProviderID = clsCentreDetails.CCSProviderId,
                            .ServiceId = clsCentreDetails.CCSServiceID,
                            .CentreBundle = jsonObjectModelFiltered.ToString(Formatting.None),
                            .BillingEmailAddress = $"{centreRow.Item("EmailForAccountsDept")}"
                        }

                    ' No upload happens when the row has no CentreDetailsGuid.
                    If Not String.IsNullOrEmpty(updateCentre.Id) Then
                        Await kKMAdminApiClient.UpdateCentreDetails(updateCentre)
                    End If
                End With
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function

#Region "Kiosk Parameters Update"
    ''' <summary>
    ''' Pulls the server's kiosk settings into CentreDetails and clsCentreDetails, then refreshes
    ''' the toolbar and the CCS hourly rate caps; a Nothing response changes nothing.
    ''' </summary>
    Private Async Function FetchCentreDetailsFromAdminServer() As Task
        Dim kKMAdminApiClient = New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated, "https://admin-testing.kioskadmin.example", "https://admin.kioskadmin.example"))
        Try
            Dim centreDetailsResponse = Await kKMAdminApiClient.FetchCentreDetails(clsCentreDetails.CentreGUID)

            If centreDetailsResponse IsNot Nothing Then
                If centreDetailsResponse.Centre.KioskType = "" Then
                End If
                Dim commandText As String

                Dim centreDetails As AdminCentreDetailsPayload

                centreDetails = centreDetailsResponse.Centre
                ' The literal null lets a missing date write SQL NULL; present dates are formatted
                ' with escaped quotes so they embed as a quoted year-month-day literal.
                Dim strKioskExpiryDate As String = "null"
                Dim strSupportExpiryDate As String = "null"

                If centreDetails.KioskExpiryDate.HasValue Then
                    strKioskExpiryDate = centreDetails.KioskExpiryDate.Value.ToString("\'yyyy-MM-dd\'")
                End If
                If centreDetails.SupportExpiryDate.HasValue Then
                    strSupportExpiryDate = centreDetails.SupportExpiryDate.Value.ToString("\'yyyy-MM-dd\'")
                End If


                ' String.Format turns Nothing into an empty string and single quotes are doubled
                ' so each value fits inside its SQL literal; having no WHERE clause, the update
                ' touches every CentreDetails row.
                commandText = $"UPDATE CentreDetails SET 
                                KioskType = '{String.Format("{0}", centreDetails.kioskType).Replace("'", "''")}', 
                                KMKioskDigitalKey = '{String.Format("{0}", centreDetails.KMKioskKey).Replace("'", "''")}',
                                EziDebitCustomerId = '{String.Format("{0}", centreDetails.PaymentGatewayCustomerId).Replace("'", "''")}',
                                EziDebitCustomerReference = '{String.Format("{0}", centreDetails.PaymentGatewayReference).Replace("'", "''")}',
                                KioskExpiryDate = {strKioskExpiryDate},
                                SupportExpiryDate = {strSupportExpiryDate}"

                Vars.gblDBConnector.ExecuteNonQuery(commandText)

                ' Re-initialise centre info
                clsCentreDetails.KioskType = centreDetails.kioskType
                clsCentreDetails.KmKioskDigitalKey = centreDetails.KMKioskKey
                clsCentreDetails.EziDebitCustomerId = centreDetails.PaymentGatewayCustomerId
                clsCentreDetails.EziDebitCustomerReference = centreDetails.PaymentGatewayReference
                clsCentreDetails.OnlineBookingsEnabled = centreDetails.OnlineBookingsEnabled
                ' Support expiry is only overwritten when the server sends one, while kiosk expiry
                ' below is always replaced, even with no value.
                If Not IsNothing(centreDetails.SupportExpiryDate) Then
                    clsCentreDetails.SupportExpiryDate = $"{centreDetails.SupportExpiryDate}"
                End If

                clsCentreDetails.KioskExpiryDate = centreDetails.KioskExpiryDate
                clsCentreDetails.KioskExpiryWithGracePeriod = centreDetails.KioskExpiryDateWithGracePeriod

                ' Without a kiosk key issued to the centre the Kiosk button asks to have it activated;
                ' with one the kiosk menu is set up and its expiry checked (on the UI thread).
                Me.Invoke(New MethodInvoker(Sub()
                                                ' The key checked here was set from the server
                                                ' response just above.
                                                If String.IsNullOrEmpty(clsCentreDetails.KmKioskDigitalKey) Then
                                                    AddHandler tsbKiosk.Click, AddressOf tsbKiosk_Click
                                                Else
                                                    RefreshFormOptions()
                                                    CheckExpiryDates()
                                                End If
                                            End Sub))

                ''Save CCS Hourly Rate Caps
                Dim ccsHourlyRateCapsTable = Vars.gblDBConnector.GetDataTable($"Select * From CCSHourlyRateCaps")
                Dim ccsHourlyRateCaps = centreDetailsResponse.CCSHourlyRateCap

                ' Upserts by FinancialYear: a matching row is rewritten, otherwise a row with a
                ' fresh GUID is added.
                For Each ccs In ccsHourlyRateCaps
                    Dim ccsRow = ccsHourlyRateCapsTable.Select($"FinancialYear = '{ccs.FinancialYear}'").FirstOrDefault()
                    If IsNothing(ccsRow) Then
                        Dim newCcsRow As DataRow = ccsHourlyRateCapsTable.NewRow()
                        newCcsRow("CCSHourlyRateCapsGuid") = Guid.NewGuid().ToString()
                        newCcsRow("FinancialYear") = ccs.FinancialYear
                        newCcsRow("NonSchoolAgeCap") = ccs.NonSchoolAgeCap
                        newCcsRow("SchoolAgeCap") = ccs.SchoolAgeCap
                        ccsHourlyRateCapsTable.Rows.Add(newCcsRow)
                    Else
                        ccsRow("FinancialYear") = ccs.FinancialYear
                        ccsRow("NonSchoolAgeCap") = ccs.NonSchoolAgeCap
                        ccsRow("SchoolAgeCap") = ccs.SchoolAgeCap
                    End If
                Next

                ' Persists the added and changed rows; years absent from the response stay in the
                ' table.
                DatabaseUtils.UpdateTableData(ccsHourlyRateCapsTable, "CCSHourlyRateCaps", Nothing)

                ''Re initialise CCS Hourly Rate Caps available on the kiosk
                clsCCSCalculator.CCSHourlyRateCaps.Clear()

                ' The in-memory caps are rebuilt only from the response, so a year missing from it
                ' is gone from memory though kept in the database; a repeated year keeps the last
                ' entry.
                For Each ccsHourlyRateCap In ccsHourlyRateCaps
                    clsCCSCalculator.CCSHourlyRateCaps.Item(ccsHourlyRateCap.FinancialYear) = ccsHourlyRateCap
                Next
            End If
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function

#End Region

End Class

#Region "Miscellaneous Properties"

''' <summary>
''' Carries one message's text, title and timestamp so it can be shown later on the UI thread.
''' </summary>
Public Class DisplayMessage

    Private msg As String
    Private msgTitle As String
    Private msgTimeStamp As Long

    Public Sub New(strMessage As String, strTitle As String, lngTimeStamp As Long)
        msg = strMessage
        msgTitle = strTitle
        msgTimeStamp = lngTimeStamp
    End Sub

    ''' <summary>
    ''' Builds the form, so it must run on the UI thread; ShowDialog blocks until the user closes
    ''' it.
    ''' </summary>
    Public Sub ShowMsg()
        Dim frmMessageObj As New frmMessage
        frmMessageObj.txtMessage.Text = msg
        frmMessageObj.Text = msgTitle
        frmMessageObj.MessageTimeStamp = msgTimeStamp
        frmMessageObj.ShowDialog()
    End Sub

End Class

#End Region
