''' <summary>
''' Builds a payment and refund report for a chosen range of year-weeks, dates, or receipt or refund
''' numbers, optionally narrowed by a family surname range and by a payment or refund type. The
''' print button checks the range, then calls one of the PrintReportBy* methods. Each of these calls
''' loadInit to clear the shared dataset ds and reload the lookup tables. It then assembles SQL over
''' Receipt and/or Refunds joined to Families and fills ds.Payments. SetDescriptionsByGuid or
''' SetDescriptionsByID then resolves type names, negates refunds and totals per type, so they must
''' run after loadInit and before the report is bound. The radio-button handlers keep the range
''' labels, default values and visible filters in step with the chosen mode.
''' </summary>
Public Class frmPaymentReportSelection
    ''' <summary>
    ''' Single dataset instance reused for every report run; loadInit clears its tables so results
    ''' from a previous run never carry over.
    ''' </summary>
    Dim ds As New dsPaymentsReport
    ''' <summary>
    ''' Start and end family combos each get their own table, because binding both to one DataTable
    ''' would share a binding position and make the two selections move together.
    ''' </summary>
    Dim dtFamiliesStart As DataTable
    Dim dtFamiliesEnd As DataTable
    Dim WorkingWith As String = ""

    ''' <summary>
    ''' Doubles backslashes first and then doubles single quotes, so a value can sit inside a quoted
    ''' string literal where backslash is an escape character, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' CDec parses with the current culture and throws on text that is not numeric, which is why
    ''' callers test IsNumeric first; the invariant-culture output always uses '.' as the decimal
    ''' point, so "1500" stays "1500".
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        Return CDec(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Fills the combos and sets default ranges, then hides the type filters until Payments only or
    ''' Refunds only is chosen.
    ''' </summary>
    Private Sub frmPaymentReportSelection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtFamiliesStart = New DataTable
        dtFamiliesEnd = New DataTable

        ' Only visible families, sorted by surname then first name; Family is the display text
        ' with the two names joined by two spaces.
        gblDBConnector.FillDataTable(dtFamiliesStart, "select GuardiansSurname,GuardiansFirstName, concat_ws('  ',GuardiansSurname, GuardiansFirstName) as Family from Families where Visible = True order by GuardiansSurname,GuardiansFirstName")
        gblDBConnector.FillDataTable(dtFamiliesEnd, "  select GuardiansSurname,GuardiansFirstName, concat_ws('  ',GuardiansSurname, GuardiansFirstName) as Family from Families where Visible = True order by GuardiansSurname,GuardiansFirstName")

        cmbStartFamily.DisplayMember = "Family"
        cmbStartFamily.DataSource = dtFamiliesStart
        cmbEndFamily.DisplayMember = "Family"
        cmbEndFamily.DataSource = dtFamiliesEnd

        ' Defaults the family range to the first and last surname in sort order, so the initial
        ' filter spans every listed family.
        cmbStartFamily.SelectedIndex = 0
        cmbEndFamily.SelectedIndex = dtFamiliesEnd.Rows.Count - 1
        ' Week mode is the default, so the range starts as a single week: the value GetPreviousYW
        ' derives from the centre's current year-week.
        txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        txtEnd.Text = txtStart.Text

        Dim dtPayTypes As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as PayType FROM Classifications WHERE TypeID = " & TypeOfClassification.PaymentType & " ORDER BY Name")
        dtPayTypes.TableName = "PayTypes"

        ' An "ALL" row with a null guid goes at the top only when real types exist; the print
        ' methods compare the combo text with "ALL" to leave out the type condition.
        If dtPayTypes.Rows.Count > 0 Then
            Dim dr As DataRow = dtPayTypes.NewRow
            dr("ClassificationsGuid") = DBNull.Value
            dr("PayType") = "ALL"
            dtPayTypes.Rows.InsertAt(dr, 0)
            ' Leaves the inserted row Unchanged, in the same state as the rows loaded from the
            ' database.
            dr.AcceptChanges()
        End If

        cmbPaymentType.DataSource = dtPayTypes
        cmbPaymentType.DisplayMember = "PayType"
        cmbPaymentType.ValueMember = "ClassificationsGuid"

        Dim dtRefundTypes As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as RefundType FROM Classifications WHERE TypeID = " & TypeOfClassification.PaymentRefundType & " ORDER BY Name")
        dtRefundTypes.TableName = "RefundTypes"

        If dtRefundTypes.Rows.Count > 0 Then
            Dim dr As DataRow = dtRefundTypes.NewRow
            dr("ClassificationsGuid") = DBNull.Value
            dr("RefundType") = "ALL"
            dtRefundTypes.Rows.InsertAt(dr, 0)
            dr.AcceptChanges()
        End If

        cmbRefundType.DataSource = dtRefundTypes
        cmbRefundType.DisplayMember = "RefundType"
        cmbRefundType.ValueMember = "ClassificationsGuid"

        ' The payment and refund type filters stay hidden until rdoOptionPaymentsOnly or
        ' rdoOptionRefundsOnly shows the matching one.
        lblPaymentType.Visible = False
        cmbPaymentType.Visible = False
        lblRefundType.Visible = False
        cmbRefundType.Visible = False
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on the button being cleared as well as the one being set, so one switch
    ''' can run sortOrderChanged twice; each run reads only the current Checked state, so the final
    ''' result is the same.
    ''' </summary>
    Private Sub rdoWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOrderByWeek.CheckedChanged, rdoOrderByReceipt.CheckedChanged, rdoOrderByDate.CheckedChanged
        Call sortOrderChanged()
    End Sub

    ''' <summary>
    ''' Relabels the range boxes and fills in default start and end values for the selected
    ''' ordering; it runs again every time the ordering radio buttons change.
    ''' </summary>
    Private Sub sortOrderChanged()
        If (rdoOrderByWeek.Checked) Then
            lblStart.Text = "Start Week"
            lblEnd.Text = "End Week"
            txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
            txtEnd.Text = txtStart.Text

        ElseIf (rdoOrderByDate.Checked) Then
            lblStart.Text = "Start Date"
            lblEnd.Text = "End Date"
            ' DayOfWeek counts Sunday as 0, so on a Wednesday (3) start is today-3+1, the Monday.
            ' Sunday gets its own branch, today-6, so the range is still Monday through Sunday.
            If Today.DayOfWeek <> DayOfWeek.Sunday Then
                txtStart.Text = Today.AddDays(-Today.DayOfWeek + 1)
            Else
                txtStart.Text = Today.AddDays(-6)
            End If
            ' End is the Sunday of the same week: on a Wednesday today+(7-3) = today+4; on Sunday
            ' it is today itself.
            If Today.DayOfWeek <> DayOfWeek.Sunday Then
                txtEnd.Text = Today.AddDays(7 - Today.DayOfWeek)
            Else
                txtEnd.Text = Today
            End If

        ElseIf (rdoOrderByReceipt.Checked) Then
            ' Labels follow rdoOptionPaymentsOnly, while the tables queried below follow
            ' rdoOrderByReceipt.Text, which the option handlers set to "Receipt No" or "Refund
            ' No".
            If rdoOptionPaymentsOnly.Checked Then
                lblStart.Text = "Start Receipt No"
                lblEnd.Text = "End Receipt No"
            Else
                lblStart.Text = "Start Refund No"
                lblEnd.Text = "End Refund No"
            End If
            Dim dt As DataTable
            If rdoOrderByReceipt.Text = "Receipt No" Then
                dt = gblDBConnector.GetDataTable("select MAX(receiptno) from Receipt")
            Else
                dt = gblDBConnector.GetDataTable("select MAX(refundno) from Refunds")
            End If
            'so we need the ending to be the last receipt number
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
                ' The end defaults to the highest number on file; an empty table gives a NULL MAX
                ' and falls through to 0.
                txtEnd.Text = dt.Rows(0).Item(0).ToString
            Else
                txtEnd.Text = 0
            End If
            ' Now for the start we need to get the first receipt number of the start of the week
            'We specifically need to get it from Receipt not from the ds.GetMinSatID. This allows 
            'creation of Weekly reports with refunds included because the ds table is only receipt
            ' valid at this point.
            Dim YW As String = clsYearWeekDates.getYearWeekNumber(Date.Now, -1)  ' lastweek
            Dim DatabaseStart As Integer = 0
            If rdoOrderByReceipt.Text = "Receipt No" Then
                ' Looks for the lowest number in the week YW; NumCheck turns the result into a
                ' number, and a result of 0 triggers the fallback below.
                DatabaseStart = NumCheck(gblDBConnector.GetSQLValue("select MIN(receiptno) from Receipt where YearWeek = '" & YW & "'"))
            Else
                DatabaseStart = NumCheck(gblDBConnector.GetSQLValue("select MIN(RefundNo) from Refunds where YearWeek = '" & YW & "'"))
            End If

            ' Fallback covers the last 100 numbers, floored at 1: an end of 950 gives a start of
            ' 850, and an end of 40 (or 0) gives 1.
            If DatabaseStart = 0 Then
                DatabaseStart = CInt(txtEnd.Text) - 100
                If DatabaseStart < 1 Then DatabaseStart = 1
            End If
            txtStart.Text = DatabaseStart.ToString
        End If
    End Sub

    ''' <summary>
    ''' Resets every table in ds, reloads centre details, and writes the single ReportData row that
    ''' carries the range shown in the report header. Every print method calls it before filling
    ''' Payments.
    ''' </summary>
    Private Sub loadInit()
        ds.dtCentreDetails.Clear()
        ds.Payments.Clear()
        ds.PaymentSummary.Clear()
        ds.Classification.Clear()
        ds.ReportData.Clear()

        gblDBConnector.FillDataTable(ds.dtCentreDetails, "Select * from CentreDetails")
        Dim reportrow As dsPaymentsReport.ReportDataRow = ds.ReportData.NewRow
        ' Week mode prefixes "Week " and receipt mode prefixes "Receipt " even when the numbers
        ' are refund numbers; only date mode also fills FromDate and ToDate.
        If rdoOrderByWeek.Checked Then
            reportrow.FromYW = "Week " & txtStart.Text
            reportrow.ToYW = "Week " & txtEnd.Text
        ElseIf rdoOrderByDate.Checked Then
            reportrow.FromYW = txtStart.Text
            reportrow.ToYW = txtEnd.Text
            reportrow.FromDate = txtStart.Text
            reportrow.ToDate = txtEnd.Text
        ElseIf rdoOrderByReceipt.Checked Then
            reportrow.FromYW = "Receipt " & txtStart.Text
            reportrow.ToYW = "Receipt " & txtEnd.Text
        End If
        ds.ReportData.AddReportDataRow(reportrow)
        ' Both payment and refund classifications go into one table, so a guid or ID from either
        ' source resolves in the same lookup.
        gblDBConnector.FillDataTable(ds.Classification, "select ID, ClassificationsGuid, Name as Description from Classifications where (TypeID = " & TypeOfClassification.PaymentType & " or TypeID = " & TypeOfClassification.PaymentRefundType & ")")
    End Sub

    ''' <summary>
    ''' For each fetched row, resolves its type name from Classification by guid, negates refund
    ''' amounts, adds the amount to a per-type PaymentSummary row, and sets the GroupField the
    ''' report groups on.
    ''' </summary>
    Private Sub SetDescriptionsByGuid() ' string version
        For Each p As dsPaymentsReport.PaymentsRow In ds.Payments.Rows
            ' A null guid is labelled "Not on File" and skips the negation, the summary and
            ' GroupField for that row.
            If p("PaymentTypeGuid").GetType.Name = "DBNull" Then
                p.PaymentType = "Not on File"
            Else
                If (Not String.IsNullOrEmpty(p("PaymentTypeGuid"))) Then ' table empty or NULL
                    ' Both payment and refund types live in Classification, so one guid filter
                    ' finds either kind.
                    Dim dr() As DataRow = ds.Classification.Select("ClassificationsGuid = '" & String.Format("{0}", p.PaymentTypeGuid) & "'")
                    If p.PaymentRefund = "R" And (Not p.IsAmountNull) Then   'need to create the minus value here so the classificationValue works correctly.
                        ' Negating before summing makes refunds subtract: a 100 payment and a 30
                        ' refund of the same type total 70 in PaymentSummary.
                        p.Amount = -p.Amount
                    End If
                    If dr.Length > 0 Then
                        p.PaymentType = dr(0)("Description").ToString
                    Else
                        ' A guid with no matching classification still gets a row name, and all
                        ' such rows total together under this label.
                        p.PaymentType = "DELETED DESCRIPTION"
                    End If
                    ' Summary rows are keyed by description text, not guid, so types sharing a
                    ' name merge; quotes are doubled for DataTable filter syntax.
                    dr = ds.PaymentSummary.Select("PaymentType = '" & p.PaymentType.Replace("'", "''") & "'")
                    If dr.Length > 0 Then
                        ' A summary row whose Amount is null is set to 0 before adding, so the sum
                        ' does not become DBNull.
                        If IsDBNull(dr(0)("Amount")) Then dr(0)("Amount") = 0
                        dr(0)("Amount") += p.Amount
                    Else
                        Dim dr2 As dsPaymentsReport.PaymentSummaryRow = ds.PaymentSummary.NewPaymentSummaryRow
                        dr2.Amount = p.Amount
                        dr2.PaymentType = p.PaymentType.ToString
                        ds.PaymentSummary.AddPaymentSummaryRow(dr2)
                    End If
                    ' Custom format "yyyy\/MM\/dd" gives literal slashes whatever the culture's
                    ' date separator; receipt mode uses an empty GroupField, so everything falls
                    ' in one group.
                    If rdoOrderByWeek.Checked Then
                        p.GroupField = "Week " & p.YearWeek
                    ElseIf rdoOrderByDate.Checked Then
                        p.GroupField = "Date " & p.PayDate.ToString("yyyy\/MM\/dd")
                    ElseIf rdoOrderByReceipt.Checked Then
                        p.GroupField = ""
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same steps as SetDescriptionsByGuid, but keyed on the numeric PaymentTypeID. It also fills
    ''' Bank for payment rows, and it negates refunds on every row rather than only those with a
    ''' type.
    ''' </summary>
    Private Sub SetDescriptionsByID()
        For Each p As dsPaymentsReport.PaymentsRow In ds.Payments.Rows
            Dim dr() As DataRow = ds.Classification.Select("ID = " & p.PaymentTypeID)
            If p.PaymentRefund = "R" And (Not p.IsAmountNull) Then   'need to create the minus value here so the classificationValue works correctly.
                p.Amount = -p.Amount
            End If

            If dr.Length > 0 Then
                p.PaymentType = dr(0)("Description").ToString
            Else
                p.PaymentType = "DELETED DESCRIPTION"
            End If
            If p.PaymentRefund = "P" And Not p.IsBankIDNull Then
                ' BankID is looked up in the same Classification table loadInit fills; no match
                ' leaves Bank unset.
                dr = ds.Classification.Select("ID = " & p.BankID.ToString)
                If dr.Length > 0 Then
                    p.Bank = dr(0)("Description").ToString
                End If
            End If

            dr = ds.PaymentSummary.Select("PaymentType = '" & p.PaymentType.Replace("'", "''") & "'")
            If dr.Length > 0 Then
                If IsDBNull(dr(0)("Amount")) Then dr(0)("Amount") = 0
                dr(0)("Amount") += p.Amount
            Else
                Dim dr2 As dsPaymentsReport.PaymentSummaryRow = ds.PaymentSummary.NewPaymentSummaryRow
                dr2.Amount = p.Amount
                dr2.PaymentType = p.PaymentType.ToString

                ds.PaymentSummary.AddPaymentSummaryRow(dr2)
            End If

            If rdoOrderByWeek.Checked Then
                p.GroupField = "Week " & p.YearWeek
            ElseIf rdoOrderByDate.Checked Then
                p.GroupField = "Date " & p.PayDate.ToString("yyyy\/MM\/dd")
            ElseIf rdoOrderByReceipt.Checked Then
                p.GroupField = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs only when ValidateYearWeek accepts both week boxes; the YearWeek range compares
    ''' inclusively as quoted strings.
    ''' </summary>
    Private Sub PrintReportByWeek()
        If clsYearWeekDates.ValidateYearWeek(txtEnd.Text) AndAlso clsYearWeekDates.ValidateYearWeek(txtStart.Text) Then
            Call loadInit()
            ds.Payments.Clear()

            Dim sql As String = ""
            Dim sqlfamily As String = ""
            Dim sqlpaymenttype As String = ""
            Dim sqlrefundtype As String = ""

            ' The family range compares surnames only, inclusive at both ends, so every first name
            ' under the boundary surnames is included. The filter is left out unless both combos
            ' hold a row.
            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            ' Type filters apply only in single-source modes; choosing "ALL" adds no condition.
            If rdoOptionPaymentsOnly.Checked Then
                If cmbPaymentType.Text <> "ALL" Then
                    sqlpaymenttype = " and PaymentTypeGuid = '" & cmbPaymentType.SelectedValue & "'"
                Else
                    sqlpaymenttype = ""
                End If
            End If
            If rdoOptionRefundsOnly.Checked Then
                If cmbRefundType.Text <> "ALL" Then
                    sqlrefundtype = " and RefundTypeGuid = '" & cmbRefundType.SelectedValue & "'"
                Else
                    sqlrefundtype = ""
                End If
            End If
            ' In combined mode the result is "(receipt select) union (refund select)"; the literal
            ' 'P' or 'R' column keeps matching rows from the two tables distinct and tells
            ' SetDescriptionsByGuid which amounts to negate.
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                sql = sql & "Select ReceiptNo As PayNo,YearWeek,ReceiptDate As PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, PaymentTypeGuid as PaymentTypeGuid, 'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyGuid = Families.FamilyGuid " & " and  YearWeek >= '" & SqlEscape(txtStart.Text) & "' and YearWeek <= '" & SqlEscape(txtEnd.Text) & "' " & sqlfamily & sqlpaymenttype
            End If
            ' each select statement has to MATCH up with one to one between the two
            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, RefundTypeGuid as PaymentTypeGuid, 'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyGuid = Families.FamilyGuid " & " and  YearWeek >= '" & SqlEscape(txtStart.Text) & "' and YearWeek <= '" & SqlEscape(txtEnd.Text) & "' " & sqlfamily & sqlrefundtype

            End If
            ' After a union only output column names such as Family can be ordered on, while a
            ' single select can order by the Families columns directly.
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by YearWeek,Family"
            Else
                sql = sql & " order by YearWeek,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            ' The dataset must be complete before SetDataSource: rows filled, then described and
            ' summed, then bound to crtPayments and shown modally.
            gblDBConnector.FillDataTable(ds.Payments, sql)
            ds.Payments.DefaultView.Sort = "YearWeek"
            SetDescriptionsByGuid()
            Dim rpt As New crtPayments
            rpt.SetDataSource(ds)
            Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
            frmrpt.ShowDialog()

        Else
            MsgBox("Invalid start or end week")
        End If
    End Sub

    ''' <summary>
    ''' Each parsed date must be later than Nothing, which for Date is 0001-01-01 00:00.
    ''' </summary>
    Private Sub PrintReportByDate()
        If (DateFromStr(txtStart.Text) > Nothing AndAlso DateFromStr(txtEnd.Text) > Nothing) Then
            Call loadInit()
            ds.Payments.Clear()
            Dim sql As String = ""
            Dim sqlfamily As String = ""
            Dim sqlpaymenttype As String = ""
            Dim sqlrefundtype As String = ""

            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            If rdoOptionPaymentsOnly.Checked Then
                If cmbPaymentType.Text <> "ALL" Then
                    sqlpaymenttype = " and PaymentTypeGuid = '" & cmbPaymentType.SelectedValue & "'"
                Else
                    sqlpaymenttype = ""
                End If
            End If
            If rdoOptionRefundsOnly.Checked Then
                If cmbRefundType.Text <> "ALL" Then
                    sqlrefundtype = " and RefundTypeGuid = '" & cmbRefundType.SelectedValue & "'"
                Else
                    sqlrefundtype = ""
                End If
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                ' Dates go into the SQL as yyyy-MM-dd literals with inclusive bounds;
                ' PaymentTypeID is selected alongside the guid so both select lists keep the same
                ' columns.
                sql = sql & "Select ReceiptNo as PayNo,YearWeek,ReceiptDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, PaymentType as PaymentTypeID, PaymentTypeGuid as PaymentTypeGuid, " & " 'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyGuid = Families.FamilyGuid " & " and  ReceiptDate >= '" & DateFromStr(txtStart.Text).ToString("yyyy-MM-dd") & "' and ReceiptDate <= '" & DateFromStr(txtEnd.Text).ToString("yyyy-MM-dd") & "' " & sqlfamily & sqlpaymenttype
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, RefundType as PaymentTypeID, RefundTypeGuid as PaymentTypeGuid, " & "  'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyGuid = Families.FamilyGuid " & " and  RefundDate >= '" & DateFromStr(txtStart.Text).ToString("yyyy-MM-dd") & "' and RefundDate <= '" & DateFromStr(txtEnd.Text).ToString("yyyy-MM-dd") & "'" & sqlfamily & sqlrefundtype & " "

            End If
            ' Each single-source query orders by its own date column, and the union orders by the
            ' shared PayDate alias.
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by PayDate,Family"
            ElseIf rdoOptionPaymentsOnly.Checked Then
                sql = sql & " order by ReceiptDate,Families.GuardiansSurname,Families.GuardiansFirstname"
            Else
                sql = sql & " order by RefundDate,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            gblDBConnector.FillDataTable(ds.Payments, sql)
            ds.Payments.DefaultView.Sort = "PayDate"
            SetDescriptionsByGuid()

            Dim rpt As New crtPayments
            rpt.SetDataSource(ds)
            Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
            frmrpt.ShowDialog()
        Else
            MsgBox("Invalid start or end date")
        End If
    End Sub

    ''' <summary>
    ''' Receipt-number mode applies no payment or refund type filter, only the number range and the
    ''' surname range.
    ''' </summary>
    Private Sub PrintReportByReceipt()
        If IsNumeric(txtStart.Text) AndAlso IsNumeric(txtEnd.Text) Then
            Call loadInit()

            ds.Payments.Clear()
            Dim sql As String = ""
            Dim sqlfamily As String = ""
            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                ' SqlNumber turns the checked text into a culture-independent numeric literal, so
                ' no quotes surround these bounds.
                sql = sql & "Select ReceiptNo as PayNo,YearWeek,ReceiptDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, PaymentType as PaymentTypeID, PaymentTypeGuid as PaymentTypeGuid, 'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyGuid = Families.FamilyGuid " & " and  ReceiptNo >= " & SqlNumber(txtStart.Text) & " and ReceiptNo <= " & SqlNumber(txtEnd.Text) & " " & sqlfamily

            End If

            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, RefundType as PaymentTypeID, RefundTypeGuid as PaymentTypeGuid, 'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyGuid = Families.FamilyGuid " & " and  RefundNo >= " & SqlNumber(txtStart.Text) & " and RefundNo <= " & SqlNumber(txtEnd.Text) & sqlfamily & " "
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by PayNo,Family"
            ElseIf rdoOptionPaymentsOnly.Checked Then
                sql = sql & " order by ReceiptNo,Families.GuardiansSurname,Families.GuardiansFirstname"
            Else
                sql = sql & " order by RefundNo,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            gblDBConnector.FillDataTable(ds.Payments, sql)
            ds.Payments.DefaultView.Sort = "PayNo"
            SetDescriptionsByGuid()
            Dim rpt As New crtPayments
            rpt.SetDataSource(ds)
            Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
            frmrpt.ShowDialog()

        Else
            MsgBox("Invalid start or end date")
        End If
    End Sub

    Private Sub butPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrintReport.Click
        If (rdoOrderByWeek.Checked) Then
            ' Week boxes are compared as strings, which orders digit strings of equal length
            ' numerically. A range is refused when it starts at or below the fixed value "1826"
            ' and ends above it.
            If (txtEnd.Text < txtStart.Text) Then
                MsgBox("End Week Needs to be >= to Start Week")
                Exit Sub
            ElseIf (txtStart.Text <= "1826") And (txtEnd.Text > "1826") Then
                MsgBox("Week Range needs to be in same financial year")
                Exit Sub
            End If
            Call Me.PrintReportByWeek()
        End If
        If (rdoOrderByDate.Checked) Then
            ' Both formats give a four-digit year for any year from 1000 on, so comparing the
            ' strings orders them like dates. E.g. start 2018/06/25 and end 2018/07/05 straddle
            ' the fixed boundary and are refused.
            Dim dteStart As String = DateFromStr(txtStart.Text).ToString("yyy\/MM\/dd")
            Dim dteEnd As String = DateFromStr(txtEnd.Text).ToString("yyyy\/MM\/dd")

            If (dteStart > dteEnd) Then
                MsgBox("End Date Needs to be >= to Start Date")
                Exit Sub
            ElseIf (dteStart <= "2018/07/01") And (dteEnd > "2018/07/01") Then
                MsgBox("Date Range needs to be in same financial year")
                Exit Sub
            End If
            Call Me.PrintReportByDate()
        End If
        If (rdoOrderByReceipt.Checked) Then
            ' Refund-only mode checks refund numbers; every other option checks receipt numbers.
            ' Both compare through NumCheck rather than as text.
            If rdoOptionRefundsOnly.Checked Then
                If NumCheck(txtEnd.Text) < NumCheck(txtStart.Text) Then
                    MsgBox("End Refund Needs to be >= to Start Refund")
                    Exit Sub
                End If
                Dim weeknum As Long = NumCheck(txtStart.Text)
                Dim startYearWeek As String = gblDBConnector.GetSQLValue("Select YearWeek From Refunds Where RefundNo = " & weeknum)
                Call Me.PrintReportByReceipt()
            Else
                If NumCheck(txtEnd.Text) < NumCheck(txtStart.Text) Then
                    MsgBox("End Receipt Needs to be >= to Start Receipt")
                    Exit Sub
                End If
                Dim weeknum As Long = NumCheck(txtStart.Text)
                Dim startYearWeek As String = gblDBConnector.GetSQLValue("Select YearWeek From Receipt Where ReceiptNo = " & weeknum)
                Call Me.PrintReportByReceipt()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Receipt ordering is hidden while both sources are combined. Because this handler also runs
    ''' when the option is cleared, switching to another option shows it again.
    ''' </summary>
    Private Sub rdoOptionPaymentsAndRefunds_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOptionPaymentsAndRefunds.CheckedChanged
        rdoOrderByReceipt.Visible = Not rdoOptionPaymentsAndRefunds.Checked
        ' Forcing week order fires sortOrderChanged when it changes the selection, resetting the
        ' range boxes; resetting the combos to index 0 selects the "ALL" row when types exist.
        rdoOrderByWeek.Checked = True
        lblPaymentType.Visible = False
        cmbPaymentType.Visible = False
        If cmbPaymentType.Items.Count > 0 Then
            cmbPaymentType.SelectedIndex = 0
        End If
        lblRefundType.Visible = False
        cmbRefundType.Visible = False
        If cmbRefundType.Items.Count > 0 Then
            cmbRefundType.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' rdoOrderByReceipt.Text is what sortOrderChanged reads to choose the Receipt table for its
    ''' default numbers.
    ''' </summary>
    Private Sub rdoOptionPaymentsOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOptionPaymentsOnly.CheckedChanged
        rdoOrderByReceipt.Text = "Receipt No"
        rdoOrderByWeek.Checked = True
        lblPaymentType.Visible = True
        cmbPaymentType.Visible = True
        lblRefundType.Visible = False
        cmbRefundType.Visible = False
        If cmbRefundType.Items.Count > 0 Then
            cmbRefundType.SelectedIndex = 0
        End If
    End Sub

    Private Sub rdoOptionRefundsOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOptionRefundsOnly.CheckedChanged
        ' With this text, sortOrderChanged takes its default numbers from Refunds instead of
        ' Receipt.
        rdoOrderByReceipt.Text = "Refund No"
        rdoOrderByWeek.Checked = True
        lblRefundType.Visible = True
        cmbRefundType.Visible = True
        lblPaymentType.Visible = False
        cmbPaymentType.Visible = False
        If cmbPaymentType.Items.Count > 0 Then
            cmbPaymentType.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Week report keyed on integer IDs: families join on FamilyID = Families.ID, the type filters
    ''' compare the numeric PaymentType/RefundType columns, and SetDescriptionsByID resolves names.
    ''' </summary>
    Private Sub PrintReportByWeekOld()
        If clsYearWeekDates.ValidateYearWeek(txtEnd.Text) AndAlso clsYearWeekDates.ValidateYearWeek(txtStart.Text) Then
            Call loadInit()
            ds.Payments.Clear()

            Dim sql As String = ""
            Dim sqlfamily As String = ""
            Dim sqlpaymenttype As String = ""
            Dim sqlrefundtype As String = ""

            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            If rdoOptionPaymentsOnly.Checked Then
                If cmbPaymentType.Text <> "ALL" Then
                    sqlpaymenttype = " and PaymentType = " & cmbPaymentType.SelectedValue
                Else
                    sqlpaymenttype = ""
                End If
            End If
            If rdoOptionRefundsOnly.Checked Then
                If cmbRefundType.Text <> "ALL" Then
                    sqlrefundtype = " and RefundType = " & cmbRefundType.SelectedValue
                Else
                    sqlrefundtype = ""
                End If
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                sql = sql & "Select ReceiptNo As PayNo,YearWeek,ReceiptDate As PayDate, concat_ws(' ', Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, PaymentType as PaymentTypeID,Receipt.BankID,Receipt.Drawer,'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyID = Families.ID " & " and  YearWeek >= '" & SqlEscape(txtStart.Text) & "' and YearWeek <= '" & SqlEscape(txtEnd.Text) & "' " & sqlfamily & sqlpaymenttype
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                ' Refund rows supply 0 as BankID and '' as Drawer so the union lines up with the
                ' receipt select's BankID and Drawer columns.
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, concat_ws(' ',Families.GuardiansSurname, Families.GuardiansFirstname) as Family, " & " TotalAmount as Amount, RefundType as PaymentTypeID, 0 as BankID, '' as Drawer, 'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyID = Families.ID and " & " YearWeek >= '" & SqlEscape(txtStart.Text) & "' and YearWeek <= '" & SqlEscape(txtEnd.Text) & "' " & sqlfamily & sqlrefundtype

            End If
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by YearWeek,Family"
            Else
                sql = sql & " order by YearWeek,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            ' Any exception during fill, description or display is reported as an empty range.
            Try
                gblDBConnector.FillDataTable(ds.Payments, sql)
                ds.Payments.DefaultView.Sort = "YearWeek"
                SetDescriptionsByID()
                Dim rpt As New crtPayments
                rpt.SetDataSource(ds)
                Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
                frmrpt.ShowDialog()

            Catch ex As Exception
                MsgBox("No Records Found for Your Select Range", , "Check Start/End Weeks ")
            End Try
        Else
            MsgBox("Invalid start or end week")
        End If
    End Sub

    ''' <summary>
    ''' Date report keyed on integer IDs with no payment or refund type filter; Family is built with
    ''' the + operator rather than concat_ws.
    ''' </summary>
    Private Sub PrintReportByDateOld()
        If (DateFromStr(txtStart.Text) > Nothing AndAlso DateFromStr(txtEnd.Text) > Nothing) Then
            Call loadInit()
            ds.Payments.Clear()
            Dim sql As String = ""
            Dim sqlfamily As String = ""

            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                sql = sql & "Select ReceiptNo as PayNo,YearWeek,ReceiptDate as PayDate, Families.GuardiansSurname + ' ' + Families.GuardiansFirstname as Family, " & " TotalAmount as Amount, PaymentType as PaymentTypeID,Receipt.BankID,Receipt.Drawer,'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyID = Families.ID " & " and  ReceiptDate >= '" & DateFromStr(txtStart.Text).ToString("yyyy-MM-dd") & "' and ReceiptDate <= '" & DateFromStr(txtEnd.Text).ToString("yyyy-MM-dd") & "' " & sqlfamily

            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, Families.GuardiansSurname + ' ' + Families.GuardiansFirstname as Family, " & " TotalAmount as Amount, RefundType as PaymentTypeID, 0 as BankID, '' as Drawer, 'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyID = Families.ID " & " and  RefundDate >= '" & DateFromStr(txtStart.Text).ToString("yyyy-MM-dd") & "' and RefundDate <= '" & DateFromStr(txtEnd.Text).ToString("yyyy-MM-dd") & "'" & sqlfamily & " "

            End If
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by PayDate,Family"
            ElseIf rdoOptionPaymentsOnly.Checked Then
                sql = sql & " order by ReceiptDate,Families.GuardiansSurname,Families.GuardiansFirstname"
            Else
                sql = sql & " order by RefundDate,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            Try
                gblDBConnector.FillDataTable(ds.Payments, sql)
                ds.Payments.DefaultView.Sort = "PayDate"
                SetDescriptionsByID()
                Dim rpt As New crtPayments
                rpt.SetDataSource(ds)
                Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
                frmrpt.ShowDialog()
            Catch ex As Exception
                MsgBox("No Records Found for Your Select Range", , "Check Start/End Dates ")
            End Try
        Else
            MsgBox("Invalid start or end date")
        End If
    End Sub

    ''' <summary>
    ''' Receipt-number report keyed on integer IDs, and the only variant here that calls
    ''' SetDescriptionsByID without a Try around the fill and display.
    ''' </summary>
    Private Sub PrintReportByReceiptOld()
        If IsNumeric(txtStart.Text) AndAlso IsNumeric(txtEnd.Text) Then
            Call loadInit()
            ds.Payments.Clear()
            Dim sql As String = ""
            Dim sqlfamily As String = ""
            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                sqlfamily = " and Families.GuardiansSurname >= '" & SqlEscape((CType(cmbStartFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
                sqlfamily = sqlfamily & " and Families.GuardiansSurname <= '" & SqlEscape((CType(cmbEndFamily.SelectedItem, DataRowView))("GuardiansSurname").ToString) & "'"
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then sql = "("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionPaymentsOnly.Checked Then
                sql = sql & "Select ReceiptNo as PayNo,YearWeek,ReceiptDate as PayDate, Families.GuardiansSurname + ' ' + Families.GuardiansFirstname as Family, " & " TotalAmount as Amount, PaymentType as PaymentTypeID,Receipt.BankID,Receipt.Drawer,'P' as PaymentRefund " & " from Receipt, Families where " & " Receipt.FamilyID = Families.ID " & " and  ReceiptNo >= " & SqlNumber(txtStart.Text) & " and ReceiptNo <= " & SqlNumber(txtEnd.Text) & " " & sqlfamily

            End If

            If rdoOptionPaymentsAndRefunds.Checked Then sql = sql & ") union ("
            If rdoOptionPaymentsAndRefunds.Checked OrElse rdoOptionRefundsOnly.Checked Then
                sql = sql & " Select RefundNo as PayNo,YearWeek,RefundDate as PayDate, Families.GuardiansSurname + ' ' + Families.GuardiansFirstname as Family, " & " TotalAmount as Amount, RefundType as PaymentTypeID, 0 as BankID, '' as Drawer, 'R' as PaymentRefund " & " from Refunds, Families where " & " Refunds.FamilyID = Families.ID and " & " RefundNo >= " & SqlNumber(txtStart.Text) & " and RefundNo <= " & SqlNumber(txtEnd.Text) & sqlfamily & " "
            End If
            If rdoOptionPaymentsAndRefunds.Checked Then
                sql = sql & ") "
                sql = sql & " order by PayNo,Family"
            ElseIf rdoOptionPaymentsOnly.Checked Then
                sql = sql & " order by ReceiptNo,Families.GuardiansSurname,Families.GuardiansFirstname"
            Else
                sql = sql & " order by RefundNo,Families.GuardiansSurname,Families.GuardiansFirstname"
            End If
            gblDBConnector.FillDataTable(ds.Payments, sql)
            ds.Payments.DefaultView.Sort = "PayNo"
            SetDescriptionsByID()
            Dim rpt As New crtPayments
            rpt.SetDataSource(ds)
            Dim frmrpt As New frmReportsViewer(rpt, "Payment Report")
            frmrpt.ShowDialog()

        Else
            MsgBox("Invalid start or end date")
        End If
    End Sub

End Class
