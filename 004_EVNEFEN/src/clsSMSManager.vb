' Keeps the current centre's SMS usage and registration records in one MySQL administration
' database, always keyed by clsCentreDetails.CentreGUID. UpdateSMSRegister adds sent-message
' counts to a per-week row. GetCurrentBalanceDetails and CheckSMSBalance read three monthly SMS
' columns, either for the centre alone or for every centre sharing its GroupsGuid.
' FetchKioskSettingsAsync authenticates against the admin API and fills the kiosk fields, which
' AddCentreDetails then copies into the CentreDetails row, so the fetch must finish first.
' AddCentreDetails then inserts or updates the centre's rows in CentreDetails and
' Enrolment_CentrePortal, each step in its own Try so one failing does not stop the next.
Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class clsSMSManager
    ''' <summary>
    ''' Every query in this class connects through this string, so all tables read and written here
    ''' are in the same administration database.
    ''' </summary>
    Private SMSConnectionString = "Server=db1.smsportal.example;Database=administration;Uid=<db-user>;Pwd=<db-password>; convert zero datetime=True "
    ''' <summary>
    ''' Nothing until FetchKioskSettingsAsync creates it; LoadAdminToken dereferences it, so it
    ''' needs that creation first.
    ''' </summary>
    Private adminClient As AdminApiClient
    ''' <summary>
    ''' These three are set only by FetchKioskSettingsAsync and keep their previous values, or
    ''' Nothing, when a fetch fails.
    ''' </summary>
    Private KioskUserName As String
    Private KioskPassword As String
    Private KioskPinNumber As String

    ''' <summary>
    ''' AdminAuthenticate is invoked at once when this method runs, and its return value is wrapped
    ''' in an already completed task.
    ''' </summary>
    Public Function LoadAdminToken() As Task
        '
        ' call the Admin authenticate
        '
        Return Task.FromResult(adminClient.AdminAuthenticate())
    End Function


    ''' <summary>
    ''' Inserts or increments this week's row. Example: with no row for the week, a call with 5
    ''' inserts SMSSent = 5; a later call with 3 in the same week leaves SMSSent = 8.
    ''' </summary>
    Public Sub UpdateSMSRegister(ByVal MessageCounter As Integer)
        '
        ' 3.2.35 Routine to update the sms register for the week
        '
        Dim YearWeek = clsYearWeekDates.getYearWeekNumber(Date.Now, 0)
        Dim ds As New DataSet()
        Using sql As New MySqlConnection(SMSConnectionString)
            Using da As New MySqlDataAdapter("Select * from SMSRegister Where CentreGuid = @CentreGuid and YearWeek = @YearWeek ", sql)
                da.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                da.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
                ' The command builder generates the insert and update commands from the Select,
                ' which needs the table to return a primary key or unique column; it stays alive
                ' until da.Update runs inside this block.
                Using cb As New MySqlCommandBuilder(da)
                    Dim dt As New DataTable
                    da.Fill(dt)

                    dt.TableName = "SMSRegister"
                    ds.Tables.Add(dt)
                    ' Only the first matching row is used, so if several rows shared the centre
                    ' and week only that one would be incremented.
                    If ds.Tables("SMSRegister").Rows.Count = 0 Then
                        Dim dr As DataRow = dt.NewRow
                        dr("CentreGuid") = clsCentreDetails.CentreGUID
                        dr("CentreName") = clsCentreDetails.CentreName
                        dr("YearWeek") = YearWeek
                        dr("SMSSent") = MessageCounter
                        dt.Rows.Add(dr)
                    Else
                        With ds.Tables("SMSRegister").Rows(0)
                            .Item("SMSSent") += MessageCounter
                        End With
                    End If
                    ' Update sends an INSERT for the added row or an UPDATE for the changed one,
                    ' according to the row state.
                    da.Update(ds, "SMSRegister")
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns Month1..Month3 figures: one row per centre with CentreName when the centre belongs
    ''' to a group, one row without CentreName when it does not, and an empty table with no columns
    ''' when the centre is not found. The connection is never opened here; each Fill opens and
    ''' closes it itself.
    ''' </summary>
    Public Function GetCurrentBalanceDetails() As DataTable
        Dim sql As New MySqlConnection(SMSConnectionString)
        Dim da As New MySqlDataAdapter("Select * From CentreDetails Where CentreGuid = @CentreGuid", sql)
        da.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
        Dim dtGroup As New DataTable
        Dim dtIndividual As New DataTable
        da.Fill(dtGroup)
        If dtGroup.Rows.Count > 0 Then
            Dim CentreGroupGuid = dtGroup.Rows(0)("GroupsGuid").ToString
            ' DBNull.ToString gives an empty string, so a NULL GroupsGuid goes to the individual
            ' branch; any non-empty value compares greater than "" and selects the group.
            If CentreGroupGuid > "" Then
                ' The aliases give callers the same Month1..Month3 column names in both branches.
                Dim daGroup As New MySqlDataAdapter("Select CentreName, SMSMonth1 as Month1 , SMSMonth2 as Month2 , SMSMonth3 as Month3 From CentreDetails Where GroupsGuid = @GroupsGuid", sql)
                daGroup.SelectCommand.Parameters.AddWithValue("@GroupsGuid", CentreGroupGuid)
                daGroup.Fill(dtIndividual)
            Else
                Dim daIndividual As New MySqlDataAdapter("Select SMSMonth1 as Month1 , SMSMonth2 as Month2 , SMSMonth3 as Month3 From CentreDetails Where CentreGuid = @CentreGuid", sql)
                daIndividual.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                daIndividual.Fill(dtIndividual)
            End If
        End If

        Return dtIndividual
    End Function

    ''' <summary>
    ''' Returns the sum of the three monthly columns. Example: a group of two centres with months
    ''' (10,20,30) and (5,0,5) gives 70. It returns 0 when the centre row or the aggregate row is
    ''' missing.
    ''' </summary>
    Public Function CheckSMSBalance() As Integer
        '
        ' 3.2.28 Routine to get the sms allowances
        '

        Dim sql As New MySqlConnection(SMSConnectionString)
        Dim da As New MySqlDataAdapter("Select * From CentreDetails Where CentreGuid = @CentreGuid", sql)
        da.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
        Dim dtGroup As New DataTable
        Dim dtIndividual As New DataTable
        Dim TotalBalance As Integer = 0
        da.Fill(dtIndividual)
        If dtIndividual.Rows.Count > 0 Then
            Dim CentreGroupGuid = dtIndividual.Rows(0)("GroupsGuid").ToString
            If CentreGroupGuid > "" Then
                ' HAVING filters on the grouping column, so the sums cover every centre row
                ' sharing this GroupsGuid and yield at most one row.
                Dim daGroup As New MySqlDataAdapter("Select GroupsGuid, sum(SMSMonth1) + sum(SMSMonth2) + sum(SMSMonth3) as TBal From CentreDetails Group By GroupsGuid Having GroupsGuid = @GroupsGuid", sql)
                daGroup.SelectCommand.Parameters.AddWithValue("@GroupsGuid", CentreGroupGuid)
                daGroup.Fill(dtGroup)
                TotalBalance = CInt(If(dtGroup.Rows.Count > 0, dtGroup.Rows(0).Item("TBal"), 0))
            Else
                ' The individual branch fills the same dtGroup table, so the line after it reads
                ' TBal the same way as the group branch.
                Dim daIndividual As New MySqlDataAdapter("Select sum(SMSMonth1) + sum(SMSMonth2) + sum(SMSMonth3) as TBal From CentreDetails Where CentreGuid = @CentreGuid", sql)
                daIndividual.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                daIndividual.Fill(dtGroup)
                TotalBalance = CInt(If(dtGroup.Rows.Count > 0, dtGroup.Rows(0).Item("TBal"), 0))
            End If
        End If
        Return TotalBalance
    End Function


    ''' <summary>
    ''' Being an Async Sub, callers cannot await it, and any failure is swallowed, leaving the kiosk
    ''' fields unchanged.
    ''' </summary>
    Public Async Sub RefreshSettings()
        '
        ' Renew the Admin Token and fetch the current login token
        '
        '
        ' renew the Admin and Kiosk token and refresh the auth tokens...
        '
        Try
            Await FetchKioskSettingsAsync()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The calls run in a fixed order: a new client replaces any earlier one, admin authentication,
    ''' kiosk authentication returning a token, then the settings fetch for this centre using that
    ''' token.
    ''' </summary>
    Private Async Function FetchKioskSettingsAsync() As Task
        adminClient = New AdminApiClient("https://admin.smsportal.example")
        '
        ' call the Admin authenticate
        '
        Await LoadAdminToken()
        Dim KioskToken As String = Await adminClient.KioskAuthenticate()
        Dim valLoginSettings = Await adminClient.FetchKioskSettingsAsync(KioskToken, clsCentreDetails.CentreGUID)
        ' String.Format turns a Nothing value into an empty string instead of throwing.
        KioskUserName = String.Format("{0}", valLoginSettings("userName"))
        KioskPassword = String.Format("{0}", valLoginSettings("password"))
        KioskPinNumber = String.Format("{0}", valLoginSettings("settingsPinNumber"))
    End Function

    ''' <summary>
    ''' Runs three independent steps: the kiosk fetch, the CentreDetails upsert and the portal
    ''' upsert. An exception in one step only ends that step.
    ''' </summary>
    Public Async Sub AddCentreDetails()
        ' Guards the kiosk columns so a failed fetch never writes stale or empty credentials over
        ' the stored ones.
        Dim KioskSettingsLoaded As Boolean = False
        Try
            Await FetchKioskSettingsAsync()
            KioskSettingsLoaded = True
        Catch ex As Exception
            ' A centre without the kiosk add-on is refused here. Its kiosk fields are left as they are.
        End Try
        Try
            Dim s = Vars.gblDBConnector.GetSQLValue("Select Useroption1 From UserDefaults Where UserCurrentLocation = 'WebLoginDetails' ")
            Dim ds As New DataSet()
            Using sqlCentreDetails As New MySqlConnection(SMSConnectionString)
                Using daCentreDetailsBackup As New MySqlDataAdapter("Select *  from CentreDetails Where CentreGuid = @CentreGuid", sqlCentreDetails)
                    daCentreDetailsBackup.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                    Using cb2 As New MySqlCommandBuilder(daCentreDetailsBackup)

                        Dim dt2 As New DataTable
                        daCentreDetailsBackup.Fill(dt2)

                        dt2.TableName = "CentreDetails"
                        ds.Tables.Add(dt2)
                        ' A new row gets only name, GUID, version, address, login and kiosk
                        ' fields; columns such as Phone, State, ABN and PaymentGateway are filled
                        ' by the update branch on the next call, once the row exists.
                        If ds.Tables("CentreDetails").Rows.Count = 0 Then
                            Dim dr2 As DataRow = dt2.NewRow
                            dr2("CentreName") = clsCentreDetails.CentreName.ToString
                            dr2("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            dr2("KMVersion") = clsCentreDetails.GetProgramVersion
                            dr2("Street") = clsCentreDetails.Street
                            dr2("Suburb") = clsCentreDetails.Suburb
                            dr2("Postcode") = clsCentreDetails.PostCode
                            ' The insert stores only the date, while the update branch stores the
                            ' full date and time.
                            dr2("LastLogin") = Today
                            ' Passing False leaves the password out of the connection string
                            ' stored in the row.
                            dr2("ConnectionString") = New MySqlConnectionStringBuilder(gblConnectionString).GetConnectionString(False)
                            If KioskSettingsLoaded Then
                                dr2("KioskUsername") = KioskUserName
                                dr2("KioskPassword") = KioskPassword
                                dr2("KioskPinNumber") = KioskPinNumber
                            End If
                            ' A missing kiosk expiry date is written as a database NULL.
                            dr2("KioskExpiryDate") = If(clsCentreDetails.KioskExpiryDate, CObj(DBNull.Value))
                            dr2("SupportExpiryDate") = clsCentreDetails.SupportExpiryDate
                            dt2.Rows.Add(dr2)
                        Else
                            '
                            ' update the database with the new details
                            '
                            With ds.Tables("CentreDetails").Rows(0)
                                .Item("CentreName") = clsCentreDetails.CentreName
                                .Item("KMVersion") = clsCentreDetails.GetProgramVersion
                                .Item("PaymentGateway") = clsCentreDetails.PaymentGatewayType
                                .Item("EmailAddress") = clsCentreDetails.EmailAddress
                                .Item("Phone") = clsCentreDetails.Phone
                                .Item("Street") = clsCentreDetails.Street
                                .Item("State") = clsCentreDetails.State
                                .Item("Suburb") = clsCentreDetails.Suburb
                                .Item("Postcode") = clsCentreDetails.PostCode
                                .Item("TypeOfCentre") = clsCentreDetails.CentreType
                                .Item("ABN") = clsCentreDetails.CentreABN
                                .Item("LastLogin") = Now
                                .Item("Website") = clsCentreDetails.Website
                                .Item("DatabaseName") = Vars.gblXMLDB.DatabaseName
                                .Item("YearWeek") = clsCentreDetails.CentreYearWeek
                                .Item("ServiceID") = clsCentreDetails.CCSServiceID
                                If KioskSettingsLoaded Then
                                    .Item("KioskUsername") = KioskUserName
                                    .Item("KioskPassword") = KioskPassword
                                    .Item("KioskPinNumber") = KioskPinNumber
                                End If
                                .Item("KioskExpiryDate") = If(clsCentreDetails.KioskExpiryDate, CObj(DBNull.Value))
                                .Item("SupportExpiryDate") = clsCentreDetails.SupportExpiryDate
                                ' Example: login name "Jo Smith" and gateway type X give
                                ' OtherDetails "Jo Smith", a CRLF, then X.
                                Dim OtherDetails As String = clsCentreDetails.KMLoginFullName
                                OtherDetails &= vbCrLf & clsCentreDetails.PaymentGatewayType
                                .Item("OtherDetails") = OtherDetails
                            End With
                        End If
                        ' Writes the single inserted or modified CentreDetails row back through
                        ' the command builder's commands.
                        daCentreDetailsBackup.Update(ds, "CentreDetails")

                    End Using
                End Using
            End Using
        Catch ex As Exception

        End Try
        ' This block runs even when the CentreDetails step above failed, because that exception
        ' was caught.
        Try
            Dim dsp As New DataSet
            Using sqlCentrePortal As New MySqlConnection(SMSConnectionString)
                Using daCentrePortal As New MySqlDataAdapter("Select *  from Enrolment_CentrePortal Where CentreGuid = @CentreGuid", sqlCentrePortal)
                    daCentrePortal.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                    Using cb3 As New MySqlCommandBuilder(daCentrePortal)

                        Dim dt3 As New DataTable
                        daCentrePortal.Fill(dt3)

                        dt3.TableName = "CentrePortal"
                        dsp.Tables.Add(dt3)
                        ' A new portal row uses the centre's email address as UserName and sets
                        ' KMUser. OSHC centres get the ASC, BSC and VAC booking options and not
                        ' LDC; any other centre type gets only LDC.
                        If dsp.Tables("CentrePortal").Rows.Count = 0 Then
                            Dim dr3 As DataRow = dt3.NewRow
                            dr3("CentreName") = clsCentreDetails.CentreName.ToString
                            dr3("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                            dr3("Street") = clsCentreDetails.Street
                            dr3("Suburb") = clsCentreDetails.Suburb
                            dr3("Postcode") = clsCentreDetails.PostCode
                            dr3("UserName") = clsCentreDetails.EmailAddress
                            dr3("UserPassword") = "<default-portal-password>"
                            dr3("KMUser") = True
                            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                                dr3("OptionBookingsASC") = True
                                dr3("OptionBookingsBSC") = True
                                dr3("OptionBookingsVAC") = True
                                dr3("OptionBookingsLDC") = False

                            Else
                                dr3("OptionBookingsASC") = False
                                dr3("OptionBookingsBSC") = False
                                dr3("OptionBookingsVAC") = False
                                dr3("OptionBookingsLDC") = True
                            End If
                            dt3.Rows.Add(dr3)

                        Else
                            '
                            ' update the webportal database
                            '

                            With dsp.Tables("CentrePortal").Rows(0)
                                .Item("CentreName") = clsCentreDetails.CentreName
                                .Item("EmailAddress") = clsCentreDetails.EmailAddress
                                .Item("Phone") = clsCentreDetails.Phone
                                .Item("Street") = clsCentreDetails.Street
                                .Item("State") = clsCentreDetails.State
                                .Item("Suburb") = clsCentreDetails.Suburb
                                .Item("Postcode") = clsCentreDetails.PostCode
                                .Item("ABN") = clsCentreDetails.CentreABN
                                .Item("Website") = clsCentreDetails.Website

                            End With

                        End If
                        ' Sends the inserted or updated portal row back to Enrolment_CentrePortal.
                        daCentrePortal.Update(dsp, "CentrePortal")

                    End Using
                End Using
            End Using
        Catch ex As Exception

        End Try
    End Sub


End Class
