' Builds and shows a surcharge and credit report for a chosen range of year-weeks or dates,
' limited to an inclusive range of child surnames. On load, two combo boxes are filled with
' visible children and the range boxes get default values. The radio buttons switch the range
' labels and the date defaults. The print button checks the range, then chooses one of four query
' paths: by week or by date, each run against either AccountTransactions (GUID keys) or
' Transactions (integer IDs), split at a fixed boundary. Each path resets the shared dataset
' through loadInit, fills Surcharges, turns its rows into PaymentSummary totals, and passes the
' dataset to a Crystal report shown modally.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmSurchargesReportSelection

    ''' <summary>
    ''' One dataset is reused for every print; loadInit clears its tables first, so a second print
    ''' does not add to the rows of the first.
    ''' </summary>
    Dim ds As New dsPaymentsReport
    ''' <summary>
    ''' The two combo boxes get separate tables. If both were bound to one DataTable they would
    ''' share a CurrencyManager, and picking a start child would move the end selection too.
    ''' </summary>
    Dim dtFamiliesStart As DataTable
    Dim dtFamiliesEnd As DataTable
    Private Sub frmPaymentReportSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dtFamiliesStart = New DataTable
        dtFamiliesEnd = New DataTable

        ' Both queries are identical and return only visible children, sorted by surname then
        ' first name. The ordering lets the first and last rows act as the widest default surname
        ' range.
        gblDBConnector.FillDataTable(dtFamiliesStart, "select Surname,FirstName, " _
                                     & "concat_ws(' ',Surname, FirstName) as Child from Children where Visible = " & gblDBConnector.GetBool(True) _
                                     & " order by Surname,FirstName")

        gblDBConnector.FillDataTable(dtFamiliesEnd, "select Surname,FirstName,  " _
                                    & " concat_ws(' ',Surname, FirstName) as Child from Children where Visible = " & gblDBConnector.GetBool(True) _
                                    & " order by Surname,FirstName")

        cmbStartFamily.DisplayMember = "Child"
        cmbStartFamily.DataSource = dtFamiliesStart

        cmbEndFamily.DisplayMember = "Child"
        cmbEndFamily.DataSource = dtFamiliesEnd

        ' This needs at least one visible child; with an empty table, setting index 0 raises an
        ' exception. The end combo defaults to the last row, so the initial filter covers every
        ' surname.
        cmbStartFamily.SelectedIndex = 0
        cmbEndFamily.SelectedIndex = dtFamiliesEnd.Rows.Count - 1

        ' Start and end both default to the single week returned by GetPreviousYW for the centre's
        ' current year-week.
        txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        txtEnd.Text = txtStart.Text


    End Sub

    ''' <summary>
    ''' This handles both radio buttons, and CheckedChanged fires for the one being cleared and the
    ''' one being set, so sortOrderChanged runs twice per switch with the same result.
    ''' </summary>
    Private Sub rdoWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rdoWeek.CheckedChanged, rdoDate.CheckedChanged

        sortOrderChanged()


    End Sub

    Private Sub sortOrderChanged()

        ' Week mode only relabels; the text boxes keep whatever they already hold.
        If rdoWeek.Checked Then

            lblStart.Text = "Start Week"
            lblEnd.Text = "End Week"

        ElseIf rdoDate.Checked Then

            lblStart.Text = "Start Date"
            lblEnd.Text = "End Date"

            'Monday = 1 Sunday = 0

            If Not Today.DayOfWeek = DayOfWeek.Sunday Then
                ' DayOfWeek runs Sunday=0 to Saturday=6, so this steps back to the current Monday.
                ' On a Wednesday (3), it adds -(3-1) = -2 days; on a Sunday, the Else branch goes
                ' back 6 days.
                txtStart.Text = Today.AddDays((Today.DayOfWeek - 1) * -1)
            Else
                txtStart.Text = Today.AddDays(-6)
            End If

            If Not Today.DayOfWeek = DayOfWeek.Sunday Then
                ' This steps forward to the coming Sunday. On a Wednesday, it adds 7-3 = 4 days;
                ' on a Sunday, the end is today. The Date values are turned into text by the
                ' current culture's short date format.
                txtEnd.Text = Today.AddDays(7 - Today.DayOfWeek)
            Else
                txtEnd.Text = Today
            End If

        End If

    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If rdoWeek.Checked Then

            ' Week values are compared as strings, not numbers. For values of the same length this
            ' matches numeric order, for example "1830" < "1902".
            If txtEnd.Text < txtStart.Text Then
                MsgBox("End Week Needs to be >= to Start Week")
                Exit Sub
            End If

            'If it is in the same finacial year
            If txtStart.Text <= "1826" And txtEnd.Text > "1826" Then
                MsgBox("Week Range needs to be in same financial year")
                Exit Sub
            End If

            ' Ranges after the boundary query AccountTransactions; ranges up to and including it
            ' query the older Transactions table.
            If txtStart.Text > "1826" Then
                PrintByWeek()
            Else
                PrintByWeekOld()
            End If
        End If

        If rdoDate.Checked Then

            Dim strStartDate As String
            Dim strEndDate As String

            ' The escaped slash is a literal "/" rather than the culture's date separator. This
            ' keeps the year-first, zero-padded text in the same order as the dates, which the
            ' string comparisons below rely on.
            strStartDate = DateFromStr(txtStart.Text).ToString("yyy\/MM\/dd")
            strEndDate = DateFromStr(txtEnd.Text).ToString("yyyy\/MM\/dd")

            If strStartDate > strEndDate Then
                MsgBox("End Date Needs to be >= to Start Date")
                Exit Sub
            End If

            'If it is in the same finacial year
            If strStartDate <= "2018/07/01" And strEndDate > "2018/07/01" Then
                MsgBox("Date Range needs to be in same financial year")
                Exit Sub
            End If

            If strStartDate > "2018/07/01" Then
                PrintByDate()
            Else
                PrintByDateOld()

            End If

        End If

    End Sub

    ''' <summary>
    ''' This resets every report table, reloads centre details and classifications, and writes the
    ''' one ReportData row holding the range captions. Each step has its own Try, so a failure shows
    ''' a distinct caption and the later steps still run.
    ''' </summary>
    Private Sub loadInit()
        '------- centre details
        Try
            ds.dtCentreDetails.Clear()
            ds.Payments.Clear()
            ds.PaymentSummary.Clear()
            ds.Classification.Clear()
            ds.ReportData.Clear()
            ds.Surcharges.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error 1.1")
        End Try

        Try
            gblDBConnector.FillDataTable(ds.dtCentreDetails, "select * from CentreDetails")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error 2.2")
        End Try

        Try


            ' The report reads its range headings from this single row; week mode adds a "Week "
            ' prefix, while date mode shows the text as typed.
            Dim dr As dsPaymentsReport.ReportDataRow = ds.ReportData.NewRow

            If rdoWeek.Checked Then
                dr.FromYW = "Week " & txtStart.Text
                dr.ToYW = "Week " & txtEnd.Text
            ElseIf rdoDate.Checked Then
                dr.FromYW = txtStart.Text
                dr.ToYW = txtEnd.Text
            End If
            ds.ReportData.AddReportDataRow(dr)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error 3.3")
        End Try

        Try
            ' Only surcharge and surcharge-credit classifications are loaded; both SetDescriptions
            ' methods look up each transaction's type in this table.
            gblDBConnector.FillDataTable(ds.Classification, "select ID, ClassificationsGuid, Name as Description, IncludesGST from Classifications where (TypeID = " & TypeOfClassification.SurchargeCreditType & " or TypeID = " & TypeOfClassification.SurchargeType & ")")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error 4.4")
        End Try

    End Sub

    ''' <summary>
    ''' This is for rows from the AccountTransactions queries: each row is matched to its
    ''' classification by GUID, marked S or C, and has its sign set. Its amount is then added to a
    ''' PaymentSummary total keyed by description, and its report group label is set. Rows with a
    ''' DBNull GUID are labelled "Not on File" and skip all later steps; rows with an empty GUID are
    ''' skipped entirely.
    ''' </summary>
    Private Sub SetDescriptionsWithGuid()
        For Each dr As dsPaymentsReport.SurchargesRow In ds.Surcharges.Rows

            If dr("SurchargeCreditTypeGuid").GetType().Name = "DBNull" Then
                dr.SurchargeCreditType = "Not on File"
                Continue For
            End If

            If String.IsNullOrEmpty(dr("SurchargeCreditTypeGuid")) Then Continue For

            ' The GUID is placed inside quotes in a DataTable.Select filter; ClassificationsGuid
            ' is compared as text.
            Dim drSurchargeCredtiTypes() As DataRow = ds.Classification.Select("ClassificationsGuid = '" & String.Format("{0}", dr.SurchargeCreditTypeGuid) & "'")

            ' Any entry type other than Surcharge counts as a credit. The query only returns
            ' surcharges and credits.
            If dr.EntryType = EntryTypes.Surcharge Then
                dr.SurchargeCredit = "S"
            Else
                dr.SurchargeCredit = "C"
            End If
            If dr.SurchargeCredit = "C" Then
                'Surcharges come in as positive added amounts. If it's a credit we need to make it negative 
                If Not dr.IsAmountNull Then
                    dr.Amount = New Decimal(-1) * dr.Amount
                End If
            End If

            If drSurchargeCredtiTypes.Length > 0 Then
                ' Quotes are removed because the description is placed into the quoted Select
                ' filter on PaymentSummary below. For example, "Late 'fee'" becomes "Late fee".
                dr.SurchargeCreditType = drSurchargeCredtiTypes(0)("Description")?.ToString?.Replace("'", "")
            Else
                dr.SurchargeCreditType = "DELETED DESCRIPTION"
            End If

            Dim str As String = String.Format("{0}", dr.SurchargeCreditType.ToString)
            ' The summary is keyed by the classification description, not by the transaction's own
            ' Description column. Types that resolve to "DELETED DESCRIPTION" are therefore pooled
            ' into one total.
            drSurchargeCredtiTypes = ds.PaymentSummary.Select("PaymentType = '" & str & "'")

            ' This keeps a running total per type. For example, surcharges of 10 and 15 give 25,
            ' and a later credit of 4 (now -4) under the same description leaves 21. A DBNull
            ' total is first set to 0 so the addition does not fail.
            If drSurchargeCredtiTypes.Length > 0 Then
                If IsDBNull(drSurchargeCredtiTypes(0)("Amount")) Then
                    drSurchargeCredtiTypes(0)("Amount") = 0
                End If
                drSurchargeCredtiTypes(0)("Amount") = drSurchargeCredtiTypes(0)("Amount") + dr.Amount
            Else
                Dim ps As dsPaymentsReport.PaymentSummaryRow = ds.PaymentSummary.NewPaymentSummaryRow
                ps.Amount = dr.Amount
                ps.PaymentType = dr.SurchargeCreditType.ToString
                ds.PaymentSummary.AddPaymentSummaryRow(ps)
            End If
            ' In date mode the group label is "Date " plus the date in yyyy/MM/dd form; the ID
            ' path below uses the bare date instead.
            If rdoWeek.Checked Then
                dr.GroupField = "Week " & dr.YearWeek
            ElseIf rdoDate.Checked Then
                dr.GroupField = "Date " & dr.PayDate.ToString("yyyy\/MM\/dd")
            End If
        Next
    End Sub

    ''' <summary>
    ''' This is for rows from the Transactions queries: it follows the same steps as
    ''' SetDescriptionsWithGuid, but finds the classification by integer ID and can also derive GST.
    ''' It has no DBNull or empty checks, and it keeps the row's own SurchargeCreditType text as the
    ''' summary key.
    ''' </summary>
    Private Sub SetDescriptionsWithID()
        For Each flr As dsPaymentsReport.SurchargesRow In ds.Surcharges.Rows

            ' The ID goes unquoted into the filter, so this depends on SurchargeCreditTypeID being
            ' a numeric column.
            Dim drSurchargeCredtiTypes() As DataRow = ds.Classification.Select("ID = " & flr.SurchargeCreditTypeID.ToString)

            If flr.EntryType = EntryTypes.Surcharge Then
                flr.SurchargeCredit = "S"
            Else
                flr.SurchargeCredit = "C"
            End If
            If flr.SurchargeCredit = "C" Then
                'Surcharges come in as positive added amounts. If it's a credit we need to make it negative 
                If Not flr.IsAmountNull Then
                    flr.Amount = New Decimal(-1) * flr.Amount
                End If
            End If
            ' This runs after the sign flip, so credits get a negative value. When IncludesGST is
            ' set, 11.00 gives 1.00 and -11.00 gives -1.00. Otherwise GST keeps its loaded
            ' value.
            If drSurchargeCredtiTypes.Length > 0 Then
                If Not IsDBNull(drSurchargeCredtiTypes(0)("IncludesGST")) Then
                    If drSurchargeCredtiTypes(0)("IncludesGST") Then
                        flr.GST = Math.Round(flr.Amount / 11, 2)
                    End If
                End If
            End If

            ' This matches on PaymentType using a case-insensitive ordinal comparison, so "Late
            ' Fee" and "late fee" add to the same total. Using LINQ here avoids placing the
            ' description into a filter string.
            drSurchargeCredtiTypes = ds.PaymentSummary.Where(Function(row) String.Compare(String.Format("{0}", row("PaymentType")), flr.SurchargeCreditType, StringComparison.OrdinalIgnoreCase) = 0).ToArray()

            If drSurchargeCredtiTypes.Length > 0 Then
                If IsDBNull(drSurchargeCredtiTypes(0)("Amount")) Then
                    drSurchargeCredtiTypes(0)("Amount") = 0
                End If
                drSurchargeCredtiTypes(0)("Amount") = drSurchargeCredtiTypes(0)("Amount") + flr.Amount
            Else
                Dim ps As dsPaymentsReport.PaymentSummaryRow = ds.PaymentSummary.NewPaymentSummaryRow
                ps.Amount = flr.Amount
                ps.PaymentType = flr.SurchargeCreditType.ToString
                ds.PaymentSummary.AddPaymentSummaryRow(ps)
            End If
            If rdoWeek.Checked Then
                flr.GroupField = "Week " & flr.YearWeek
            ElseIf rdoDate.Checked Then
                ' Date groups here use only the yyyy/MM/dd date, with no "Date " prefix.
                flr.GroupField = flr.PayDate.ToString("yyyy\/MM\/dd")
            End If
        Next
    End Sub


    ''' <summary>
    ''' This prints the week report from AccountTransactions. If a week fails ValidateYearWeek, it
    ''' stops before any data is loaded or cleared.
    ''' </summary>
    Private Sub PrintByWeek()

        If Not clsYearWeekDates.ValidateYearWeek(txtEnd.Text) OrElse Not clsYearWeekDates.ValidateYearWeek(txtStart.Text) Then
            MsgBox("Invalid start or end week")
            Exit Sub
        End If

        loadInit()
        ds.Surcharges.Clear()

        Dim strSql As String = ""
        Dim strFilter As String = ""
        Try
            ' The surname filter is applied only when both combos hold DataRowView items. The
            ' range is inclusive and uses surname only: with start "Adams" and end "Brown", every
            ' child surnamed Brown is included whatever their first name, and a child named Brown
            ' picked in the start combo does not exclude an Adams. Quotes are doubled for SQL.
            If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
                strFilter = " and Children.Surname >= '" & CType(Me.cmbStartFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
                strFilter = strFilter & " and Children.Surname <= '" & CType(Me.cmbEndFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
            Else
                strFilter = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Set Start/End Families")
        End Try

        Dim whereClause As String = ""

        ' This sets the entry-type condition. If no type radio is checked, whereClause stays empty
        ' and the query reads "Where  And ...".
        If rdoSurAndCredit.Checked Then
            whereClause = "(EntryType = " & EntryTypes.Surcharge & " or EntryType = " & EntryTypes.SurchargeRefund & ")"
        ElseIf rdoSur.Checked Then
            whereClause = "EntryType = " & EntryTypes.Surcharge
        ElseIf rdoCredit.Checked Then
            whereClause = "EntryType = " & EntryTypes.SurchargeRefund
        End If

        ' Amount is selected twice; the typed Surcharges table takes its columns by name. YearWeek
        ' is compared as text with BETWEEN, which includes both ends.
        strSql = String.Format("Select Surname,Firstname, Amount, AccountTransactions.Comments, " _
                            & " YearWeek, TransDate as PayDate, " _
                            & "Amount, EntryGuid as SurchargeCreditTypeGuid, " _
                            & "EntryType, Description as SurchargeCreditType " _
                            & "From AccountTransactions inner join  Children on AccountTransactions.ChildGuid = Children.ChildrenGuid  " _
                            & "Where  {0} " _
                            & "And YearWeek between '{1}' and '{2}'  {3} " _
                            & "Order by YearWeek, Children.Surname, Children.Firstname", whereClause, txtStart.Text.Replace("'", "''"), txtEnd.Text.Replace("'", "''"), strFilter)

        Try
            gblDBConnector.FillDataTable(ds.Surcharges, strSql)
            ' The sort applies only to the DataView; the rows are already ordered by the SQL.
            ds.Surcharges.DefaultView.Sort = "YearWeek"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Add Surcharges")
        End Try

        Try
            SetDescriptionsWithGuid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Set Desc Error ")
        End Try

        Dim rptReport As New crtSurcharges
        ' Grouping is by week, so the per-date field in the group header is hidden.
        CType(rptReport.ReportDefinition.Sections("GroupHeaderSection1").ReportObjects("PayDate1"), FieldObject).ObjectFormat.EnableSuppress = True
        rptReport.SetDataSource(ds)

        ' The viewer is modal; the dataset is left filled until the next print clears it.
        Dim frmReportsViewer1 As New frmReportsViewer(rptReport, "Payment Report")
        frmReportsViewer1.ShowDialog()

    End Sub
    ''' <summary>
    ''' This prints the date report from AccountTransactions, using GUID classification lookups.
    ''' </summary>
    Private Sub PrintByDate()

        ' Nothing for a Date is its default value (midnight, 1 January 0001), so any date that
        ' parses to that minimum is treated as invalid.
        If DateFromStr(txtStart.Text) <= Nothing OrElse DateFromStr(txtEnd.Text) <= Nothing Then
            MsgBox("Invalid start or end date")
            Exit Sub
        End If

        loadInit()
        ds.Payments.Clear()

        Dim strSql As String = ""
        Dim strFilter As String = ""

        If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
            strFilter = " and Children.Surname >= '" & CType(Me.cmbStartFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
            strFilter = strFilter & " and Children.Surname <= '" & CType(Me.cmbEndFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
        End If

        Dim whereClause As String = ""

        If rdoSurAndCredit.Checked Then
            whereClause = "(EntryType = " & EntryTypes.Surcharge & " or EntryType = " & EntryTypes.SurchargeRefund & ")"
        ElseIf rdoSur.Checked Then
            whereClause = "EntryType = " & EntryTypes.Surcharge
        ElseIf rdoCredit.Checked Then
            whereClause = "EntryType = " & EntryTypes.SurchargeRefund
        End If


        ' Dates are sent as quoted yyyy-MM-dd literals, and BETWEEN includes both ends. Rows are
        ' still ordered by YearWeek first; the view sort below orders the data by PayDate.
        strSql = String.Format("Select Surname,Firstname, Amount, AccountTransactions.Comments, " _
                            & " YearWeek, TransDate as PayDate, " _
                            & "Amount, EntryGuid as SurchargeCreditTypeGuid, " _
                            & "EntryType, Description as SurchargeCreditType " _
                            & "From AccountTransactions inner join  Children on AccountTransactions.ChildGuid = Children.ChildrenGuid  " _
                            & "Where  {0} " _
                            & "And Transdate between '{1}' and '{2}'  {3} " _
                            & "Order by YearWeek, Children.Surname, Children.Firstname", whereClause, DateFromStr(txtStart.Text).ToString("yyyy-MM-dd"), DateFromStr(txtEnd.Text).ToString("yyyy-MM-dd"), strFilter)

        gblDBConnector.FillDataTable(ds.Surcharges, strSql)

        ds.Surcharges.DefaultView.Sort = "PayDate"
        SetDescriptionsWithGuid()

        Dim rptReport As New crtSurcharges
        ' Grouping is by date, so the group-name field is hidden instead of PayDate1.
        CType(rptReport.ReportDefinition.Sections("GroupHeaderSection1").ReportObjects("GroupNameGroupField1"), FieldObject).ObjectFormat.EnableSuppress = True
        rptReport.SetDataSource(ds)

        Dim frmReportsViewer1 As New frmReportsViewer(rptReport, "Payment Report")
        frmReportsViewer1.ShowDialog()

    End Sub

    ''' <summary>
    ''' This prints the week report from the older Transactions table, where classifications are
    ''' found by integer EntryID through SetDescriptionsWithID.
    ''' </summary>
    Private Sub PrintByWeekOld()
        If Not clsYearWeekDates.ValidateYearWeek(txtEnd.Text) OrElse Not clsYearWeekDates.ValidateYearWeek(txtStart.Text) Then
            MsgBox("Invalid start or end week")
            Exit Sub
        End If

        loadInit()
        ds.Surcharges.Clear()

        Dim strSql As String = ""
        Dim strFilter As String = ""
        Dim whereClause As String = ""

        If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
            strFilter = " and Children.Surname >= '" & CType(Me.cmbStartFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
            strFilter = strFilter & " and Children.Surname <= '" & CType(Me.cmbEndFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
        End If

        If rdoSurAndCredit.Checked Then
            whereClause = "(EntryType = " & EntryTypes.Surcharge & " or EntryType = " & EntryTypes.SurchargeRefund & ")"
        ElseIf rdoSur.Checked Then
            whereClause = "EntryType = " & EntryTypes.Surcharge
        ElseIf rdoCredit.Checked Then
            whereClause = "EntryType = " & EntryTypes.SurchargeRefund
        End If

        ' This uses a comma join with the join condition in the WHERE clause, and writes the
        ' inclusive week range as >= and <= instead of BETWEEN.
        strSql = strSql & "Select Surname,Firstname, Amount, Transactions.Comments, " _
                            & " YearWeek,TransDate as PayDate, " _
                            & " Amount, EntryID as SurchargeCreditTypeID,EntryType,Description as SurchargeCreditType " _
                            & " from Transactions, Children where  Transactions.ChildID = Children.ID " _
                            & " and  " & whereClause _
                            & " and YearWeek >= '" & txtStart.Text.Replace("'", "''") & "' and YearWeek <= '" & txtEnd.Text.Replace("'", "''") & "' " & strFilter

        strSql = strSql & " order by YearWeek,Children.Surname, Children.Firstname"

        gblDBConnector.FillDataTable(ds.Surcharges, strSql)

        ds.Surcharges.DefaultView.Sort = "YearWeek"
        SetDescriptionsWithID()

        Dim rptReport As New crtSurcharges
        CType(rptReport.ReportDefinition.Sections("GroupHeaderSection1").ReportObjects("PayDate1"), FieldObject).ObjectFormat.EnableSuppress = True
        rptReport.SetDataSource(ds)

        Dim frmReportsViewer1 As New frmReportsViewer(rptReport, "Payment Report")
        frmReportsViewer1.ShowDialog()

    End Sub

    ''' <summary>
    ''' This prints the date report from the older Transactions table.
    ''' </summary>
    Private Sub PrintByDateOld()

        If DateFromStr(txtStart.Text) <= Nothing OrElse DateFromStr(txtEnd.Text) <= Nothing Then
            MsgBox("Invalid start or end date")
            Exit Sub
        End If

        loadInit()
        ds.Payments.Clear()

        Dim strSql As String = ""
        Dim strFilter As String = ""
        Dim whereClause As String = ""

        If TypeOf cmbStartFamily.SelectedItem Is DataRowView AndAlso TypeOf cmbEndFamily.SelectedItem Is DataRowView Then
            strFilter = " and Children.Surname >= '" & CType(Me.cmbStartFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
            strFilter = strFilter & " and Children.Surname <= '" & CType(Me.cmbEndFamily.SelectedItem, DataRowView)("Surname").ToString.Replace("'", "''") & "'"
        End If

        If rdoSurAndCredit.Checked Then
            whereClause = "(EntryType = " & EntryTypes.Surcharge & " or EntryType = " & EntryTypes.SurchargeRefund & ")"
        ElseIf rdoSur.Checked Then
            whereClause = "EntryType = " & EntryTypes.Surcharge
        ElseIf rdoCredit.Checked Then
            whereClause = "EntryType = " & EntryTypes.SurchargeRefund
        End If

        ' The date bounds are written by SqlDate rather than as quoted yyyy-MM-dd strings.
        strSql = strSql & "Select Surname,Firstname, Amount, Transactions.Comments, " _
                            & " YearWeek,TransDate as PayDate, " _
                            & " Amount, EntryID as SurchargeCreditTypeID,EntryType,Description as SurchargeCreditType " _
                            & " from Transactions, Children where  Transactions.ChildID = Children.ID " _
                            & " and  " & whereClause _
                            & " and TransDate >= " & SqlDate(DateFromStr(txtStart.Text)) & " and TransDate <= " & SqlDate(DateFromStr(txtEnd.Text)) & " " & strFilter

        ' Unlike the new date path, this orders by TransDate in SQL, so the rows arrive already in
        ' date order.
        strSql = strSql & " order by TransDate,Children.Surname, Children.Firstname"

        gblDBConnector.FillDataTable(ds.Surcharges, strSql)

        ds.Surcharges.DefaultView.Sort = "PayDate"
        SetDescriptionsWithID()

        Dim rptReport As New crtSurcharges
        CType(rptReport.ReportDefinition.Sections("GroupHeaderSection1").ReportObjects("GroupNameGroupField1"), FieldObject).ObjectFormat.EnableSuppress = True
        rptReport.SetDataSource(ds)

        Dim frmReportsViewer1 As New frmReportsViewer(rptReport, "Payment Report")
        frmReportsViewer1.ShowDialog()

    End Sub

End Class
