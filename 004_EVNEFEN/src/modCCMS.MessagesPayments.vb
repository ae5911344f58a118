' Fetches CCMS messages and payments for a CCB approval from web services, then saves the ones not
' already stored into MySQL tables. Both fetch functions set up their service proxy the same way:
' a username-over-transport policy, a username token from clsCentreDetails, the shared
' gblFaCSIA_URL and SetProxy. They then fill the request with a new transaction id and
' gblSourceSystemCode. A call counts as successful only when its ReturnMessage is "OK". The whole
' target table is then loaded and new rows are written one at a time, deduplicated by id. LogProxy
' appends error text to a log file beside the executable.
Imports System.Data.SqlClient
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports Microsoft.Web.Services3.Security
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography.X509Certificates
Imports Microsoft.Web.Services3
Imports System.IO
Imports EVNEFEN.Utilities
Imports EVNEFEN.CCMSRemittanceInterface
Imports MTGCCombobox.cCombo
Partial Module modCCMS

#Region " CCMS Subroutines "

#Region "Messages"

    Public Function RetrieveMessagesByDate(SelectedCCBApprovalID As String, startDate As DateTime, endDate As DateTime) As Boolean
        Dim ccmsPolicy As Policy
        Dim wsMessageInterface As CCMSMessageInterface.FaCSIAMessageInterface
        Dim outputstatus As Boolean

        Dim Inputs As CCMSMessageInterface.RetrieveMessages_Input
        Dim Outputs As CCMSMessageInterface.RetrieveMessages_Output
        Dim MessageReturn As CCMSMessageInterface.Message
        Dim UtnToken As Security.Tokens.UsernameToken
        Dim MessageIndex As Integer
        Dim Counter As Integer

        ccmsPolicy = New Policy()
        ' The policy carries a username token with the request; it must be attached through
        ' SetPolicy before RetrieveMessages is called.
        ccmsPolicy.Assertions.Add(New UsernameOverTransportAssertion())

        wsMessageInterface = New CCMSMessageInterface.FaCSIAMessageInterface

        Inputs = New CCMSMessageInterface.RetrieveMessages_Input
        Outputs = New CCMSMessageInterface.RetrieveMessages_Output
        MessageReturn = New CCMSMessageInterface.Message

        ' With PasswordOption.SendPlainText, the token holds the password itself rather than a
        ' digest.
        UtnToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        Try

            '' CCMS Connection details
            wsMessageInterface.SetClientCredential(UtnToken)
            wsMessageInterface.Url = gblFaCSIA_URL
            wsMessageInterface.SetClientCredential(UtnToken) 'Specify username and password to submit
            wsMessageInterface.SetPolicy(ccmsPolicy)
            ' SetProxy is applied to the configured service object before any request is built.
            SetProxy(wsMessageInterface)

            ''' Provide Sender credentials
            Inputs.TransactionId = Guid.NewGuid.ToString
            ' Each call gets a fresh GUID, so every request carries its own transaction id.
            Inputs.SourceSystemCode = gblSourceSystemCode
            Inputs.CCBApprovalId = SelectedCCBApprovalID
            Inputs.OnlyNewMessages = "N"
            ' PageSize is sent as the string "30", not as a number.
            Inputs.PageSize = CStr(30)
            Inputs.StartDate = startDate
            Inputs.StartDateSpecified = True

            ' #12:00:00 AM# is the default Date value, so an unset endDate is read as "up to
            ' today"; for example, passing Nothing for endDate sends Today as EndDate.
            If endDate = #12:00:00 AM# Then
                endDate = Today
            End If
            Inputs.EndDate = endDate
            Inputs.EndDateSpecified = True

            SetProxy(wsMessageInterface)
        Catch SoAPError As Exception
            ' Exit Function returns the implicit function value, which is False because nothing
            ' has assigned it yet.
            MsgBox(SoAPError.Message)
            Exit Function
        End Try
            Try
                ''' SEND Message 
                Outputs = wsMessageInterface.RetrieveMessages(Inputs)
            Catch SoAPError As Exception
                MsgBox(SoAPError.Message)
                ' The service error is also appended to the proxy log through LogProxy.
                LogProxy("Error retrieving message" & SoAPError.Message)
                Exit Function
            End Try

            ''''Save return message to database 
            Using sqlConn = New MySqlConnection(gblConnectionString)
            ' The connection is opened before ReturnMessage is checked, so it is opened even when
            ' nothing will be saved.
            sqlConn.Open()

            Counter = 0
        ' Any ReturnMessage other than "OK" leads to the "No New Messages" box, and the function
        ' returns False because outputstatus was never set.
        If Outputs.ReturnMessage.ToString() = "OK" Then

            outputstatus = True
            ''''Save return message to database 
            Dim mySqlAdapter = New MySqlDataAdapter("Select * From CCMSMessages ", sqlConn)
            Using mySqlAdapter
                ' The command builder produces the INSERT command from the SELECT, which
                ' mySqlAdapter.Update needs in order to write the new rows.
                Dim mySqlBuilder = New MySqlCommandBuilder(mySqlAdapter)
                Using ds = New DataSet("Messages")
                    ' FillSchema loads the column types and key from the database before Fill, so
                    ' rows created with NewRow match the stored table.
                    mySqlAdapter.FillSchema(ds, SchemaType.Source, "CCMSMessages")
                    mySqlAdapter.Fill(ds, "CCMSMessages")
                    Dim dtInvoices As DataTable = ds.Tables("CCMSMessages")

                    Try
                        For MessageIndex = 0 To Outputs.ListOfMessages.Length - 1
                            ' The duplicate check runs against the in-memory copy of CCMSMessages;
                            ' for example, if 30 messages come back and 28 are already stored, 2
                            ' rows are inserted and Counter ends at 2.
                            If dtInvoices.Select("MessageId = '" & Outputs.ListOfMessages(MessageIndex).MessageId & "'").Length = 0 Then
                                Dim drDatarow As DataRow = dtInvoices.NewRow()
                                drDatarow("CCBApprovalID") = Outputs.ListOfMessages(MessageIndex).CCBApprovalId
                                drDatarow("MessageID") = Outputs.ListOfMessages(MessageIndex).MessageId
                                drDatarow("Generated") = Outputs.ListOfMessages(MessageIndex).Generated
                                drDatarow("Source") = Outputs.ListOfMessages(MessageIndex).Source
                                drDatarow("SourceID") = Outputs.ListOfMessages(MessageIndex).SourceId
                                drDatarow("Type") = Outputs.ListOfMessages(MessageIndex).Type
                                drDatarow("DateofEffect") = Outputs.ListOfMessages(MessageIndex).DateOfEffect
                                drDatarow("Comments") = Outputs.ListOfMessages(MessageIndex).Comments
                                drDatarow("DateReceived") = Date.Now()

                                dtInvoices.Rows.Add(drDatarow)
                                ' Each new row is written at once, and AcceptChanges marks it
                                ' unchanged, so the next Update sends only the next new row.
                                mySqlAdapter.Update(ds, "CCMSMessages")
                                ds.Tables("CCMSMessages").AcceptChanges()
                                Counter = Counter + 1
                            End If
                        Next MessageIndex
                    Catch ex As Exception
                        ' An error stops the remaining messages, but rows already written stay in
                        ' the database, and the count box below still reports them.
                        outputstatus = False

                        MsgBox(ex.Message & " " & ex.Source)
                    End Try
                    dtInvoices.Dispose()
                End Using
            End Using
            ' Counter counts only inserted rows, not every message returned.
            MsgBox(CStr(Counter) & " New Messages have been Received  ", MsgBoxStyle.Information, "Messages")
        Else
            MsgBox("No New Messages ", MsgBoxStyle.Information, "Messages")
        End If
            End Using

        Return outputstatus
    End Function

    Public Function PaymentsForCCBApproval(CCBApprovalId As String, FromDate As Date, ToDate As DateTime) As Boolean
        Dim ccmsPolicy As Policy
        Dim wsRemittanceInterface As CCMSRemittanceInterface.FaCSIARemittanceInterface
        Dim Counter As Integer

        Dim Inputs As CCMSRemittanceInterface.QueryPayments_Input
        Dim Outputs As CCMSRemittanceInterface.QueryPayments_Output
        Dim DatasetClass As CCMSDatasets.InvoicePaymentsDataTable
        Dim PaymentsRow As CCMSDatasets.InvoicePaymentsRow
        Dim X509Sender As Security.Tokens.UsernameToken


        ccmsPolicy = New Policy()
        ' Same proxy set-up as for messages: the policy, token, URL and SetProxy are all applied
        ' before the request is sent.
        ccmsPolicy.Assertions.Add(New UsernameOverTransportAssertion())


        wsRemittanceInterface = New CCMSRemittanceInterface.FaCSIARemittanceInterface
        Inputs = New CCMSRemittanceInterface.QueryPayments_Input
        Outputs = New CCMSRemittanceInterface.QueryPayments_Output

        X509Sender = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        ''' Specify username and password to submit

        wsRemittanceInterface.Url = gblFaCSIA_URL
        wsRemittanceInterface.SetClientCredential(X509Sender)
        wsRemittanceInterface.SetPolicy(ccmsPolicy)
        SetProxy(wsRemittanceInterface)
        ''' Provide Sender credentials
        Inputs.TransactionId = Guid.NewGuid.ToString
        Inputs.SourceSystemCode = gblSourceSystemCode
        Inputs.CCBApprovalId = CCBApprovalId
        ' The Specified flag must be True; otherwise the generated proxy leaves UpdatedSince out
        ' of the request.
        Inputs.UpdatedSinceSpecified = True
        Inputs.UpdatedSince = FromDate

        ' Failures from the service call or from opening the database land in the outer Catch and
        ' are reported as the system not being available; errors in the insert loop are handled by
        ' the inner Catch.
        Try
            ''' SEND Message 
            Outputs = wsRemittanceInterface.QueryPayments(Inputs)
            If Outputs.ReturnMessage = "OK" Then

                ''' INSERT Recieved PAYMENTS INTO DATABASE
                Using sqlConn = New MySqlConnection(gblConnectionString)
                sqlConn.Open()
                Dim mySqlAdapter = New MySqlDataAdapter("Select * From CCMSPayments", sqlConn)
                Using mySqlAdapter
                    Dim mySqlBuilder = New MySqlCommandBuilder(mySqlAdapter)
                    Using ds = New DataSet("Payments")
                        ' Inside the DataSet the table is named "Payments" while the database
                        ' table is CCMSPayments; FillSchema, Fill, Update and the Tables lookups
                        ' must all use the same name.
                        mySqlAdapter.FillSchema(ds, SchemaType.Source, "Payments")
                        mySqlAdapter.Fill(ds, "Payments")
                        Dim dtInvoices As DataTable = ds.Tables("Payments")
                        Try
                            For Counter = 0 To Outputs.ListOfPayments.Length - 1
                                ' Payments are deduplicated by PaymentLineItemId, so querying the
                                ' same UpdatedSince date again adds only unseen line items.
                                If dtInvoices.Select("PaymentLineItemId = '" & Outputs.ListOfPayments(Counter).PaymentLineItemId & "'").Length = 0 Then
                                    Dim drDatarow As DataRow = dtInvoices.NewRow()
                                    drDatarow("PaymentLineItemID") = Outputs.ListOfPayments(Counter).PaymentLineItemId.ToString
                                    ' Optional text fields go through dbNullCheck and dates
                                    ' through DateCheck, while the other fields are stored through
                                    ' ToString.
                                    drDatarow("ClearingNumber") = dbNullCheck(Outputs.ListOfPayments(Counter).ClearingNumber)
                                    drDatarow("PayeeId") = Outputs.ListOfPayments(Counter).PayeeId.ToString
                                    drDatarow("CCBApprovalId") = Outputs.ListOfPayments(Counter).CCBApprovalId.ToString
                                    drDatarow("DatePaid") = DateCheck(Outputs.ListOfPayments(Counter).DatePaid)
                                    drDatarow("FinancialYear") = Outputs.ListOfPayments(Counter).FinancialYear.ToString
                                    drDatarow("InvoiceNumber") = Outputs.ListOfPayments(Counter).InvoiceNumber.ToString
                                    drDatarow("OrganisationInvoiceNumber") = Outputs.ListOfPayments(Counter).OrganisationInvoiceNumber.ToString
                                    drDatarow("PaymentType") = Outputs.ListOfPayments(Counter).PaymentType.ToString
                                    drDatarow("RemittanceDescription") = dbNullCheck(Outputs.ListOfPayments(Counter).RemittanceDescription)
                                    drDatarow("ProcessingDate") = DateCheck(Outputs.ListOfPayments(Counter).ProcessingDate)
                                    drDatarow("GSTExclusiveAmount") = Outputs.ListOfPayments(Counter).GSTExclusiveAmount
                                    drDatarow("PaymentOrRefund") = Outputs.ListOfPayments(Counter).PaymentOrRefund.ToString
                                    drDatarow("OffsetIndicator") = dbNullCheck(Outputs.ListOfPayments(Counter).OffsetIndicator)
                                    drDatarow("EnrolmentId") = Outputs.ListOfPayments(Counter).EnrolmentId.ToString
                                    drDatarow("AttendanceId") = dbNullCheck(Outputs.ListOfPayments(Counter).AttendanceId)
                                    dtInvoices.Rows.Add(drDatarow)
                                    ' Each payment is saved as soon as it is added; AcceptChanges
                                    ' keeps it from being inserted again on the next Update.
                                    mySqlAdapter.Update(ds, "Payments")
                                    ds.Tables("Payments").AcceptChanges()
                                End If
                            Next Counter
                            ' True is returned only when the whole list was processed without an
                            ' exception.
                            PaymentsForCCBApproval = True
                        Catch ex As Exception
                            ' Payments saved before the failure remain in CCMSPayments.
                            PaymentsForCCBApproval = False
                            MsgBox(ex.Message & " " & ex.Source)
                        End Try
                        dtInvoices.Dispose()
                    End Using
                End Using
                End Using
            Else
                MsgBox(Outputs.ReturnMessage, MsgBoxStyle.OkOnly, "Error ")
                ' A non-"OK" ReturnMessage is shown as the error text, and nothing is written.
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "CCMS System Not Available")
            Return False
        End Try
    End Function

    Public Function PaymentsForCCBApproval_BuildDataTable() As Boolean

    End Function
