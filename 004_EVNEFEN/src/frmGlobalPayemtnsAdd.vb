' Records lump-sum payments for many children in one pass. On load, the form binds a payment-type
' combo and fills a grid from dtDataDisplayed, which holds each visible child's family, gateway
' details, running balance and the amount due for the current year-week. The user types a Payment
' per child. Clicking update reads the next receipt number once. Then, for each grid row with a
' positive payment, it inserts a Receipt and a matching AccountTransactions credit and rebuilds
' that child's AccountSummary row for the week. Load must have bound the grid first, because the
' click reads the grid's ChildrenGuid, FamilyGuid and Payment cells.
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX
Public Class frmGlobalPayemtnsAdd
    ''' <summary>
    ''' Backing table for GridEX1; built in Load and edited through the grid, which writes the
    ''' Receipt column back into it.
    ''' </summary>
    Private dtDataDisplayed As DataTable
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Private Sub frmGlobalPayemtnsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDate.Text = Today.ToString("dd/MM/yyyy")
        ' Loads the combobox
        Dim sql As String = "Select Name As PayType, ClassificationsGuid FROM Classifications WHERE TypeID = " & TypeOfClassification.PaymentType & "  and Visible = True  ORDER BY Name"
        '--- Get the data for the combo boxes ---
        Dim dtPayTypes As DataTable = Vars.gblDBConnector.GetDataTable(sql)
        dtPayTypes.TableName = "PayTypes"
        ' A blank first row is added only when payment types exist. Leaving it selected gives an
        ' empty combo Text, which the update click refuses. AcceptChanges marks the inserted row
        ' as unchanged.
        If dtPayTypes.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dtPayTypes.NewRow
            dr("PayType") = ""
            dr("ClassificationsGuid") = ""
            dtPayTypes.Rows.InsertAt(dr, 0)
            dr.AcceptChanges()
        End If
        cmbPaymentType.DataSource = dtPayTypes
        cmbPaymentType.DisplayMember = "PayType"
        cmbPaymentType.ValueMember = "ClassificationsGuid"
        '--- Get the data for the grid ---
        dtDataDisplayed = New DataTable
        Dim sqlEnrollment As String = "Select 
                             concat_ws(' ',f.GuardiansSurname, f.GuardiansFirstName) AS GuardiansName
                            ,f.GuardiansSurname, f.GuardiansFirstName
                            ,c.Surname as ChildSurname
                            ,c.Firstname as ChildFirstname
                            ,c.ChildrenGuid 
                            ,f.FamilyGuid
                            ,concat_ws(' ',c.Surname, c.Firstname) as ChildsName
                            ,AccountBalance.Balance
                            ,f.EziDebitMaxAmount as MaxPaymentAmount
                            ,pg.CustomerId as GatewayCustomerId
                            ,pg.PaymentMethod as FamilyPaymentMethod
                            ,pg.PaymentMethodType as FamilyPaymentMethodType
                            From (((Families as f 
                                    Inner Join Children as c On c.FamilyGuid = f.FamilyGuid)
                                    Left Join FamilyPaymentGateway as pg On pg.FamilyGuid = f.FamilyGuid)
                                    Inner Join 
                                        (Select ChildGuid, Round(Sum(AmountDue -  (AmountPaid + StateFundingAmount) + RefundGiven), 2) as Balance 
                                            From AccountSummary Group By ChildGuid) As AccountBalance 
                                            On AccountBalance.ChildGuid = c.ChildrenGuid)
                            Where c.Visible = True
                            Order By c.Surname, c.Firstname "
        dtDataDisplayed = Vars.gblDBConnector.GetDataTable(sqlEnrollment)
        ' WeeklyAmount is not part of the query; it is filled below from AccountSummary for a
        ' single week.
        dtDataDisplayed.Columns.Add("WeeklyAmount", GetType(Decimal))
        ' The amount the user types for each child, and the receipt number written back; both
        ' stood only in the grid's designer layout.
        dtDataDisplayed.Columns.Add("Payment", GetType(Decimal))
        dtDataDisplayed.Columns.Add("Receipt", GetType(String))
        ' txtDate was just set to today, so WeeklyAmount always reflects the current week. Editing
        ' the date later does not refill it.
        Dim yw As String = clsYearWeekDates.GetYWFromDate(txtDate.Text)
        ' Only ChildGuid and AmountDue are read from this result; the join and ordering do not
        ' affect the lookup below.
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(String.Format(" Select ChildGuid, AmountDue, Firstname, Surname From AccountSummary INNER JOIN Children on ChildGuid = Children.ChildrenGuid  Where YearWeek = '{0}' Order by Surname, Firstname ", yw))
        For Each dr In dtDataDisplayed.Rows
            ' If a child has several summary rows for the week, the first is used. If it has none,
            ' FirstOrDefault yields Nothing and the null-conditional passes Nothing on to
            ' DecCheck.
            dr.item("WeeklyAmount") = DecCheck(dt.Select(String.Format("ChildGuid = '{0}'", dr("ChildrenGuid"))).FirstOrDefault?("AmountDue"))
        Next
        Dim ds As DataSet = New DataSet()
        ' Adding the table to a DataSet makes that set its owner, so it cannot be added to another
        ' DataSet.
        ds.Tables.Add(dtDataDisplayed)
        GridEX1.DataSource = dtDataDisplayed
    End Sub
    Private Sub txtDate_TextChanged(sender As Object, e As EventArgs) Handles txtDate.TextChanged
        ' IsDate guards the year-week lookup, so a half-typed date only clears the label's week
        ' part.
        If IsDate(txtDate.Text) Then
            lblWeekNo.Text = "Wk " & clsYearWeekDates.GetYWFromDate(txtDate.Text)
        Else
            lblWeekNo.Text = "Wk "
        End If
    End Sub
    Private Sub butUpdatePayments_Click(sender As Object, e As EventArgs) Handles butUpdatePayments.Click
        Dim intRecNumber As Integer
        Dim strSQL As String
        Dim mysqlCon As MySqlConnection
        Dim mySqlRd As MySqlDataReader
        Dim _mysqlCom As New MySqlCommand
        Dim intPaymentType As Integer
        Dim strChildsName As String
        '----------------------------------------------------
        If cmbPaymentType.Text.Length = 0 Then
            MessageBox.Show("Payment Type Not Selected", "PaymentConstants Type")
            Return
        End If
        '---------------------------------------------------
        butUpdatePayments.Enabled = False
        mysqlCon = New MySqlConnection(gblConnectionString)
        mysqlCon.Open()
        _mysqlCom.Connection = mysqlCon
        ' The next receipt number starts one above the highest ReceiptNo already stored. For
        ' example, a maximum of 120 makes the first paid row 121.
        _mysqlCom.CommandText = "Select max(Receiptno) from Receipt"
        mySqlRd = _mysqlCom.ExecuteReader
        If mySqlRd.Read Then
            ' This number is read once before the loop and incremented after each receipt written,
            ' so every receipt in one click carries its own ReceiptNo.
            intRecNumber = NumCheck(mySqlRd(0))
            intRecNumber += 1
        End If
        mySqlRd.Close()
        mysqlCon.Close()
        '-------------------------------------------------------------------
        Dim dr As GridEXRow
        Dim dec As Decimal
        ' Rows whose Payment is empty or not above zero are skipped, so they get no receipt,
        ' transaction or summary update.
        For Each dr In GridEX1.GetRows()
            dec = DecCheck(dr.Cells("Payment").Value)
            If dec > 0 Then
                Dim dtDate As Date = DateCheck(txtDate.Text)
                Dim strChildGuid As String = dr.Cells("ChildrenGuid").Value.ToString
                Dim strFamilyGuid As String = dr.Cells("FamilyGuid").Value.ToString
                Dim strYearWeek As String = clsYearWeekDates.GetYWFromDate(txtDate.Text)
                ' SelectedValue is the ClassificationsGuid bound as ValueMember in Load.
                Dim strPaymentGuid As String = cmbPaymentType.SelectedValue
                Dim strComments As String = ""
                Dim strDescription As String = cmbPaymentType.Text
                '==================== Insert a Receipt ==========================================================================
                Using dbcnRec As MySqlConnection = New MySqlConnection(gblConnectionString)
                    dbcnRec.Open()
                    Dim dbcomRec As New MySqlCommand
                    dbcomRec.Connection = dbcnRec
                    ' Store the Children's Receipt Guid
                    Dim strNewReceiptGuid As String = Guid.NewGuid.ToString
                    ' Each column and value pair is passed through MakeSql, and CleanSql runs
                    ' before execution. Text values are wrapped in quotes here, while numeric
                    ' values are passed unquoted.
                    strSQL = "insert into Receipt ({0}) values({1})"
                    MakeSql(strSQL, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                    ' The login name and the description are embedded inside quotes, so
                    ' MySqlHelper.EscapeString escapes them first.
                    MakeSql(strSQL, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False, False)
                    MakeSql(strSQL, "FamilyGuid", "'" & strFamilyGuid.ToString & "'")
                    MakeSql(strSQL, "YearWeek", "'" & strYearWeek & "'")
                    MakeSql(strSQL, "ReceiptNo", intRecNumber)
                    MakeSql(strSQL, "PaymentType", intPaymentType)
                    MakeSql(strSQL, "PaymentTypeGuid", "'" & strPaymentGuid & "'")
                    MakeSql(strSQL, "TotalAmount", dec)
                    MakeSql(strSQL, "Description", "'" & MySqlHelper.EscapeString(strDescription) & "'")
                    MakeSql(strSQL, "ReceiptDate", "'" & DateCheck(dtDate).ToString("yyyy-MM-dd") & "'")
                    MakeSql(strSQL, "ReceiptGUID", "'" & strNewReceiptGuid & "'")
                    CleanSql(strSQL)
                    ' The receipt number is shown in the grid row before the insert runs.
                    dr.BeginEdit()
                    dr.Cells("Receipt").Value = intRecNumber.ToString
                    dr.EndEdit()
                    Try
                        dbcomRec.CommandText = strSQL
                        ' After each insert the handler waits one second, then calls DoEvents so
                        ' pending window messages, such as grid repaints, are processed.
                        dbcomRec.ExecuteNonQuery()
                        Dim sw As Stopwatch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(1000)
                        sw.Stop()
                        Application.DoEvents()
                    Catch myerror As Exception
                        MsgBox("Receipt Table Not Updated" & vbCrLf & myerror.Message, MsgBoxStyle.OkOnly, "Error Rec-22")
                        ' An insert failure ends the whole handler. Later grid rows are not
                        ' processed and no completion message is shown.
                        Exit Sub
                    End Try
                    '=========================
                    '==================== Insert a Transaction A Credit ===================================================================
                    ' Store the Children's Transaction Guid
                    Dim strNewInvoiceGuid As String = Guid.NewGuid.ToString()
                    ' The credit is tied to its receipt through EntryGuid, which holds the
                    ' receipt's guid.
                    strSQL = "insert into AccountTransactions ({0}) values({1})"
                    MakeSql(strSQL, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                    MakeSql(strSQL, "ModifiedBy", "'" & MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName) & "'", False, False)
                    MakeSql(strSQL, "ChildGuid", "'" & strChildGuid.ToString & "'")
                    MakeSql(strSQL, "FamilyGuid", "'" & strFamilyGuid.ToString & "'")
                    MakeSql(strSQL, "CentreGUID", "'" & $"{clsCentreDetails.CentreGUID}" & "'")
                    MakeSql(strSQL, "YearWeek", "'" & strYearWeek & "'")
                    MakeSql(strSQL, "EntryGuid", "'" & strNewReceiptGuid.ToString & "'")
                    MakeSql(strSQL, "EntryType", EntryTypes.Payment)
                    MakeSql(strSQL, "Amount", dec)
                    MakeSql(strSQL, "Comments", "'" & strComments & "'")
                    MakeSql(strSQL, "Description", "'" & MySqlHelper.EscapeString(strDescription) & "'")
                    MakeSql(strSQL, "TransDate", "'" & DateCheck(dtDate).ToString("yyyy-MM-dd") & "'")
                    MakeSql(strSQL, "AccountTransactionsGUID", "'" & strNewInvoiceGuid & "'")
                    CleanSql(strSQL)
                    Try
                        dbcomRec.CommandText = strSQL
                        dbcomRec.ExecuteNonQuery()
                        Dim sw As Stopwatch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(1000)
                        sw.Stop()
                        Application.DoEvents()
                    Catch myerror As Exception
                        MsgBox("Transaction Table Not Updated" & vbCrLf & myerror.Message, MsgBoxStyle.OkOnly, strChildsName)
                        Exit Sub
                    End Try
                End Using
                '=======================================================================================================================
                '-----------------------------------------------------
                ' Summarise The transactions
                Dim strTemp As String = GetAccountSummaryFields()
                Using dbcn As MySqlConnection = New MySqlConnection(gblConnectionString)
                    dbcn.Open()
                    Using ds As DataSet = New DataSet
                        ' Load the summary table. This adapter will process both the updates and inserts
                        Using da As New MySqlDataAdapter("Select " & strTemp & " From AccountSummary Where ChildGUID = @ChildGuid  and YearWeek =  @YearWeek", dbcn)
                            da.SelectCommand.Parameters.AddWithValue("@ChildGuid", strChildGuid)
                            da.SelectCommand.Parameters.AddWithValue("@YearWeek", strYearWeek)
                            ' MySqlCommandBuilder derives the insert and update commands from the
                            ' adapter's SelectCommand. This lets da.Update write either a new row
                            ' or a changed one.
                            Using cBuilder = New MySqlCommandBuilder(da)
                                da.Fill(ds, "SummaryTable")
                                Dim summaryRow As DataRow
                                ' If a record match is found on the summary record then update it else add a new one
                                If ds.Tables("SummaryTable").Rows.Count > 0 Then
                                    summaryRow = ds.Tables("SummaryTable").Rows(0)
                                Else
                                    summaryRow = ds.Tables("SummaryTable").NewRow()
                                    summaryRow("YearWeek") = strYearWeek
                                    summaryRow("ChildGuid") = strChildGuid
                                    summaryRow("FamilyGuid") = strFamilyGuid
                                    ds.Tables("SummaryTable").Rows.Add(summaryRow)
                                End If
                                ' Recalculates the week's totals for this child into summaryRow
                                ' from the account transactions, including the credit just
                                ' inserted. The payment due is then derived from those totals.
                                Call SummariseAccountTransactions(CType(summaryRow("YearWeek"), String), Guid.Parse(strChildGuid), Guid.Parse(summaryRow("FamilyGuid")), summaryRow)
                                Call CalculateAccountPaymentDue(summaryRow)
                                Application.DoEvents()
                                Try
                                    da.Update(ds, "SummaryTable")
                                Catch myerror As Exception
                                    MsgBox("Summary Table Not Updated - Receipts" & vbCrLf & myerror.Message, MsgBoxStyle.OkOnly, strChildsName)
                                End Try
                            End Using
                        End Using
                    End Using
                End Using
                ' The number advances only for rows that were paid, so receipts are consecutive in
                ' grid order. For example, with 121 first, the next paid row gets 122.
                intRecNumber += 1
            End If
        Next
        MessageBox.Show("Payments Allocated", "Process Complete")
    End Sub
End Class
