' A data-entry form that records one family's receipt or refund for a given year-week. When it
' loads it reads the family's children, their owing amounts and any voucher balance from MySQL,
' and lists them in two Janus grids. It also fills the payment-type and refund-type lookups and
' shows provisional receipt and refund numbers. Saving inserts a header row and one
' AccountTransactions row per paid child in a single transaction, re-reading the number under a
' lock. It then rebuilds each child's AccountSummary row for the week. Callers may set the public
' voucher fields before the form loads and read the voucher result fields after it closes.
Imports KM7DBConnector
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX

Public Class frmAccountEntryReceiptsAddNew
    Inherits System.Windows.Forms.Form
    Dim data As New DataSet
    ''' <summary>
    ''' Set once by the constructor; mYearWeek both fixes the seven selectable dates and is written
    ''' as YearWeek on every saved header, transaction and summary row.
    ''' </summary>
    Private mYearWeek As String
    Private mFamilyGuid As Guid
    Private mChildGuid As Guid
    Private familyId As Long
    Private childId As Long
    Private SelectedFamilyGuid As String
    Private SelectedChildGuid As String
    Private mDataRow As DataRow
    ''' <summary>
    ''' Hold the next receipt and refund numbers: first computed from MAX + 1 in OnLoad for display,
    ''' then recomputed inside the save transaction and written back to the text boxes.
    ''' </summary>
    Private mReceiptNo As Long = 0
    Private mRefundNo As Long = 0
    ''' <summary>
    ''' Filled in OnLoad from the Families table and reused by PrintReceipt as both name arguments
    ''' of the printed receipt.
    ''' </summary>
    Dim strGuardiansName As String = ""
    ''' <summary>
    ''' Reset at the start of every SaveReceipt and set by each failure path; butSaveAndPrint_Click
    ''' reads it to decide whether to print.
    ''' </summary>
    Dim SaveError As Boolean = False

    'to adding the call from the NSW voucher 
    Dim MyUserSettings As clsUserDefaults

    ''' <summary>
    ''' VoucherAmount, VoucherDate and CalledFrom are read in OnLoad, so a caller must assign them
    ''' after construction and before the form is shown for the voucher prefill to happen.
    ''' </summary>
    Public VoucherAmount As Decimal
    Public VoucherDate As Date
    Public CalledFrom As String = ""
    ''' <summary>
    ''' Outputs for the caller. The receipt GUID and number are set after the receipt header insert
    ''' succeeds. StateVoucherUpdate is set just before the form closes at the end of SaveReceipt.
    ''' </summary>
    Public StateVoucherUpdate As Boolean = False
    Public StateVoucherReceiptGuid As String = ""
    Public StateVoucherReceiptNumber As String = ""
    ''' <summary>
    ''' Only stores the child, week and family identifiers; every database read waits for OnLoad, so
    ''' constructing the form costs no queries.
    ''' </summary>
    Public Sub New(ByVal PassedInChildGuid As Guid, ByVal PassedInYearWeek As String, ByVal PassedInFamilyGuid As Guid)

        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        mYearWeek = PassedInYearWeek
        mFamilyGuid = PassedInFamilyGuid
        mChildGuid = PassedInChildGuid

    End Sub

    ''' <summary>
    ''' Prepares free text for placement between single quotes in the hand-built SQL: Nothing or ""
    ''' gives "", anything else goes through MySqlHelper.EscapeString, so a name such as O'Brien
    ''' becomes O\'Brien.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' The base OnLoad runs first so Load handlers fire, then the whole set-up runs in one Try. Any
    ''' exception shows its message and stops the remaining steps, so the grids, lookups or numbers
    ''' after the failing point stay unfilled.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' The "ReceiptEntry" key scopes the saved defaults; propUserOption1 holds the last used
        ' payment type name, restored below and written again by SaveReceipt.
        MyUserSettings = New clsUserDefaults("ReceiptEntry")


        Try
            lblSaving.Visible = False

            Dim dtMonday As Date
            Dim ctr As Integer

            'Add days to combobox
            dtMonday = clsYearWeekDates.GetMondayDateFromYW(mYearWeek)

            ' The seven days Monday to Sunday of the passed week are listed as text. The backslash
            ' makes the slash literal, so every entry reads as two-digit day, two-digit month and
            ' four-digit year whatever the culture's date separator.
            cmbDate.Items.Add(dtMonday.ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(1).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(2).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(3).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(4).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(5).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(dtMonday.AddDays(6).ToString("dd\/MM\/yyyy"))

            ctr = 0
            ' Selects today's entry when today falls inside the week. For a week whose Wednesday
            ' is today, the loop counts 0, 1, 2 and selects index 2. Outside the week nothing is
            ' selected, and ValidateCheck refuses a save until a date is entered.
            For Each d As String In cmbDate.Items
                If d = Today.ToString("dd\/MM\/yyyy") Then
                    cmbDate.SelectedIndex = ctr
                    Exit For
                Else
                    ctr = ctr + 1
                End If

            Next
            ' concat_ws joins surname then first name with one space and skips NULL parts, so a
            ' guardian with only a surname yields just the surname.
            strGuardiansName = Vars.gblDBConnector.GetSQLValue("select concat_ws(' ',GuardiansSurname, GuardiansFirstname) from Families where FamilyGuid = '" & mFamilyGuid.ToString & "'")
            SelectedFamilyGuid = mFamilyGuid.ToString
            txtFamilyName.Text = strGuardiansName
            txtFamilyName.ReadOnly = True

            'get the children
            Dim dtChildren As DataTable
            ' The LEFT JOIN keeps children with no voucher sessions, giving them a NULL
            ' VocucherBalance. Grouping by child sums any sessions they have. Only children
            ' flagged Visible for this family are listed, and the alias spelling is what the grid
            ' code reads.
            dtChildren = Vars.gblDBConnector.GetDataTable(" Select ch.Firstname, ch.ChildrenGUID as ChildGuid, Sum(svs.VoucherAmount) as VocucherBalance
                                                    From Children as ch Left Join StateVouchersSessions as svs on ch.ChildrenGuid = svs.ChildrenGuid
                                                    where ch.FamilyGuid = '" & mFamilyGuid.ToString & "' And ch.Visible = True 
                                                    Group By ch.Firstname, ch.ChildrenGUID ")
            Dim Owed As Decimal = 0
            Dim sumTotalOwed As Decimal = 0
            Dim ChildCount As Integer = 0
            ' One receipt row and one refund row are added per child, in the same order.
            ' ChildCount ends equal to the number of child rows, which the total-row styling below
            ' depends on.
            For Each rwChild As DataRow In dtChildren.Rows
                Dim ChildGuid As Guid
                Guid.TryParse(rwChild("ChildGuid").ToString, ChildGuid)
                Dim OB As Date
                Dim myRow As GridEXRow

                ' The child's latest TransDate is taken by sorting descending with LIMIT 1. It
                ' goes through DateCheck and then into Calc_OB_CCS with the child. The result
                ' becomes Owing in both grids and is added into sumTotalOwed.
                OB = DateCheck(Vars.gblDBConnector.GetSQLValue(" Select AccountTransactions.TransDate FROM AccountTransactions WHERE AccountTransactions.ChildGUID  = '" & ChildGuid.ToString & "' ORDER BY AccountTransactions.TransDate DESC  LIMIT 1"))
                Owed = Calc_OB_CCS(ChildGuid, OB)
                sumTotalOwed = sumTotalOwed + Owed
                ChildCount = ChildCount + 1
                myRow = grdReceipts.AddItem


                myRow.BeginEdit()
                Dim s As String = Format(DecCheck(rwChild("VocucherBalance")), "")
                ' The voucher balance is appended to the name only when it is above zero. A
                ' balance of 25 shows as "Firstname   (V= 25)", while NULL or zero leaves the
                ' plain first name.
                myRow.Cells("Child").Value = rwChild("Firstname") & IIf(DecCheck(rwChild("VocucherBalance")) > 0, $"   (V= {DecCheck(rwChild("VocucherBalance"))})", "")
                myRow.Cells("ChildGuid").Value = rwChild("ChildGuid")
                myRow.Cells("Owing").Value = Owed
                ' For the child passed in when opened from the voucher screen, the voucher amount
                ' is prefilled as paid and copied into the read-only total. The date text is set
                ' directly, so it need not be one of the seven listed days. The tab page at index
                ' 1 is removed.
                If CalledFrom = "NSW Vouchers" AndAlso rwChild("ChildGuid") = mChildGuid.ToString Then
                    myRow.Cells("AmountPaid").Value = VoucherAmount
                    txtReceiptTotal.Text = VoucherAmount
                    cmbDate.Text = VoucherDate
                    TabControl1.TabPages.RemoveAt(1)
                End If
                myRow.EndEdit()

                ' The refund grid gets the same children and owing figures, but without the
                ' voucher suffix on the name.
                myRow = grdRefunds.AddItem
                myRow.BeginEdit()
                myRow.Cells("Child").Value = rwChild("Firstname")
                myRow.Cells("ChildGuid").Value = rwChild("ChildGuid")
                myRow.Cells("Owing").Value = Owed
                myRow.EndEdit()


            Next
            ' The columns the user types in; they stood only in the grids' designer layout.
            For Each grid In {grdReceipts, grdRefunds}
                grid.RootTable.Columns("AmountPaid").Caption = "Amount"
                grid.RootTable.Columns("Comment").Caption = "Comment"
            Next


            'add Total
            Dim gridStyleTotal As GridEXFormatStyle = New GridEXFormatStyle
            gridStyleTotal.BackColor = Color.AliceBlue
            gridStyleTotal.FontBold = Janus.Windows.GridEX.TriState.True
            ' A Total row is added only for two or more children. With three children, rows 0 to 2
            ' are the children, so GetRow(ChildCount) is row 3, the Total row, whose first three
            ' cells get the bold blue style.
            If ChildCount > 1 Then
                Dim myRow As GridEXRow
                myRow = grdReceipts.AddItem
                myRow.BeginEdit()
                ' The three leading spaces are part of the marker text; the EditingCell handlers
                ' compare against exactly "   Total", and SaveReceipt skips any row whose Child
                ' text contains "Total".
                myRow.Cells("Child").Value = "   Total"
                myRow.Cells("Owing").Value = sumTotalOwed
                ' EditType is set through the cell's Column, so it applies to the whole Owing
                ' column of the receipts grid, not only this row.
                myRow.Cells("Owing").Column.EditType = Janus.Windows.GridEX.EditType.NoEdit
                myRow.EndEdit()
                grdReceipts.GetRow(ChildCount).Cells(0).FormatStyle = gridStyleTotal
                grdReceipts.GetRow(ChildCount).Cells(1).FormatStyle = gridStyleTotal
                grdReceipts.GetRow(ChildCount).Cells(2).FormatStyle = gridStyleTotal

                ' The check-payment box and balance labels appear only with the Total row;
                ' grdReceipts_Click compares the entered check amount against the receipt total.
                txtCheckPaymentTotal.Visible = True
                lblPaymentBalance.Visible = True
                lblPaymentTotal.Visible = True
            End If

            'Load lookup table for combobox
            Dim dt As DataTable
            ' Loads only visible payment-type classifications, sorted by name, with the GUID as
            ' the combo value and the name as the text shown.
            dt = Vars.gblDBConnector.GetDataTable("Select ID, Name As PayType, ClassificationsGuid FROM Classifications " & _
                                    "WHERE TypeID = " & TypeOfClassification.PaymentType & "  And Visible = True " & _
                                    " ORDER BY Name")
            dt.TableName = "PayTypes"

            'add blank row
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.NewRow()
                dr("ID") = DBNull.Value
                dr("PayType") = ""
                dr("ClassificationsGuid") = ""
                dt.Rows.InsertAt(dr, 0)
                dr.AcceptChanges()
            End If
            cmbPaymentType.DataSource = dt
            cmbPaymentType.DisplayMember = "PayType"
            cmbPaymentType.ValueMember = "ClassificationsGuid"
            'setting defaults
            If MyUserSettings.propUserOption1.Length > 0 Then
                ' FindStringExact returns -1 when the remembered name no longer exists, which
                ' leaves the combo with no selection rather than the blank row.
                cmbPaymentType.SelectedIndex = cmbPaymentType.FindStringExact(MyUserSettings.propUserOption1)
            End If
            'load refund types
            Dim dtRefunds As DataTable
            dtRefunds = Vars.gblDBConnector.GetDataTable("Select ID, Name As RefundType, ClassificationsGuid FROM Classifications " & _
                                    "WHERE TypeID = " & TypeOfClassification.PaymentRefundType & "  And Visible = True " & _
                                    " ORDER BY Name")
            dtRefunds.TableName = "RefundTypes"

            'add blank row
            If dtRefunds.Rows.Count > 0 Then
                Dim dr As DataRow = dtRefunds.NewRow()
                dr("ID") = DBNull.Value
                dr("RefundType") = ""
                dr("ClassificationsGuid") = ""
                dtRefunds.Rows.InsertAt(dr, 0)
                dr.AcceptChanges()
            End If
            cmbRefundType.DataSource = dtRefunds
            cmbRefundType.DisplayMember = "RefundType"
            cmbRefundType.ValueMember = "ClassificationsGuid"

            'Get Receipt Number
            Dim cmdRecNoSelect As New MySqlCommand
            ' A connection of its own, used only for the two MAX reads and closed before the form
            ' is shown.
            Dim conRecNoSelect As New MySqlConnection(gblConnectionString)

            conRecNoSelect.Open()
            cmdRecNoSelect.Connection = conRecNoSelect
            ' The next numbers are MAX plus one, shown when the form opens. Saving reads them
            ' again and printing uses the number saved.
            cmdRecNoSelect.CommandText = "Select max(Receiptno) from Receipt"
            Dim MyDataReaderRec As MySqlDataReader = cmdRecNoSelect.ExecuteReader()

            If MyDataReaderRec.Read() Then
                ' With 1041 as the highest stored receipt, 1042 is shown. On an empty table MAX
                ' returns NULL, and the starting value then depends on NumCheck.
                mReceiptNo = NumCheck(MyDataReaderRec(0))
                mReceiptNo += 1
            End If
            MyDataReaderRec.Close()
            cmdRecNoSelect.CommandText = "Select max(Refundno) from Refunds"
            Dim MyDataReaderRef As MySqlDataReader = cmdRecNoSelect.ExecuteReader()

            If MyDataReaderRef.Read() Then
                mRefundNo = NumCheck(MyDataReaderRef(0))
                mRefundNo += 1
            End If
            MyDataReaderRef.Close()
            conRecNoSelect.Close()
            ' Str puts a leading space before a non-negative number, so " 1042" is displayed;
            ' PrintReceipt parses the text back through NumCheck.
            txtReceiptNo.Text = Str(mReceiptNo)
            ' The totals are read-only because the CellUpdated handlers recompute them from the
            ' grid; the numbers are read-only because saving assigns them.
            txtReceiptTotal.ReadOnly = True
            txtReceiptNo.ReadOnly = True
            txtRefundNo.Text = Str(mRefundNo)
            txtRefundTotal.ReadOnly = True
            txtRefundNo.ReadOnly = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False after the first failed check, each with its own message box. The date text
    ''' must parse as a date. Then, for the branch whose tab page Focus call returns True, the total
    ''' must be above zero and a type with a non-empty GUID must be selected.
    ''' </summary>
    Private Function ValidateCheck() As Boolean
        Dim bStat As Boolean = False
        ValidateCheck = False
        'check Date entered
        If Not IsDate(cmbDate.Text) Then
            MsgBox("Date Required", Title:="Slow Down!")
            Exit Function
        End If

        If tbReceipts.Focus Then
            'check receipt total > 0 
            If DecCheck(txtReceiptTotal.Text) > 0 Then
                'check receipt type selected
                If Not IsDBNull(cmbPaymentType.SelectedValue) And dbNullCheck(cmbPaymentType.SelectedValue) > "" Then
                    bStat = True
                Else
                    MsgBox("Payment Type Not Selected", Title:="Payment Type")
                End If
            Else
                MsgBox("Receipt Amount needs To be Greater than 0 ", Title:="Invalid Amount")
            End If
        End If

        If tbRefunds.Focus Then
            'check refund total > 0 
            If DecCheck(txtRefundTotal.Text) > 0 Then
                'check refund type selected
                If Not IsDBNull(cmbRefundType.SelectedValue) And dbNullCheck(cmbRefundType.SelectedValue) > "" Then
                    bStat = True
                Else
                    MsgBox("Refund Type Not Selected", Title:="Refund Type")
                End If
            Else
                MsgBox("Refund Amount needs To be Greater than 0 ", Title:="Invalid Amount")
            End If
        End If
        Return bStat

    End Function

    ''' <summary>
    ''' Save only; printing is handled by butSaveAndPrint_Click, which also calls SaveReceipt.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveReceipt()
    End Sub

    ''' <summary>
    ''' Validates, saves the chosen type as the default, and disables Save. It then writes the
    ''' receipt or refund in one database transaction and rebuilds the AccountSummary rows
    ''' afterwards. The validation and header-failure paths leave early with SaveError set and the
    ''' button re-enabled; other caught errors fall through to the closing steps.
    ''' </summary>
    Private Sub SaveReceipt()
        SaveError = False
        If Not ValidateCheck() Then
            SaveError = True
            Exit Sub
        End If

        'setting defaults
        MyUserSettings.propUserOption1 = cmbPaymentType.Text
        ' The default is persisted before any database write, so it is kept even if the save later
        ' fails.
        MyUserSettings.UpdateDefault()

        ' Blocks a second click while the save runs; each failure path turns the button back on.
        btnSave.Enabled = False
        lblSaving.Visible = True

        If tbReceipts.Focus Then
            Dim ChildGuid As String
            Dim AmountPaid As Decimal = 0
            Dim Comment As String = ""
            Dim strEntryDescription As String = ""
            Dim paymentTypeId As Integer
            Dim strChildName As String = ""
            Dim Amount As Decimal = DecCheck(txtReceiptTotal.Text)
            ' At this point strChildName holds the selected payment type's ClassificationsGuid;
            ' the grid loop later reuses the variable for child names.
            strChildName = dbNullCheck(cmbPaymentType.SelectedValue)
            strEntryDescription = cmbPaymentType.Text
            paymentTypeId = Vars.gblDBConnector.GetSQLValue("Select TypeID From Classifications Where ClassificationsGuid = '" & SqlText(strChildName) & "'")
            Try
                Using con As New MySqlConnection(gblConnectionString)
                    con.Open()
                    Dim my_command As New MySqlCommand
                    my_command.Connection = con
                    ' The header and every child transaction share this transaction, so a failed
                    ' child insert rolls back the header with it.
                    Dim receiptTrans As MySqlTransaction = con.BeginTransaction()
                    my_command.Transaction = receiptTrans
                    ' Read again under a lock, so a receipt saved from another form since this one
                    ' opened does not share its number.
                    my_command.CommandText = "Select max(Receiptno) from Receipt for update"
                    ' If the form showed 1042 but another save has since stored 1042, the locked
                    ' MAX returns 1042 and this receipt becomes 1043. The text box is updated so
                    ' printing picks up the number actually stored.
                    mReceiptNo = NumCheck(my_command.ExecuteScalar()) + 1
                    txtReceiptNo.Text = Str(mReceiptNo)
                    Dim ReceiptGUID As String
                    Dim ParentsName As String
                    ReceiptGUID = Guid.NewGuid.ToString

                    'save Receipt Header
                    Dim strSql As String = "insert into Receipt ({0}) values({1})"

                    ' The header statement is built one column at a time by MakeSql on the {0}/{1}
                    ' template and passed through CleanSql before running. Text values are escaped
                    ' by SqlText and wrapped in single quotes.
                    MakeSql(strSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", , True)
                    MakeSql(strSql, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'")
                    MakeSql(strSql, "FamilyID", familyId)
                    MakeSql(strSql, "FamilyGuid", "'" & mFamilyGuid.ToString & "'")
                    MakeSql(strSql, "YearWeek", "'" & mYearWeek & "'")
                    MakeSql(strSql, "ReceiptNo", mReceiptNo)
                    MakeSql(strSql, "PaymentType", paymentTypeId)
                    MakeSql(strSql, "PaymentTypeGuid", "'" & SqlText(strChildName) & "'")
                    MakeSql(strSql, "TotalAmount", Amount)
                    MakeSql(strSql, "Description", "'" & SqlText(strEntryDescription) & "'")
                    MakeSql(strSql, "ReceiptDate", "'" & DateCheck(cmbDate.Text).ToString("yyyy-MM-dd") & "'")
                    MakeSql(strSql, "ReceiptGUID", "'" & ReceiptGUID & "'")
                    CleanSql(strSql)
                    Try
                        my_command.CommandText = strSql
                        my_command.ExecuteNonQuery()
                        ' After each insert the thread sleeps one second and pumps messages, so a
                        ' receipt with a header and three paid children takes at least four
                        ' seconds.
                        Dim stopWatch As Stopwatch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(1000)
                        stopWatch.Stop()
                        Application.DoEvents()
                        System.Windows.Forms.Application.DoEvents()
                    Catch ex As Exception
                        lblSaving.Visible = False
                        MsgBox("Receipt Table Not Updated" & vbNewLine & ex.Message, Title:="Error Rec-22")
                        SaveError = True
                        btnSave.Enabled = True
                        Exit Sub
                    End Try
                    'NSW State Voucher Return data
                    StateVoucherReceiptGuid = ReceiptGUID
                    StateVoucherReceiptNumber = mReceiptNo

                    ParentsName = Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName, 1, 50).Trim.Length
                    ' The entry description is cut to 35 characters. "Rec# 1043 - Cash" is kept
                    ' whole, while a long payment-type name is cut off at character 35.
                    strEntryDescription = Mid("Rec# " & mReceiptNo & " - " & strEntryDescription, 1, 35)

                    'receipt grid
                    For Each gridRow As GridEXRow In grdReceipts.GetRows
                        strChildName = gridRow.Cells("Child").Value.ToString
                        ChildGuid = gridRow.Cells("ChildGuid").Value
                        AmountPaid = gridRow.Cells("AmountPaid").Value
                        Comment = gridRow.Cells("Comment").Value
                        'save transactions
                        If AmountPaid > 0 And Not strChildName.LastIndexOf("Total") <> -1 Then
                            Dim TransGuid As String = Guid.NewGuid.ToString

                            Dim strSqlTrans As String = "insert into AccountTransactions ({0}) values({1})"
                            MakeSql(strSqlTrans, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", , True)
                            MakeSql(strSqlTrans, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'")
                            MakeSql(strSqlTrans, "ChildGuid", "'" & ChildGuid & "'")
                            MakeSql(strSqlTrans, "FamilyGuid", "'" & mFamilyGuid.ToString & "'")
                            MakeSql(strSqlTrans, "CentreGUID", "'" & String.Format("{0}", clsCentreDetails.CentreGUID) & "'")
                            MakeSql(strSqlTrans, "YearWeek", "'" & mYearWeek & "'")
                            MakeSql(strSqlTrans, "EntryGuid", "'" & ReceiptGUID & "'")
                            ' EntryType 1 marks a receipt line and EntryGuid links it back to the
                            ' header's ReceiptGUID; the refund path writes 3 with the refund GUID.
                            MakeSql(strSqlTrans, "EntryType", 1)
                            MakeSql(strSqlTrans, "Amount", AmountPaid)
                            MakeSql(strSqlTrans, "Comments", "'" & SqlText(Comment) & "'")
                            MakeSql(strSqlTrans, "Description", "'" & SqlText(strEntryDescription) & "'")
                            MakeSql(strSqlTrans, "TransDate", "'" & DateCheck(cmbDate.Text).ToString("yyyy-MM-dd") & "'")
                            MakeSql(strSqlTrans, "AccountTransactionsGUID", "'" & TransGuid & "'")
                            CleanSql(strSqlTrans)
                            Try
                                my_command.CommandText = strSqlTrans
                                my_command.ExecuteNonQuery()
                                Dim stopWatch As Stopwatch = Stopwatch.StartNew()
                                System.Threading.Thread.Sleep(1000)
                                stopWatch.Stop()
                                Application.DoEvents()
                            Catch ex As Exception
                                lblSaving.Visible = False
                                MsgBox("Transaction Table Not Updated" & vbNewLine & ex.Message, Title:=strChildName)
                                receiptTrans.Rollback()
                                SaveError = True
                                btnSave.Enabled = True
                                Exit Sub
                            End Try


                        End If
                    Next

                    ' Commits after all rows are inserted; the summary rebuild below runs only
                    ' after this, on fresh connections.
                    receiptTrans.Commit()
                End Using

                'now refresh Account Summary
                For Each gridRow As GridEXRow In grdReceipts.GetRows
                    strChildName = gridRow.Cells("Child").Value.ToString
                    ChildGuid = gridRow.Cells("ChildGuid").Value
                    AmountPaid = gridRow.Cells("AmountPaid").Value
                    If Not String.IsNullOrEmpty(ChildGuid) Then
                        Dim strSql As String
                        strSql = GetAccountSummaryFields()

                        Using conS As New MySqlConnection(gblConnectionString)
                            conS.Open()
                            Using summaryDataset As New DataSet
                                ' Selecting only GetAccountSummaryFields for one child and week
                                ' lets MySqlCommandBuilder generate the insert or update that
                                ' dta.Update sends back.
                                Using dta As New MySqlDataAdapter("Select " & strSql & " From AccountSummary Where ChildGUID = '" & ChildGuid & "' " & _
                                 " and YearWeek =  '" & mYearWeek & "'", conS)
                                    Using cmdb As New MySqlCommandBuilder(dta)
                                        dta.Fill(summaryDataset, "SummaryTable")
                                        Dim dr As DataRow
                                        If summaryDataset.Tables("SummaryTable").Rows.Count > 0 Then
                                            dr = summaryDataset.Tables("SummaryTable").Rows(0)
                                        Else
                                            ' With no summary yet for this child and week, a new
                                            ' row is seeded with the keys and added, so Update
                                            ' inserts it rather than updating.
                                            dr = summaryDataset.Tables("SummaryTable").NewRow
                                            dr("YearWeek") = mYearWeek
                                            dr("ChildGuid") = ChildGuid
                                            dr("FamilyGuid") = mFamilyGuid
                                            summaryDataset.Tables("SummaryTable").Rows.Add(dr)
                                        End If
                                        'now summarise the Account Transactions
                                        SummariseAccountTransactions(dr("YearWeek"), Guid.Parse(ChildGuid), Guid.Parse(dr("FamilyGuid")), dr)

                                        CalculateAccountPaymentDue(dr)
                                        Application.DoEvents()
                                        Try
                                            dta.Update(summaryDataset, "SummaryTable")
                                        Catch ex As Exception
                                            ' A failed summary write only shows a message; the
                                            ' loop moves on to the next child.
                                            MsgBox("Summary Table Not Updated - Receipts" + vbNewLine + ex.Message, Title:=strChildName)
                                        End Try
                                    End Using
                                End Using
                            End Using
                        End Using

                    End If
                Next
            Catch ex As Exception
                lblSaving.Visible = False
                btnSave.Enabled = True
                MsgBox(ex.Message)
                SaveError = True
            End Try

        End If 'receipts

        ' Refunds follow the receipt steps: a locked MAX for the number, a header in Refunds, one
        ' transaction per positive grid amount, a commit, then the summary rebuild.
        If tbRefunds.Focus Then
            Dim ChildGuid As String
            Dim AmountPaid As Decimal = 0
            Dim strEntryDescription As String = ""
            Dim paymentTypeId As Integer
            Dim strChildName As String = ""
            Dim Amount As Decimal = DecCheck(txtRefundTotal.Text)
            Dim Comments As String = ""
            strChildName = dbNullCheck(cmbRefundType.SelectedValue)
            strEntryDescription = cmbRefundType.Text
            paymentTypeId = Vars.gblDBConnector.GetSQLValue("Select TypeID From Classifications Where ClassificationsGuid = '" & SqlText(strChildName) & "'")
            Try
                Using con As New MySqlConnection(gblConnectionString)
                    con.Open()
                    Dim my_command As New MySqlCommand
                    my_command.Connection = con
                    Dim refundTrans As MySqlTransaction = con.BeginTransaction()
                    my_command.Transaction = refundTrans
                    my_command.CommandText = "Select max(Refundno) from Refunds for update"
                    ' Same locked MAX + 1 as receipts: a stored maximum of 57 makes this refund
                    ' 58, which is written back to txtRefundNo for printing.
                    mRefundNo = NumCheck(my_command.ExecuteScalar()) + 1
                    txtRefundNo.Text = Str(mRefundNo)
                    Dim RefundsGuid As String
                    RefundsGuid = Guid.NewGuid.ToString
                    'save Refund Header
                    Dim strSql As String = "insert into Refunds ({0}) values({1})"
                    MakeSql(strSql, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", , True)
                    MakeSql(strSql, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'")
                    MakeSql(strSql, "FamilyID", familyId)
                    MakeSql(strSql, "FamilyGuid", "'" & mFamilyGuid.ToString & "'")
                    MakeSql(strSql, "CentreGuid", "'" & String.Format("{0}", clsCentreDetails.CentreGUID) & "'")
                    MakeSql(strSql, "YearWeek", "'" & mYearWeek & "'")
                    MakeSql(strSql, "RefundNo", mRefundNo)
                    MakeSql(strSql, "RefundType", paymentTypeId)
                    MakeSql(strSql, "RefundTypeGuid", "'" & SqlText(strChildName) & "'")
                    MakeSql(strSql, "TotalAmount", Amount)
                    MakeSql(strSql, "Description", "'" & SqlText(strEntryDescription) & "'")
                    MakeSql(strSql, "RefundDate", "'" & DateCheck(cmbDate.Text).ToString("yyyy-MM-dd") & "'")
                    MakeSql(strSql, "RefundsGUID", "'" & RefundsGuid & "'")
                    CleanSql(strSql)
                    Try
                        my_command.CommandText = strSql
                        my_command.ExecuteNonQuery()
                        Dim stopWatch As Stopwatch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(1000)
                        stopWatch.Stop()
                        Application.DoEvents()
                    Catch ex As Exception
                        lblSaving.Visible = False
                        MsgBox("Refund Table Not Updated" & vbNewLine & ex.Message, Title:="Error Ref-22")
                        SaveError = True
                        btnSave.Enabled = True
                        Exit Sub
                    End Try

                    'save Transactions
                    For Each gridRow As GridEXRow In grdRefunds.GetRows
                        strChildName = gridRow.Cells("Child").Value.ToString
                        ChildGuid = gridRow.Cells("ChildGuid").Value
                        AmountPaid = gridRow.Cells("AmountPaid").Value
                        Amount = Amount + AmountPaid
                        'save transactions
                        If AmountPaid > 0 Then
                            Dim TransGuid As String = Guid.NewGuid.ToString
                            Dim SummaryUpdateGuid As String = Guid.NewGuid.ToString
                            'save the transaction
                            Dim strSqlTrans As String = "insert into AccountTransactions ({0}) values({1})"
                            MakeSql(strSqlTrans, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", , True)
                            MakeSql(strSqlTrans, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'")
                            MakeSql(strSqlTrans, "ChildGuid", "'" & ChildGuid & "'")
                            MakeSql(strSqlTrans, "FamilyGuid", "'" & mFamilyGuid.ToString & "'")
                            MakeSql(strSqlTrans, "YearWeek", "'" & mYearWeek & "'")
                            MakeSql(strSqlTrans, "EntryGuid", "'" & RefundsGuid & "'")
                            MakeSql(strSqlTrans, "EntryType", 3)
                            MakeSql(strSqlTrans, "Amount", AmountPaid)
                            MakeSql(strSqlTrans, "Description", "'" & SqlText(strEntryDescription) & "'")
                            MakeSql(strSqlTrans, "TransDate", "'" & DateCheck(cmbDate.Text).ToString("yyyy-MM-dd") & "'")
                            MakeSql(strSqlTrans, "AccountTransactionsGUID", "'" & TransGuid & "'")
                            MakeSql(strSqlTrans, "Comments", "'" & SqlText(Comments) & "'")
                            CleanSql(strSqlTrans)

                            ' This insert has no inner Try; a failure goes to the outer Catch,
                            ' which shows the message and sets SaveError.
                            my_command.CommandText = strSqlTrans
                            my_command.ExecuteNonQuery()
                            Dim stopWatch As Stopwatch = Stopwatch.StartNew()
                            System.Threading.Thread.Sleep(1000)
                            stopWatch.Stop()
                            Application.DoEvents()
                        End If

                    Next

                    refundTrans.Commit()
                End Using

                'now refresh Account Summary
                For Each gridRow As GridEXRow In grdRefunds.GetRows
                    strChildName = gridRow.Cells("Child").Value.ToString
                    ChildGuid = gridRow.Cells("ChildGuid").Value
                    AmountPaid = gridRow.Cells("AmountPaid").Value
                    'refunds
                    Dim strSq As String
                    strSq = GetAccountSummaryFields()

                    Using conS As New MySqlConnection(gblConnectionString)
                        conS.Open()
                        Using summaryDataset As New DataSet
                            Using dta As New MySqlDataAdapter("Select " & strSq & " From AccountSummary Where ChildGuid = '" & ChildGuid & "' " & _
                             " and YearWeek =  '" & mYearWeek & "'", conS)
                                Using cmdb As New MySqlCommandBuilder(dta)
                                    dta.Fill(summaryDataset, "SummaryTable")
                                    Dim dr As DataRow
                                    If summaryDataset.Tables("SummaryTable").Rows.Count > 0 Then
                                        dr = summaryDataset.Tables("SummaryTable").Rows(0)
                                    Else
                                        dr = summaryDataset.Tables("SummaryTable").NewRow
                                        dr("YearWeek") = mYearWeek
                                        dr("ChildGuid") = ChildGuid
                                        dr("FamilyGuid") = mFamilyGuid
                                        summaryDataset.Tables("SummaryTable").Rows.Add(dr)
                                    End If
                                    'now summarise the Account Transactions
                                    Try
                                        SummariseAccountTransactions(dr("YearWeek"), Guid.Parse(ChildGuid), Guid.Parse(dr("FamilyGuid")), dr)

                                        CalculateAccountPaymentDue(dr)
                                    Catch ex As Exception
                                        lblSaving.Visible = False
                                        MsgBox(ex.Message)
                                    End Try
                                    Application.DoEvents()
                                    Try
                                        dta.Update(summaryDataset, "SummaryTable")
                                    Catch ex As Exception
                                        lblSaving.Visible = False
                                        btnSave.Enabled = True
                                        MsgBox("Summary Table Not Updated - Refunds" + vbNewLine + ex.Message, Title:=strChildName)
                                        SaveError = True
                                    End Try
                                End Using
                            End Using
                        End Using
                    End Using

                Next
            Catch ex As Exception
                lblSaving.Visible = False
                btnSave.Enabled = True
                MsgBox(ex.Message)
                SaveError = True
            End Try
        End If 'refunds

        ' Reached after either branch unless an early Exit Sub was taken; the caller sees
        ' StateVoucherUpdate as True once the form closes.
        StateVoucherUpdate = True
        Close()
        lblSaving.Visible = False
        btnSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Printing happens only when SaveReceipt left SaveError False.
    ''' </summary>
    Private Sub butSaveAndPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveAndPrint.Click

        SaveReceipt()
        If SaveError Then Exit Sub
        PrintReceipt()
    End Sub

    Private Sub PrintReceipt()

        If tbReceipts.Focus Then
            Dim receiptNo As Long = NumCheck(txtReceiptNo.Text)
            ' The same number is passed as both ends of the range, so exactly the receipt or
            ' refund just saved is printed.
            PrintAccountReceipts("ReceiptByReceipt", Str(receiptNo), Str(receiptNo), strGuardiansName, strGuardiansName, "Print")
        End If
        If tbRefunds.Focus Then
            Dim refundNo As Long = NumCheck(txtRefundNo.Text)
            PrintAccountReceipts("RefundByRefund", Str(refundNo), Str(refundNo), strGuardiansName, strGuardiansName, "Print")
        End If
    End Sub

    Private Sub grdReceipts_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles grdReceipts.EditingCell
        ' Any edit attempt on the row whose first cell is "   Total" moves the current column to
        ' 1; the text must match the marker set in OnLoad exactly.
        If grdReceipts.CurrentRow.Cells(0).Value = "   Total" Then grdReceipts.Col = 1
        Exit Sub
    End Sub

    ''' <summary>
    ''' The total is rebuilt from scratch on each AmountPaid or Comment edit rather than adjusted by
    ''' the change: amounts of 50 and 30 give 80.
    ''' </summary>
    Private Sub grdReceipts_CellUpdated(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdReceipts.CellUpdated

        Dim receiptTotal As Decimal = 0
        If e.Column.Key = "AmountPaid" Or e.Column.Key = "Comment" Then
            Dim trans As GridEXRow
            For Each trans In Me.grdReceipts.GetRows
                receiptTotal = receiptTotal + trans.Cells("AmountPaid").Value
            Next trans
        End If
        'get totals
        txtReceiptTotal.Text = receiptTotal

    End Sub

    ''' <summary>
    ''' Shows how far the entered check amount is from the receipt total. A check of 120 against
    ''' receipts of 80 gives 40.00 in red, and a zero difference shows green. A zero or empty check
    ''' box leaves the label unchanged.
    ''' </summary>
    Private Sub grdReceipts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdReceipts.Click
        Dim Balance As Decimal = 0
        If DecCheck(txtCheckPaymentTotal.Text) <> 0 Then
            Balance = DecCheck(txtCheckPaymentTotal.Text) - DecCheck(txtReceiptTotal.Text)
            lblPaymentBalance.Text = Format(Balance, "C2")
            If Balance = 0 Then
                lblPaymentBalance.ForeColor = Color.Green
            Else
                lblPaymentBalance.ForeColor = Color.Red
            End If
        End If

    End Sub

    Private Sub grdRefunds_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles grdRefunds.FormattingRow

    End Sub

    Private Sub grdRefunds_CellUpdated(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdRefunds.CellUpdated

        Dim RefundTotal As Decimal = 0
        If e.Column.Key = "AmountPaid" Or e.Column.Key = "Comment" Then
            Dim trans As GridEXRow
            For Each trans In Me.grdRefunds.GetRows
                RefundTotal = RefundTotal + trans.Cells("AmountPaid").Value
            Next trans
        End If

        'get totals
        txtRefundTotal.Text = RefundTotal

    End Sub

    Private Sub grdRefunds_EditingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.EditingCellEventArgs) Handles grdRefunds.EditingCell
        ' This form adds no Total row to grdRefunds, so this test matches only if such a row is
        ' added elsewhere.
        If grdRefunds.CurrentRow.Cells(0).Value = "   Total" Then grdRefunds.Col = 1
        Exit Sub
    End Sub

    ''' <summary>
    ''' Unlike the receipts version, the balance is always recalculated. With no check amount, 0
    ''' minus a refund total of 30 shows -30.00 in red.
    ''' </summary>
    Private Sub grdRefunds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdRefunds.Click
        Dim Balance As Decimal = 0
        Balance = DecCheck(txtCheckPaymentTotal.Text) - DecCheck(txtRefundTotal.Text)
        lblPaymentBalance.Text = Format(Balance, "C2")
        If Balance = 0 Then
            lblPaymentBalance.ForeColor = Color.Green
        Else
            lblPaymentBalance.ForeColor = Color.Red
        End If
    End Sub

End Class
