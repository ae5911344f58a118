' Wraps the Ezidebit v3.5 web services for checking availability, adding and editing customers,
' scheduling, listing, deleting and refunding payments, and keeps local MySQL rows these payments
' depend on. Every service call builds a fresh NonPCIService or PCIService client and routes it
' through SetEziUrlNonPCI or SetEziUrlPCI, which pick demo or live endpoints by comparing the
' centre's digital key with EziTestDigitalKey. Service replies carry Error, ErrorMessage and Data.
' Several methods throw InvalidOperationException on a reported error, while others return a
' status string, the raw reply, an empty table or Nothing. GetPaymentsSinceV3_5 calls
' EziIsSystemLockedV3_5 before fetching. The payment-type ID and GUID are read from the
' Classifications table once, inserted when absent, and cached in public module fields.
Imports EVNEFEN.EziPaymentsV3_5DemoNonPCI
Imports System.Net

Module modEziPaymentsV3_5

    ''' <summary>
    ''' When clsCentreDetails.EziDigitalKey equals this value, both URL helpers switch the client to
    ''' the demo endpoints, so this key alone decides demo versus live for every call in the module.
    ''' </summary>
    Const EziTestDigitalKey As String = "YOUR-EZIDEBIT-TEST-DIGITAL-KEY"
    Const EziDebitUserName_Demo As String = "YOUR-EZIDEBIT-DEMO-USERNAME"
    Const EziDebitPassword_Demo As String = "YOUR-EZIDEBIT-DEMO-PASSWORD"
    Const EziDebitCustomerID_Demo As String = "YOUR-EZIDEBIT-DEMO-CUSTOMER-ID"
    ''' <summary>
    ''' Demo PCI endpoint, used by SetEziUrlPCI for the same test-key match that SetEziUrlNonPCI
    ''' uses for its own demo URL.
    ''' </summary>
    Const EziDebitPCIUrl_Demo As String = "https://api.demo.ezidebit.com.au/v3-5/pci"

    ''' <summary>
    ''' Status text that EziAddPaymentV3_5 returns when Ezidebit reports the payment as "S", so
    ''' callers can compare against this constant instead of a literal.
    ''' </summary>
    Public Const EZI_KM_STATUS_UPLOADED As String = "Uploaded"
    ''' <summary>
    ''' Cache for GetEziDebitPaymentTypeID; zero means not yet loaded, and any positive value is
    ''' returned without touching the database.
    ''' </summary>
    Public EziDebitPaymentTypeID As Integer = 0
    ''' <summary>
    ''' Cache for GetEziDebitPaymentTypeGuid; an empty string means not yet loaded.
    ''' </summary>
    Public EziDebitPaymentTypeGuid As String = String.Empty
    Public EziDebitRefundTypeID As Integer = 0

    ''' <summary>
    ''' The test-key check is evaluated on each call, so a change to clsCentreDetails.EziDigitalKey
    ''' takes effect on the next client created.
    ''' </summary>
    Private Sub SetEziUrlNonPCI(eziPayment As NonPCIService)
        If clsCentreDetails.EziDigitalKey = EziTestDigitalKey Then
            eziPayment.Url = "https://api.demo.ezidebit.com.au/v3-5/nonpci"
        Else
            eziPayment.Url = "https://api.ezidebit.com.au/v3-5/nonpci"
        End If
    End Sub

    ''' <summary>
    ''' Same demo-or-live choice as SetEziUrlNonPCI, but for the PCI client used for bank account
    ''' and credit card edits.
    ''' </summary>
    Private Sub SetEziUrlPCI(eziPayment As EziPaymentsV3_5Demo.PCIService)
        If clsCentreDetails.EziDigitalKey = EziTestDigitalKey Then
            eziPayment.Url = EziDebitPCIUrl_Demo
        Else
            eziPayment.Url = "https://api.ezidebit.com.au/v3-5/pci"
        End If
    End Sub


    ''' <summary>
    ''' Returns True when Ezidebit reports the system as locked or when it cannot be reached at all,
    ''' and shows a message box in both cases, so callers treat True as "do not proceed".
    ''' </summary>
    Public Function EziIsSystemLockedV3_5() As Boolean

        ' Defaults to not locked; only the exception path or a positive Error code changes it.
        EziIsSystemLockedV3_5 = False
        'Configure the Ezi Payment Webservice
        Dim EziPayments As New NonPCIService
        'Tell it wich TLS version we can understand
        System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' The URL is set after the TLS setting; ServicePointManager.SecurityProtocol is
        ' process-wide, so the TLS 1.2 choice also applies to later connections made by the other
        ' service calls here.
        SetEziUrlNonPCI(EziPayments)

        ' Left as Nothing when IsSystemLocked throws, which makes the response check below skip
        ' and keeps the True set in the Catch block.
        Dim Resp As EziResponseOfstring
        Try
            'Check if Ezi System is running
            Resp = EziPayments.IsSystemLocked(clsCentreDetails.EziDigitalKey)

        Catch Ex As Exception
            EziIsSystemLockedV3_5 = True
            MsgBox(Ex.Message, MsgBoxStyle.OkOnly, "Ezi Debit Server Not Available ")
        End Try

        If Not IsNothing(Resp) Then
            ' Any positive Error is reported and counted as locked, so an invalid digital key
            ' reads the same as a real lock.
            If Resp.Error > 0 Then
                MsgBox(Resp.ErrorMessage.ToString, MsgBoxStyle.OkOnly, "Ezi Debit Response")
                EziIsSystemLockedV3_5 = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Creates a customer when IsNewCust is True, returning Ezidebit's new customer reference
    ''' through the ByRef EziCustomerID; otherwise edits the customer that EziCustomerID identifies.
    ''' Any error reported by the service becomes an InvalidOperationException, so the function only
    ''' ever returns True.
    ''' </summary>
    Public Function EziUploadCustomerV3_5(ByVal IsNewCust As Boolean, ByRef EziCustomerID As String, ByVal KMGuid As String, ByVal EziYourGeneralReference As String, ByVal LastName As String, ByVal FirstName As String, ByVal AddressLine1 As String, ByVal AddressLine2 As String,
                                        ByVal AddressSuburb As String, ByVal AddressState As String, ByVal AddressPostCode As String, ByVal EmailAddress As String, ByVal MobilePhoneNumber As String, ByVal StartDate As Date,
                                        ByVal IsSMSPaymentReminder As Boolean, ByVal IsSmsFailedNotification As Boolean, ByVal IsSmsExpiredCard As Boolean, ByVal LoginName As String) As Boolean

        'Configure the Ezi Payment Webservice
        Dim EziPayments As New NonPCIService()

        SetEziUrlNonPCI(EziPayments)

        'Create responses and variables
        Dim Resp As New EziResponseOfNewCustomerXcXH3liW

        Dim UpdateResp As New EziResponseOfstring

        'Check if insert is for a new customer or an update
        'Insert a new customer
        If IsNewCust Then
            ' AddCustomer takes the start date as yyyy-MM-dd text and each SMS flag as "YES" or
            ' "NO"; for example a start of 3 February 2025 is sent as "2025-02-03" and
            ' IsSmsExpiredCard = False as "NO".
            Resp = EziPayments.AddCustomer(clsCentreDetails.EziDigitalKey, KMGuid, EziYourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState,
                                            AddressPostCode, EmailAddress, MobilePhoneNumber, StartDate.ToString("yyyy-MM-dd"),
                                            If(IsSMSPaymentReminder = True, "YES", "NO"), If(IsSmsFailedNotification = True, "YES", "NO"),
                                            If(IsSmsExpiredCard = True, "YES", "NO"), LoginName)
            ' Checked before reading Resp.Data, which is not used when the service reports an
            ' error.
            If Resp.Error > 0 Then
                Throw New InvalidOperationException(Resp.ErrorMessage)
            End If
            'return new customer ref assigned by Ezi-debit
            EziCustomerID = Resp.Data.CustomerRef.ToString()
        Else
            'Update existing customer
            Dim EziCustRef As String = Nothing
            Dim EziYourSystemRef As String = Nothing

            ' A 36-character value, the length of a hyphenated GUID string, is sent as the
            ' caller's own system reference; anything else is sent as the Ezidebit customer
            ' reference, and the other argument stays Nothing.
            If EziCustomerID.Length = 36 Then
                EziYourSystemRef = EziCustomerID
            Else
                EziCustRef = EziCustomerID
            End If

            ' Unlike AddCustomer, EditCustomerDetails receives the three SMS flags as Booleans
            ' rather than "YES"/"NO" text.
            UpdateResp = EziPayments.EditCustomerDetails(clsCentreDetails.EziDigitalKey, EziCustRef, EziYourSystemRef, "", EziYourGeneralReference, LastName, FirstName, AddressLine1, AddressLine2, AddressSuburb, AddressState, AddressPostCode, EmailAddress, MobilePhoneNumber,
                                                  IsSMSPaymentReminder, IsSmsFailedNotification, IsSmsExpiredCard, LoginName)

            If UpdateResp.Error > 0 Then
                Throw New InvalidOperationException(UpdateResp.ErrorMessage)
            End If
        End If

        Return True
        ' If we got here without an error, then the customer was updated or created succesfully

    End Function

    ''' <summary>
    ''' For each payment row, opens its own connection and looks for a local Transactions row with
    ''' the same trimmed EziPaymentReference; the values for a new entry are gathered only when no
    ''' match is found. The table must supply ChildID, FamilyID, SettlementDate, EziPaymentAmount
    ''' and EziPaymentReference columns, and a DBNull in any of them makes the conversions throw.
    ''' </summary>
    Public Sub CreateOrUpdateTransactionV3_5(dtLocalDataTable As DataTable)

        'Create or Update KM Transaction entries
        For Each row As DataRow In dtLocalDataTable.Rows()

            Dim lngChildID As Long = CLng(row("ChildID"))
            Dim lngFamily As Long = CLng(row("FamilyID"))
            Dim strWeek As String = clsYearWeekDates.getYearWeekNumber(CDate(row("SettlementDate")), 0)
            ' CLng rounds to the nearest whole number with ties to even, so 12.5 becomes 12 and
            ' 13.5 becomes 14.
            Dim lngAmount As Long = CLng(row("EziPaymentAmount"))

            Using Conn = New MySql.Data.MySqlClient.MySqlConnection(modPublicVars.gblConnectionString)
                Conn.Open()
                Using Cmd = New MySql.Data.MySqlClient.MySqlCommand("Select * from Transactions where EziPaymentReference = @EziPaymentReference", Conn)
                    ' The reference is trimmed so padding from the source row does not prevent a
                    ' match.
                    Cmd.Parameters.AddWithValue("@EziPaymentReference", Trim(CStr(row("EziPaymentReference"))))
                    Using Read As MySql.Data.MySqlClient.MySqlDataReader = Cmd.ExecuteReader
                        Dim blnFound As Boolean = False
                        ' Any returned row marks the payment as already recorded; the row contents
                        ' are not read.
                        Do While Read.Read
                            blnFound = True
                        Loop

                        'Payment not found in transactions, add it
                        If blnFound = False Then

                            ' Mid from position 1 for 50 characters caps the user text at 50
                            ' characters; the first and last names are joined by two spaces.
                            Dim strChgUser As String = Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName, 1, 50)

                            Dim sSQL As String = "Insert Into Transaction " &
                                                            "ChgDate,     " &
                                                            "ChgUser,   " &
                                                            "ChildID,     " &
                                                            "FamilyID,  " &
                                                            "YearWeek,    " &
                                                            "EntryID, " &
                                                            "EntryType,   " &
                                                            "Amount, " &
                                                        "Description, " &
                                                        "EziPaymentReference, " &
                                                        "TransDate " &
                                                        "Values '" & Today.Date.ToString & "' , " &
                                                        "'" & strChgUser & "', " &
                                                        lngChildID & "               ,  " &
                                                        lngFamily & "," &
                                                        strWeek & "                    ,  " &
                                                        1 & "    ,  " &
                                                        lngAmount & ","

                        End If
                    End Using

                End Using
                Conn.Close()

            End Using

        Next

    End Sub

    ''' <summary>
    ''' Gets KM Payment Type ID for Ezi Debit Payments from Classifications table
    ''' </summary>
    ''' <returns>Id of the payment type used for Ezi Debit Payments</returns>
    Public Function GetEziDebitPaymentTypeID() As Integer
        ' A cached ID above zero short-circuits the query, so the lookup runs at most once per
        ' process after it succeeds.
        If EziDebitPaymentTypeID > 0 Then
            Return EziDebitPaymentTypeID
        Else
            Dim conn = New MySql.Data.MySqlClient.MySqlConnection(modPublicVars.gblConnectionString)
            Dim command = New MySql.Data.MySqlClient.MySqlCommand With {.Connection = conn}
            ' Matches the classification by both name and TypeID 3, so a same-named row of another
            ' type is ignored.
            command.CommandText = "Select * From Classifications where Name = 'Ezi Debit Payment' and TypeID = 3" '3 for paymenttypes classification
            Try
                conn.Open()
                Dim reader = command.ExecuteReader()
                If reader.Read() Then
                    Dim id As Integer = CType(reader("ID"), Integer)
                    EziDebitPaymentTypeID = id
                Else
                    ' The reader must be closed before the same connection can run the insert.
                    reader.Close()
                    command.CommandText = "Insert into Classifications (TypeID,Code,Name,ClassificationsGuid,CentreGuid) values (3,'Ezi','Ezi Debit Payment',@ClassificationsGuid, @CentreGuid)"
                    command.Parameters.AddWithValue("@ClassificationsGuid", Guid.NewGuid().ToString())
                    command.Parameters.AddWithValue("@CentreGuid", $"{clsCentreDetails.CentreGUID}")
                    command.ExecuteNonQuery()
                End If
                conn.Close()
                ' Recursing after the connection closes re-runs the lookup: after a successful
                ' read it returns the ID just cached, and after an insert it reads the new row's
                ' ID and caches it.
                Return GetEziDebitPaymentTypeID()
            Catch ex As Exception
                ' The connection is closed before rethrowing so a failed query or insert does not
                ' leave it open.
                conn.Close()
                Throw
            End Try

        End If
    End Function

    ''' <summary>
    ''' Returns the ClassificationsGuid of the 'Payment Gateway' payment-type row, inserting a
    ''' visible row with a new GUID when none exists, and caches the result in
    ''' EziDebitPaymentTypeGuid.
    ''' </summary>
    Public Function GetEziDebitPaymentTypeGuid() As String
        If Not String.IsNullOrEmpty(EziDebitPaymentTypeGuid) Then
            Return EziDebitPaymentTypeGuid
        Else

            Using conn = New MySql.Data.MySqlClient.MySqlConnection(modPublicVars.gblConnectionString)
                Using cmd = conn.CreateCommand()
                    conn.Open()
                    cmd.CommandText = "Select ClassificationsGuid From Classifications where Name = 'Payment Gateway' and TypeID = 3" '3 for paymenttypes classification
                    ' Interpolating the scalar turns both a missing row (Nothing) and a DBNull
                    ' column into an empty string, so one IsNullOrEmpty test covers both.
                    Dim clsGuid As String = $"{cmd.ExecuteScalar()}"
                    If String.IsNullOrEmpty(clsGuid) Then
                        ' The GUID is generated here rather than by the database so the same value
                        ' can be inserted, cached and returned without a second query.
                        clsGuid = Guid.NewGuid.ToString
                        cmd.CommandText = "Insert into Classifications (TypeID,Code,Name,ClassificationsGuid,CentreGuid,Visible) values (3,'PG','Payment Gateway',@ClassificationsGuid, @CentreGuid, True)"
                        cmd.Parameters.AddWithValue("@ClassificationsGuid", clsGuid)
                        cmd.Parameters.AddWithValue("@CentreGuid", $"{clsCentreDetails.CentreGUID}")
                        Dim recs As Integer = cmd.ExecuteNonQuery()
                        ' Zero affected rows means nothing was stored, so the function throws
                        ' instead of caching a GUID that does not exist in the table.
                        If recs = 0 Then
                            Throw New InvalidOperationException("Unable to create Payment Gateway record at Classifications table...")
                        End If
                    End If
                    EziDebitPaymentTypeGuid = clsGuid
                    Return clsGuid
                End Using
            End Using

        End If
    End Function

    ''' <summary>
    ''' Looks up one Ezidebit customer by Ezidebit reference or by the caller's system reference and
    ''' copies the reply into a new DataRow whose columns mirror the service's customer fields.
    ''' Returns Nothing when the customer cannot be identified or the service reports an error;
    ''' exceptions from the service are rethrown.
    ''' </summary>
    Public Function EziGetCustomerDetailsV3_5(ByVal EziReference As String, ByVal EziYourSystemReference As String) As DataRow

        Dim tblCust As New DataTable

        tblCust.Columns.Add("AddressLine1", GetType(String))
        tblCust.Columns.Add("AddressLine2", GetType(String))
        tblCust.Columns.Add("AddressPostCode", GetType(String))
        tblCust.Columns.Add("AddressState", GetType(String))
        tblCust.Columns.Add("AddressSuburb", GetType(String))
        tblCust.Columns.Add("ContractStartDate", GetType(String))
        ' ContactStartDate is a second column that receives the same ContractStartDate value
        ' below, so callers reading either name get the same value.
        tblCust.Columns.Add("ContactStartDate", GetType(String))
        tblCust.Columns.Add("CustomerFirstName", GetType(String))
        tblCust.Columns.Add("CustomerName", GetType(String))
        tblCust.Columns.Add("Email", GetType(String))
        tblCust.Columns.Add("EzidebitCustomerID", GetType(String))
        tblCust.Columns.Add("MobilePhone", GetType(String))
        tblCust.Columns.Add("PaymentMethod", GetType(String))
        tblCust.Columns.Add("PaymentPeriod", GetType(String))
        tblCust.Columns.Add("PaymentPeriodDayOfMonth", GetType(String))
        tblCust.Columns.Add("PaymentPeriodDayOfWeek", GetType(String))
        tblCust.Columns.Add("SmsExpiredCard", GetType(String))
        tblCust.Columns.Add("SmsFailedNotification", GetType(String))
        tblCust.Columns.Add("SmsPaymentReminder", GetType(String))
        tblCust.Columns.Add("StatusCode", GetType(String))
        tblCust.Columns.Add("StatusDescription", GetType(String))
        tblCust.Columns.Add("TotalPaymentsFailed", GetType(String))
        tblCust.Columns.Add("TotalPaymentsFailedAmount", GetType(String))
        tblCust.Columns.Add("TotalPaymentsSuccessful", GetType(String))
        tblCust.Columns.Add("TotalPaymentsSuccessfulAmount", GetType(String))
        tblCust.Columns.Add("YourGeneralReference", GetType(String))
        tblCust.Columns.Add("YourSystemReference", GetType(String))
        ' The row belongs to tblCust's schema but is never added to its Rows collection; callers
        ' receive the detached row.
        Dim rowCust As DataRow = tblCust.NewRow()

        Dim IsCustomer As Boolean = True

        'Get the customer information
        Try
            Dim ezPayment As New NonPCIService

            SetEziUrlNonPCI(ezPayment)

            Dim Resp As New EziResponseOfCustomerDetailsTHgMB7oL
            ' With no Ezidebit reference, only a 36-character system reference is looked up;
            ' EziYourSystemReference must not be Nothing here, because its Length is read
            ' directly.
            If String.IsNullOrWhiteSpace(EziReference) Then
                If EziYourSystemReference.Length = 36 Then
                    Resp = ezPayment.GetCustomerDetails(clsCentreDetails.EziDigitalKey, "", EziYourSystemReference)
                    ' The string comparison is True for any non-empty message, so any error text
                    ' counts as a failed lookup.
                    If Resp.ErrorMessage > "" Then
                        ' The retry with the Ezidebit reference runs only when that reference is
                        ' longer than five characters; otherwise the caller is marked as not a
                        ' customer.
                        If EziReference?.Length > 5 Then
                            Resp = ezPayment.GetCustomerDetails(clsCentreDetails.EziDigitalKey, EziReference, "")
                            If Resp.ErrorMessage > "" Then
                                IsCustomer = False
                            End If
                        Else
                            IsCustomer = False
                        End If
                    End If
                Else
                    IsCustomer = False
                End If
            Else
                ' When a reference is supplied, a 36-character value is sent as the system
                ' reference and anything else as the Ezidebit reference, the same rule
                ' EziUploadCustomerV3_5 uses.
                If EziReference?.Length = 36 Then
                    Resp = ezPayment.GetCustomerDetails(clsCentreDetails.EziDigitalKey, "", EziReference)
                Else
                    Resp = ezPayment.GetCustomerDetails(clsCentreDetails.EziDigitalKey, EziReference, "")
                End If
            End If
            If IsCustomer = True Then
                ' A non-zero Error skips the copy and falls through to return Nothing.
                If Resp.Error = 0 Then
                    'Ezi-debit ID not nothing
                    If Resp.Data.EzidebitCustomerID <> Nothing Then
                        With rowCust
                            .BeginEdit()
                            .Item("AddressLine1") = Resp.Data.AddressLine1
                            .Item("AddressLine2") = Resp.Data.AddressLine2
                            .Item("AddressPostCode") = Resp.Data.AddressPostCode
                            .Item("AddressState") = Resp.Data.AddressState
                            .Item("AddressSuburb") = Resp.Data.AddressSuburb
                            .Item("ContractStartDate") = Resp.Data.ContractStartDate
                            .Item("ContactStartDate") = Resp.Data.ContractStartDate
                            .Item("CustomerFirstName") = Resp.Data.CustomerFirstName
                            .Item("CustomerName") = Resp.Data.CustomerName
                            .Item("Email") = Resp.Data.Email
                            .Item("EzidebitCustomerID") = Resp.Data.EzidebitCustomerID
                            .Item("MobilePhone") = Resp.Data.MobilePhone
                            .Item("PaymentMethod") = Resp.Data.PaymentMethod
                            .Item("PaymentPeriod") = Resp.Data.PaymentPeriod
                            .Item("PaymentPeriodDayOfMonth") = Resp.Data.PaymentPeriodDayOfMonth
                            .Item("PaymentPeriodDayOfWeek") = Resp.Data.PaymentPeriodDayOfWeek
                            .Item("SmsExpiredCard") = Resp.Data.SmsExpiredCard
                            .Item("SmsFailedNotification") = Resp.Data.SmsFailedNotification
                            .Item("SmsPaymentReminder") = Resp.Data.SmsPaymentReminder
                            .Item("StatusCode") = Resp.Data.StatusCode
                            .Item("StatusDescription") = Resp.Data.StatusDescription
                            .Item("TotalPaymentsFailed") = Resp.Data.TotalPaymentsFailed
                            .Item("TotalPaymentsFailedAmount") = Resp.Data.TotalPaymentsFailedAmount
                            .Item("TotalPaymentsSuccessful") = Resp.Data.TotalPaymentsSuccessful
                            .Item("TotalPaymentsSuccessfulAmount") = Resp.Data.TotalPaymentsSuccessfulAmount
                            .Item("YourGeneralReference") = Resp.Data.YourGeneralReference
                            .Item("YourSystemReference") = Resp.Data.YourSystemReference
                            .EndEdit()
                        End With
                    End If
                    'Request was OK, so we can return the datarow
                    If Not IsDBNull(rowCust) Then
                        Return rowCust
                    End If
                End If
            End If

        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace.
            Throw
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Replaces the customer's bank account through the PCI service. The reference is sent as the
    ''' Ezidebit customer reference with an empty system reference, the update flag is "YES", and
    ''' the logged-in first name is sent as the user. Throws on any reported error and otherwise
    ''' returns True.
    ''' </summary>
    Public Function EziEditCustomerBankAccount(ByVal EziRefID As String, ByVal BankAccountName As String, ByVal BankAccountBSB As String, ByVal BankAccountNumber As String) As Boolean

        Dim EziPayments As New EziPaymentsV3_5Demo.PCIService
        SetEziUrlPCI(EziPayments)

        Dim Resp As EziPaymentsV3_5Demo.EziResponseOfstring = EziPayments.EditCustomerBankAccount(clsCentreDetails.EziDigitalKey, EziRefID, "", BankAccountName, BankAccountBSB, BankAccountNumber, "YES", clsCentreDetails.KMLoginFirstName)

        If Resp.Error > 0 Then ' Returns > 0 exep if it is error - eg bsb wrong -202
            Throw New InvalidOperationException(Resp.ErrorMessage)
        Else
            ' Error = 0 if it is ok

            Return True
            ' If we got here without an error, then the customer was updated or created succesfully
        End If
    End Function

