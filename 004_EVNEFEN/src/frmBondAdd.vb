' Records one bond ledger entry for a child from a small dialog. The mode (invoice, payment,
' credit, refund, transfer to account, or delete) is chosen by the string passed to the
' constructor. Load sets the caption, default comment and visible controls for that mode.
' butSave_Click sends the save to SaveBondTransfer, to DeleteBondRecord, or to SaveBond followed
' by SaveAccountReceipt when the receipt box is ticked and the bond insert succeeded. Each insert
' takes its running number as the table's current maximum plus one, builds the statement column by
' column with MakeSql and CleanSql, runs it on its own connection, and the transfer and receipt
' paths then rebuild the child's AccountSummary row for the entry's year-week.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Public Class frmBondAdd
    ''' <summary>
    ''' The mode string; every branch in this class compares it with exact literals such as "Bond
    ''' Payment", so a caller must pass one of those spellings.
    ''' </summary>
    Dim CallType As String
    Dim ChildsName As String
    ''' <summary>
    ''' ChildGuid and FamilyGuid are held as text because they go straight into the insert
    ''' statements; the summary rebuild also runs Guid.Parse on them, which throws on text that is
    ''' not a GUID.
    ''' </summary>
    Dim ChildGuid As String
    Dim FamilyGuid As String

    ''' <summary>
    ''' Key of the Bonds row to hide, parsed in Load from RowToDelete and used only by the update in
    ''' DeleteBondRecord.
    ''' </summary>
    Dim DeleteBondGuid As Guid
    ''' <summary>
    ''' Set True only by the catch in SaveBond and never reset here, so after one failed bond insert
    ''' this form instance no longer writes an account receipt.
    ''' </summary>
    Dim BondSaveFailed As Boolean = False

    ''' <summary>
    ''' Must be assigned by the caller before the form is shown in "Bond Delete" mode, because Load
    ''' reads its BondsDate, Comments, Bond, Payments and BondGuid columns.
    ''' </summary>
    Public RowToDelete As DataRowView

    ''' <summary>
    ''' Only stores the arguments; no database work happens until Load.
    ''' </summary>
    Public Sub New(ByVal BondOrRefund As String, ByVal mChildGuid As String, ByVal mChildsName As String,
                   ByVal mFamilyGuid As String)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        CallType = BondOrRefund
        ChildsName = mChildsName
        ChildGuid = mChildGuid
        FamilyGuid = mFamilyGuid


    End Sub

    ''' <summary>
    ''' Null and empty input come back unchanged; anything else goes through
    ''' MySqlHelper.EscapeString, which backslash-escapes quotes and other special characters so the
    ''' text can sit between the single quotes the callers wrap round it.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Return MySqlHelper.EscapeString(value)
    End Function

    Private Sub frmBondAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Receipt and payment-type controls start hidden, and only the modes that need them turn
        ' them back on below.
        cmbPaymentType.Visible = False

        lblPaymentType.Visible = False
        chkCreateAccountReceipt.Visible = False
        lblRefundType.Visible = False
        lblChildsName.Text = ChildsName

        ' The date is turned into text in the current culture's format; the save methods read it
        ' back through DateCheck.
        txtDate.Text = DateTime.Today
        Select Case CallType
            Case Is = "Bond Invoice"
                Me.Text = "Add Bond Invoice"
                txtComment.Text = "Amount Added to Bond "
            Case Is = "Bond Payment"
                Me.Text = "Add Bond Payment"
                txtComment.Text = "Bond Payment "
                ' Only payment mode offers the receipt option; ticking it runs
                ' chkCreateAccountReceipt_CheckedChanged, which loads both type lists.
                chkCreateAccountReceipt.Visible = True
            Case Is = "Bond Credit"
                Me.Text = "Add Bond Credit"
                txtComment.Text = "Bond Credit Applied"

            Case Is = "Bond Refund"
                Me.Text = "Add Bond Refund"
                txtComment.Text = "Bond Refund"
            Case Is = "Bond Transfer"
                Me.Text = "Transfer Bond To Account"
                txtComment.Text = "Bond Transferred to Account"
                cmbPaymentType.Visible = True
                lblPaymentType.Visible = True

                ' Loads the visible payment types ordered by name, with the TypeOfClassification
                ' value joined into the query text as a number.
                Dim dt As DataTable = gblDBConnector _
                    .GetDataTable("Select ID, Name As PayType, ClassificationsGuid FROM Classifications" &
                                  " WHERE TypeID = " & (TypeOfClassification.PaymentType) & "  and Visible = True " &
                                  " ORDER BY Name")
                dt.TableName = "PayTypes"
                ' A blank first row is added only when at least one type exists, so the combo
                ' opens on an empty choice that butSave_Click rejects; AcceptChanges leaves the
                ' added row marked unchanged.
                If dt.Rows.Count > 0 Then
                    Dim Row As DataRow
                    Row = dt.NewRow()
                    Row.Item("PayType") = ""
                    Row.Item("ClassificationsGuid") = ""
                    dt.Rows.InsertAt(Row, 0)
                    Row.AcceptChanges()
                End If

                cmbPaymentType.DataSource = dt
                cmbPaymentType.DisplayMember = "PayType"
                ' The bound value is the classification GUID text, which later becomes the
                ' PaymentTypeGuid column of the receipt.
                cmbPaymentType.ValueMember = "ClassificationsGuid"

            Case Is = "Bond Delete"
                Me.Text = "Delete Bond Record"
                butSave.Text = "Delete"
                ' Delete mode shows the chosen row read-only rather than taking new input.
                txtDate.Text = Format(RowToDelete.Item("BondsDate"), "dd/MM/yyyy")
                txtComment.Text = RowToDelete.Item("Comments").ToString()
                ' Shows the Bond amount unless Val reads it as zero, in which case Payments is
                ' shown; a row with Bond "0" and Payments "150" displays 150.
                If Val(RowToDelete.Item("Bond").ToString()) <> 0 Then
                    txtAmount.Text = RowToDelete.Item("Bond").ToString()
                Else
                    txtAmount.Text = RowToDelete.Item("Payments").ToString()
                End If

                txtDate.Enabled = False
                txtComment.Enabled = False
                txtAmount.Enabled = False
                txtReason.Visible = True
                lblReason.Visible = True
                ' TryParse is used so that unparseable text in the row does not throw during Load.
                Guid.TryParse(RowToDelete.Item("BondGuid").ToString(), DeleteBondGuid)
        End Select
        ' These limits apply in every mode; SaveBond still cuts the stored comment to 50
        ' characters after it appends the entry number.
        txtComment.MaxLength = 40
        txtReason.MaxLength = 50

    End Sub

    ''' <summary>
    ''' Transfer needs an amount above zero and a non-blank payment type before anything is written;
    ''' delete and the other modes go straight to their methods, which do their own checks.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        If CallType = "Bond Transfer" Then
            If DecCheck(txtAmount.Text) > 0 Then
                ' Comparing the text with "" is true for any non-empty value, so the blank first
                ' row added in Load fails this test.
                If (Not IsDBNull(cmbPaymentType.SelectedValue)) And dbNullCheck(cmbPaymentType.SelectedValue) > "" Then
                    SaveBondTransfer()
                Else
                    MsgBox("Payment Type Not Selected", , "Payment Type")
                End If
            Else
                MsgBox("Receipt Amount needs To be Greater than 0 ", , "Invalid Amount")
            End If
        ElseIf CallType = "Bond Delete" Then
            DeleteBondRecord()
        Else
            SaveBond()
            ' SaveBond catches its own insert error and returns normally, so this receipt is
            ' skipped when the bond row was not written. The combos it reads are only filled once the
            ' checkbox has been ticked.
            If chkCreateAccountReceipt.Checked AndAlso Not BondSaveFailed Then
                SaveAccountReceipt()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes four rows on one connection in this order: a Receipt, an AccountTransactions Payment
    ''' entry pointing at it, a Refunds row, and a second AccountTransactions entry pointing at the
    ''' refund, all for the same amount, date and year-week. A second connection then rebuilds the
    ''' child's AccountSummary row for that week. Each step is its own statement with no enclosing
    ''' transaction, so an insert that fails stops the method with the rows before it already
    ''' stored.
    ''' </summary>
    Private Sub SaveAccountReceipt()
        Dim RecDesc As String = ""
        Dim Paytype As Integer = 99
        Dim PayTypeID As String = ""
        Dim ErrorComment As String
        ' The next receipt number is the largest existing one plus one; with receipts numbered up
        ' to 1041 this gives 1042.
        Dim RecNo As Long = NumCheck(gblDBConnector _
                                         .GetSQLValue(
                                             "Select Max(receiptno) as NewID From Receipt ")) + 1


        Dim RecAmount As Decimal = DecCheck(txtAmount.Text)

        ' The same year-week text keys the YearWeek column of every row written here and the
        ' summary lookup at the end.
        Dim wYWNumb As String = getYearWeekNumber(DateCheck(txtDate.Text), 0)


        Dim RownSql As New MySqlCommand

        ' PaymentTypeGuid and the description come from the payment-type combo, while the numeric
        ' PaymentType column gets EntryTypes.BondCredit.
        PayTypeID = dbNullCheck(cmbPaymentType.SelectedValue)
        RecDesc = cmbPaymentType.Text
        Paytype = EntryTypes.BondCredit

        Try

            Using LocalConnection2 As New MySqlConnection(gblConnectionString)
                LocalConnection2.Open()

                RownSql.Connection = LocalConnection2

                'Insert Receipt
                Dim RecieptID As String = Guid.NewGuid.ToString
                Dim sqlString As String = "insert into Receipt ({0}) values({1})"
                ' MakeSql is called once per column with the value already in SQL literal form
                ' (text in single quotes, numbers bare); only the first call of each statement
                ' passes True as the fifth argument.
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "CentreGuid", "'" & SqlEscape(CentreGUID) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                MakeSql(sqlString, "ReceiptNo", RecNo)
                MakeSql(sqlString, "PaymentType", Paytype)
                MakeSql(sqlString, "PaymentTypeGuid", String.Format("'{0}'", SqlEscape(PayTypeID)))
                MakeSql(sqlString, "TotalAmount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RecDesc) & "'")
                MakeSql(sqlString, "ReceiptDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "ReceiptGUID", "'" & RecieptID & "'")

                ' CleanSql runs on every statement after its last column and before it is
                ' executed.
                CleanSql(sqlString)

                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    ' After each insert the method waits one second and pumps pending window
                    ' messages before the next query, so each write adds about a second during
                    ' which the form does not respond.
                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                    System.Windows.Forms.Application.DoEvents()
                    Try
                        ' A failure reading Max(ID) ends the method with its own message, after
                        ' the receipt row has already been written.
                        Dim RecieptNoID As Long = NumCheck(gblDBConnector _
                                                               .GetSQLValue(
                                                                   "Select Max(ID) as NewID From Receipt "))
                    Catch ex As Exception
                        MsgBox("Error - Next Receipt ID" & vbCrLf & ex.Message, , "Error BondRec-21")
                        Exit Sub
                    End Try
                Catch ex As Exception
                    MsgBox("Receipt Table Not Updated" & vbCrLf & ex.Message, , "Error BondRec-22")
                    Exit Sub
                End Try

                ' The transaction row gets its own GUID, while EntryGuid below carries the
                ' receipt's GUID to tie the two rows together.
                Dim TransactionID As String = Guid.NewGuid.ToString

                sqlString = ""

                'Insert Intro Transaction
                sqlString = "insert into AccountTransactions ({0}) values({1})"
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "ChildGuid", "'" & SqlEscape(ChildGuid) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                MakeSql(sqlString, "EntryGuid", "'" & RecieptID & "'")
                ' The transaction is stored as EntryTypes.Payment, while the receipt's PaymentType
                ' column holds EntryTypes.BondCredit.
                MakeSql(sqlString, "EntryType", EntryTypes.Payment)
                MakeSql(sqlString, "Amount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RecDesc) & "'")
                MakeSql(sqlString, "TransDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "AccountTransactionsGUID", "'" & TransactionID & "'")

                MakeSql(sqlString, "UserName", "'" & SqlEscape(KMLoginFullName) & "'")
                MakeSql(sqlString, "CentreGUID", "'" & SqlEscape(CentreGUID) & "'")

                CleanSql(sqlString)

                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    MsgBox("Transaction Table Not Updated" & vbCrLf & ex.Message, , ErrorComment)
                    Exit Sub
                End Try


                ' The refund number follows the same maximum-plus-one rule as the receipt number,
                ' on the Refunds table.
                Dim RefundIDNo As Long = NumCheck(gblDBConnector _
                                                      .GetSQLValue(
                                                          "Select Max(Refundno) as NewID From Refunds ")) + 1

                ' The refund type and its description come from cmbRefundType, which only the
                ' receipt checkbox handler fills.
                Dim RefundTypeID As String = dbNullCheck(cmbRefundType.SelectedValue)
                Dim RefDesc As String = cmbRefundType.Text
                ' The Refunds row is typed EntryTypes.BondPayment.
                Dim RefundType As EntryTypes = EntryTypes.BondPayment

                Dim RefundID As String = Guid.NewGuid.ToString
                sqlString = "insert into Refunds ({0}) values({1})"
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "CentreGuid", "'" & SqlEscape(CentreGUID) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                MakeSql(sqlString, "RefundNo", RefundIDNo)
                MakeSql(sqlString, "RefundType", RefundType)
                MakeSql(sqlString, "RefundTypeGuid", String.Format("'{0}'", SqlEscape(RefundTypeID)))


                MakeSql(sqlString, "TotalAmount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RefDesc) & "'")
                MakeSql(sqlString, "RefundDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "RefundsGUID", "'" & RefundID & "'")

                CleanSql(sqlString)


                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                    System.Windows.Forms.Application.DoEvents()

                    Try
                        Dim RefundNoID As Long = NumCheck(gblDBConnector _
                                                              .GetSQLValue(
                                                                  "Select Max(ID) as NewID From Refunds "))
                    Catch ex As Exception
                        MsgBox("Error - Next Refund ID" & vbCrLf & ex.Message, , "Error BondRefund-21")
                        Exit Sub
                    End Try
                Catch ex As Exception
                    MsgBox("Refund Table Not Updated" & vbCrLf & ex.Message, , "Error BondRefund-22")
                    Exit Sub
                End Try

                ' A new GUID so the second transaction row does not reuse the key of the first.
                TransactionID = Guid.NewGuid.ToString

                'Insert Intro Transaction
                sqlString = "insert into AccountTransactions ({0}) values({1})"
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "ChildGuid", "'" & SqlEscape(ChildGuid) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                ' This entry points at the refund through EntryGuid and is written with the
                ' literal entry type 3 rather than an EntryTypes member.
                MakeSql(sqlString, "EntryGuid", "'" & RefundID & "'")
                MakeSql(sqlString, "EntryType", 3)
                MakeSql(sqlString, "Amount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RefDesc) & "'")
                MakeSql(sqlString, "TransDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "AccountTransactionsGUID", "'" & TransactionID & "'")

                MakeSql(sqlString, "UserName", "'" & SqlEscape(KMLoginFullName) & "'")
                MakeSql(sqlString, "CentreGUID", "'" & SqlEscape(CentreGUID) & "'")

                CleanSql(sqlString)

                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    MsgBox("Transaction Table Not Updated" & vbCrLf & ex.Message, , ErrorComment)
                    Exit Sub
                End Try

            End Using

            'Create and update summary . 
            Using LocalConnection2 As New MySqlConnection(gblConnectionString)
                LocalConnection2.Open()

                Using smDs As New DataSet
                    Using SummaryDad As New MySqlDataAdapter("Select * From AccountSummary Where ChildGUID = @ChildGuid" _
                                                             & "  and YearWeek =  @YearWeek", LocalConnection2)
                        SummaryDad.SelectCommand.Parameters.AddWithValue("@ChildGuid", ChildGuid)
                        SummaryDad.SelectCommand.Parameters.AddWithValue("@YearWeek", wYWNumb)
                        ' MySqlCommandBuilder derives insert and update commands from the select,
                        ' which lets Update below write either a changed existing row or a newly
                        ' added one.
                        Using _
                            scb As New MySqlCommandBuilder _
                                (SummaryDad)

                            SummaryDad.Fill(smDs, "AccountSummaryTable")

                            Dim SummaryRow As DataRow
                            ' An existing summary for the child and week is reused; otherwise a
                            ' new row is filled with its keys and added, so Update inserts it.
                            If smDs.Tables("AccountSummaryTable").Rows.Count > 0 Then
                                SummaryRow = smDs.Tables("AccountSummaryTable").Rows(0)
                            Else
                                SummaryRow = smDs.Tables("AccountSummaryTable").NewRow
                                SummaryRow.Item("YearWeek") = wYWNumb
                                SummaryRow.Item("ChildGuid") = ChildGuid
                                SummaryRow.Item("FamilyGuid") = FamilyGuid
                                SummaryRow.Item("AccountSummaryGUID") = Guid.NewGuid.ToString()
                                SummaryRow.Item("CentreGUID") = CentreGUID
                                smDs.Tables("AccountSummaryTable").Rows.Add(SummaryRow)
                            End If

                            ' Guid.Parse throws on text that is not a GUID; that exception lands
                            ' in the outer catch, which shows the message before the form closes.
                            SummariseAccountTransactions(wYWNumb, Guid.Parse(ChildGuid),
                                                         Guid.Parse(FamilyGuid), SummaryRow)
                            ' CalculateAccountPaymentDue works on the same row after the
                            ' transactions have been summarised into it.
                            CalculateAccountPaymentDue(SummaryRow)
                            System.Windows.Forms.Application.DoEvents()
                            Try
                                ' A failed summary write only shows a message; the receipt, refund
                                ' and transaction rows stay in place and the form still closes.
                                SummaryDad.Update(smDs, "AccountSummaryTable")
                            Catch ex As Exception
                                MsgBox("Summary Table Not Updated - Receipts" & vbCrLf & ex.Message, ,
                                       ErrorComment)
                            End Try
                        End Using
                    End Using
                End Using
            End Using

        Catch myerror As Exception
            MsgBox(myerror.Message)
        End Try
        ' Reached after the outer catch too, but not after the inner Exit Sub paths.
        Close()
    End Sub

    ''' <summary>
    ''' Adds one Bonds row for invoice, payment, credit or refund mode, numbered by that mode's own
    ''' counter column, with the amount going to Bond or Payments and its sign set by the mode.
    ''' </summary>
    Private Sub SaveBond()
        Dim BondInvoice As Long = 0
        Dim BondPayment As Long = 0
        Dim BondCredit As Long = 0
        Dim BondRefund As Long = 0
        Dim sql As String = ""
        Dim RownSqll As New MySqlCommand
        ' This first connection only reads the counter and is closed before the insert opens its
        ' own.
        Dim ConnectionLoc As New MySqlConnection(gblConnectionString)
        Select Case CallType
            Case Is = "Bond Invoice"
                sql = "Select max(BondInvoiceNo) from Bonds"
            Case Is = "Bond Payment"
                sql = "Select max(BondPaymentNo) from Bonds"
            Case Is = "Bond Credit"
                sql = "Select max(BondCreditNo) from Bonds"
            Case Is = "Bond Refund"
                sql = "Select max(BondRefundNo) from Bonds"
        End Select

        ConnectionLoc.Open()
        RownSqll.Connection = ConnectionLoc
        RownSqll.CommandText = sql

        Dim MaxReader As MySqlDataReader

        MaxReader = RownSqll.ExecuteReader()
        ' A MAX query returns one row even on an empty table, with a NULL value, so Read succeeds
        ' whenever the query runs.
        If MaxReader.Read Then
            Select Case CallType
                Case Is = "Bond Invoice"
                    BondInvoice = NumCheck(MaxReader(0)) + 1
                Case Is = "Bond Payment"
                    BondPayment = NumCheck(MaxReader(0)) + 1
                Case Is = "Bond Credit"
                    BondCredit = NumCheck(MaxReader(0)) + 1
                Case Is = "Bond Refund"
                    BondRefund = NumCheck(MaxReader(0)) + 1

            End Select

        End If
        MaxReader.Close()
        ConnectionLoc.Close()


        'NEW Connection 
        Using LocalConnection2 As New MySqlConnection(gblConnectionString)
            LocalConnection2.Open()
            Dim RownSql As New MySqlCommand

            RownSql.Connection = LocalConnection2
            Dim newID As Guid = Guid.NewGuid()
            Dim BondsGuid As String = newID.ToString()
            Dim sqlString As String = "Insert into Bonds ({0}) values({1})"
            Dim FlexNo As String = ""
            Dim Comment As String = ""

            MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
            MakeSql(sqlString, "ModifiedOn", "'" & Format(Date.Now, "yyyy-MM-dd") & "'")
            MakeSql(sqlString, "CentreGuid", "'" & SqlEscape(CentreGUID) & "'")

            MakeSql(sqlString, "ChildGuid", "'" & SqlEscape(ChildGuid) & "'")
            MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
            MakeSql(sqlString, "Visible", "True")

            ' Sign rules for an amount of 200: invoice writes Bond 200, payment writes Payments
            ' 200, credit writes Bond -200, refund writes Payments -200.
            Select Case CallType
                Case Is = "Bond Invoice"
                    MakeSql(sqlString, "BondInvoiceNo", BondInvoice)
                    MakeSql(sqlString, "Bond", DecCheck(txtAmount.Text()))
                    MakeSql(sqlString, "EntryType", EntryTypes.BondInvoice)
                    FlexNo = "Inv # " & BondInvoice
                Case Is = "Bond Payment"
                    MakeSql(sqlString, "BondPaymentNo", BondPayment)
                    MakeSql(sqlString, "Payments", DecCheck(txtAmount.Text()))
                    MakeSql(sqlString, "EntryType", EntryTypes.BondPayment)
                    FlexNo = "Rec # " & BondPayment
                Case Is = "Bond Credit"
                    MakeSql(sqlString, "BondCreditNo", BondCredit)
                    MakeSql(sqlString, "Bond", DecCheck(txtAmount.Text()) * -1)
                    MakeSql(sqlString, "EntryType", EntryTypes.BondCredit)
                    FlexNo = "Credit # " & BondCredit
                Case Is = "Bond Refund"
                    MakeSql(sqlString, "BondRefundNo", BondRefund)
                    MakeSql(sqlString, "Payments", DecCheck(txtAmount.Text()) * -1)
                    MakeSql(sqlString, "EntryType", EntryTypes.BondRefund)
                    FlexNo = "Ref # " & BondRefund
            End Select
            ' The entry number is appended to the comment, so "Bond Payment " plus " Rec # 17"
            ' gives "Bond Payment  Rec # 17", and anything past 50 characters is cut off.
            Comment = dbNullCheck(txtComment.Text) & " " & FlexNo
            If Comment.Length > 50 Then
                Comment = Mid(Comment, 1, 50)
            End If
            MakeSql(sqlString, "Comments", "'" & SqlEscape(Comment) & "'")
            ' DateCheck turns the textbox text into a date, which is written as yyyy-MM-dd.
            MakeSql(sqlString, "BondsDate", "'" & Format(DateCheck(txtDate.Text), "yyyy-MM-dd") & "'")

            MakeSql(sqlString, "BondsGUID", "'" & BondsGuid & "'")
            CleanSql(sqlString)

            Try
                RownSql.CommandText = sqlString
                RownSql.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Bond Record Not Successful", , "Update Error Err-B01")
                ' The flag is what stops butSave_Click from going on to SaveAccountReceipt; the
                ' message box shows no exception detail.
                BondSaveFailed = True
            End Try
            System.Windows.Forms.Application.DoEvents()
        End Using

        ' Runs whether or not the insert succeeded.
        Close()
    End Sub


    ''' <summary>
    ''' Transfers bond money to the account in two parts: a negative refund line in Bonds, then a
    ''' Receipt and an AccountTransactions Payment entry for the same amount. The refund number is
    ''' the maximum BondRefundNo plus one, read on a short-lived connection before the inserts. The
    ''' child's AccountSummary row for the week is rebuilt afterwards only when the condition before
    ''' it holds.
    ''' </summary>
    Private Sub SaveBondTransfer()
        'Bond Transfer Creates both a Payment Record and a Receipt Record .

        Dim BondCredit As Long = 0


        Dim BondRefund As Long = 0
        Dim sql As String = ""
        Dim ErrorComment As String


        Dim RownSqll As New MySqlCommand
        Dim ConnectionLoc As New MySqlConnection(gblConnectionString)
        Dim maxReader As MySqlDataReader

        sql = "Select max(BondCreditNo) from Bonds"


        ConnectionLoc.Open()
        RownSqll.Connection = ConnectionLoc
        RownSqll.CommandText = sql

        maxReader = RownSqll.ExecuteReader()
        If maxReader.Read Then
            BondCredit = NumCheck(maxReader(0)) + 1
        End If

        ' The reader must be closed before the same command runs again, because the connection
        ' allows only one open reader at a time.
        maxReader.Close()

        sql = "Select max(BondRefundNo) from Bonds"

        RownSqll.CommandText = sql

        maxReader = RownSqll.ExecuteReader()
        If maxReader.Read Then
            BondRefund = NumCheck(maxReader(0)) + 1
        End If
        maxReader.Close()
        ConnectionLoc.Close()

        'NEW Connection 
        Using LocalConnection2 As New MySqlConnection(gblConnectionString)
            LocalConnection2.Open()
            Dim RownSql As New MySqlCommand

            RownSql.Connection = LocalConnection2


            Dim newID As Guid = Guid.NewGuid()
            Dim BondsGuid As String = newID.ToString()
            Dim sqlString As String = "Insert into Bonds ({0}) values({1})"
            sqlString = "Insert into Bonds ({0}) values({1})"
            MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
            MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")
            MakeSql(sqlString, "CentreGuid", "'" & SqlEscape(CentreGUID) & "'")

            MakeSql(sqlString, "ChildGuid", "'" & SqlEscape(ChildGuid) & "'")
            MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
            MakeSql(sqlString, "BondRefundNo", BondRefund)
            ' A transfer of 300 writes Payments -300 with EntryType BondRefund, the same shape as
            ' a refund entry made by SaveBond.
            MakeSql(sqlString, "Payments", DecCheck(txtAmount.Text()) * -1)
            ' Unlike SaveBond, no entry number is appended to the comment here and no truncation
            ' is applied.
            MakeSql(sqlString, "Comments", "'" & SqlEscape(dbNullCheck(txtComment.Text)) & "'")
            MakeSql(sqlString, "BondsDate", "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")
            MakeSql(sqlString, "BondsGUID", "'" & BondsGuid & "'")

            MakeSql(sqlString, "EntryType", EntryTypes.BondRefund)
            MakeSql(sqlString, "Visible", "True")

            CleanSql(sqlString)

            Try
                RownSql.CommandText = sqlString
                RownSql.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Bond Record Not Successful", , "Update Error Err-BT02")
                ' A failed bond insert leaves the form open and writes neither the receipt nor the
                ' transaction.
                Exit Sub
            End Try
            System.Windows.Forms.Application.DoEvents()

        End Using

        ' The rest mirrors the first two inserts of SaveAccountReceipt, using the same
        ' payment-type combo, but writes no Refunds row.
        Dim RecDesc As String = ""
        Dim Paytype As Integer = 99
        Dim PayTypeID As String = ""
        Dim RecNo As Long = NumCheck(gblDBConnector _
                                         .GetSQLValue(
                                             "Select Max(receiptno) as NewID From Receipt ")) + 1


        Dim RecAmount As Decimal = DecCheck(txtAmount.Text)

        Dim wYWNumb As String = getYearWeekNumber(DateCheck(txtDate.Text), 0)

        PayTypeID = dbNullCheck(cmbPaymentType.SelectedValue)
        RecDesc = cmbPaymentType.Text
        Paytype = EntryTypes.BondCredit

        Try

            Using LocalConnection2 As New MySqlConnection(gblConnectionString)
                LocalConnection2.Open()

                Dim RownSql As New MySqlCommand
                RownSql.Connection = LocalConnection2

                'Insert Receipt
                Dim RecieptID As String = Guid.NewGuid.ToString
                Dim sqlString As String = "insert into Receipt ({0}) values({1})"
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "CentreGuid", "'" & SqlEscape(CentreGUID) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                MakeSql(sqlString, "ReceiptNo", RecNo)
                MakeSql(sqlString, "PaymentType", Paytype)
                MakeSql(sqlString, "PaymentTypeGuid", String.Format("'{0}'", SqlEscape(PayTypeID)))
                MakeSql(sqlString, "TotalAmount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RecDesc) & "'")
                MakeSql(sqlString, "ReceiptDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")
                MakeSql(sqlString, "ReceiptGUID", "'" & RecieptID & "'")

                CleanSql(sqlString)

                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                    System.Windows.Forms.Application.DoEvents()
                    Try
                        Dim RecieptNoID As Long = NumCheck(gblDBConnector _
                                                               .GetSQLValue(
                                                                   "Select Max(ID) as NewID From Receipt "))
                    Catch ex As Exception
                        MsgBox("Error - Next Receipt ID" & vbCrLf & ex.Message, , "Error BondRec-21")
                        Exit Sub
                    End Try
                Catch ex As Exception
                    MsgBox("Receipt Table Not Updated" & vbCrLf & ex.Message, , "Error BondRec-22")
                    Exit Sub
                End Try

                Dim TransactionID As String = Guid.NewGuid.ToString

                sqlString = ""

                'Insert Intro Transaction
                sqlString = "insert into AccountTransactions ({0}) values({1})"
                MakeSql(sqlString, "ModifiedBy", "'" & SqlEscape(KMLoginFullName) & "'", , True)
                MakeSql(sqlString, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "ChildGuid", "'" & SqlEscape(ChildGuid) & "'")
                MakeSql(sqlString, "FamilyGuid", "'" & SqlEscape(FamilyGuid) & "'")
                MakeSql(sqlString, "YearWeek", "'" &
                        wYWNumb & "'")
                MakeSql(sqlString, "EntryGuid", "'" & RecieptID & "'")
                MakeSql(sqlString, "EntryType", EntryTypes.Payment)
                MakeSql(sqlString, "Amount", RecAmount)
                MakeSql(sqlString, "Description", "'" & SqlEscape(RecDesc) & "'")
                MakeSql(sqlString, "TransDate",
                        "'" & DateCheck(txtDate.Text).ToString("yyyy-MM-dd") & "'")

                MakeSql(sqlString, "AccountTransactionsGUID", "'" & TransactionID & "'")

                MakeSql(sqlString, "UserName", "'" & SqlEscape(KMLoginFullName) & "'")
                MakeSql(sqlString, "CentreGUID", "'" & SqlEscape(CentreGUID) & "'")

                CleanSql(sqlString)

                Try
                    RownSql.CommandText = sqlString
                    RownSql.ExecuteNonQuery()

                    Dim sw As Stopwatch = Stopwatch.StartNew()
                    Threading.Thread.Sleep(1000)
                    sw.Stop()

                    System.Windows.Forms.Application.DoEvents()
                Catch ex As Exception
                    MsgBox("Transaction Table Not Updated" & vbCrLf & ex.Message, , ErrorComment)
                    Exit Sub
                End Try
            End Using

            ' wYWNumb is compared with the fixed text as a string, so the ordering is by
            ' characters, not by numeric value. The centre part reduces to CentreGUID differing
            ' from the first literal, since a value equal to the first cannot equal the second.
            If wYWNumb > "1826" And Not (CentreGUID = "0e6ca801-523c-4e0f-92e4-e3603e578a54" And
                                         CentreGUID <> "3a505d0c-bc7a-410a-9ed9-d022efbdacc2") Then
                Using LocalConnection As New MySqlConnection(gblConnectionString)
                    LocalConnection.Open()

                    Using smDs As New DataSet
                        Using SummaryDad As New MySqlDataAdapter("Select * From AccountSummary Where ChildGUID = @ChildGuid" _
                                                                 & "  and YearWeek =  @YearWeek", LocalConnection)
                            SummaryDad.SelectCommand.Parameters.AddWithValue("@ChildGuid", ChildGuid)
                            SummaryDad.SelectCommand.Parameters.AddWithValue("@YearWeek", wYWNumb)
                            Using _
                                scb As New MySqlCommandBuilder _
                                    (SummaryDad)

                                SummaryDad.Fill(smDs, "AccountSummaryTable")

                                Dim SummaryRow As DataRow
                                ' The same find-or-create of the week's summary row as in
                                ' SaveAccountReceipt.
                                If smDs.Tables("AccountSummaryTable").Rows.Count > 0 Then
                                    SummaryRow = smDs.Tables("AccountSummaryTable").Rows(0)
                                Else
                                    SummaryRow = smDs.Tables("AccountSummaryTable").NewRow
                                    SummaryRow.Item("YearWeek") = wYWNumb
                                    SummaryRow.Item("ChildGuid") = ChildGuid
                                    SummaryRow.Item("FamilyGuid") = FamilyGuid
                                    SummaryRow.Item("AccountSummaryGUID") = Guid.NewGuid.ToString()
                                    SummaryRow.Item("CentreGUID") = CentreGUID
                                    smDs.Tables("AccountSummaryTable").Rows.Add(SummaryRow)
                                End If

                                SummariseAccountTransactions(wYWNumb, Guid.Parse(ChildGuid),
                                                             Guid.Parse(FamilyGuid), SummaryRow)
                                CalculateAccountPaymentDue(SummaryRow)
                                System.Windows.Forms.Application.DoEvents()
                                Try
                                    SummaryDad.Update(smDs, "AccountSummaryTable")
                                Catch ex As Exception
                                    MsgBox("Summary Table Not Updated - Receipts" & vbCrLf & ex.Message, ,
                                           ErrorComment)
                                End Try
                            End Using
                        End Using

                    End Using

                End Using

            End If

        Catch myerror As Exception
            MsgBox(myerror.Message)
        End Try

        ' Only reached when no earlier Exit Sub ran.
        Close()
    End Sub

    ''' <summary>
    ''' Hides a bond row rather than removing it, by setting Visible to False on the row keyed by
    ''' DeleteBondGuid through a parameterised update.
    ''' </summary>
    Private Sub DeleteBondRecord()
        ' Without a reason the method returns before Close, so the user can fill it in and press
        ' Delete again.
        If txtReason.Text.Length = 0 Then
            MsgBox("Reason Must be Given", , "Reason")
            Exit Sub
        End If

        ' Answering No skips the update and still closes the form.
        If MsgBox("About to Delete Bond Record", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
            Dim RownSql As New MySqlCommand
            Dim ConnectionLocal As New MySqlConnection(gblConnectionString)
            Dim sql As String

            ConnectionLocal.Open()

            RownSql.Connection = ConnectionLocal

            sql = "  Update Bonds Set " & " ModifiedBy = @ModifiedBy, " &
                  " ModifiedOn =  @ModifiedOn," & " Visible =  False " &
                  " Where BondsGUID = @BondsGuid"

            RownSql.CommandText = sql
            ' If(…, "") turns a Nothing login name into empty text so the parameter always has a
            ' value.
            RownSql.Parameters.AddWithValue("@ModifiedBy", If(KMLoginFullName, ""))
            RownSql.Parameters.AddWithValue("@ModifiedOn", Today.ToString("yyyy-MM-dd"))
            RownSql.Parameters.AddWithValue("@BondsGuid", DeleteBondGuid.ToString())
            Try
                RownSql.ExecuteNonQuery()
            Catch ex As Exception
                ' A failed update only shows a message; the form still closes.
                MsgBox("Database Update Not Completed", , "Delete Error BD-01")
            End Try
            ConnectionLocal.Close()
        End If

        Close()

    End Sub

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Close()
    End Sub


    ''' <summary>
    ''' Shows or hides the payment and refund type controls to match the checkbox. It then rewrites
    ''' the caption and comment with the transfer text and shows the payment combo on every change,
    ''' so unticking hides only the refund controls. Both lists are reloaded from Classifications
    ''' each time, replacing the previous binding.
    ''' </summary>
    Private Sub chkCreateAccountReceipt_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCreateAccountReceipt.CheckedChanged
        cmbPaymentType.Visible = chkCreateAccountReceipt.Checked
        lblPaymentType.Visible = chkCreateAccountReceipt.Checked

        cmbRefundType.Visible = chkCreateAccountReceipt.Checked
        lblRefundType.Visible = chkCreateAccountReceipt.Checked


        Me.Text = "Transfer Bond To Account"
        txtComment.Text = "Bond Transferred to Account"
        cmbPaymentType.Visible = True
        lblPaymentType.Visible = True

        ' The same payment-type query and blank first row as the transfer branch of Load.
        Dim dt As DataTable = gblDBConnector _
                            .GetDataTable("Select ID, Name As PayType, ClassificationsGuid FROM Classifications" &
                                          " WHERE TypeID = " & (TypeOfClassification.PaymentType) & "  and Visible = True " &
                                          " ORDER BY Name")
        dt.TableName = "PayTypes"
        If dt.Rows.Count > 0 Then
            Dim Row As DataRow
            Row = dt.NewRow()
            Row.Item("PayType") = ""
            Row.Item("ClassificationsGuid") = ""
            dt.Rows.InsertAt(Row, 0)
            Row.AcceptChanges()
        End If

        cmbPaymentType.DataSource = dt
        cmbPaymentType.DisplayMember = "PayType"
        cmbPaymentType.ValueMember = "ClassificationsGuid"


        ' Refund types come from the same table filtered by
        ' TypeOfClassification.PaymentRefundType, giving the values SaveAccountReceipt writes into
        ' the Refunds row.
        Dim drt As DataTable = gblDBConnector _
                            .GetDataTable("Select ID, Name As RefundType, ClassificationsGuid FROM Classifications" &
                                          " WHERE TypeID = " & (TypeOfClassification.PaymentRefundType) & "  and Visible = True " &
                                          " ORDER BY Name")
        drt.TableName = "RefundTypes"
        If drt.Rows.Count > 0 Then
            Dim Row As DataRow
            Row = drt.NewRow()
            Row.Item("RefundType") = ""
            Row.Item("ClassificationsGuid") = ""
            drt.Rows.InsertAt(Row, 0)
            Row.AcceptChanges()
        End If

        cmbRefundType.DataSource = drt
        cmbRefundType.DisplayMember = "RefundType"
        cmbRefundType.ValueMember = "ClassificationsGuid"
    End Sub
End Class
