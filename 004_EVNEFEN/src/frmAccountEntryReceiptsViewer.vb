' Shows one family's receipts and refunds for a single year-week, and lets the user delete, print,
' email or rebuild them. OnLoad fills two in-memory tables: a header grid of Receipt and Refund
' rows, and a transaction grid of the matching AccountTransactions rows. The two grids are linked
' because a header's receipt or refund GUID equals its transactions' EntryGuid, so a click in
' either grid filters the other. Clicks and selection changes store the chosen type, GUID and
' number in form fields, which the delete, print and repair handlers then read, so a row must be
' picked before those buttons act. Most action handlers end by closing the form, and
' blnAddNewReceiptFromViewer tells the caller whether a new receipt was asked for.
Imports MySql.Data.MySqlClient


Partial Public Class frmAccountEntryReceiptsViewer


    Dim data As New DataSet
    ''' <summary>
    ''' Year-week key from the caller; every query in OnLoad, and both repair handlers, filter or
    ''' stamp rows with it together with mCurrFamilyGuid.
    ''' </summary>
    Dim mCurrYearWeek As String
    ''' <summary>
    ''' Read only by Button1, which books a rebuilt transaction against this child.
    ''' </summary>
    Dim mCurrChildGuid As Guid
    Dim mCurrFamilyGuid As Guid
    ''' <summary>
    ''' Set True only by btnInsert just before the form closes, so the caller can check it after the
    ''' dialog returns.
    ''' </summary>
    Public blnAddNewReceiptFromViewer As Boolean
    Dim summRow As DataRow
    ''' <summary>
    ''' Built in OnLoad from Receipt and Refunds rows; HiddenReceiptGuid holds the ReceiptGUID or
    ''' RefundsGUID that transactions point to through EntryGuid.
    ''' </summary>
    Dim ReceiptsHeaderTable As DataTable
    ''' <summary>
    ''' Built in OnLoad from AccountTransactions rows; HiddenEntryGuid is the link back to a header
    ''' row in ReceiptsHeaderTable.
    ''' </summary>
    Dim ReceiptsTransTable As DataTable

    ''' <summary>
    ''' Selection state written by the grid click and selection-change handlers and read by
    ''' btnDelete and butPrint; an empty SelectedType means nothing has been picked yet.
    ''' </summary>
    Dim SelectedType As String = ""
    Dim SelectedGuid As String = ""
    Dim SelectedRecordGuid As String
    Dim SelectedFamily As String
    ''' <summary>
    ''' Zero means no receipt or refund number is known, and butPrint refuses to run in that case.
    ''' </summary>
    Dim SelectedReceiptNumber As Long = 0

    ''' <summary>
    ''' Non-zero switches OnLoad to queries that list payment and refund transactions even when no
    ''' Receipt or Refund header joins to them.
    ''' </summary>
    Dim mCheckMissingRecords As Decimal = 0
    Dim mCheckTransactionAmount As Decimal = 0
    ''' <summary>
    ''' Filled from the selected header row by grdHeader_SelectionChanged; Button1 then overwrites
    ''' the description with its own text.
    ''' </summary>
    Dim FixPaymentDesciption As String = ""

    ''' <summary>
    ''' Button1 uses this as the date of a rebuilt transaction, so it holds whatever header row
    ''' grdHeader_SelectionChanged last saw.
    ''' </summary>
    Dim FixDate As Date
    Dim FixReceiptAmount As Decimal = 0

    Dim WithEvents mImm_Report As ImmunisationReport

    ''' <summary>
    ''' Only stores the keys; all database reading waits until OnLoad. The Boolean flag lands in a
    ''' Decimal field, so True is stored as -1 and OnLoad turns it back with CBool.
    ''' </summary>
    Public Sub New(ChildGuid As Guid, yw As String, FamilyGuid As Guid, Optional checkMissingRecords As Boolean = False)
        InitializeComponent()
        mCurrYearWeek = yw
        mCurrChildGuid = ChildGuid
        mCurrFamilyGuid = FamilyGuid
        mCheckMissingRecords = checkMissingRecords
    End Sub

    ''' <summary>
    ''' Loads both grids from four queries: receipt headers, refund headers, payment transactions
    ''' and refund transactions. Then it shows how long the load took.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)

        ' Times the whole load; the elapsed TimeSpan is written to lblUpdating at the end in
        ' hh:mm:ss.fffffff form.
        Dim mStpWatch As New Stopwatch()
        mStpWatch.Start()

        MyBase.OnLoad(e)

        ' Both repair buttons appear only when the logged-in password, upper-cased, equals the
        ' fixed support value; for every other login they stay hidden.
        If UCase(clsCentreDetails.KMLoginPassword) = "YOUR_SUPPORT_PASSWORD" Then Button1.Visible = True Else Button1.Visible = False
        If UCase(clsCentreDetails.KMLoginPassword) = "YOUR_SUPPORT_PASSWORD" Then Button2.Visible = True Else Button2.Visible = False
        ' concat_ws joins surname and first name with one space and skips NULL parts; the result
        ' also goes into the archive rows written by btnDelete.
        SelectedFamily = gblDBConnector.GetSQLValue("select concat_ws(' ',GuardiansSurname, GuardiansFirstname) from Families where FamilyGuid = '" & mCurrFamilyGuid.ToString & "'")
        txtFamilyName.Text = SelectedFamily
        txtFamilyName.ReadOnly = True

        ' The header table mixes receipts and refunds; Type tells them apart and Number holds
        ' either ReceiptNo or RefundNo.
        ReceiptsHeaderTable = New DataTable
        ReceiptsHeaderTable.Columns.Add("Type", GetType(String))
        ReceiptsHeaderTable.Columns.Add("Number", GetType(Integer))
        ReceiptsHeaderTable.Columns.Add("ReceiptDate", GetType(String))
        ReceiptsHeaderTable.Columns.Add("TotalAmount", GetType(Decimal))
        ReceiptsHeaderTable.Columns.Add("Description", GetType(String))
        ReceiptsHeaderTable.Columns.Add("HiddenReceiptGuid", GetType(String))

        Dim RecHeaderDS As DataTable
        Dim RecRow As DataRow
        ' Receipts for this family and week are added first, then refunds, so receipts come first
        ' in the table.
        RecHeaderDS = gblDBConnector.GetDataTable("Select * From Receipt Where YearWeek = '" & mCurrYearWeek & "' and FamilyGuid = '" & mCurrFamilyGuid.ToString & "'")
        For Each CurrRow As DataRow In RecHeaderDS.Rows
            RecRow = ReceiptsHeaderTable.NewRow
            RecRow("Type") = "Receipt"
            RecRow("Number") = CurrRow("ReceiptNo")
            ' The date is stored as year-month-day text, so grdHeader_SelectionChanged must parse
            ' it back with CDate.
            RecRow("ReceiptDate") = Format(CurrRow("ReceiptDate"), "yyyy-MM-dd")
            RecRow("TotalAmount") = CurrRow("TotalAmount")
            RecRow("Description") = CurrRow("Description")
            RecRow("HiddenReceiptGuid") = CurrRow("ReceiptGUID")
            ReceiptsHeaderTable.Rows.Add(RecRow)
        Next
        ' Refund headers reuse the same columns: RefundNo goes into Number and RefundsGUID into
        ' HiddenReceiptGuid.
        RecHeaderDS = gblDBConnector.GetDataTable("Select * From Refunds Where YearWeek = '" & mCurrYearWeek & "' and FamilyGuid = '" & mCurrFamilyGuid.ToString & "'")
        For Each CurrRow As DataRow In RecHeaderDS.Rows
            RecRow = ReceiptsHeaderTable.NewRow
            RecRow("Type") = "Refund"
            RecRow("Number") = CurrRow("RefundNo")
            RecRow("ReceiptDate") = Format(CurrRow("RefundDate"), "yyyy-MM-dd")
            RecRow("TotalAmount") = CurrRow("TotalAmount")
            RecRow("Description") = CurrRow("Description")
            RecRow("HiddenReceiptGuid") = CurrRow("RefundsGUID")
            ReceiptsHeaderTable.Rows.Add(RecRow)
        Next
        ' Binding the table lets the RowFilter set on its DefaultView in grdTransactions_Click
        ' narrow what the grid shows.
        grdHeader.DataSource = ReceiptsHeaderTable


        ' One row per account transaction; Type records which of the two queries produced it, not
        ' a value read from the database.
        ReceiptsTransTable = New DataTable
        ReceiptsTransTable.Columns.Add("Type", GetType(String))
        ReceiptsTransTable.Columns.Add("Child", GetType(String))
        ReceiptsTransTable.Columns.Add("Amount", GetType(Decimal))
        ReceiptsTransTable.Columns.Add("HiddenEntryGuid", GetType(String))
        ReceiptsTransTable.Columns.Add("Comment", GetType(String))
        ReceiptsTransTable.Columns.Add("Description", GetType(String))
        ReceiptsTransTable.Columns.Add("UserName", GetType(String))
        ' Fill with the receipt details values
        Dim RecDetailsDS As DataTable
        Dim RecDetRow As DataRow
        ' The inner join on Receipt.ReceiptGUID = EntryGuid keeps only payment transactions that
        ' still have a receipt header. Orphaned ones are dropped here.
        RecDetailsDS = gblDBConnector.GetDataTable("SELECT Receipt.ReceiptDate, " & _
                                                   "Receipt.ReceiptNo, " & _
                                                   "AccountTransactions.FamilyGuid, " & _
                                                   "Children.FirstName, " & _
                                                   "Children.Surname, " & _
                                                   "AccountTransactions.Amount, " & _
                                                   "AccountTransactions.YearWeek, " & _
                                                   "AccountTransactions.EntryGuid, " & _
                                                   "AccountTransactions.Comments, " & _
                                                   "AccountTransactions.Description, " & _
                                                   "AccountTransactions.ModifiedBy " & _
                                                   " FROM (Receipt INNER JOIN AccountTransactions ON Receipt.ReceiptGUID = " & _
                                                   "AccountTransactions.EntryGuid) INNER JOIN Children ON AccountTransactions.ChildGuid = " & _
                                                   "Children.ChildrenGuid " & _
                                                   " WHERE AccountTransactions.FamilyGuid = '" & mCurrFamilyGuid.ToString & "'" & " AND AccountTransactions.YearWeek  = '" & mCurrYearWeek & "' " & _
                                                   " and EntryType = " & EntryTypes.Payment)
        ' In missing-records mode the joined result is thrown away and replaced by a query on
        ' AccountTransactions and Children alone. Transactions whose receipt header is gone then
        ' still appear for Button2 to repair.
        If CBool(mCheckMissingRecords) Then
            ' The first result is disposed before the variable is reused for the wider query.
            RecDetailsDS.Dispose()
            RecDetailsDS = gblDBConnector.GetDataTable(" SELECT AccountTransactions.TransDate as ReceiptDate, " & _
                                                 "AccountTransactions.FamilyGuid, " & _
                                                 "Children.FirstName, " & _
                                                 "Children.Surname, " & _
                                                 "AccountTransactions.Amount, " & _
                                                 "AccountTransactions.YearWeek, " & _
                                                 "AccountTransactions.EntryGuid, " & _
                                                 "AccountTransactions.Comments, " & _
                                                 "AccountTransactions.Description, " & _
                                                 "AccountTransactions.ModifiedBy " & _
                                                 " FROM " & _
                                                 "  AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = " & _
                                                 "Children.ChildrenGuid " & _
                                                 " WHERE  AccountTransactions.FamilyGuid = '" & mCurrFamilyGuid.ToString & "' AND AccountTransactions.YearWeek  = '" & mCurrYearWeek & "' " & _
                                                 " and EntryType = " & EntryTypes.Payment)


        End If
        ' Only the child's first name is shown; the lookup by "Firstname" works because DataRow
        ' column names match without regard to case.
        For Each CurrRow As DataRow In RecDetailsDS.Rows
            RecDetRow = ReceiptsTransTable.NewRow
            RecDetRow("Type") = "Receipt"
            RecDetRow("Child") = CurrRow("Firstname")
            RecDetRow("Amount") = CurrRow("Amount")
            RecDetRow("HiddenEntryGuid") = CurrRow("EntryGuid")
            RecDetRow("Comment") = CurrRow("Comments")
            RecDetRow("Description") = CurrRow("Description")
            RecDetRow("UserName") = CurrRow("ModifiedBy")
            ReceiptsTransTable.Rows.Add(RecDetRow)
        Next


        ' Do the same for refunds. Join the refunds ( and payments ) table to the accounttransactions table
        ' and buld a data table to insert into the genral datagrid view.

        RecDetailsDS = gblDBConnector.GetDataTable("SELECT Refunds.RefundDate, Refunds.RefundNo, AccountTransactions.FamilyGuid, Children.FirstName, " & _
                                                   "Children.Surname, AccountTransactions.Amount, AccountTransactions.YearWeek, AccountTransactions.Comments, " & _
                                                   "AccountTransactions.Description, AccountTransactions.EntryGuid, AccountTransactions.ModifiedBy " & _
                                                   " FROM (Refunds INNER JOIN " & _
                                                   "AccountTransactions ON Refunds.RefundsGUID = AccountTransactions.EntryGuid) INNER JOIN Children ON AccountTransactions.ChildGuid = " & _
                                                   "Children.ChildrenGuid " & _
                                                   " WHERE AccountTransactions.FamilyGuid = '" & mCurrFamilyGuid.ToString & "'" & " AND AccountTransactions.YearWeek  = '" & mCurrYearWeek & "' " & _
                                                    " and EntryType = " & EntryTypes.PaymentRefund)


        ' Wider refund query for missing-records mode, aliasing TransDate as RefundDate to mirror
        ' the joined query's column.
        If CBool(mCheckMissingRecords) Then
            RecDetailsDS.Dispose()
            RecDetailsDS = gblDBConnector.GetDataTable(" SELECT AccountTransactions.TransDate as RefundDate, " & _
                                                            "AccountTransactions.FamilyGuid, " & _
                                                            "Children.FirstName, " & _
                                                            "Children.Surname, " & _
                                                            "AccountTransactions.Amount, " & _
                                                            "AccountTransactions.YearWeek, " & _
                                                            "AccountTransactions.EntryGuid, " & _
                                                            "AccountTransactions.Comments, " & _
                                                            "AccountTransactions.Description, " & _
                                                            "AccountTransactions.ModifiedBy " & _
                                                            " FROM AccountTransactions" & _
                                                           " INNER JOIN Children" & _
                                                           " ON AccountTransactions.ChildGuid = " & _
                                                           "Children.ChildrenGuid " & _
                                                            " WHERE AccountTransactions.FamilyGuid = '" & mCurrFamilyGuid.ToString & "'" & " AND AccountTransactions.YearWeek  = '" & mCurrYearWeek & "' " & _
                                                            " and EntryType = " & EntryTypes.PaymentRefund)


        End If
        ' Refund transactions are appended after receipt transactions in the same table, marked
        ' "Refund".
        For Each CurrRow As DataRow In RecDetailsDS.Rows
            RecDetRow = ReceiptsTransTable.NewRow
            RecDetRow("Type") = "Refund"
            RecDetRow("Child") = CurrRow("Firstname")
            RecDetRow("Amount") = CurrRow("Amount")
            RecDetRow("Comment") = CurrRow("Comments")
            RecDetRow("Description") = CurrRow("Description")
            RecDetRow("HiddenEntryGuid") = CurrRow("EntryGuid")
            RecDetRow("UserName") = CurrRow("ModifiedBy")
            ReceiptsTransTable.Rows.Add(RecDetRow)
        Next
        ' Binding the table lets the RowFilter set on its DefaultView in grdHeader_Click narrow
        ' what the grid shows.
        grdTransactions.DataSource = ReceiptsTransTable

        mStpWatch.Stop()
        ' The label first shows the load time; btnDelete later reuses it as a busy indicator.
        lblUpdating.Visible = True
        lblUpdating.Text = mStpWatch.Elapsed.ToString

    End Sub

    ''' <summary>
    ''' Closes without setting blnAddNewReceiptFromViewer, so the caller sees no request for a new
    ''' receipt.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    ''' <summary>
    ''' Signals the caller to open receipt entry after this viewer closes; no data is written here.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        blnAddNewReceiptFromViewer = True
        Close()
    End Sub

  
    ''' <summary>
    ''' Filters the transaction grid to the clicked header. For example, a receipt whose GUID is X
    ''' sets the filter HiddenEntryGuid = 'X', leaving only transactions booked against that
    ''' receipt. It also records the selection for delete and print.
    ''' </summary>
    Private Sub grdHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdHeader.Click

        ' Make the transactions grid only show transacions related to the selected Receipt / Refund

        Dim currRow As Janus.Windows.GridEX.GridEXRow
        currRow = grdHeader.GetRow()
        If Not IsNothing(currRow) Then
            Dim sgn As String = ""
            sgn = CStr(currRow.Cells("HiddenReceiptGuid").Value)
            SelectedGuid = CStr(currRow.Cells("HiddenReceiptGuid").Value)
            ReceiptsTransTable.DefaultView.RowFilter = "HiddenEntryGuid = '" & sgn & "'"
            ' The cell's display text ("Receipt" or "Refund") decides which branch btnDelete and
            ' butPrint take.
            SelectedType = currRow.Cells("Type").Text
            SelectedReceiptNumber = CLng(currRow.Cells("Number").Value)
        End If

    End Sub

    ''' <summary>
    ''' The reverse filter: picks the header row whose GUID equals the clicked transaction's
    ''' EntryGuid and takes its number from there.
    ''' </summary>
    Private Sub grdTransactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdTransactions.Click

        'Make the header grid only show family with this name

        Dim currRow As Janus.Windows.GridEX.GridEXRow
        currRow = grdTransactions.GetRow()
        If Not IsNothing(currRow) Then
            Dim HeaderGuid As String = ""
            HeaderGuid = CStr(currRow.Cells("HiddenEntryGuid").Value)
            SelectedGuid = CStr(currRow.Cells("HiddenEntryGuid").Value)
            ReceiptsHeaderTable.DefaultView.RowFilter = "HiddenReceiptGuid = '" & HeaderGuid & "'"
            SelectedType = currRow.Cells("Type").Text
            SelectedGuid = HeaderGuid
            ' If no header matches, for example an orphan shown in missing-records mode, the
            ' number becomes 0, which makes butPrint report no selection.
            If Not String.IsNullOrEmpty(HeaderGuid) And ReceiptsHeaderTable.DefaultView.Count > 0 Then
                SelectedReceiptNumber = CLng(ReceiptsHeaderTable.DefaultView(0).Row("Number").ToString)
            Else
                SelectedReceiptNumber = 0
            End If

        End If


    End Sub

    'Update the db and table
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Nothing picked yet; the form stays open.
        If SelectedType = "" Then
            MsgBox("No Selection Made", , "No Selection")
            Exit Sub
        End If

        ' Receipt path: archive each payment transaction into DeletedReceipts, then delete the
        ' receipt header and its transactions, then recompute the account summary.
        If SelectedType = "Receipt" Then

            'Find the total cash received from the receipt header table
            Dim RemAmt As Decimal = 0
            ' Scans every header grid row for the selected GUID; the last match wins and supplies
            ' the receipt total and number used in the prompt and archive rows.
            For Each row As Janus.Windows.GridEX.GridEXRow In grdHeader.GetRows
                If row.Cells("HiddenReceiptGuid").Value = SelectedGuid And row.Cells("Type").Text = "Receipt" Then
                    RemAmt = CDec(row.Cells("TotalAmount").Value)
                    SelectedReceiptNumber = CLng(row.Cells("Number").Value)
                End If

            Next
            ' Answering No skips all database work, but the form still closes at the end.
            If MsgBox("Are you Sure you Wish to Delete Receipt " & SelectedReceiptNumber, MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                lblUpdating.Visible = True
                ' DoEvents lets the busy label repaint before the database calls block the UI
                ' thread.
                Application.DoEvents()
                Dim RecDetailsDS As DataTable
                ' Only payment-type transactions are archived and deleted, so a refund sharing the
                ' GUID is left alone.
                RecDetailsDS = gblDBConnector.GetDataTable("Select * From AccountTransactions Where EntryGuid = '" & SelectedGuid & "' and EntryType = " & EntryTypes.Payment)
                For Each CurrRow As DataRow In RecDetailsDS.Rows
                    '' Insert the entry into the deleted receipt table

                    Dim sChildName As String = gblDBConnector.GetSQLValue("select concat_ws(' ',Surname, Firstname) from Children where ChildrenGuid = '" & CurrRow("ChildGuid") & "'")
                    Dim sUser As String = clsCentreDetails.KMLoginFullName
                    ' String.Format turns a DBNull description into an empty string; Mid then
                    ' keeps at most the first 50 characters.
                    Dim sReference As String = Mid(String.Format("{0}", CurrRow("Description")), 1, 50)

                    ' A blank login name is archived as "*".
                    If sUser.Trim.Length < 1 Then
                        sUser = "*"
                    End If

                    ' Single quotes are doubled so the values can sit inside SQL string literals;
                    ' a name like O'Neil becomes O''Neil.
                    Dim sFamily As String = SelectedFamily.Replace("'", "''")
                    sChildName = sChildName.Replace("'", "''")
                    sUser = sUser.Replace("'", "''")
                    sReference = sReference.Replace("'", "''")

                    Dim strGUID As String = Guid.NewGuid.ToString
                    ' {0} and {1} are filled with column names and values by the MakeSql calls
                    ' below; CleanSql runs once after the last column is added.
                    Dim strSQL As String = "Insert into DeletedReceipts ({0}) values ({1})"

                    ' Only this first MakeSql call passes the extra True argument.
                    MakeSql(strSQL, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                    MakeSql(strSQL, "ModifiedBy", "'" & Mid(sUser, 1, 50) & "'", False)
                    ' Every archived line carries the same receipt number and the header's total
                    ' in ReceiptAmount, while ChildAmount holds this transaction's share.
                    MakeSql(strSQL, "ReceiptNo", SelectedReceiptNumber, False)
                    MakeSql(strSQL, "ReceiptDate", "'" & DateCheck(CurrRow("TransDate")).ToString("yyyy-MM-dd") & "'", False)
                    MakeSql(strSQL, "ReceiptAmount", RemAmt, False)
                    MakeSql(strSQL, "ChildAmount", CurrRow("Amount"), False)
                    MakeSql(strSQL, "FamilyName", "'" & Mid(sFamily, 1, 50) & "'", False)
                    MakeSql(strSQL, "ChildName", "'" & Mid(sChildName, 1, 50) & "'", False)
                    MakeSql(strSQL, "Reference", "'" & sReference & "'", False)
                    MakeSql(strSQL, "DeletedReceiptsGUID", "'" & strGUID & "'", False)

                    CleanSql(strSQL)

                    ' A failed archive insert ends the handler before the deletes run, so the
                    ' receipt and its transactions stay in place and the form stays open.
                    Try
                        gblDBConnector.ExecuteNonQuery(strSQL)
                    Catch ex As Exception
                        MsgBox("Error - Receipt Not Deleted " & vbCrLf & ex.Message, , sChildName)
                        Exit Sub
                    End Try


                Next
                ' delete the receipt and its values
                gblDBConnector.ExecuteNonQuery("Delete From Receipt Where ReceiptGUID = '" & SelectedGuid & "'")
                ' The header and transactions are deleted only after the archive loop finishes
                ' without error, and only then is the family's weekly account summary
                ' recalculated.
                gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where EntryGuid = '" & SelectedGuid & "' and EntryType = " & EntryTypes.Payment)

                ' now recalc the balance

                modCCSCalc.RefreshAccountSummaryTable(mCurrYearWeek, mCurrFamilyGuid)

            End If
        Else
            ' They are deleting a refund
            Dim RemAmt As Decimal = 0
            ' The refund number is kept as text straight from the grid cell and later written
            ' unquoted into the archive insert.
            Dim RefNo As String = ""
            For Each row As Janus.Windows.GridEX.GridEXRow In grdHeader.GetRows
                If row.Cells("HiddenReceiptGuid").Value = SelectedGuid And row.Cells("Type").Text = "Refund" Then
                    RemAmt = CDec(row.Cells("TotalAmount").Value)
                    RefNo = CStr(row.Cells("Number").Value)
                End If
            Next
            ' Refund path mirrors the receipt path, using DeletedRefunds, the Refunds table and
            ' PaymentRefund transactions.
            If MsgBox("Are you Sure you Wish to Delete Refund " & RefNo, MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                lblUpdating.Visible = True
                Application.DoEvents()
                Dim RecDetailsDS As DataTable
                ' Only PaymentRefund transactions for the selected GUID are archived and deleted.
                RecDetailsDS = gblDBConnector.GetDataTable("Select * From AccountTransactions Where EntryGuid = '" & SelectedGuid & "' and EntryType = " & EntryTypes.PaymentRefund)
                For Each CurrRow As DataRow In RecDetailsDS.Rows
                    '' Insert the entry into the deleted receipt table

                    Dim sChildName As String = gblDBConnector.GetSQLValue("select concat_ws(' ',Surname, Firstname) from Children where ChildrenGuid = '" & CurrRow("ChildGuid") & "'")
                    Dim sUser As String = clsCentreDetails.KMLoginFullName
                    ' Same blank-user rule as the receipt path.
                    If sUser.Trim.Length < 1 Then sUser = "*"
                    Dim sFamily As String = SelectedFamily.Replace("'", "''")
                    sChildName = sChildName.Replace("'", "''")
                    sUser = sUser.Replace("'", "''")
                    Dim sReference As String = Mid(String.Format("{0}", CurrRow("Description")), 1, 50)
                    sReference = sReference.Replace("'", "''")
                    Dim strGUID As String = Guid.NewGuid.ToString
                    Dim strSQL As String = "Insert into DeletedRefunds ({0}) values ({1})"

                    MakeSql(strSQL, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                    MakeSql(strSQL, "ModifiedBy", "'" & Mid(sUser, 1, 50) & "'", False)
                    ' RefNo goes in as bare text, so it works only while the grid number cell is
                    ' numeric.
                    MakeSql(strSQL, "RefundNo", RefNo, False)
                    MakeSql(strSQL, "RefundDate", "'" & DateCheck(CurrRow("TransDate")).ToString("yyyy-MM-dd") & "'", False)
                    ' RefundAmount is the header total; ChildAmount holds this transaction's
                    ' share.
                    MakeSql(strSQL, "RefundAmount", RemAmt, False)
                    MakeSql(strSQL, "ChildAmount", CurrRow("Amount"), False)
                    MakeSql(strSQL, "FamilyName", "'" & Mid(sFamily, 1, 50) & "'", False)
                    MakeSql(strSQL, "ChildName", "'" & Mid(sChildName, 1, 50) & "'", False)
                    MakeSql(strSQL, "Reference", "'" & sReference & "'", False)
                    MakeSql(strSQL, "DeletedRefundsGUID", "'" & strGUID & "'", False)

                    CleanSql(strSQL)

                    Try
                        ' On failure the handler exits before any delete and without closing the
                        ' form.
                        gblDBConnector.ExecuteNonQuery(strSQL)
                    Catch ex As Exception
                        MsgBox("Error - Refund Not Deleted " & vbCrLf & ex.Message, , sChildName)
                        Exit Sub
                    End Try

                Next
                ' delete the receipt and its values
                gblDBConnector.ExecuteNonQuery("Delete From Refunds Where RefundsGUID = '" & SelectedGuid & "'")
                ' The Refunds header and its PaymentRefund transactions are removed together, then
                ' the summary is recalculated.
                gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where EntryGuid = '" & SelectedGuid & "' and EntryType = " & EntryTypes.PaymentRefund)

                ' now recalc the balance
                modCCSCalc.RefreshAccountSummaryTable(mCurrYearWeek, mCurrFamilyGuid)
            End If

        End If
        ' Reached after a completed delete or after the user answers No.
        Close()

    End Sub

    ''' <summary>
    ''' One handler serves both Print and Email; the clicked button's caption decides which route is
    ''' taken.
    ''' </summary>
    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click, butEmail.Click
        ' Both a type and a non-zero number are required, so a transaction click that found no
        ' header blocks printing.
        If SelectedType = "" Or SelectedReceiptNumber = 0 Then
            MsgBox("No Selection Made", MsgBoxStyle.OkOnly, "No Selection")
            Exit Sub
        End If

        Dim SelectedReceipt As Long = SelectedReceiptNumber

        ' The generic print facility looks to personal on click, check what was selected
        If SelectedType = "Receipt" Then
            ' An old program does not link a child to a receipt for the receipts
            ' only transactions, the transaction link to the children with marked paid.
            ' this step is not needed but left in anyway.
            If SelectedReceipt > 0 Then
                ' sender is late-bound; a caption of exactly "Print" prints directly, and any
                ' other caption (the Email button) opens the print-options dialog.
                If sender.text = "Print" Then
                    ' Passing the same number and family as both bounds limits the report to this
                    ' single receipt.
                    PrintAccountReceipts("ReceiptByReceipt", SelectedReceiptNumber, SelectedReceiptNumber, SelectedFamily, SelectedFamily, "Print")
                Else
                    ' The options dialog is the default form instance, set up through properties
                    ' before it is shown and disposed once it closes.
                    frmReceiptPrintOptions.ReceiptNoToPrint = SelectedReceipt
                    frmReceiptPrintOptions.SingleFamilyGuid = mCurrFamilyGuid.ToString
                    frmReceiptPrintOptions.SubjectText = String.Format("{0} - {1}", SelectedType, clsCentreDetails.CentreName.Replace("'", "''"))
                    frmReceiptPrintOptions.ShowDialog()
                    frmReceiptPrintOptions.Dispose()
                End If
            End If
            ' The form closes whether or not anything was printed.
            Close()
            Exit Sub
        Else
            ' The refund number is read again from the grid by GUID, for the > 0 check below.
            Dim RefundNo As String = ""
            For Each row As Janus.Windows.GridEX.GridEXRow In grdHeader.GetRows
                If row.Cells("HiddenReceiptGuid").Value = SelectedGuid And row.Cells("Type").Text = "Refund" Then
                    RefundNo = CStr(row.Cells("Number").Value)
                End If
            Next
            ' CDbl converts the grid text for the comparison; the call below still uses
            ' SelectedReceiptNumber, which the click handlers set from the same Number column.
            If CDbl(RefundNo) > 0 Then
                If sender.text = "Print" Then
                    ' "RefundByRefund" selects the refund layout; from and to bounds are equal, so
                    ' only one refund is printed.
                    PrintAccountReceipts("RefundByRefund", SelectedReceiptNumber, SelectedReceiptNumber, SelectedFamily, SelectedFamily, "Print")
                Else
                    frmReceiptPrintOptions.ReceiptNoToPrint = SelectedReceipt
                    frmReceiptPrintOptions.SingleFamilyGuid = mCurrFamilyGuid.ToString
                    frmReceiptPrintOptions.SubjectText = String.Format("{0} - {1}", SelectedType, clsCentreDetails.CentreName.Replace("'", "''"))
                    frmReceiptPrintOptions.ShowDialog()
                    frmReceiptPrintOptions.Dispose()
                End If
            End If
            Close()
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the AccountTransactions row for the selected header when none exists. The header's
    ''' total becomes the amount, and the form's child, family and week keys fill the rest.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' This routine ( used only when needed ) will try to re-create a missin transaction that is left dangling on the Receipt. They Must be missing
        ' otherwise it will create a duplicate transaction.
        Dim currRow As Janus.Windows.GridEX.GridEXRow
        ' Works from the current header grid row, not from the stored selection fields, except for
        ' FixDate.
        currRow = grdHeader.GetRow()
        Dim FixGuid As String = ""
        Dim FixType As String = ""
        Dim TransactionAmount As Decimal = 0
        ' The new row gets its own AccountTransactionsGUID, while EntryGuid reuses the header's
        ' GUID so the joins in OnLoad find it again.
        Dim NewAccountTransactionsGUID As String = Guid.NewGuid.ToString
        Dim RS As DataTable

        If Not IsNothing(currRow) Then
            FixGuid = CStr(currRow.Cells("HiddenReceiptGuid").Value)
            FixType = currRow.Cells("Type").Text
            ' The whole header total goes into one transaction, even if the receipt once covered
            ' several children.
            TransactionAmount = CDec(currRow.Cells("TotalAmount").Value)
            FixPaymentDesciption = "Auto Recover"

            ' Does the transaction made for that receipt or refund exist ?

            RS = gblDBConnector.GetDataTable("Select * From AccountTransactions Where EntryGuid = '" & FixGuid & "'")
            If RS.Rows.Count = 0 Then
                ' no record so recreate one

                Dim strSQL As String = "insert into AccountTransactions ({0}) values({1})"

                MakeSql(strSQL, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", False, True)
                MakeSql(strSQL, "ChildGuid", "'" & mCurrChildGuid.ToString & "'", False)
                MakeSql(strSQL, "FamilyGuid", "'" & mCurrFamilyGuid.ToString & "'", False)
                MakeSql(strSQL, "YearWeek", "'" & mCurrYearWeek & "'", False)
                MakeSql(strSQL, "EntryGuid", "'" & FixGuid & "'", False)
                MakeSql(strSQL, "Amount", TransactionAmount, False)
                ' The date comes from FixDate, so it matches the header most recently seen by
                ' grdHeader_SelectionChanged.
                MakeSql(strSQL, "TransDate", SqlDate(FixDate), False)
                MakeSql(strSQL, "Description", "'" & FixPaymentDesciption & "'", False)
                MakeSql(strSQL, "AccountTransactionsGUID", "'" & NewAccountTransactionsGUID & "'", False)
                MakeSql(strSQL, "CentreGUID", "'" & clsCentreDetails.CentreGUID & "'", False)
                ' Receipt rows are written with EntryType 1 and refund rows with EntryType 3.
                If FixType = "Receipt" Then
                    MakeSql(strSQL, "EntryType", 1, False)
                Else
                    MakeSql(strSQL, "EntryType", 3, False)

                End If
                CleanSql(strSQL)
                Try
                    gblDBConnector.ExecuteNonQuery(strSQL)
                    Application.DoEvents()
                Catch ex As Exception
                    ' Errors are shown but the form still closes below.
                    MsgBox("Error - Transaction Not Recovered " & vbCrLf & ex.Message, , FixType)
                End Try
            End If

        End If
        ' Closes in every case, so the grids only reflect the rebuilt row when the viewer is
        ' opened again.
        Close()

    End Sub

    ''' <summary>
    ''' Rebuilds a missing Receipt or Refunds header for the selected transaction, creating an
    ''' "AutoFix" classification first if needed.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        ' This routine ( used only when needed ) will try to re-create a missin receipt left dangling
        Dim currRow As Janus.Windows.GridEX.GridEXRow
        currRow = grdTransactions.GetRow()
        Dim TransGuid As String
        Dim RS As DataTable
        Dim DT As DataRow

        If Not IsNothing(currRow) Then
            TransGuid = CStr(currRow.Cells("HiddenEntryGuid").Value)
            ' Only the first transaction with this EntryGuid is used to build the header.
            RS = gblDBConnector.GetDataTable("Select * From AccountTransactions Where EntryGuid = '" & TransGuid & "'")
            If RS.Rows.Count > 0 Then

                DT = RS.Rows(0)
                ' Kept so the update at the end repoints exactly this transaction row.
                Dim TransactionRow As String = DT("AccountTransactionsGuid")

                ' if the transaction is a receipt then add a receipt record
                If DT("EntryType") = 1 Then
                    ' The receipt is rebuilt only when no Receipt row already has this GUID.
                    Dim RecCheck As DataTable = gblDBConnector.GetDataTable("Select * From Receipt Where ReceiptGuid = '" & TransGuid & "'")
                    If RecCheck.Rows.Count = 0 Then

                        Dim NewReceiptGuid As String = Guid.NewGuid.ToString
                        Dim transdate As Date = DateCheck(DT("TransDate"))

                        Dim TotalAmount As Decimal = DecCheck(DT("Amount"))
                        ' The next receipt number is one past the highest in the whole table, for
                        ' example 120 becomes 121.
                        Dim ReceiptNumber As Long = gblDBConnector.GetSQLValue("Select Max(ReceiptNo) From Receipt")
                        ReceiptNumber = ReceiptNumber + 1
                        Dim PaymentType As String = ""
                        Dim Code As String = "AutoFix"
                        Dim Narration As String = "Receipt Auto Recovery"
                        ' Reuses an existing "AutoFix" payment classification (TypeID 3), so
                        ' repeated repairs share one classification instead of adding more.
                        PaymentType = gblDBConnector.GetSQLValue(String.Format("Select ClassificationsGuid From Classifications Where Code = '{0}' and TypeID = 3", Code))
                        If PaymentType = "" Then
                            ' Make a Classification then
                            PaymentType = Guid.NewGuid.ToString
                            Dim CentreGuid As String = clsCentreDetails.CentreGUID
                            ' The Boolean formats as the text True, which MySQL reads as 1.
                            gblDBConnector.ExecuteNonQuery(String.Format("Insert Into Classifications  (ClassificationsGuid, Name, Code, TypeID, CentreGuid, Visible) Values ('{0}', '{1}', '{2}', 3, '{3}', {4} ) ", PaymentType, Narration, Code, CentreGuid, True))
                        End If

                        ' The rebuilt receipt takes its date and amount from the transaction, and
                        ' its family and week from the form's keys.
                        Dim strSQL As String = "insert into Receipt ({0}) values({1})"

                        MakeSql(strSQL, "ReceiptDate", SqlDate(DateCheck(DT("TransDate"))), False, True)
                        MakeSql(strSQL, "ReceiptNo", ReceiptNumber, False)
                        MakeSql(strSQL, "FamilyGuid", "'" & mCurrFamilyGuid.ToString & "'", False)
                        MakeSql(strSQL, "TotalAmount", TotalAmount, False)
                        MakeSql(strSQL, "YearWeek", "'" & mCurrYearWeek & "'", False)
                        MakeSql(strSQL, "ReceiptGuid", "'" & NewReceiptGuid & "'", False)
                        MakeSql(strSQL, "PaymentTypeGuid", "'" & PaymentType & "'", False)
                        MakeSql(strSQL, "Description", "'" & Narration & "'", False)
                        MakeSql(strSQL, "ModifiedON", "'" & Today.ToString("yyyy-MM-dd") & "'", False)
                        CleanSql(strSQL)
                        Try
                            gblDBConnector.ExecuteNonQuery(strSQL)
                            Application.DoEvents()
                        Catch ex As Exception
                            MsgBox("Error - Receipt Not Recovered " & vbCrLf & ex.Message, , "Receipt")
                            Exit Sub
                        End Try
                        ' Runs only after the insert succeeded; repointing the transaction's
                        ' EntryGuid to the new receipt GUID is what lets the joins in OnLoad pair
                        ' them.
                        gblDBConnector.ExecuteNonQuery("Update AccountTransactions Set EntryGuid = '" & NewReceiptGuid & "' Where AccountTransactionsGuid = '" & TransactionRow & "'")

                    End If


                ElseIf DT("EntryType") = modPublicVars.EntryTypes.PaymentRefund Then
                    Dim PaymentType As String = ""
                    Dim Desc As String = ""
                    ' Unlike the receipt path, the refund header reuses the transaction's existing
                    ' EntryGuid as its RefundsGuid.
                    Dim NewRefundsGUID As String = TransGuid
                    Dim transdate As Date = DateCheck(DT("TransDate"))
                    Dim Amount As Decimal = DecCheck(DT("Amount"))
                    Dim EntryGuid As Object = DT("EntryGuid")
                    Dim Narration As String = "Refund Auto Recovery"
                    Dim Code As String = "AutoFix"



                    ' As with receipts, nothing is built when a Refunds row with this GUID already
                    ' exists.
                    Dim RecCheck As DataTable = gblDBConnector.GetDataTable("Select * From Refunds Where RefundsGuid = '" & TransGuid & "'")
                    If RecCheck.Rows.Count = 0 Then
                        ' Refund classifications use TypeID 13 with the same "AutoFix" code.
                        PaymentType = gblDBConnector.GetSQLValue(String.Format("Select ClassificationsGuid From Classifications Where Code = '{0}' and TypeID = 13", Code))
                        If PaymentType = "" Then
                            ' Make a Classification then
                            PaymentType = Guid.NewGuid.ToString
                            Dim CentreGuid As String = clsCentreDetails.CentreGUID
                            gblDBConnector.ExecuteNonQuery(String.Format("Insert Into Classifications  (ClassificationsGuid, Name, Code, TypeID, CentreGuid, Visible) Values ('{0}', '{1}', '{2}', 13, '{3}', {4} ) ", PaymentType, Narration, Code, CentreGuid, True))
                        End If

                    ' Next refund number is one past the table-wide maximum, held as Object and
                    ' incremented late-bound.
                    Dim RefundNumber As Object = gblDBConnector.GetSQLValue("Select Max(RefundNo) From Refunds")
                    RefundNumber += 1


                    Dim strSQL As String = "Insert into Refunds ({0}) values({1})"

                    MakeSql(strSQL, "RefundDate", SqlDate(DateCheck(DT("TransDate"))), False, True)
                    MakeSql(strSQL, "RefundNo", RefundNumber, False)
                    MakeSql(strSQL, "FamilyGuid", "'" & mCurrFamilyGuid.ToString & "'", False)
                    MakeSql(strSQL, "TotalAmount", Amount, False)
                    MakeSql(strSQL, "YearWeek", "'" & mCurrYearWeek & "'", False)
                    ' Because the GUID equals TransGuid, the update at the end writes back the
                    ' value the transaction already has.
                    MakeSql(strSQL, "RefundsGuid", "'" & NewRefundsGUID & "'", False)
                    MakeSql(strSQL, "RefundTypeGuid", "'" & PaymentType & "'", False)
                    MakeSql(strSQL, "Description", "'" & Narration & "'", False)
                    MakeSql(strSQL, "ModifiedON", "'" & Today.ToString("yyyy-MM-dd") & "'", False)
                    CleanSql(strSQL)
                    Try
                        gblDBConnector.ExecuteNonQuery(strSQL)
                        Application.DoEvents()
                    Catch ex As Exception
                        MsgBox("Error - Refund Not Recovered " & vbCrLf & ex.Message, , "Refund")
                        Exit Sub
                    End Try
                    ' Executed only after a successful insert; the insert failure path returns
                    ' first.
                    gblDBConnector.ExecuteNonQuery("Update AccountTransactions Set EntryGuid = '" & NewRefundsGUID & "' Where AccountTransactionsGuid = '" & TransactionRow & "'")
                    End If

                End If
            End If
        End If
        ' Closes in every case, including when no transaction or matching rows were found.
        Close()

    End Sub

    ''' <summary>
    ''' Does the same filtering and selection bookkeeping as grdHeader_Click, and also copies the
    ''' row's description, date and total into the Fix fields read by Button1.
    ''' </summary>
    Private Sub grdHeader_SelectionChanged(sender As Object, e As EventArgs)


            ' Make the transactions grid only show transacions related to the selected Receipt / Refund
            '  Update Info Panel

            Dim currRow As Janus.Windows.GridEX.GridEXRow
            currRow = grdHeader.GetRow()
            If Not IsNothing(currRow) Then
                Dim SelectRecGuid As String = ""
                SelectRecGuid = CStr(currRow.Cells("HiddenReceiptGuid").Value)
                ' Narrows the transaction grid to rows whose EntryGuid equals the selected header
                ' GUID.
                ReceiptsTransTable.DefaultView.RowFilter = "HiddenEntryGuid = '" & SelectRecGuid & "'"
                SelectedType = currRow.Cells("Type").Text
                SelectedGuid = SelectRecGuid
                SelectedReceiptNumber = CLng(currRow.Cells("Number").Value)

                FixPaymentDesciption = modLibrary.dbNullCheck(currRow.Cells("Description").Value)
                ' ReceiptDate is stored as year-month-day text in the table, so CDate parses it
                ' back into a Date for Button1.
                FixDate = CDate(currRow.Cells("ReceiptDate").Value)
                ' Kept alongside FixDate as the selected header's total.
                FixReceiptAmount = CDec(currRow.Cells("TotalAmount").Value)

            End If


    End Sub

End Class