#Region "EzidebitCustomer Edit Credit Card Info v3.5"
    ''' <summary>
    ''' Replaces the customer's credit card through the PCI service, sending both the Ezidebit
    ''' reference and KMRef as the system reference. The expiry year and month are passed as
    ''' integers, the update flag is "YES", and the logged-in first name is sent as the user. Throws
    ''' on any reported error and otherwise returns True.
    ''' </summary>
    Public Function EziEditCustomerCreditCardV3_5(ByVal EziRefID As String, ByVal KMRef As String, ByVal NameOnCC As String, ByVal CCNumber As String, ByVal CCExpiryYear As Integer, ByVal CCExpiryMonth As Integer) As Boolean

        Dim EziPayments As New EziPaymentsV3_5Demo.PCIService
        SetEziUrlPCI(EziPayments)

        Dim Resp As EziPaymentsV3_5Demo.EziResponseOfstring = EziPayments.EditCustomerCreditCard(clsCentreDetails.EziDigitalKey, EziRefID, KMRef, NameOnCC, CCNumber, CCExpiryYear, CCExpiryMonth, "YES", clsCentreDetails.KMLoginFirstName)

        If Resp.Error > 0 Then ' Returns > 0 exep if it is error - eg bsb wrong -202
            Throw New InvalidOperationException(Resp.ErrorMessage)
        Else
            ' Error = 0 if it is ok

            Return True
            ' If we got here without an error, then the customer was updated or created succesfully
        End If
    End Function

