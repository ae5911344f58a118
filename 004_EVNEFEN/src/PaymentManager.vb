' Records gateway payments and refunds in a MySQL database, with one transaction per operation.
' ProcessPayment and ProcessRefund each call InitializeConnection to open the connection and
' transaction kept in mConnection and mTransaction. Each then upserts one header row (Receipt or
' Refunds) keyed on the gateway reference, upserts one AccountTransactions row per child, and
' commits. Every upsert fills a DataSet through an adapter with a command builder, takes the first
' row or adds a new one, overwrites its fields and calls Update. Progress messages go out through
' ProgressStatus, and Dispose rolls back whatever is still pending.
Imports MySql.Data.MySqlClient

''' <summary>
''' Payment Manager
''' </summary>
Public Class PaymentManager : Implements IDisposable

    ''' <summary>
    ''' Raised through RaiseProgressStatus with RaiseEvent, so handlers run synchronously on the
    ''' calling thread before the next database step starts.
    ''' </summary>
    Public Event ProgressStatus(message As String)

    ''' <summary>
    ''' Replaces the shared connection with a new one built from gblConnectionString, without
    ''' opening it or starting a transaction, and then delegates the upsert to SaveEziDebitReceipt.
    ''' </summary>
    Private Function SaveReceipt(receipt As ReceiptItem) As Integer
        mConnection = New MySqlConnection(gblConnectionString)
        Return SaveEziDebitReceipt(receipt)
    End Function

    ''' <summary>
    ''' Upserts the Receipt row whose EziPaymentReference matches. Saving the same reference twice
    ''' updates the row instead of adding one, and the existing number and guid are kept. The final
    ''' number and guid are written back onto receipt, so the transaction rows that follow can use
    ''' them.
    ''' </summary>
    Private Function SaveEziDebitReceipt(receipt As ReceiptItem) As Integer
        ' Next get the first record
        Dim command As MySqlCommand = mConnection.CreateCommand
        command.CommandText = String.Format("Select * From Receipt Where EziPaymentReference = '{0}'", receipt.EziPaymentReference.EscapeToSql)
        ' Enlisting the command puts the select and the builder-generated write inside the pending
        ' transaction, so a later failure before Commit leaves nothing saved.
        If mTransaction IsNot Nothing Then command.Transaction = mTransaction
        Dim da As New MySqlDataAdapter(command)
        ' Update command
        Dim cb As New MySqlCommandBuilder(da)
        ' OverwriteChanges makes the generated UPDATE match on the key alone rather than on every
        ' original value, so a row changed elsewhere is overwritten instead of raising a
        ' concurrency error.
        cb.ConflictOption = ConflictOption.OverwriteChanges
        Dim ds As New DataSet
        da.Fill(ds, "Receipt")
        ' Only the first matching row is used; any further rows with the same reference are
        ' ignored.
        Dim row As DataRow = ds.Tables("Receipt").AsEnumerable().FirstOrDefault
        Dim receiptNo As Integer = receipt.ReceiptNo
        If row Is Nothing Then
            ' Insert a new row to the table
            row = ds.Tables("Receipt").NewRow
            ds.Tables("Receipt").Rows.Add(row)
            ' Get the next receipt number
            receiptNo = GetNextReceiptId()
            receipt.ReceiptGuid = Guid.NewGuid.ToString
        Else
            receiptNo = CInt(row("ReceiptNo"))
            receipt.ReceiptGuid = CStr(row("ReceiptGuid"))
        End If
        ' This covers an existing row whose stored number is zero or negative. For example, a
        ' stored 0 with a current maximum of 57 becomes 58.
        If receiptNo <= 0 Then receiptNo = GetNextReceiptId()
        ' Gives a new guid to an existing row that has no stored guid.
        If String.IsNullOrEmpty(receipt.ReceiptGuid) Then receipt.ReceiptGuid = Guid.NewGuid.ToString
        row("ReceiptGuid") = receipt.ReceiptGuid
        row("ReceiptNo") = receiptNo
        row("ReceiptDate") = receipt.ReceiptDate
        row("FamilyGuid") = receipt.FamilyGuid
        row("PaymentType") = receipt.PaymentTypeId
        row("PaymentTypeGuid") = receipt.PaymentTypeGuid
        row("TotalAmount") = receipt.TotalAmount
        row("Reference") = receipt.Reference
        row("YearWeek") = receipt.YearWeek
        row("Description") = receipt.Description
        row("EziPaymentReference") = receipt.EziPaymentReference
        row("ModifiedOn") = DateTime.Now
        row("ModifiedBy") = clsCentreDetails.KMLoginFullName
        ' Update issues an INSERT for the added row or an UPDATE for the modified one.
        ' receipt.ReceiptNo is set only after Update succeeds, so if it throws the caller keeps
        ' its previous value.
        da.Update(ds, "Receipt")
        receipt.ReceiptNo = receiptNo
        Return receiptNo
    End Function

    ''' <summary>
    ''' Upserts one EntryType 1 row per child and payment reference, so a repeated payment replaces
    ''' the amount instead of adding a second row. It reads ReceiptGuid and ReceiptNo from
    ''' receiptItem, so SaveEziDebitReceipt must run first.
    ''' </summary>
    Private Function SavePaymentTransactionInternal(receiptItem As ReceiptItem, paymentItem As EziDebitPaymentItem) As Boolean
        ' Next get the first record
        Dim command As MySqlCommand = mConnection.CreateCommand
        command.CommandText = "Select * From AccountTransactions Where EntryType = 1 And ChildGuid = @ChildGuid And EziPaymentReference = @EziPaymentReference"
        ' Replacing Nothing with an empty string means a missing child guid matches rows with an
        ' empty ChildGuid, instead of being compared with SQL NULL, which never matches.
        command.Parameters.AddWithValue("@ChildGuid", If(paymentItem.ChildGuid, String.Empty))
        command.Parameters.AddWithValue("@EziPaymentReference", If(receiptItem.EziPaymentReference, String.Empty))
        If mTransaction IsNot Nothing Then command.Transaction = mTransaction
        Dim da As New MySqlDataAdapter(command)
        ' Update command
        Dim cb As New MySqlCommandBuilder(da)
        cb.ConflictOption = ConflictOption.OverwriteChanges
        Dim ds As New DataSet
        da.Fill(ds, "AccountTransactions")
        Dim table = ds.Tables("AccountTransactions")
        Dim row As DataRow = table.AsEnumerable().FirstOrDefault
        If row Is Nothing Then
            row = table.NewRow
            ' A new key is generated only on insert, so an existing row keeps its
            ' AccountTransactionsGuid.
            row("AccountTransactionsGuid") = Guid.NewGuid.ToString
            table.Rows.Add(row)
        End If
        row("ModifiedBy") = clsCentreDetails.KMLoginFullName
        row("ModifiedOn") = DateTime.Now
        row("ChildGuid") = paymentItem.ChildGuid
        row("FamilyGuid") = receiptItem.FamilyGuid
        row("YearWeek") = receiptItem.YearWeek
        row("TransDate") = receiptItem.ReceiptDate
        row("EntryGuid") = receiptItem.ReceiptGuid
        row("EntryType") = 1
        row("Amount") = paymentItem.Amount
        ' With ReceiptNo 42, this gives "Receipt #42 (" followed by the gateway type and "
        ' Payment)".
        row("Description") = $"Receipt #{receiptItem.ReceiptNo} ({clsCentreDetails.PaymentGatewayType} Payment)"
        row("EziPaymentReference") = receiptItem.EziPaymentReference
        Return da.Update(ds, "AccountTransactions") > 0
    End Function

    ''' <summary>
    ''' Builds the receipt from the gateway details, saves it, writes a row for each child and
    ''' commits, all on one transaction. If any step throws, Commit is never reached and the work
    ''' stays pending until Dispose or the next InitializeConnection.
    ''' </summary>
    Public Function ProcessPayment(paymentDetails As EziDebitPaymentDetails) As EziDebitPaymentResult
        ' Carete the Connection
        InitializeConnection()
        Dim receipt As New ReceiptItem
        receipt.Description = $"({clsCentreDetails.PaymentGatewayType} Payment)"
        receipt.ReceiptDate = paymentDetails.PaymentDate
        receipt.FamilyGuid = paymentDetails.FamilyGuid
        receipt.PaymentTypeGuid = GetEziDebitPaymentTypeGuid()
        ' The same year-week goes onto the receipt and onto every child transaction row.
        receipt.YearWeek = clsYearWeekDates.GetYWFromDate(paymentDetails.PaymentDate)
        receipt.EziPaymentReference = paymentDetails.EziDebitPaymentReference
        receipt.TotalAmount = paymentDetails.TotalAmount
        ' Save this payment as a receipt with all fields
        RaiseProgressStatus("Generating receipt for the family.")
        ' The returned number is not used; the progress message and the result read
        ' receipt.ReceiptNo, which this call sets.
        SaveEziDebitReceipt(receipt)
        ' The n2 format gives two decimals with group separators; for example, 1234.5 shows as
        ' 1,234.50 in a culture that uses commas.
        RaiseProgressStatus($"Receipt #{receipt.ReceiptNo} for value of $ {receipt.TotalAmount:n2} generated.")
        ' Create a transaction record for each child in the payment item
        For Each item In paymentDetails.PaymentItens
            RaiseProgressStatus($"Updating transaction record for the child {item.ChildName}")
            ' Save the transaction
            SavePaymentTransactionInternal(receipt, item)
            RaiseProgressStatus("Transaction updated.")
        Next
        RaiseProgressStatus("Commiting the changes...")
        ' Committing makes the receipt and all child rows durable together, and leaves the
        ' transaction without a connection, so Dispose does not roll it back.
        mTransaction.Commit()
        RaiseProgressStatus("Changes committed.")
        ' The Integer receipt number is converted to the String ReceiptNumber property.
        Dim result As New EziDebitPaymentResult With {.ReceiptNumber = receipt.ReceiptNo}
        result.YearWeek = receipt.YearWeek
        Return result
    End Function

    Private Sub RaiseProgressStatus(message As String)
        RaiseEvent ProgressStatus(message)
    End Sub

    ''' <summary>
    ''' Each call disposes any earlier transaction and connection and starts fresh ones, so a
    ''' manager runs one operation at a time and can run several in sequence.
    ''' </summary>
    Private Sub InitializeConnection()
        mTransaction?.Dispose()
        mConnection?.Dispose()
        mConnection = New MySqlConnection(gblConnectionString)
        mConnection.Open()
        mTransaction = mConnection.BeginTransaction()
    End Sub

    ''' <summary>
    ''' Shared by every private save method, which all expect a connection that InitializeConnection
    ''' has already opened.
    ''' </summary>
    Private mConnection As MySqlConnection
    Private mTransaction As MySqlTransaction


    ''' <summary>
    ''' Follows the same order as ProcessPayment. It also fills YearWeek, RefundGuid and
    ''' RefundNumber on the caller's refundDetails object.
    ''' </summary>
    Public Function ProcessRefund(refundDetails As RefundDetails) As RefundProcessResult
        ' Carete the Connection
        InitializeConnection()
        refundDetails.YearWeek = clsYearWeekDates.GetYWFromDate(refundDetails.RefundDate)
        RaiseProgressStatus("Generating refund for the family.")
        CreateRefund(refundDetails)
        ' Amount is a Double and is formatted with no format string here, unlike the payment
        ' total.
        RaiseProgressStatus($"Refund #{refundDetails.RefundNumber} of value of $ {refundDetails.Amount} generated.")
        ' Create a transaction record for each child in the payment item
        For Each item In refundDetails.Items
            RaiseProgressStatus($"Updating transaction record for child {item.ChildName}")
            ' Save the transaction
            CreateRefundTransaction(refundDetails, item)
            RaiseProgressStatus("Transaction updated")
        Next item
        RaiseProgressStatus("Commiting the changes...")
        mTransaction.Commit()
        RaiseProgressStatus("Changes committed")
        Return New RefundProcessResult() With {.RefundNumber = refundDetails.RefundNumber, .YearWeek = refundDetails.YearWeek}
    End Function

    ''' <summary>
    ''' Summarises each visible child of the family for the given week through AccountFeeGenerator.
    ''' It reads children with gblDBConnector and does not use mConnection or mTransaction.
    ''' </summary>
    Public Sub SummariseFamilyAccount(familyGuid As String, yearWeek As String)
        Dim dtChildren = Vars.gblDBConnector.GetDataTable(String.Format("Select ChildrenGuid From Children Where FamilyGuid = '{0}' And Visible = True", If(familyGuid, String.Empty).EscapeToSql))
        Dim accountGenerator As New AccountFeeGenerator
        For Each dr As DataRow In dtChildren.Rows
            ' Interpolation turns a DBNull guid into an empty string instead of throwing.
            Dim childGuid As String = $"{dr("ChildrenGuid")}"
            accountGenerator.SummariseAccount(childGuid, familyGuid, yearWeek)
        Next dr
    End Sub

    ''' <summary>
    ''' Upserts the Refunds row whose GeneralReference matches the payment reference. Because
    ''' refundNo starts at 0, a new row always gets GetNextRefundId, while an existing row with a
    ''' positive number keeps it.
    ''' </summary>
    Private Function CreateRefund(refund As RefundDetails) As Integer
        ' Next get the first record
        Dim command As MySqlCommand = mConnection.CreateCommand
        command.CommandText = String.Format("Select * From Refunds Where GeneralReference = '{0}'", If(refund.PaymentReference, String.Empty).EscapeToSql)
        If mTransaction IsNot Nothing Then command.Transaction = mTransaction
        Dim da As New MySqlDataAdapter(command)
        ' Update command
        Dim cb As New MySqlCommandBuilder(da)
        cb.ConflictOption = ConflictOption.OverwriteChanges
        Dim ds As New DataSet
        da.Fill(ds, "Refunds")
        Dim table As DataTable = ds.Tables("Refunds")
        Dim row As DataRow = table.AsEnumerable().FirstOrDefault
        Dim refundNo As Int32
        If row Is Nothing Then
            ' Insert a new row to the table
            row = table.NewRow
            table.Rows.Add(row)
            refund.RefundGuid = Guid.NewGuid.ToString
        Else
            refundNo = CInt(row("RefundNo"))
            refund.RefundGuid = CStr(row("RefundsGuid"))
        End If
        If refundNo <= 0 Then refundNo = GetNextRefundId()
        If String.IsNullOrEmpty(refund.RefundGuid) Then refund.RefundGuid = Guid.NewGuid.ToString
        row("RefundsGuid") = refund.RefundGuid
        row("RefundNo") = refundNo
        row("RefundDate") = refund.RefundDate
        row("FamilyGuid") = refund.FamilyGuid
        row("TotalAmount") = refund.Amount
        row("YearWeek") = refund.YearWeek
        row("Description") = refund.Description
        row("RefundTypeGuid") = ClassificationsManager.GetGatewayRefundTypeGuid()
        row("GeneralReference") = refund.PaymentReference
        row("ModifiedOn") = DateTime.Now
        row("ModifiedBy") = clsCentreDetails.KMLoginFullName
        da.Update(ds, "Refunds")
        refund.RefundNumber = refundNo
        Return refundNo
    End Function

    ''' <summary>
    ''' Upserts one EntryType 3 row per child and payment reference. It uses RefundGuid and
    ''' RefundNumber, so CreateRefund must run first.
    ''' </summary>
    Private Function CreateRefundTransaction(refund As RefundDetails, refundItem As RefundDetailsItem) As Boolean
        ' Next get the first record
        Dim command As MySqlCommand = mConnection.CreateCommand
        command.CommandText = "Select * From AccountTransactions Where EntryType = @EntryType And ChildGuid = @ChildGuid And EziPaymentReference = @EziPaymentReference"
        command.Parameters.AddWithValue("@EntryType", 3)
        command.Parameters.AddWithValue("@ChildGuid", If(refundItem.ChildGuid, String.Empty))
        command.Parameters.AddWithValue("@EziPaymentReference", If(refund.PaymentReference, String.Empty))
        If mTransaction IsNot Nothing Then command.Transaction = mTransaction
        Dim da As New MySqlDataAdapter(command)
        ' Update command
        Dim cb As New MySqlCommandBuilder(da)
        cb.ConflictOption = ConflictOption.OverwriteChanges
        Dim ds As New DataSet
        da.Fill(ds, "AccountTransactions")
        Dim table = ds.Tables("AccountTransactions")
        Dim row As DataRow = table.AsEnumerable().FirstOrDefault
        If row Is Nothing Then
            row = table.NewRow
            row("AccountTransactionsGuid") = Guid.NewGuid.ToString
            table.Rows.Add(row)
        End If
        row("ModifiedBy") = clsCentreDetails.KMLoginFullName
        row("ModifiedOn") = DateTime.Now
        row("ChildGuid") = refundItem.ChildGuid
        row("FamilyGuid") = refund.FamilyGuid
        row("YearWeek") = refund.YearWeek
        row("TransDate") = refund.RefundDate
        row("EntryGuid") = refund.RefundGuid
        row("EntryType") = 3
        ' Each child's Decimal amount is stored as is, and nothing checks that the amounts add up
        ' to the Double refund total.
        row("Amount") = refundItem.Amount
        row("Description") = $"Refund #{refund.RefundNumber} ({clsCentreDetails.PaymentGatewayType} refund)"
        row("EziPaymentReference") = refund.PaymentReference
        Return da.Update(ds, "AccountTransactions") > 0
    End Function

