' Connects the program to the EziPayments.PaymentExchange web service and records Ezi debit
' activity in the MySQL database. Each remote wrapper builds a new service proxy and points it at
' the test or live endpoint through SetEziUrl. Each one then stops with an exception when
' EziIsSystemLocked reports a lock, and treats the service codes "S" and "P" as success. The
' classification IDs for Ezi payments and returns are looked up or created once, then cached in
' module fields. ProcessLateReturn takes one returned payment from the service and the matching
' local EziPayment rows, and books the reversals through ReversePayment inside one transaction.
' CreateOrUpdateTransaction does the matching receipt-side booking in a transaction of its own.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Module modEziPayments
    ''' <summary>
    ''' SetEziUrl compares the centre's digital key with this constant and the next one; a key equal
    ''' to either of them selects the test endpoint.
    ''' </summary>
    Private Const TestDigitalKey1 As String = "YOUR-TEST-DIGITAL-KEY-1"
    Private Const TestDigitalKey2 As String = "YOUR-TEST-DIGITAL-KEY-2"
    ''' <summary>
    ''' Cache for GetEziDebitPaymentTypeID. Zero means not looked up yet, so the first call goes to
    ''' the database and later calls return this value.
    ''' </summary>
    Public EziDebitPaymentTypeID As Integer = 0
    ''' <summary>
    ''' Cache for GetEziDebitRefundTypeID, which uses the same rule: zero means the value has not
    ''' been looked up yet.
    ''' </summary>
    Public EziDebitRefundTypeID As Integer = 0

    ''' <summary>
    ''' Must run on every proxy before it is used. Any key other than the two test keys, including
    ''' an empty one, sends calls to the live endpoint.
    ''' </summary>
    Private Sub SetEziUrl(eziPayment As EziPayments.PaymentExchange)
        If clsCentreDetails.EziDigitalKey = TestDigitalKey1 OrElse clsCentreDetails.EziDigitalKey = TestDigitalKey2 Then
            eziPayment.Url = "https://test.paymentxchange.com.au/PaymentExchange.asmx"
        Else
            eziPayment.Url = "https://live.paymentxchange.com.au/PaymentExchange.asmx"
        End If
    End Sub

    ''' <summary>
    ''' Returns the cached ID when it is positive. Otherwise it reads the 'Ezi Debit Payment'
    ''' classification with TypeID 3, or inserts that row when it is missing. It then calls itself
    ''' again, so the second pass reads back the stored ID and caches it.
    ''' </summary>
    Public Function GetEziDebitPaymentTypeID() As Integer
        If EziDebitPaymentTypeID > 0 Then Return EziDebitPaymentTypeID
        Dim conn As New MySqlConnection(gblConnectionString)
        Dim command As New MySqlCommand
        command.Connection = conn
        command.CommandText = "Select * From Classifications where Name = 'Ezi Debit Payment' and TypeID = 3"
        Try
            conn.Open()
            Dim dbReader As MySqlDataReader
            dbReader = command.ExecuteReader()
            ' When several rows match, only the first one returned is used.
            If dbReader.Read() Then
                EziDebitPaymentTypeID = dbReader("ID")
            Else
                ' The reader has to be closed before the same command and connection can run the
                ' insert, because the MySQL connector allows only one open reader per connection.
                dbReader.Close()
                ' The new classification gets CentreID 1, a fresh GUID and the current centre's
                ' GUID.
                command.CommandText = String.Format("Insert into Classifications (TypeID,Code,Name,CentreID,ClassificationsGuid, CentreGuid) values (3,'Ezi','Ezi Debit Payment',1,'{0}', '{1}')", Guid.NewGuid(), clsCentreDetails.CentreGUID)
                command.ExecuteNonQuery()
            End If
            ' The connection is closed before the recursive call, so each pass opens its own
            ' connection. After a successful read, the second pass returns the cached value at its
            ' first line.
            conn.Close()
            Return (GetEziDebitPaymentTypeID())
        Catch ex As Exception
            ' The connection is closed on failure too. The bare Throw passes the original
            ' exception on with its stack trace.
            conn.Close()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Works the same way as GetEziDebitPaymentTypeID, but for the 'Ezi Debit Return'
    ''' classification with TypeID 13. ReversePayment uses this ID as the RefundType of new refunds.
    ''' </summary>
    Public Function GetEziDebitRefundTypeID() As Integer
        If EziDebitRefundTypeID > 0 Then Return EziDebitRefundTypeID
        Dim conn As New MySqlConnection(gblConnectionString)
        Dim command As New MySqlCommand
        command.Connection = conn
        command.CommandText = "Select * From Classifications where Name = 'Ezi Debit Return'  and TypeID = 13"
        Try
            conn.Open()
            Dim dbReader As MySqlDataReader
            dbReader = command.ExecuteReader()
            If dbReader.Read() Then
                EziDebitRefundTypeID = dbReader("ID")
            Else
                dbReader.Close()
                command.CommandText = String.Format("Insert into Classifications (TypeID,Code,Name,CentreID,ClassificationsGuid,CentreGuid) values (13,'EziReturn','Ezi Debit Return',1,'{0}', '{1}')", Guid.NewGuid(), clsCentreDetails.CentreGUID)
                command.ExecuteNonQuery()
            End If
            conn.Close()
            Return (GetEziDebitRefundTypeID())
        Catch ex As Exception
            conn.Close()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Makes a remote call every time it is used, because nothing is cached. Only the exact,
    ''' case-sensitive reply "YES" counts as locked.
    ''' </summary>
    Public Function EziIsSystemLocked() As Boolean
        Dim ezi As New EziPayments.PaymentExchange
        SetEziUrl(ezi)
        Return ezi.IsSytemLocked(clsCentreDetails.EziDigitalKey) = "YES"
    End Function

    ''' <summary>
    ''' Adds the customer when IsNewCust is true and edits the existing one otherwise. In both calls
    ''' LastName fills two consecutive argument positions, and the empty strings fill the positions
    ''' this method does not supply.
    ''' </summary>
    Public Function EziUploadCustomer(IsNewCust As Boolean, CustRef As String,
                                 LastName As String, FirstName As String, EmailAddress As String,
                                 MobilePhoneNumber As String, StartDate As Date, IsSMSPaymentReminder As Boolean,
                                 IsSmsFailedNotification As Boolean, IsSmsExpiredCard As Boolean,
                                 LoginName As String) As Boolean
        ' The lock check runs before any change is sent, so a locked system produces an exception
        ' rather than a False result.
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If
            Dim result As String
            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            If IsNewCust = True Then

                result = ezi.AddCustomer(clsCentreDetails.EziDigitalKey, CustRef,
                                          LastName, LastName, FirstName,
                                          "", "", "", "", "", EmailAddress, MobilePhoneNumber,
                                          StartDate.ToString("yyyy-MM-dd"), IsSMSPaymentReminder, IsSmsFailedNotification, IsSmsExpiredCard, LoginName)
            Else
                result = ezi.EditCustomerDetails(clsCentreDetails.EziDigitalKey,
                                                 "", CustRef, "",
                                                  LastName, LastName, FirstName,
                                                  "", "", "", "", "", EmailAddress,
                                                  MobilePhoneNumber, IsSMSPaymentReminder, IsSmsFailedNotification, IsSmsExpiredCard, LoginName)
            End If
            ' Any reply other than "S" or "P" gives False, and the reply text itself is not passed
            ' back to the caller.
            If result <> "S" And result <> "P" Then Return False

        Catch ex As Exception
            ' Every failure, including the lock exception, is shown to the user in a message box
            ' and is then rethrown, so the caller must still handle it.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "")
            Throw

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Looks the customer up by CustRef alone, with an empty second argument. It returns the first
    ''' row of the first table, or Nothing when the reply has no tables or no rows.
    ''' </summary>
    Public Function EziGetCustomerDetails(CustRef As String) As DataRow
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If
            Dim ds As DataSet
            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            ds = ezi.GetCustomerDetails(clsCentreDetails.EziDigitalKey, "", CustRef)
            If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0)
            End If
        Catch ex As Exception
            Throw
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Sends the customer's bank account details with a fixed "YES" argument. A reply of "S" or "P"
    ''' gives True; any other reply gives False.
    ''' </summary>
    Public Function EziEditCustomerBankAccount(CustRef As String, BankAccountName As String, BankAccountBSB As String, BankAccountNumber As String) As Boolean
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If
            Dim result As String

            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            result = ezi.EditCustomerBankAccount(clsCentreDetails.EziDigitalKey, "", CustRef, BankAccountName, BankAccountBSB, BankAccountNumber, "YES", "")

            If result <> "S" And result <> "P" Then Return False
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sends the card details, with the expiry year and month as separate integers and a fixed
    ''' "YES" argument. A reply of "S" or "P" gives True.
    ''' </summary>
    Public Function EziEditCustomerCreditCard(CustRef As String, NameOnCC As String, CCNumber As String, CCExpiryYear As Integer, CCExpiryMonth As Integer) As Boolean
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If

            Dim result As String
            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            result = ezi.EditCustomerCreditCard(clsCentreDetails.EziDigitalKey, "", CustRef, NameOnCC, CCNumber, CCExpiryYear, CCExpiryMonth, "", "YES", "")

            If result <> "S" And result <> "P" Then Return False
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' AmountInCents is in whole cents, so a debit of 25.50 is passed as 2550. The debit date is
    ''' sent as yyyy-MM-dd.
    ''' </summary>
    Public Function EziAddPayment(CustRef As String, DebitDate As Date, AmountInCents As Long, PaymentReference As String) As Boolean
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If

            Dim result As String
            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            result = ezi.AddPayment(clsCentreDetails.EziDigitalKey, "", CustRef, DebitDate.ToString("yyyy-MM-dd"), AmountInCents, PaymentReference, "")
            If result <> "S" And result <> "P" Then Return False
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the raw reply string rather than a Boolean, so the caller can inspect "S", "P" or
    ''' any other text. Both exit paths return the same value.
    ''' </summary>
    Public Function EziDeletePayment(CustRef As String, PaymentRef As String) As String
        Dim result As String
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If

            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            result = ezi.DeletePayment(clsCentreDetails.EziDigitalKey, "", CustRef, PaymentRef, "", 0, "")
            If result <> "S" And result <> "P" Then Return result
        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The returned reference comes only from a new GUID, so it is different on every call whatever
    ''' arguments are given.
    ''' </summary>
    Public Function GetNewPaymentReference(ByVal ID As String, ByVal GuardianLastname As String, ByVal GuardianFirstName As String) As String
        Dim PaymentRef As String
        PaymentRef = System.Guid.NewGuid().ToString()
        Dim debugRef As String
        debugRef = Trim(UCase(ID)) & "|" & Trim(UCase(GuardianLastname)).Replace("'", "") & "|" & Trim(UCase(GuardianFirstName)).Replace("'", "")
        Return PaymentRef
    End Function

    Public Function GetPaymentDetail(PayRef As String) As DataRow
        Return Nothing
    End Function

    ''' <summary>
    ''' Fetches payments with every filter set to "ALL" and returns the first table of the reply. A
    ''' reply with no tables makes the Tables(0) access throw.
    ''' </summary>
    Public Function GetPaymentsSince(dateFrom As Date, dateTo As Date) As DataTable
        Try
            If EziIsSystemLocked() Then
                Throw New Exception("Ezi Payment System is Locked. Please try after sometime")
            End If
            Dim ezi As New EziPayments.PaymentExchange
            SetEziUrl(ezi)
            Dim fromdate As String = ""
            Dim toDate As String = ""
            Dim datetype As String = ""
            ' In VB a Date compared with Nothing is compared with its default minimum value, so an
            ' unset dateFrom sends no lower bound and no date type.
            If dateFrom <> Nothing Then
                fromdate = dateFrom.ToString("yyyy-MM-dd")
                datetype = "PAYMENT"
            End If
            ' Setting either bound makes the date type "PAYMENT". For example, if only dateFrom is
            ' set, fromdate is that date, toDate falls back to today and the type is "PAYMENT". If
            ' neither bound is set, all three strings stay empty.
            If dateTo <> Nothing Then
                toDate = dateTo.ToString("yyyy-MM-dd")
                datetype = "PAYMENT"
            ElseIf datetype <> "" Then
                toDate = Today.ToString("yyyy-MM-dd")
            End If
            GetPaymentsSince = ezi.GetPaymentsEx(clsCentreDetails.EziDigitalKey, "ALL", "ALL", "ALL", "", fromdate, toDate, datetype, "", "").Tables(0)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' row is one returned payment from the service, and dtEziPayment holds the local EziPayment
    ''' rows that it settled. The returned amount, less the customer fee, is spread over the
    ''' eligible local rows in table order, and each share gets a LATE RETURN row and a reversal.
    ''' Any amount left over is stored as an UNALLOC row, and all of it commits or rolls back
    ''' together.
    ''' </summary>
    Public Sub ProcessLateReturn(row As DataRow, dtEziPayment As DataTable)
        Dim IsLateReturnProcessed = False
        Dim LateReturnPayRow As DataRow = Nothing
        Dim EziPayId As Integer
        Dim ChildID As Integer
        Dim FamilyID As Integer
        Dim TransID As Integer
        Dim Amount As Decimal = 0
        ' Both values are taken as absolute values, so the sign the service uses does not matter.
        ' For example, a PaymentAmount of 100.00 with a customer fee of 1.50 leaves 98.50 to
        ' spread.
        Dim amountToReverse As Decimal = Math.Abs(CDec(row("PaymentAmount"))) - Math.Abs(DecCheck(row("TransactionFeeCustomer")))
        ' Every reversal made in this call is filed under the week derived from the settlement
        ' date.
        Dim YW As String = clsYearWeekDates.getYearWeekNumber(row("SettlementDate"), 0)
        ' RcptID and RcptNo are passed ByRef to ReversePayment. The first reversal creates a
        ' Refunds record and writes its ID back here, so later reversals in the same call add to
        ' that same refund.
        Dim RcptID As Integer = 0
        Dim RcptNo As Integer = 0


        Dim conn As New MySqlConnection
        Dim tran As MySqlTransaction = Nothing
        conn.ConnectionString = gblConnectionString
        Dim sql As String
        Try
            conn.Open()
            ' ReversePayment receives this connection and transaction and never commits itself.
            ' The Commit below covers every insert and update made in this call.
            tran = conn.BeginTransaction

            For Each dbRow As DataRow In dtEziPayment.Rows
                ' Only rows in the UNALLOC, UPLOADED or COMPLETED status take part; rows in any
                ' other status, including LATE RETURN rows, are skipped.
                If dbRow("EziKMStatus").ToString = "UNALLOC" Or dbRow("EziKMStatus").ToString = "UPLOADED" Or dbRow("EziKMStatus").ToString = "COMPLETED" Then
                    Dim i = 0
                    Dim currentRow As DataRow = Nothing

                    LateReturnPayRow = Nothing
                    ' These values are reset for each local row, so a match found for one child
                    ' does not carry over to the next.
                    IsLateReturnProcessed = False
                    ChildID = dbRow("ChildID")
                    FamilyID = dbRow("FamilyID")

                    ' Scans the whole table for an existing LATE RETURN row with the same Ezi
                    ' payment ID and child, and the last match wins. The IsDBNull test runs first
                    ' so that rows without a payment ID are never compared.
                    While i < dtEziPayment.Rows.Count
                        currentRow = dtEziPayment.Rows(i)
                        If Not IsDBNull(currentRow("EziPaymentID")) AndAlso currentRow("EziPaymentID") = row("PaymentID") AndAlso
                            currentRow("ChildID") = dbRow("ChildID") AndAlso currentRow("EziKMStatus").ToString = "LATE RETURN" Then
                            IsLateReturnProcessed = True
                            LateReturnPayRow = currentRow
                        End If
                        i = i + 1
                    End While
                    If LateReturnPayRow IsNot Nothing Then
                        EziPayId = LateReturnPayRow("ID")
                    End If
                    ' A child whose return is already recorded gets no new row and no reversal.
                    ' This makes a repeated run over the same returned payment skip the children
                    ' it has already handled.
                    If Not IsLateReturnProcessed Then


                        Try

                            Dim cmd As New MySqlCommand
                            cmd.Connection = conn
                            cmd.Transaction = tran
                            ' The parameters are added in the same order as the columns after
                            ' EziKMStatus, so keep the two lists aligned when changing either one.
                            cmd.CommandText = "insert into EziPayment (EziKMStatus,EziPaymentAmount,EziDebitDate,EziPaymentID,EziPaymentMethod,EziCustomerAmount,EziSetupFee,EziTranFeeClient,EziTranFeeCust,EziSettlementDate, EziInvoiceID,EziPaymentStatus,EziBankReturnCode,EziBankFailedReason,EziPaymentReference,EziUploadDate,ChildID,FamilyID,FamilyReference) Values('LATE RETURN',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                            cmd.Parameters.Clear()
                            ' The stored amount is the local row's amount negated; for example, a
                            ' row of 40.00 gives -40.00.
                            cmd.Parameters.Add("EziPaymentAmount", OleDbType.Currency, 0).Value = dbRow("EziPaymentAmount") * -1
                            cmd.Parameters.Add("EziDebitDate", OleDbType.VarChar, 20).Value = row("DebitDate")
                            cmd.Parameters.Add("EziPaymentID", OleDbType.VarChar, 100).Value = row("PaymentID")
                            cmd.Parameters.Add("EziPaymentMethod", OleDbType.VarChar, 5).Value = row("PaymentMethod")
                            cmd.Parameters.Add("EziCustomerAmount", OleDbType.Currency, 0).Value = row("PaymentAmount")
                            cmd.Parameters.Add("EziSetupFee", OleDbType.Currency, 0).Value = row("SetupFee")
                            cmd.Parameters.Add("EziTranFeeClient", OleDbType.Currency, 0).Value = row("TransactionFeeClient")
                            cmd.Parameters.Add("EziTranFeeCust", OleDbType.Currency, 0).Value = row("TransactionFeeCustomer")
                            cmd.Parameters.Add("EziSettlementDate", OleDbType.VarChar, 20).Value = row("SettlementDate")
                            cmd.Parameters.Add("EziInvoiceID", OleDbType.VarChar, 50).Value = row("InvoiceID")
                            cmd.Parameters.Add("EziPaymentStatus", OleDbType.VarChar, 2).Value = row("PaymentStatus")
                            cmd.Parameters.Add("EziBankReturnCode", OleDbType.Integer, 0).Value = row("BankReturnCode")
                            cmd.Parameters.Add("EziBankFailedReason", OleDbType.VarChar, 100).Value = row("BankFailedReason")
                            cmd.Parameters.Add("EziPaymentReference", OleDbType.VarChar, 100).Value = row("PaymentReference")
                            cmd.Parameters.Add("EziUploadDate", OleDbType.Date, 0).Value = row("SettlementDate")  'UploadBatch freeze the date currently
                            cmd.Parameters.Add("ChildID", OleDbType.Integer, 0).Value = dbRow("ChildID")
                            cmd.Parameters.Add("FamilyID", OleDbType.Integer, 0).Value = dbRow("FamilyID")
                            cmd.Parameters.Add("FamilyReference", OleDbType.VarChar, 100).Value = row("YourSystemReference")
                            cmd.ExecuteNonQuery()
                            'GET Transaction Id 
                            cmd.CommandText = "select * from EziPayment where EziPaymentID = @PaymentID and ChildID = " & dbRow("ChildID") & " order by ID desc"
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@PaymentID", row("PaymentID").ToString)
                            Dim reader As MySqlDataReader = cmd.ExecuteReader()
                            If reader.Read() Then
                                EziPayId = reader("ID")
                            End If
                            reader.Close()
                        Catch ex As Exception
                            Throw
                        End Try
                    End If

                    ' Each row's share is capped at its own amount. For example, with 98.50 to
                    ' reverse over rows of 40.00 and 70.00, the shares are 40.00 and then 58.50.
                    If amountToReverse >= dbRow("EziPaymentAmount") Then
                        Amount = dbRow("EziPaymentAmount")
                    Else
                        Amount = amountToReverse
                    End If

                    ' The share is deducted even when the row already had a LATE RETURN.
                    ' Already-handled rows therefore still use up their part, and that part is not
                    ' counted again in the UNALLOC leftover.
                    amountToReverse = amountToReverse - Amount
                    ' Once the remaining amount reaches zero, each later row still gets a LATE
                    ' RETURN row but gets no reversal.
                    If Not IsLateReturnProcessed AndAlso Amount > 0 Then
                        ReversePayment(EziPayId, ChildID, FamilyID, RcptID, RcptNo, YW, Amount, row("PaymentReference"), row("SettlementDate"), conn, tran)
                    End If

                End If
            Next
            'Insert Unallocated row
            If (amountToReverse > 0) Then
                ' The leftover is stored negated and without a child, family or family reference.
                ' For example, 98.50 spread over a single 40.00 row leaves 58.50, which is stored
                ' as -58.50.
                Dim cmd As New MySqlCommand
                cmd.Connection = conn
                cmd.Transaction = tran
                cmd.CommandText = "insert into EziPayment (EziKMStatus,EziPaymentAmount,EziDebitDate,EziPaymentID,EziPaymentMethod,EziCustomerAmount,EziSetupFee,EziTranFeeClient,EziTranFeeCust,EziSettlementDate, EziInvoiceID,EziPaymentStatus,EziBankReturnCode,EziBankFailedReason,EziPaymentReference,EziUploadDate) Values('UNALLOC',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.Add("EziPaymentAmount", OleDbType.Currency, 0).Value = amountToReverse * -1
                cmd.Parameters.Add("EziDebitDate", OleDbType.VarChar, 20).Value = row("DebitDate")
                cmd.Parameters.Add("EziPaymentID", OleDbType.VarChar, 100).Value = row("PaymentID")
                cmd.Parameters.Add("EziPaymentMethod", OleDbType.VarChar, 5).Value = row("PaymentMethod")
                cmd.Parameters.Add("EziCustomerAmount", OleDbType.Currency, 0).Value = row("PaymentAmount")
                cmd.Parameters.Add("EziSetupFee", OleDbType.Currency, 0).Value = row("SetupFee")
                cmd.Parameters.Add("EziTranFeeClient", OleDbType.Currency, 0).Value = row("TransactionFeeClient")
                cmd.Parameters.Add("EziTranFeeCust", OleDbType.Currency, 0).Value = row("TransactionFeeCustomer")
                cmd.Parameters.Add("EziSettlementDate", OleDbType.VarChar, 20).Value = row("SettlementDate")
                cmd.Parameters.Add("EziInvoiceID", OleDbType.VarChar, 50).Value = row("InvoiceID")
                cmd.Parameters.Add("EziPaymentStatus", OleDbType.VarChar, 2).Value = row("PaymentStatus")
                cmd.Parameters.Add("EziBankReturnCode", OleDbType.Integer, 0).Value = row("BankReturnCode")
                cmd.Parameters.Add("EziBankFailedReason", OleDbType.VarChar, 100).Value = row("BankFailedReason")
                cmd.Parameters.Add("EziPaymentReference", OleDbType.VarChar, 100).Value = row("PaymentReference")
                cmd.Parameters.Add("EziUploadDate", OleDbType.Date, 0).Value = row("SettlementDate") ' UploadBatch freeze the date currently
                cmd.ExecuteNonQuery()

            End If
            tran.Commit()
            conn.Close()
        Catch ex As Exception
            ' The rollback undoes the LATE RETURN and UNALLOC rows and every reversal made by
            ' ReversePayment. It does not undo a classification inserted by
            ' GetEziDebitRefundTypeID, because that insert runs on a separate connection.
            If tran IsNot Nothing Then
                tran.Rollback()
            End If
            conn.Close()
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Books one refund share on the caller's connection and transaction, without committing. It
    ''' reuses or creates a Refunds record, adds an EntryType 3 transaction and refreshes the refund
    ''' and CCBSummary totals, then links the EziPayment row to the new transaction.
    ''' </summary>
    Sub ReversePayment(EziPayId As Integer, ChildID As Integer, FamilyID As Integer, ByRef RcptID As Integer, ByRef RcptNo As Integer, YW As String, Amount As Decimal, PayRef As String, RcptDate As Date, conn As MySqlConnection, tran As MySqlTransaction)
        Dim Description As String
        Dim UseGUID As Boolean = True
        Dim sql As String
        Dim rdr As IDataReader
        Dim IsNewRec As Boolean = False
        Dim IsNewSum As Boolean = False
        Try

            ' A positive RcptID is only trusted if the refund still exists. Otherwise RcptID is
            ' set to -1, which forces a new refund to be created.
            If RcptID > 0 Then
                Dim recExists As Boolean = False
                sql = "select * from Refunds where ID = " & RcptID
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
                ' When the refund exists, RcptNo is refreshed from the stored record, so the
                ' caller's value is kept in step.
                If rdr.Read() Then recExists = True : RcptNo = NumCheck(rdr("RefundNo"))
                rdr.Close()

                If Not recExists Then RcptID = -1
            End If

            ' A new refund number is one more than what NumCheck returns for the highest RefundNo
            ' in the table.
            If RcptID <= 0 Then
                RcptNo = 1
                sql = "select max(RefundNo) from Refunds"
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
                If rdr.Read() Then RcptNo = NumCheck(rdr(0)) : RcptNo = RcptNo + 1
                rdr.Close()
            End If
            If RcptID <= 0 Then
                IsNewRec = True
                ' The GUID lets the new row be found again after the insert, which is how its ID
                ' is obtained below.
                Dim tempGUID As String = System.Guid.NewGuid.ToString
                Dim cmd As MySqlCommand
                sql = "insert into Refunds ({0}) values ({1})"
                ' The column and value lists are built up through the MakeSql calls and finished
                ' by CleanSql before the statement runs.
                MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", False, True)
                MakeSql(sql, "ChgUser", 0, False, False)
                MakeSql(sql, "RefundNo", RcptNo, False, False)
                MakeSql(sql, "RefundDate", "'" & RcptDate.ToString & "'", False, False)
                ' On first use this lookup may open its own connection and insert a classification
                ' outside the caller's transaction.
                MakeSql(sql, "RefundType", GetEziDebitRefundTypeID(), False, False)
                MakeSql(sql, "TotalAmount", Amount, False, False)
                MakeSql(sql, "YearWeek", "'" & YW & "'", False, False)
                MakeSql(sql, "[GUID]", "'" & tempGUID & "'", False, False)
                MakeSql(sql, "FamilyID", FamilyID, False, False)

                CleanSql(sql)
                cmd = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
                cmd.ExecuteNonQuery()
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "select ID from Refunds where GUID = '" & tempGUID & "'"}.ExecuteReader
                ' If the new refund cannot be read back, the exception makes ProcessLateReturn
                ' roll back everything in the transaction.
                If rdr.Read() Then RcptID = rdr(0) Else Throw New Exception("Expected ReceiptID")
                rdr.Close()
            End If

            Description = ""

            Dim TransGUID As String = ""
            TransGUID = System.Guid.NewGuid.ToString
            sql = "insert into Transactions ({0}) values({1})"

            ' UseGUID is always True here, so the Not UseGUID argument is always False, the same
            ' as in the insert calls above.
            UseGUID = True
            MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", Not UseGUID, True)
            MakeSql(sql, "ChgUser", 0, Not UseGUID, False)
            MakeSql(sql, "ChildID", ChildID, Not UseGUID, False)
            MakeSql(sql, "FamilyID", FamilyID, Not UseGUID, False)
            MakeSql(sql, "YearWeek", "'" & YW & "'", Not UseGUID, False)

            MakeSql(sql, "EntryID", RcptID, Not UseGUID, False)
            MakeSql(sql, "EntryType", 3, Not UseGUID, False)
            MakeSql(sql, "Amount", Amount, Not UseGUID, False)
            MakeSql(sql, "Description", "'Ezi Debit Return'", Not UseGUID, False)
            ' The payment reference is bound as the @PayRef parameter below rather than written
            ' into the statement.
            MakeSql(sql, "EziPaymentReference", "@PayRef", Not UseGUID, False)
            ' The date format uses escaped slashes, so the separator is always "/" whatever the
            ' regional settings are.
            MakeSql(sql, "TransDate", "'" & RcptDate.ToString("yyyy\/MM\/dd") & "'", Not UseGUID, False)

            If UseGUID Then MakeSql(sql, "[GUID]", "'" & TransGUID & "'", False, False)
            CleanSql(sql)
            Dim cmd2 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
            cmd2.Parameters.AddWithValue("@PayRef", PayRef)
            cmd2.ExecuteNonQuery()

            Dim transID As Integer = 0
            If UseGUID Then

                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "select ID from Transactions where GUID = '" & TransGUID & "'"}.ExecuteReader
                If rdr.Read() Then transID = rdr(0) Else Throw New Exception("Expected TransactionID")
                rdr.Close()
            End If

            ' A reused refund has its TotalAmount recalculated from all of its EntryType 3
            ' transactions and its FamilyID reset. A new refund already holds Amount from its
            ' insert.
            If Not IsNewRec Then
                sql = "update refunds set Refunds.TotalAmount = DSum (""Amount"", ""Transactions"", ""EntryID="" & Refunds.ID  & "" and EntryType=3""), FamilyID = " & FamilyID & " where Refunds.ID = {0}"
                sql = String.Format(sql, RcptID)
                Dim cmd5 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
                cmd5.ExecuteNonQuery()
            End If

            ' Looks for the summary row of this child and week to decide below between inserting a
            ' new row and updating the existing one.
            sql = "SELECT * FROM CCBSummary WHERE CCBSummary.YearWeek='{0}' AND CCBSummary.ChildID={1}"
            sql = String.Format(sql, YW, ChildID)
            rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
            Dim sumID As Integer = -1
            If rdr.Read() Then
                IsNewSum = False
                sumID = rdr("ID")
            Else
                IsNewSum = True
            End If
            rdr.Close()

            ' A new summary row starts with RefundGiven equal to this share. An existing row is
            ' recalculated from all of the child's EntryType 3 transactions in that week.
            If IsNewSum Then
                sql = "insert into CCBSummary ({0}) values({1})"

                MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", False, True)
                MakeSql(sql, "ChgUser", 0, False, False)
                MakeSql(sql, "ChildID", ChildID, False, False)
                MakeSql(sql, "YearWeek", "'" & YW & "'", False, False)
                MakeSql(sql, "FamilyID", FamilyID, False, False)
                MakeSql(sql, "RefundGiven", Amount, False, False)
                CleanSql(sql)
            Else
                sql = "update CCBSummary Set RefundGiven = DSum(""Amount"",""Transactions"",""YearWeek='{0}' and EntryType=3 and ChildID={1}"") where ID = " & sumID
                sql = String.Format(sql, YW, ChildID)
            End If
            Dim cmd6 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
            cmd6.ExecuteNonQuery()

            ' Links the EziPayment row, normally the LATE RETURN row just inserted, to the
            ' transaction created above.
            Dim cmd7 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "update EziPayment set TransactionID = " & transID & " where ID = " & EziPayId}
            cmd7.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Books one Ezi payment on the receipt side in its own transaction, which is committed here.
    ''' An existing transaction given by TransID is updated and keeps its receipt; otherwise a new
    ''' transaction is inserted. The EziPayment row is then stamped with the transaction ID and set
    ''' to COMPLETED.
    ''' </summary>
    Sub CreateOrUpdateTransaction(EziPayId As Integer, TransID As Integer, ByRef RcptID As Integer, ByRef RcptNo As Integer, ChildID As Integer, FamilyID As Integer, YW As String, Amount As Decimal, PayRef As String, RcptDate As Date)
        Dim Description As String
        Dim UseGUID As Boolean = True
        Dim sql As String
        Dim rdr As IDataReader
        Dim IsNewRec As Boolean = False
        Dim IsNewSum As Boolean = False
        Dim conn As New MySqlConnection
        Dim tran As MySqlTransaction = Nothing
        Try
            conn.ConnectionString = gblConnectionString
            conn.Open()
            tran = conn.BeginTransaction

            If TransID <= 0 AndAlso Trim(PayRef) <> "" Then
                Dim EntryID As Long
                sql = "Select EntryID from Transactions where EziPaymentReference = @PayRef"
                Dim refCmd As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
                refCmd.Parameters.AddWithValue("@PayRef", Trim(PayRef))
                rdr = refCmd.ExecuteReader
                If rdr.Read Then
                    If NumCheck(rdr("EntryID")) > 0 Then
                        EntryID = NumCheck(rdr("EntryID"))
                    End If
                End If
                rdr.Close()
                Dim tempCount As Integer = GetData("Count(ID)", "EziPayment", "EziPaymentReference = '" & MySqlHelper.EscapeString(Trim(PayRef)) & "'")
            End If

            ' When TransID points to an existing row, UseGUID becomes False, so that row is
            ' updated. Its EntryID then replaces the RcptID passed in.
            If TransID > 0 Then
                sql = "Select * From Transactions Where ID = " & TransID
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
                If rdr.Read Then
                    UseGUID = False
                    If NumCheck(rdr("EntryID")) > 0 Then
                        RcptID = NumCheck(rdr("EntryID"))
                    End If
                End If
                rdr.Close()

            End If
            ' A receipt ID that no longer exists becomes -1, which leads to a new receipt numbered
            ' one more than the current highest receipt number.
            If RcptID > 0 Then
                Dim recExists As Boolean = False
                sql = "select * from Receipt where ID = " & RcptID
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
                If rdr.Read() Then recExists = True : RcptNo = NumCheck(rdr("ReceiptNo"))
                rdr.Close()
                If Not recExists Then RcptID = -1
            End If
            If RcptID <= 0 Then
                RcptNo = 1
                sql = "select max(receiptno) from receipt"
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
                If rdr.Read() Then RcptNo = NumCheck(rdr(0)) : RcptNo = RcptNo + 1
                rdr.Close()
            End If
            ' A new receipt starts with TotalAmount equal to this payment and takes its
            ' PaymentType from GetEziDebitPaymentTypeID.
            If RcptID <= 0 Then
                IsNewRec = True
                Dim tempGUID As String = System.Guid.NewGuid.ToString
                Dim cmd As MySqlCommand
                sql = "insert into Receipt ({0}) values ({1})"
                MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", False, True)
                MakeSql(sql, "ChgUser", 0, False, False)
                MakeSql(sql, "ReceiptNo", RcptNo, False, False)
                MakeSql(sql, "ReceiptDate", "'" & RcptDate.ToString & "'", False, False)
                MakeSql(sql, "Description", "'Ezi Debit Payment'", False, False)
                MakeSql(sql, "PaymentType", GetEziDebitPaymentTypeID(), False, False)
                MakeSql(sql, "TotalAmount", Amount, False, False)
                MakeSql(sql, "YearWeek", "'" & YW & "'", False, False)
                MakeSql(sql, "BankID", 0, False, False)
                MakeSql(sql, "ReceiptGUID", "'" & tempGUID & "'", False, False)
                MakeSql(sql, "FamilyID", FamilyID, False, False)

                CleanSql(sql)
                cmd = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
                cmd.ExecuteNonQuery()
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "select ID from Receipt where ReceiptGUID = '" & tempGUID & "'"}.ExecuteReader
                If rdr.Read() Then RcptID = rdr(0) Else Throw New Exception("Expected ReceiptID")
                rdr.Close()
            End If

            Dim TransGUID As String = ""

            ' The same MakeSql calls serve both the insert form and the update form, because their
            ' fourth argument follows Not UseGUID.
            If UseGUID Then
                TransGUID = System.Guid.NewGuid.ToString
                sql = "insert into Transactions ({0}) values({1})"
            Else
                sql = "update Transactions set {0} where ID = " & TransID
            End If
            MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", Not UseGUID, True)
            MakeSql(sql, "ChgUser", 0, Not UseGUID, False)
            MakeSql(sql, "ChildID", ChildID, Not UseGUID, False)
            MakeSql(sql, "FamilyID", FamilyID, Not UseGUID, False)
            MakeSql(sql, "YearWeek", "'" & YW & "'", Not UseGUID, False)

            MakeSql(sql, "EntryID", RcptID, Not UseGUID, False)
            MakeSql(sql, "EntryType", 1, Not UseGUID, False)
            MakeSql(sql, "Amount", Amount, Not UseGUID, False)
            ' The description carries the receipt number; receipt 57, for example, gives 'Ezi
            ' Debit Payment Rec 57'.
            MakeSql(sql, "Description", "'Ezi Debit Payment Rec " & RcptNo & "'", Not UseGUID, False)
            MakeSql(sql, "EziPaymentReference", "@PayRef", Not UseGUID, False)
            MakeSql(sql, "TransDate", "'" & RcptDate.ToString("yyyy\/MM\/dd") & "'", Not UseGUID, False)

            If UseGUID Then MakeSql(sql, "[TransactionsGUID]", "'" & TransGUID & "'", False, False)
            CleanSql(sql)
            Dim cmd2 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
            cmd2.Parameters.AddWithValue("@PayRef", PayRef)
            cmd2.ExecuteNonQuery()

            ' Only a newly inserted transaction needs to be read back by its GUID. In the update
            ' path TransID is already known.
            If UseGUID Then
                rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "select ID from Transactions where TransactionsGUID = '" & TransGUID & "'"}.ExecuteReader
                If rdr.Read() Then TransID = rdr(0) Else Throw New Exception("Expected TransactionID")
                rdr.Close()
            End If

            ' A reused receipt has its TotalAmount recalculated from all of its EntryType 1
            ' transactions.
            If Not IsNewRec Then
                sql = "Update Receipt set Receipt.TotalAmount = DSum (""Amount"", ""Transactions"", ""EntryID="" & Receipt.ID  & "" and EntryType=1""), FamilyID = " & FamilyID & " where Receipt.ID = {0}"
                sql = String.Format(sql, RcptID)
                Dim cmd5 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
                cmd5.ExecuteNonQuery()
            End If

            sql = "SELECT * FROM CCBSummary WHERE CCBSummary.YearWeek='{0}' AND CCBSummary.ChildID={1}"
            sql = String.Format(sql, YW, ChildID)
            rdr = New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}.ExecuteReader
            Dim sumID As Integer = -1
            If rdr.Read() Then
                IsNewSum = False
                sumID = rdr("ID")
            Else
                IsNewSum = True
            End If
            rdr.Close()

            ' A new summary row records AmountPaid and the receipt number. An existing row has
            ' AmountPaid recalculated from the child's EntryType 1 transactions in that week.
            If IsNewSum Then
                sql = "insert into CCBSummary ({0}) values({1})"

                MakeSql(sql, "ChgDate", "'" & Today.ToString & "'", False, True)
                MakeSql(sql, "ChgUser", 0, False, False)
                MakeSql(sql, "ChildID", ChildID, False, False)
                MakeSql(sql, "YearWeek", "'" & YW & "'", False, False)
                MakeSql(sql, "FamilyID", FamilyID, False, False)
                MakeSql(sql, "AmountPaid", Amount, False, False)
                MakeSql(sql, "ReceiptNo", RcptNo, False, False)
                CleanSql(sql)
            Else
                sql = "update CCBSummary Set AmountPaid = DSum(""Amount"",""Transactions"",""YearWeek='{0}' and EntryType=1 and ChildID={1}"") where ID = " & sumID
                sql = String.Format(sql, YW, ChildID)
            End If
            Dim cmd6 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = sql}
            cmd6.ExecuteNonQuery()

            ' COMPLETED is one of the statuses that ProcessLateReturn later treats as eligible
            ' when a payment comes back.
            Dim cmd7 As New MySqlCommand With {.Connection = conn, .Transaction = tran, .CommandText = "update EziPayment set TransactionID = " & TransID & ", EziKMStatus = 'COMPLETED' where ID = " & EziPayId}
            cmd7.ExecuteNonQuery()
            tran.Commit()
        Catch ex As Exception
            ' On failure everything done here is rolled back and the error is passed on to the
            ' caller.
            If tran IsNot Nothing Then
                tran.Rollback()
            End If
            Throw
        Finally
            ' The connection is closed on both the success path and the failure path.
            conn.Close()
        End Try

    End Sub

    Private Sub UpdateSummaryTotal(YW As String, CHILDID As Integer, Conn As MySqlConnection)
    End Sub
End Module