#End Region

#Region "AddPayment Module"

    ''' <summary>
    ''' Schedules a one-off debit of AmountInCents against the Ezidebit customer reference on
    ''' DebitDate, sent as yyyy-MM-dd. Returns EZI_KM_STATUS_UPLOADED when the reply's Data is "S"
    ''' and otherwise the reply's error message, so callers compare the result text rather than
    ''' catching exceptions.
    ''' </summary>
    Public Function EziAddPaymentV3_5(ByVal CustRef As String, ByVal DebitDate As Date, ByVal AmountInCents As Long, ByVal PaymentReference As String, ByVal strUserName As String) As String

        EziAddPaymentV3_5 = ""
        'Configure the Ezi Payment Webservice
        Dim EziPayments As New NonPCIService
        SetEziUrlNonPCI(EziPayments)

        Dim Resp As EziResponseOfstring

        ' Amounts go to the service in cents, so a debit of 45.50 is sent as 4550.
        Resp = EziPayments.AddPayment(clsCentreDetails.EziDigitalKey, CustRef, "", DebitDate.ToString("yyyy-MM-dd"), AmountInCents, True, PaymentReference, strUserName)

        If Resp.Data = "S" Then
            EziAddPaymentV3_5 = modEziPaymentsV3_5.EZI_KM_STATUS_UPLOADED
        Else
            EziAddPaymentV3_5 = Resp.ErrorMessage
        End If

    End Function