#Region "Helper Functions"

    ''' <summary>
    ''' Returns the highest stored receipt number plus one, for example 41 becomes 42. On an empty
    ''' table MAX returns NULL, so the result then depends on how NumCheck treats that value.
    ''' </summary>
    Public Shared Function GetNextReceiptId() As Int32
        Return NumCheck(Vars.gblDBConnector.GetSQLValue("Select Max(ReceiptNo) From Receipt")) + 1
    End Function

    ''' <summary>
    ''' Works the same way as GetNextReceiptId, using the RefundNo column of Refunds.
    ''' </summary>
    Public Shared Function GetNextRefundId() As Int32
        Return NumCheck(Vars.gblDBConnector.GetSQLValue("Select Max(RefundNo) From Refunds")) + 1
    End Function

#End Region


#Region "IDisposable Support"

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every exception from the cleanup is caught and discarded, so Dispose never throws.
        Try
            ' A committed or rolled-back transaction has no connection, so this rolls back only work
            ' still pending when the manager is disposed.
            If mTransaction?.Connection IsNot Nothing Then mTransaction.Rollback()
            ' The connection is closed only after the rollback, because the rollback needs the
            ' open connection.
            If mConnection IsNot Nothing AndAlso mConnection.State = ConnectionState.Open Then mConnection.Close()
            mTransaction?.Dispose()
            mConnection?.Dispose()
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class

''' <summary>
''' Holds one receipt. SaveEziDebitReceipt writes ReceiptNo and ReceiptGuid back onto it, and
''' ProcessPayment leaves PaymentTypeId and Reference at their defaults.
''' </summary>
Public Class ReceiptItem

    Property ReceiptGuid As String
    Property ReceiptNo As Int32
    Property ReceiptDate As Date
    Property PaymentTypeId As Int32
    Property PaymentTypeGuid As String
    Property TotalAmount As Decimal
    Property Reference As String
    Property YearWeek As String
    Property Description As String
    Property EziPaymentReference As String

    Property FamilyGuid As String

End Class

''' <summary>
''' Gateway input for ProcessPayment: TotalAmount becomes the receipt total and each entry in
''' PaymentItens becomes one child transaction row.
''' </summary>
Public Class EziDebitPaymentDetails

    Property FamilyGuid As String
    Property FamilyName As String
    Property EziDebitPaymentReference As String
    Property PaymentDate As Date
    Property TotalAmount As Decimal
    ''' <summary>
    ''' Initialised to an empty list, so it is not Nothing unless a caller replaces it.
    ''' </summary>
    Property PaymentItens As New List(Of EziDebitPaymentItem)