#End Region
    Public Sub Update_Child_EnrolmentID(ChildID As Long, TypeOfService As String)
        MsgBox("Update_Child_EnrolmentID Routine No Longer Used - ", MsgBoxStyle.OkOnly, "Opps")
    End Sub

#Region " Log Proxy calls excetions "
    Sub LogProxy(ByVal str As String)

        Dim fs As FileStream = Nothing

        Dim sw As StreamWriter = Nothing

        Try

            ' OpenOrCreate creates proxylog.txt in the startup folder on first use and otherwise
            ' opens the existing file without truncating it.
            fs = New FileStream(Windows.Forms.Application.StartupPath & "\proxylog.txt", FileMode.OpenOrCreate, FileAccess.Write)

            sw = New StreamWriter(fs)

            ' Seeking to the end before writing makes each call append a line instead of
            ' overwriting the start of the file.
            fs.Seek(0, SeekOrigin.End)

            sw.WriteLine(str)

        Catch ex As Exception
        Finally

            If sw IsNot Nothing Then

                ' The writer is flushed before the stream is closed; otherwise text still buffered
                ' in the StreamWriter would never reach the file.
                sw.Flush()

            End If

            If fs IsNot Nothing Then

                fs.Flush()

                fs.Close()

            End If

        End Try

    End Sub
#End Region
#End Region
End Module