#End Region

#Region "GetScheduledPayments Module v3.5"
    ''' <summary>
    ''' An omitted or default date is sent as an empty string instead of a formatted date, so either
    ''' bound can be left open.
    ''' </summary>
    Public Function GetScheduledPayments(ByVal dateFrom As Date, Optional ByVal dateTo As Date = Nothing) As IList(Of Payment)
        Dim EziPayments As New NonPCIService
        SetEziUrlNonPCI(EziPayments)

        Dim Resp As EziResponseOfArrayOfPaymentTHgMB7oL
        Dim dateFromStr As String = ""
        Dim dateToStr As String = ""

        ' Comparing a Date with Nothing tests for the default value, so the default date is
        ' treated as "no date".
        If dateFrom <> Nothing Then
            dateFromStr = dateFrom.ToString("yyyy-MM-dd")
        End If
        If dateTo <> Nothing Then
            dateToStr = dateTo.ToString("yyyy-MM-dd")
        End If

        Resp = EziPayments.GetPayments(clsCentreDetails.EziDigitalKey, "ALL", "ALL", "ALL", "", dateFromStr, dateToStr, "PAYMENT", "", "")

        ' A non-empty ErrorMessage is treated as failure and reported with the numeric code in
        ' front, e.g. "12 - text".
        If Not String.IsNullOrEmpty(Resp.ErrorMessage) Then
            Throw New InvalidOperationException($"{Resp.Error} - {Resp.ErrorMessage}")
        End If

        ' ToListSafe converts the returned payment array into the IList the caller receives.
        Return Resp.Data.ToListSafe
    End Function