End Class

Public Class EziDebitPaymentItem

    Property ChildGuid As String
    Property ChildName As String
    Property Amount As Decimal

End Class

''' <summary>
''' Returned by ProcessPayment, holding the receipt number as text and the year-week used for the
''' entries.
''' </summary>
Public Class EziDebitPaymentResult

    Property ReceiptNumber As String
    Property YearWeek As String
End Class

''' <summary>
''' Serves as both input and output: ProcessRefund fills YearWeek, RefundGuid and RefundNumber on
''' it.
''' </summary>
Public Class RefundDetails

    Public Property FamilyGuid As String
    Public Property RefundDate As DateTime
    Public Property Amount As Double
    Public Property Description As String
    Public Property PaymentReference As String
    Public Property RefundGuid As String
    Public Property YearWeek As String
    Public Property RefundNumber As Integer
    ''' <summary>
    ''' Initialised to an empty list; each item becomes one EntryType 3 transaction row.
    ''' </summary>
    Public Property Items As New List(Of RefundDetailsItem)

End Class

Public Class RefundDetailsItem

    Public Property ChildGuid As String
    Public Property ChildName As String
    Public Property Amount As Decimal

End Class

''' <summary>
''' Returned by ProcessRefund, holding the refund number as text and the year-week computed from
''' RefundDate.
''' </summary>
Public Class RefundProcessResult

    Public Property RefundNumber As String
    Public Property YearWeek As String
End Class
