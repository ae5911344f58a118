' Lets a user choose classes, a year-week and one weekday, lists the children with fee-generated
' session transactions on that day, and then records a chosen excursion and cost against the
' selected children's transactions while rebuilding each child's weekly AccountSummary row. The
' form load fills the class list. Typing a valid week sets MondaysDate and the day labels. The
' refresh button calls CreateReportData, which queries the transactions and collapses them into
' one row per child in dtReportDataTable, then copies those rows into the grid and loads the
' excursion combo. Picking an excursion fills the amount, and the allocate button writes the data.
' A valid week must be entered before refreshing, because CreateReportData reads both the week
' text and the day labels.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports Janus.Windows.GridEX

Public Class frmGlobalExcursionsAdd
    ''' <summary>
    ''' Holds the class table loaded at form load; the list box binds to that same table.
    ''' </summary>
    Private dsReportDataSet As New DataSet
    Dim dtReportDataTable As DataTable

    Dim mYearWeek As String
    Dim SelectedWeek As String
    Dim bMondaySelected As Boolean
    Dim bTuesdaySelected As Boolean
    Dim bWednesdaySelected As Boolean
    Dim bThursdaySelected As Boolean
    Dim bFridaySelected As Boolean
    Dim bSaturdaySelected As Boolean
    Dim bSundaySelected As Boolean

    Dim dtGridDataTable As DataTable

    ''' <summary>
    ''' Set only when the week text validates, so an invalid entry leaves the previous value in
    ''' place; before any valid entry it is the Date default. The day labels are refreshed from it
    ''' either way.
    ''' </summary>
    Dim MondaysDate As Date

    Private Sub frmGlobalExcursionsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Only visible TypeID 1 classifications are listed. Each list item is a DataRowView whose
        ' ClassificationsGUID column later builds the ClassGuid IN filter in CreateReportData.
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable("select * from Classifications where TypeID = 1  and Visible = True order by Name")
        dt.TableName = "Class"
        dsReportDataSet.Tables.Add(dt)
        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
    End Sub

    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        ' The button caption is the toggle state: "All Classes" selects every item and switches
        ' the caption to "Clear", and the next click deselects everything and switches it back.
        If butSelectAll.Text = "All Classes" Then
            For index As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(index, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For index As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(index, False)
            Next
            butSelectAll.Text = "All Classes"
        End If
    End Sub

    Private Sub txtWeekNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        ' Validation starts only once more than three characters are typed, so a partly typed week
        ' does not raise the message box on every keystroke.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                ' The range shown runs from the Monday to Monday plus six days, which is the
                ' following Sunday.
                lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, 6, MondaysDate)
                SelectedWeek = txtWeekNo.Text
            End If
        End If
        ' These labels run outside the validity check. CreateReportData parses them back with
        ' CDate to fill txtExcursionDate, so their short-date text must convert back to a date.
        lblMondayDate.Text = MondaysDate.ToShortDateString
        lblTuesdayDate.Text = MondaysDate.AddDays(1).ToShortDateString
        lblWednesdayDate.Text = MondaysDate.AddDays(2).ToShortDateString
        lblThursdayDate.Text = MondaysDate.AddDays(3).ToShortDateString
        lblFridayDate.Text = MondaysDate.AddDays(4).ToShortDateString
    End Sub

    Private Sub butRefreshGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefreshGrid.Click
        Dim row As DataRow
        Dim dtClasses As DataTable
        Dim rowClasses As DataRowView

        ' The grid is cleared first, so a refresh that stops at CreateReportData's class or day
        ' check leaves the grid empty.
        grdDisplay.ClearItems()

        If CreateReportData() Then
            ' Each report row is one child, with AttendedXxx flags stored as "True"/"False" text;
            ' the grid shows "Y" or a blank for Monday to Friday only.
            For Each row In dtReportDataTable.Rows
                Dim rowItem As GridEXRow = grdDisplay.AddItem()

                rowItem.BeginEdit()
                rowItem.Cells("ChildGuid").Value = row.Item("ChildGuid").ToString()
                rowItem.Cells("FamilyGuid").Value = row.Item("FamilyGuid").ToString()
                rowItem.Cells("Child").Value = row.Item("ChildsFullName").ToString()
                rowItem.Cells("Selected").Value = False
                rowItem.Cells("Mon").Value = IIf(BoolCheck(row.Item("AttendedMon")), "Y", " ")
                rowItem.Cells("Tue").Value = IIf(BoolCheck(row.Item("AttendedTue")), "Y", " ")
                rowItem.Cells("Wed").Value = IIf(BoolCheck(row.Item("AttendedWed")), "Y", " ")
                rowItem.Cells("Thu").Value = IIf(BoolCheck(row.Item("AttendedThu")), "Y", " ")
                rowItem.Cells("Fri").Value = IIf(BoolCheck(row.Item("AttendedFri")), "Y", " ")
                ' CreateReportData never fills Uploaded, so this receives the text of a DBNull
                ' value.
                rowItem.Cells("Uploaded").Value = BoolCheck(row.Item("Uploaded").ToString())
                rowItem.Cells("TypeOfCare").Value = NumCheck(row.Item("TypeOfCare"))
                ' This is the first matching transaction kept for the child; butAllocate updates
                ' only this transaction.
                rowItem.Cells("AccountTransactionsGuid").Value = row.Item("AccountTransactionsGuid").ToString()
                rowItem.Cells("Excursion").Value = row.Item("Excursion").ToString()
                rowItem.EndEdit()
            Next


            ' TypeID 11 visible classifications supply the excursion choices. When any exist, a
            ' blank row with a DBNull guid is put first, and cmbExcursion_SelectionChangeCommitted
            ' treats that DBNull value as a request to clear the amount.
            dtClasses = Vars.gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as ExcursionTypes FROM Classifications WHERE TypeID = 11 and Visible = True ORDER BY Name")
            dtClasses.TableName = "ExcursionTypes"
            If dtClasses.Rows.Count > 0 Then
                Dim blankrow As DataRow
                blankrow = dtClasses.NewRow()
                blankrow.Item("ClassificationsGuid") = DBNull.Value
                blankrow.Item("ExcursionTypes") = ""
                dtClasses.Rows.InsertAt(blankrow, 0)
                ' Accepting the inserted row marks it unchanged, so the bound table carries no
                ' pending addition.
                blankrow.AcceptChanges()
            End If
            cmbExcursion.DataSource = dtClasses
            cmbExcursion.DisplayMember = "ExcursionTypes"
            cmbExcursion.ValueMember = "ClassificationsGuid"

            ' Resets the amount to a single space, which is what butAllocate's amount check (must
            ' be above zero) sees until an excursion is chosen.
            txtExcursionAmount.Text = " "

        End If

    End Sub

    ''' <summary>
    ''' Builds a class filter from the list box and a date filter from the weekday radio buttons,
    ''' runs one joined query, and merges consecutive rows for the same child into a single
    ''' WeeklyRoll row with per-day flags. It returns False after a message when no class or no day
    ''' is chosen. Otherwise it replaces dtReportDataTable and returns True, even when the query
    ''' finds no rows.
    ''' </summary>
    Private Function CreateReportData() As Boolean

        Dim ReportFields As String
        Dim ReportSelect As String
        Dim ReportWhere As String
        Dim ReportOrder As String
        Dim ReportGroup As String

        Dim DetailsRow As dsReportsRolls.WeeklyRollRow

        Dim SelectedGuid As Guid
        Dim FirstTime As String

        Dim ClassSelect As String
        Dim ClassSelectItem As DataRowView

        Dim icount As Integer

        Dim sqlString As String

        Dim dtOriginalData As DataTable

        Dim DOBDate As Date
        ' Despite its name, this holds the date GetMondayDateFromYW returns for the week, the same
        ' base as MondaysDate. Day offsets and the age reference are taken from it.
        Dim EndOfWeek As Date = GetMondayDateFromYW(txtWeekNo.Text)

        Dim ArrivalDate As Date

        icount = 0 'rows

        ReportFields = ""
        ReportSelect = ""
        ReportWhere = ""
        ReportOrder = ""
        ReportGroup = ""

        ClassSelect = ""

        ' With two classes selected, this yields 'g1','g2' once the trailing comma is trimmed
        ' below.
        For Each ClassSelectItem In lbClasses.SelectedItems
            ClassSelect = ClassSelect & "'" & ClassSelectItem.Item("ClassificationsGUID").ToString & "',"
        Next
        ClassSelect = ClassSelect.TrimEnd(CChar(","))
        If ClassSelect = "" Then
            MsgBox("No Selected Class", , "No Classes have been selected")
            Return False
        Else
            ReportWhere = ReportWhere & " ClassGuid in (" & ClassSelect & ")"
        End If

        ' Monday is offset 0 and Friday is offset 4, with dates formatted yyyy-MM-dd for the SQL
        ' IN list. There are no weekend buttons. If several buttons were checked, each would add
        ' its date and ArrivalDate would keep the last one.
        If RadioButtonMonday.Checked Then
            ReportSelect = ReportSelect & "'" & EndOfWeek.ToString("yyyy-MM-dd") & "',"
            ArrivalDate = CDate(lblMondayDate.Text)
        End If
        If RadioButtonTuesday.Checked Then
            ReportSelect = ReportSelect & "'" & EndOfWeek.AddDays(1).ToString("yyyy-MM-dd") & "',"
            ArrivalDate = CDate(lblTuesdayDate.Text)
        End If
        If RadioButtonWednesday.Checked Then
            ReportSelect = ReportSelect & "'" & EndOfWeek.AddDays(2).ToString("yyyy-MM-dd") & "',"
            ArrivalDate = CDate(lblWednesdayDate.Text)
        End If
        If RadioButtonThursday.Checked Then
            ReportSelect = ReportSelect & "'" & EndOfWeek.AddDays(3).ToString("yyyy-MM-dd") & "',"
            ArrivalDate = CDate(lblThursdayDate.Text)
        End If
        If RadioButtonFriday.Checked Then
            ReportSelect = ReportSelect & "'" & EndOfWeek.AddDays(4).ToString("yyyy-MM-dd") & "',"
            ArrivalDate = CDate(lblFridayDate.Text)
        End If

        ReportSelect = ReportSelect.TrimEnd(CChar(","))
        ' This runs before the empty-day check, so with no day chosen the box shows ArrivalDate's
        ' default value.
        txtExcursionDate.Text = ArrivalDate.ToShortDateString
        If ReportSelect = "" Then
            MsgBox("No Selected Days", , "No Days have been selected")
            ReportSelect = ""
            Return False
        Else
            ReportSelect = " TransDate In (" & ReportSelect & ")"
        End If

        SelectedGuid = Guid.Empty
        FirstTime = "New"

        ' A new typed WeeklyRoll table is created on every call, with extra columns the grid needs
        ' that the typed table does not define.
        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable
        dtReportDataTable.Columns.Add("FamilyGuid", GetType(Guid))
        dtReportDataTable.Columns.Add("Uploaded", GetType(Boolean))
        dtReportDataTable.Columns.Add("TypeOfCare", GetType(Long))
        dtReportDataTable.Columns.Add("ChildGuid", GetType(String))
        dtReportDataTable.Columns.Add("AccountTransactionsGuid", GetType(String))
        dtReportDataTable.Columns.Add("Excursion", GetType(String))

        ' Joins EntryType 2, fee-generated transactions to their session, the session's class and
        ' the child, and LEFT JOINs a second Classifications alias so transactions without an
        ' excursion still appear with a null Excursion. Ordering by surname and first name keeps
        ' each child's rows adjacent, which the merging loop below relies on.
        sqlString = " Select AccountTransactions.AccountTransactionsGuid, AccountTransactions.ExcursionGuid, " &
             "AccountTransactions.ExcursionCost, AccountTransactions.YearWeek, " &
             "AccountTransactions.EntryGuid, AccountTransactions.TransDate, " &
             "AccountTransactions.EnrolmentGuid, Classifications.Name As ClassName, " &
             "Classifications.ClassificationsGuid As ClassGuid, Classifications.TypeOfCare, " &
             "Classifications.Comments As ClassMessage, Classifications.Name, " &
             "concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid AS ChildGuid, " &
             "Children.FamilyGuid, Children.DOB AS ChildDOB, Excursions.Name AS Excursion " &
             " FROM(Children INNER JOIN ((AccountTransactions INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) " &
             "INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) On Children.ChildrenGuid = " &
             "AccountTransactions.ChildGuid) LEFT JOIN Classifications As Excursions On AccountTransactions.ExcursionGuid = Excursions.ClassificationsGUID " &
             " WHERE " & ReportSelect & " AND AccountTransactions.EntryType = 2  AND " & ReportWhere & " AND Children.Visible = True " &
             " AND AccountTransactions.FeeGenerated = True " &
             " ORDER BY Children.Surname, Children.Firstname, Classifications.Name "

        dtOriginalData = Vars.gblDBConnector.GetDataTable(sqlString)

        ' This placeholder row is never added, because SelectedGuid is still empty until the first
        ' child is seen.
        DetailsRow = dtReportDataTable.NewRow()

        Dim AttendenceRow As dsReportsRolls.WeeklyRollRow
        AttendenceRow = dtReportDataTable.NewRow()

        For Each row As DataRow In dtOriginalData.Rows

            Dim TransDate As DateTime = DateCheck(row("TransDate"))

            ' A new output row starts only when ChildGuid changes. Because the class check sits
            ' inside this branch, a child's rows from different classes merge into one row that
            ' keeps the first row's class, transaction guid and excursion.
            If SelectedGuid <> GuidCheck(row("ChildGuid")) Then
                ' When the class heading changes, after the first row, the pending row is added
                ' and SelectedGuid is cleared, so the check at the next If does not add it a
                ' second time.
                If FirstTime <> row("ClassName") & " Weekly Sign On Sheet" Then
                    If FirstTime <> "New" Then
                        dtReportDataTable.Rows.Add(DetailsRow)
                        SelectedGuid = Guid.Empty
                        icount = 0
                    End If
                    FirstTime = row("ClassName") & " Weekly Sign On Sheet"
                End If

                ' Trace for rows A(X), A(X), B(X): the first A row adds nothing and starts A's
                ' row, the second A row only sets a flag, and the B row adds A's row here and
                ' starts B's row; the final If below then adds B's row.
                If SelectedGuid <> Guid.Empty Then
                    dtReportDataTable.Rows.Add(DetailsRow)
                End If

                DetailsRow = dtReportDataTable.NewRow
                DetailsRow.Item("ClassName") = row("ClassName")
                DetailsRow.Item("ChildsFullName") = row("ChildsFullName")
                DetailsRow.Item("YearWeek") = row.Item("YearWeek")
                DetailsRow.Item("ChildGuid") = row("ChildGuid")
                DetailsRow.Item("FamilyGuid") = row("FamilyGuid")
                DOBDate = DateCheck(row("ChildDOB"))
                ' The escaped slashes keep a literal "/" whatever the culture's date separator,
                ' giving two-digit day/month/year.
                DetailsRow.Item("ChildDOB") = Format(DOBDate, "dd\/MM\/yy")
                ' Age is computed at the week's base date, not at the transaction date.
                DetailsRow.Item("ChildAge") = CalcAge(DOBDate, EndOfWeek)
                DetailsRow.Item("TypeOfCare") = (row("TypeOfCare"))
                DetailsRow.Item("AccountTransactionsGuid") = (row("AccountTransactionsGuid"))
                DetailsRow.Item("Excursion") = (row("Excursion"))

                SelectedGuid = GuidCheck(row("ChildGuid"))
                ' Every flag is reset to "False" text for a new child; the Select Case below then
                ' sets "True" for the weekday of each of that child's transactions.
                DetailsRow.Item("AttendedSun") = "False"
                DetailsRow.Item("AttendedMon") = "False"
                DetailsRow.Item("AttendedTue") = "False"
                DetailsRow.Item("AttendedWed") = "False"
                DetailsRow.Item("AttendedThu") = "False"
                DetailsRow.Item("AttendedFri") = "False"
                DetailsRow.Item("AttendedSat") = "False"
                icount += 1
            End If

            Select Case TransDate.DayOfWeek
                Case DayOfWeek.Sunday
                    DetailsRow.Item("AttendedSun") = "True"
                Case DayOfWeek.Monday
                    DetailsRow.Item("AttendedMon") = "True"
                Case DayOfWeek.Tuesday
                    DetailsRow.Item("AttendedTue") = "True"
                Case DayOfWeek.Wednesday
                    DetailsRow.Item("AttendedWed") = "True"
                Case DayOfWeek.Thursday
                    DetailsRow.Item("AttendedThu") = "True"
                Case DayOfWeek.Friday
                    DetailsRow.Item("AttendedFri") = "True"
                Case DayOfWeek.Saturday
                    DetailsRow.Item("AttendedSat") = "True"
            End Select

        Next

        ' Adds the last child's row, which the loop leaves pending; an empty query result skips
        ' this.
        If SelectedGuid <> Guid.Empty Then
            dtReportDataTable.Rows.Add(DetailsRow)
        End If

        Return True

    End Function

    Private Sub cmbExcursion_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbExcursion.SelectionChangeCommitted

        ' Fills the fee from the chosen excursion's SubsidyValue. The blank entry clears the fee
        ' box.
        If Not IsDBNull(cmbExcursion.SelectedValue) Then
            ' SelectedValue is the ClassificationsGuid of the chosen TypeID 11 row. If no visible
            ' row matches, the amount box keeps its current text.
            Dim dt As DataTable = Vars.gblDBConnector.GetDataTable("Select * from Classifications where ClassificationsGuid = '" _
                                                              & cmbExcursion.SelectedValue & "'  and Visible = True ")
            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                txtExcursionAmount.Text = DecCheck(dt.Rows(0).Item("SubsidyValue"))
            End If
        Else
            txtExcursionAmount.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The button works in two phases. After one allocation pass its caption becomes "Complete",
    ''' and the next click only closes the form.
    ''' </summary>
    Private Sub butAllocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAllocate.Click

        If butAllocate.Text = "Complete" Then
            Close()
        Else

            If cmbExcursion.Text.Length = 0 Then
                MsgBox("Valid Excursion Required", , "Check Excursion")
                Exit Sub
            End If
            If DecCheck(txtExcursionAmount.Text) <= 0 Then
                MsgBox("Valid Excursion Amount Required", , "Check Excursion Amount")
                Exit Sub
            End If

            ' The button is disabled and DoEvents lets the form repaint before the loop, which
            ' opens a database connection for each selected row.
            butAllocate.Enabled = False
            Application.DoEvents()
            Dim dstApply As DataSet
            Dim bError As Boolean

            Dim typeOfCare As Long
            Dim selectedChildGuid As Guid
            Dim selectedFamilyGuid As Guid
            Dim txtWeekNoText As String = txtWeekNo.Text
            Dim sSql As String = ""
            Dim selectedExcursionGuid As Guid = GuidCheck(cmbExcursion.SelectedValue)
            Dim selectedExcursionName As String = DbNullCheck(cmbExcursion.Text).Replace("'", "")

            dstApply = New DataSet
            bError = False

            Dim TotalAmount As Decimal = 0
            Dim LastChildRowSelected As Boolean = False

            'Apply styling to indicate where a valid amount is
            Dim condition As New GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), ConditionOperator.GreaterThan, 0)
            condition.FormatStyle.BackColor = Color.LightGreen
            grdDisplay.RootTable.FormatConditions.Add(condition)

            ' For each selected row, this loads that child's AccountSummary for the week using
            ' parameters, makes sure exactly one summary row is in hand, and stamps it with the
            ' modifier, week, child and family.
            For Each row As GridEXRow In grdDisplay.GetRows()
                If row.Cells("Selected").Value = True Then
                    LastChildRowSelected = False
                    selectedChildGuid = GuidCheck(row.Cells("ChildGuid").Value)
                    selectedFamilyGuid = GuidCheck(row.Cells("FamilyGuid").Value)

                    Dim accountdt As New DataTable
                    Using accountConnection As New MySqlConnection(gblConnectionString)
                        Using accountCommand As New MySqlCommand("Select * from AccountSummary where ChildGuid = @ChildGuid and YearWeek = @YearWeek", accountConnection)
                            accountCommand.Parameters.AddWithValue("@ChildGuid", selectedChildGuid.ToString())
                            accountCommand.Parameters.AddWithValue("@YearWeek", txtWeekNoText)
                            Using accountAdapter As New MySqlDataAdapter(accountCommand)
                                accountAdapter.Fill(accountdt)
                            End Using
                        End Using
                    End Using
                    accountdt.TableName = "AccountSummary"
                    ' dstApply holds only the current child's summary table, so the adapter Update
                    ' below writes just that child's row.
                    If dstApply.Tables.Contains("AccountSummary") Then dstApply.Tables.Clear()
                    dstApply.Tables.Add(accountdt)

                    Dim dr As DataRow = Nothing
                    ' With no existing summary, a new row is added. Its Added state triggers a
                    ' fresh AccountSummaryGUID and makes the later Update insert it; an existing
                    ' row is modified in place.
                    If accountdt.Rows.Count = 0 Then
                        dr = accountdt.NewRow
                        accountdt.Rows.Add(dr)
                    Else
                        dr = accountdt.Rows(0)
                    End If
                    dr("ModifiedOn") = Now
                    dr("ModifiedBy") = clsCentreDetails.KMLoginFullName
                    If dr.RowState = DataRowState.Added Then dr("AccountSummaryGUID") = Guid.NewGuid().ToString()
                    dr("YearWeek") = txtWeekNoText
                    dr("ChildGUID") = selectedChildGuid.ToString()
                    dr("FamilyGUID") = selectedFamilyGuid.ToString()

                    If LastChildRowSelected = False Then ' one amount for everyone in selected day.
                        ' Only rows whose transaction has no excursion yet are written. Rows that
                        ' already had one skip the update, the summary recalculation and the save,
                        ' but still show the amount in the grid below.
                        If String.Format("{0}", row.Cells("Excursion").Text).Length <= 0 Then
                            Try
                                ' ModifiedOn is inlined through SqlDate while the other values are
                                ' parameters. The target is the single transaction guid
                                ' CreateReportData kept for the child.
                                sSql = "  Update AccountTransactions Set " &
                                       "    ModifiedOn = " & SqlDate(Now) & ", " &
                                       "    ModifiedBy = @ModifiedBy, " &
                                       "    ExcursionCost = @ExcursionCost, " &
                                       "    ExcursionGuid = @ExcursionGuid " &
                                       " Where AccountTransactionsGUID = @AccountTransactionsGuid"

                                Dim gblConnector As MySqlConnection
                                Dim gblCommand As MySqlCommand

                                gblConnector = New MySqlConnection(gblConnectionString)
                                gblConnector.Open()
                                gblCommand = New MySqlCommand(sSql, gblConnector)
                                gblCommand.Parameters.AddWithValue("@ModifiedBy", clsCentreDetails.KMLoginFullName)
                                gblCommand.Parameters.AddWithValue("@ExcursionCost", DecCheck(txtExcursionAmount.Text))
                                gblCommand.Parameters.AddWithValue("@ExcursionGuid", selectedExcursionGuid.ToString())
                                gblCommand.Parameters.AddWithValue("@AccountTransactionsGuid", row.Cells("AccountTransactionsGuid").Value)
                                gblCommand.ExecuteNonQuery()
                                gblConnector.Close()

                                ' The total grows only after ExecuteNonQuery returns, because an
                                ' exception jumps straight to the Catch and skips these lines.
                                TotalAmount = TotalAmount + DecCheck(txtExcursionAmount.Text)
                                lblTotalSurchargeAmount.Text = Format(TotalAmount, "C2")
                            Catch ex As Exception
                                Me.ShowErrorMessage(ex, "Unsuccessful")
                            End Try
                            ' The summary is recalculated and saved even when the update above
                            ' failed and its error was shown.
                            SummariseAccountTransactions(txtWeekNoText, selectedChildGuid, selectedFamilyGuid, dr)
                            CalculateAccountPaymentDue(dr)

                            Dim conn As IDbConnection
                            Dim da As System.Data.Common.DbDataAdapter
                            conn = Vars.gblDBConnector.GetDBConnection()
                            Vars.gblDBConnector.GetDataAdapter()
                            ' BuildDataAdapter is given the AccountSummary select and table name;
                            ' da.Update then writes the added or modified summary row held in
                            ' dstApply.
                            da = Vars.gblDBConnector.BuildDataAdapter(conn, "Select * from AccountSummary", "AccountSummary")
                            da.Update(dstApply)


                            LastChildRowSelected = True
                        End If
                        row.BeginEdit()
                        row.Cells("Amount").Value = DecCheck(txtExcursionAmount.Text)
                        row.EndEdit()
                        Application.DoEvents()
                    End If
                End If
            Next
            butAllocate.Enabled = True
            butAllocate.Text = "Complete"


            End If
    End Sub

    ''' <summary>
    ''' The caption decides the value: "All Children" selects every row, "Clear" deselects every
    ''' row, and the caption then flips.
    ''' </summary>
    Private Sub butSelectAllChildren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAllChildren.Click
        For Each row As GridEXRow In grdDisplay.GetRows
            row.BeginEdit()
            row.Cells("Selected").Value = If(butSelectAllChildren.Text = "All Children", True, False)
            row.EndEdit()
        Next
        If butSelectAllChildren.Text = "All Children" Then
            butSelectAllChildren.Text = "Clear"
        Else
            butSelectAllChildren.Text = "All Children"
        End If
    End Sub

    ''' <summary>
    ''' Selects the first row of each run of rows sharing a FamilyGuid and deselects the rest of
    ''' that run. Only the last selected family is remembered, so for families 1, 2, 1 all three
    ''' rows are selected. The "Clear" caption deselects every row instead.
    ''' </summary>
    Private Sub butSelectAllFamilies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAllFamilies.Click
        Dim selectedFamilyGuid = Guid.Empty
        For Each row As GridEXRow In grdDisplay.GetRows

            If butSelectAllFamilies.Text = "Clear" Then
                row.BeginEdit()
                row.Cells("Selected").Value = False
                row.EndEdit()

            Else
                If selectedFamilyGuid = GuidCheck(row.Cells("FamilyGuid").Value) Then
                    row.BeginEdit()
                    row.Cells("Selected").Value = False
                    row.EndEdit()
                Else
                    row.BeginEdit()
                    row.Cells("Selected").Value = True
                    row.EndEdit()
                    selectedFamilyGuid = GuidCheck(row.Cells("FamilyGuid").Value)

                End If
            End If
        Next
        If butSelectAllFamilies.Text = "All Families" Then
            butSelectAllFamilies.Text = "Clear"
        Else
            butSelectAllFamilies.Text = "All Families"
        End If

    End Sub


End Class