#End Region

#Region "GetPaymentsInRange Module"
    ''' <summary>
    ''' Gets all payments processed here and at Ezi Debit from/to dates
    ''' </summary>
    ''' <param name="dateFrom">From date</param>
    ''' <returns>A collection of Payment</returns>
    Public Function GetPaymentsSinceV3_5(dateFrom As Date) As DataTable

        Dim dtPayments As New DataTable

        dtPayments.Columns.Add("BankFailedReason", GetType(String))
        dtPayments.Columns.Add("BankReceiptID", GetType(String))
        dtPayments.Columns.Add("BankReturnCode", GetType(String))
        dtPayments.Columns.Add("CustomerName", GetType(String))
        dtPayments.Columns.Add("DebitDate", GetType(Date))
        dtPayments.Columns.Add("DebitDateSpecified", GetType(Boolean))
        dtPayments.Columns.Add("EzidebitCustomerID", GetType(String))
        dtPayments.Columns.Add("InvoiceID", GetType(String))
        dtPayments.Columns.Add("PaymentAmount", GetType(Decimal))
        dtPayments.Columns.Add("PaymentAmountSpecified", GetType(Boolean))
        dtPayments.Columns.Add("PaymentID", GetType(String))
        dtPayments.Columns.Add("PaymentMethod", GetType(String))
        dtPayments.Columns.Add("PaymentReference", GetType(String))
        dtPayments.Columns.Add("PaymentSource", GetType(String))
        dtPayments.Columns.Add("PaymentStatus", GetType(String))
        dtPayments.Columns.Add("PaymentStatusDescription", GetType(String))
        dtPayments.Columns.Add("ScheduledAmount", GetType(Decimal))
        dtPayments.Columns.Add("ScheduledAmountSpecified", GetType(Boolean))
        dtPayments.Columns.Add("SettlementDate", GetType(Date))
        dtPayments.Columns.Add("SettlementDateSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionFeeClient", GetType(Decimal))
        dtPayments.Columns.Add("TransactionFeeClientSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionFeeCustomer", GetType(Decimal))
        dtPayments.Columns.Add("TransactionFeeCustomerSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionTime", GetType(Date))
        dtPayments.Columns.Add("TransactionTimeSpecified", GetType(Boolean))
        dtPayments.Columns.Add("YourGeneralReference", GetType(String))
        dtPayments.Columns.Add("YourSystemReference", GetType(String))
        ' FamilyChildAmountReference receives a copy of YourSystemReference for each row, giving
        ' callers a second column name for the same value.
        dtPayments.Columns.Add("FamilyChildAmountReference", GetType(String))

        Try

            ' The lock check runs first and may itself show a message box; a locked result throws
            ' below and is swallowed by the outer Catch, so the caller only sees Nothing.
            If EziIsSystemLockedV3_5() = False Then

                Dim EziPayments As New NonPCIService
                SetEziUrlNonPCI(EziPayments)
                Dim Resp As EziResponseOfArrayOfPaymentTHgMB7oL

                Dim dateFromStr As String = ""
                Dim dateToStr As String = ""

                If dateFrom <> Nothing Then
                    dateFromStr = dateFrom.ToString("yyyy-MM-dd")
                End If
                ' The upper bound is always today's date, so payments dated in the future are not
                ' requested.
                dateToStr = Today.Date.ToString("yyyy-MM-dd")

                Resp = EziPayments.GetPayments(clsCentreDetails.EziDigitalKey, "ALL", "ALL", "ALL", "", dateFromStr, dateToStr, "PAYMENT", "", "")

                ' Nothing matches both a missing and an empty message in Visual Basic, so either
                ' counts as success.
                If Resp.ErrorMessage = Nothing Then
                    If Resp.Data.Length > 0 Then

                        Dim intLen As Long = Resp.Data.Length
                        Dim index As Long = 0
                        ' A failure while copying one payment shows a message and stops the loop,
                        ' but the rows already added are still returned.
                        Try
                            Do While index < intLen
                                Dim rowPayment As DataRow = dtPayments.NewRow()

                                rowPayment.Item("BankFailedReason") = Resp.Data(index).BankFailedReason
                                rowPayment.Item("BankReceiptID") = Resp.Data(index).BankReceiptID
                                rowPayment.Item("BankReturnCode") = Resp.Data(index).BankReturnCode
                                rowPayment.Item("CustomerName") = Resp.Data(index).CustomerName
                                rowPayment.Item("DebitDate") = Resp.Data(index).DebitDate
                                rowPayment.Item("DebitDateSpecified") = Resp.Data(index).DebitDateSpecified
                                rowPayment.Item("EzidebitCustomerID") = Resp.Data(index).EzidebitCustomerID
                                rowPayment.Item("InvoiceID") = Resp.Data(index).InvoiceID
                                rowPayment.Item("PaymentAmount") = Resp.Data(index).PaymentAmount
                                rowPayment.Item("PaymentAmountSpecified") = Resp.Data(index).PaymentAmountSpecified
                                rowPayment.Item("PaymentID") = Resp.Data(index).PaymentID
                                rowPayment.Item("PaymentMethod") = Resp.Data(index).PaymentMethod
                                rowPayment.Item("PaymentReference") = Resp.Data(index).PaymentReference
                                rowPayment.Item("PaymentSource") = Resp.Data(index).PaymentSource
                                rowPayment.Item("PaymentStatus") = Resp.Data(index).PaymentStatus
                                rowPayment.Item("ScheduledAmount") = Resp.Data(index).ScheduledAmount
                                rowPayment.Item("ScheduledAmountSpecified") = Resp.Data(index).ScheduledAmountSpecified
                                ' Settlement and transaction times pass through DateCheck before
                                ' being stored in the Date columns.
                                rowPayment.Item("SettlementDate") = DateCheck(Resp.Data(index).SettlementDate)
                                rowPayment.Item("SettlementDateSpecified") = Resp.Data(index).SettlementDateSpecified
                                rowPayment.Item("TransactionFeeClient") = Resp.Data(index).TransactionFeeClient
                                rowPayment.Item("TransactionFeeClientSpecified") = Resp.Data(index).TransactionFeeClientSpecified
                                rowPayment.Item("TransactionFeeCustomer") = Resp.Data(index).TransactionFeeCustomer
                                rowPayment.Item("TransactionFeeCustomerSpecified") = Resp.Data(index).TransactionFeeCustomerSpecified
                                rowPayment.Item("TransactionTime") = DateCheck(Resp.Data(index).TransactionTime)
                                rowPayment.Item("TransactionTimeSpecified") = Resp.Data(index).TransactionTimeSpecified
                                rowPayment.Item("YourGeneralReference") = Resp.Data(index).YourGeneralReference
                                rowPayment.Item("YourSystemReference") = Resp.Data(index).YourSystemReference
                                rowPayment.Item("FamilyChildAmountReference") = Resp.Data(index).YourSystemReference

                                ' Only the codes S, P, D, F and W get a description; any other
                                ' code leaves PaymentStatusDescription as DBNull.
                                Select Case Resp.Data(index).PaymentStatus
                                    Case ("S")
                                        rowPayment.Item("PaymentStatusDescription") = "Successful"

                                    Case ("P")
                                        rowPayment.Item("PaymentStatusDescription") = "Pending - Sent to Bank for Processing"

                                    Case ("D")
                                        rowPayment.Item("PaymentStatusDescription") = "Dishonoured"

                                    Case ("F")
                                        rowPayment.Item("PaymentStatusDescription") = "Fatal Dishonour - Account Deactived"

                                    Case ("W")
                                        rowPayment.Item("PaymentStatusDescription") = "Waiting - Future Scheduled Payment"
                                End Select


                                dtPayments.Rows.Add(rowPayment)
                                index += 1

                            Loop
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
                        End Try
                    End If
                End If
                Return dtPayments
            Else
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If
        Catch ex As Exception
        End Try

        Return Nothing

    End Function

#End Region

#Region "GetPaymentDetails Module v3.5"

    ''' <summary>
    ''' Fetches one payment by reference and returns a table with that single row, an empty table
    ''' when the service reports an error message, or Nothing if any exception occurs. The columns
    ''' match GetPaymentsSinceV3_5, but CustomerName, BankReceiptID, EzidebitCustomerID,
    ''' PaymentSource and the TransactionTime pair are never filled here and stay DBNull.
    ''' </summary>
    Public Function EziGetPaymentDetailsV3_5(ByVal EziPaymentReference As String) As DataTable


        Dim dtPayments As New DataTable

        dtPayments.Columns.Add("BankFailedReason", GetType(String))
        dtPayments.Columns.Add("BankReceiptID", GetType(String))
        dtPayments.Columns.Add("BankReturnCode", GetType(String))
        dtPayments.Columns.Add("CustomerName", GetType(String))
        dtPayments.Columns.Add("DebitDate", GetType(Date))
        dtPayments.Columns.Add("DebitDateSpecified", GetType(Boolean))
        dtPayments.Columns.Add("EzidebitCustomerID", GetType(String))
        dtPayments.Columns.Add("InvoiceID", GetType(String))
        dtPayments.Columns.Add("PaymentAmount", GetType(Decimal))
        dtPayments.Columns.Add("PaymentAmountSpecified", GetType(Boolean))
        dtPayments.Columns.Add("PaymentID", GetType(String))
        dtPayments.Columns.Add("PaymentMethod", GetType(String))
        dtPayments.Columns.Add("PaymentReference", GetType(String))
        dtPayments.Columns.Add("PaymentSource", GetType(String))
        dtPayments.Columns.Add("PaymentStatus", GetType(String))
        dtPayments.Columns.Add("PaymentStatusDescription", GetType(String))
        dtPayments.Columns.Add("ScheduledAmount", GetType(Decimal))
        dtPayments.Columns.Add("ScheduledAmountSpecified", GetType(Boolean))
        dtPayments.Columns.Add("SettlementDate", GetType(Date))
        dtPayments.Columns.Add("SettlementDateSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionFeeClient", GetType(Decimal))
        dtPayments.Columns.Add("TransactionFeeClientSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionFeeCustomer", GetType(Decimal))
        dtPayments.Columns.Add("TransactionFeeCustomerSpecified", GetType(Boolean))
        dtPayments.Columns.Add("TransactionTime", GetType(Date))
        dtPayments.Columns.Add("TransactionTimeSpecified", GetType(Boolean))
        dtPayments.Columns.Add("YourGeneralReference", GetType(String))
        dtPayments.Columns.Add("YourSystemReference", GetType(String))
        dtPayments.Columns.Add("FamilyChildAmountReference", GetType(String))

        Try

            Dim EziPayments As New NonPCIService
            SetEziUrlNonPCI(EziPayments)
            Dim Resp As EziResponseOfPaymentDetailTHgMB7oL

            Resp = EziPayments.GetPaymentDetail(clsCentreDetails.EziDigitalKey, EziPaymentReference)

            ' An empty or missing message counts as success; an error skips the row and returns
            ' the empty table below.
            If Resp.ErrorMessage = Nothing Then

                Dim rowPayment As DataRow = dtPayments.NewRow()

                rowPayment.Item("BankFailedReason") = Resp.Data.BankFailedReason
                rowPayment.Item("BankReturnCode") = Resp.Data.BankReturnCode

                rowPayment.Item("DebitDate") = Resp.Data.DebitDate
                rowPayment.Item("DebitDateSpecified") = Resp.Data.DebitDateSpecified

                rowPayment.Item("InvoiceID") = Resp.Data.InvoiceID
                rowPayment.Item("PaymentAmount") = Resp.Data.PaymentAmount
                rowPayment.Item("PaymentAmountSpecified") = Resp.Data.PaymentAmountSpecified

                rowPayment.Item("PaymentID") = Resp.Data.PaymentID
                rowPayment.Item("PaymentMethod") = Resp.Data.PaymentMethod
                rowPayment.Item("PaymentReference") = Resp.Data.PaymentReference
                rowPayment.Item("PaymentStatus") = Resp.Data.PaymentStatus
                rowPayment.Item("ScheduledAmount") = Resp.Data.ScheduledAmount
                rowPayment.Item("ScheduledAmountSpecified") = Resp.Data.ScheduledAmountSpecified
                rowPayment.Item("SettlementDate") = DateCheck(Resp.Data.SettlementDate)
                rowPayment.Item("SettlementDateSpecified") = Resp.Data.SettlementDateSpecified
                rowPayment.Item("TransactionFeeClient") = Resp.Data.TransactionFeeClient
                rowPayment.Item("TransactionFeeClientSpecified") = Resp.Data.TransactionFeeClientSpecified
                rowPayment.Item("TransactionFeeCustomer") = Resp.Data.TransactionFeeCustomer
                rowPayment.Item("TransactionFeeCustomerSpecified") = Resp.Data.TransactionFeeCustomerSpecified
                rowPayment.Item("YourGeneralReference") = Resp.Data.YourGeneralReference
                rowPayment.Item("YourSystemReference") = Resp.Data.YourSystemReference
                rowPayment.Item("FamilyChildAmountReference") = Resp.Data.YourSystemReference

                ' Same status-letter mapping as GetPaymentsSinceV3_5; unknown codes leave the
                ' description as DBNull.
                Select Case Resp.Data.PaymentStatus
                    Case ("S")
                        rowPayment.Item("PaymentStatusDescription") = "Successful"

                    Case ("P")
                        rowPayment.Item("PaymentStatusDescription") = "Pending - Sent to Bank for Processing"

                    Case ("D")
                        rowPayment.Item("PaymentStatusDescription") = "Dishonoured"

                    Case ("F")
                        rowPayment.Item("PaymentStatusDescription") = "Fatal Dishonour - Account Deactived"

                    Case ("W")
                        rowPayment.Item("PaymentStatusDescription") = "Waiting - Future Scheduled Payment"
                End Select

                dtPayments.Rows.Add(rowPayment)

            End If

            Return dtPayments

        Catch ex As Exception
        End Try

        Return Nothing


    End Function

#End Region

#Region "DeletePaymentScheduled v3.5"

    ''' <summary>
    ''' Deletes a scheduled payment identified by the Ezidebit customer ID, the payment reference,
    ''' the date and the amount, and returns the reply's Data as text or, when Data is empty, the
    ''' numeric Error code as text.
    ''' </summary>
    Public Function EziDeletePayment(ByVal CustRef As String, ByVal PaymentRef As String, EziDebitCustomerID As String, EziUploadDate As String, PaymentAmount As Long) As String
        Dim EziPayments As New NonPCIService
        SetEziUrlNonPCI(EziPayments)
        Dim Resp As EziResponseOfstring = EziPayments.DeletePayment(clsCentreDetails.EziDigitalKey, EziDebitCustomerID, "", PaymentRef, EziUploadDate, PaymentAmount, True, "")

        Dim stResp As String

        ' In Visual Basic an empty string also equals Nothing, so an empty Data likewise falls
        ' back to the error code.
        If Resp.Data = Nothing Then
            stResp = Resp.Error.ToString
        Else
            stResp = Resp.Data.ToString
        End If

        Return stResp
    End Function

#End Region

    ''' <summary>
    ''' Refunds the given payment
    ''' </summary>
    ''' <param name="paymentId">Ezidebit Payment Id</param>
    ''' <param name="refundAmountInCents">Amount to be refunded</param>
    ''' <returns>EziResponseOfRefundPaymentTHgMB7oL that contains the refund details</returns>
    Public Function RefundPayment(paymentId As String, refundAmountInCents As Integer) As EziResponseOfRefundPaymentTHgMB7oL
        Dim EziPayments As New NonPCIService
        SetEziUrlNonPCI(EziPayments)
        ' Passing Nothing for the date leaves the refund date to the service.
        Dim refundDate As String = Nothing
        Dim refund As EziResponseOfRefundPaymentTHgMB7oL = EziPayments.ProcessRefund(clsCentreDetails.EziDigitalKey, paymentId, refundDate, refundAmountInCents, True)
        Return refund
    End Function

End Module
