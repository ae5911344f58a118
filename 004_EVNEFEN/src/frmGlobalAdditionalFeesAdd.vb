''' <summary>
''' Lets a user choose classes, a year-week and a weekday, lists each child's fee-generated session
''' transactions for that day, and stamps a chosen additional fee and amount onto the rows the user
''' ticks. Load fills the class list, and typing a week number sets MondaysDate and the weekday
''' labels. The refresh button calls CreateReportData, which folds the query rows into one row per
''' child in dtReportDataTable, then fills the grid and the fee combo. The allocate button updates
''' each ticked transaction and then rebuilds and saves that child's AccountSummary for GridWeek.
''' Refresh must run before allocate, because GridWeek and the grid's transaction guids come only
''' from a successful refresh.
''' </summary>
Public Class frmGlobalAdditionalFeesAdd

    ''' <summary>
    ''' Holds the class table added at load, which also backs the class list box.
    ''' </summary>
    Private dsReportDataSet As New DataSet
    ''' <summary>
    ''' Rebuilt from scratch by each CreateReportData call and read by the refresh handler to fill
    ''' the grid.
    ''' </summary>
    Private dtReportDataTable As DataTable
    ''' <summary>
    ''' Monday of the last week number that passed validation; invalid or short text leaves it
    ''' unchanged, and before any valid entry it is DateTime's default value.
    ''' </summary>
    Private MondaysDate As DateTime
    Private SelectedWeek As String
    ''' <summary>
    ''' Week text captured only after a refresh succeeds, so allocation writes summaries for the
    ''' week the grid shows even if the text box is edited later.
    ''' </summary>
    Private GridWeek As String

    Private Sub frmGlobalAdditionalFeesAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each list item is bound to a DataRowView of this table, which is why CreateReportData
        ' can read "ClassificationsGUID" from the selected items.
        Dim tblClasses As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " order by Name")
        tblClasses.TableName = "Class"
        dsReportDataSet.Tables.Add(tblClasses)
        lbClasses.DataSource = tblClasses
        lbClasses.DisplayMember = "Name"
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' The caption doubles as the toggle state: "All Classes" selects every item and flips to
        ' "Clear", and any other caption deselects everything.
        If butSelectAll.Text = "All Classes" Then
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next
            butSelectAll.Text = "All Classes"
        End If
    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        ' Validation waits until more than three characters are typed, so partial entry doesn't
        ' raise the message on each keystroke.
        If txtWeekNo.Text.Length > 3 Then
            'Courtesy test 1 - check if this a valid year week of data
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                ' The range shown runs from Monday to Monday plus six days, covering a full
                ' Monday-to-Sunday week.
                lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, 6, MondaysDate)
                SelectedWeek = txtWeekNo.Text
            End If
        End If
        ' Labels are rewritten on every keystroke from MondaysDate, so after invalid text they
        ' still show the last valid week; CreateReportData parses these labels back into dates, so
        ' they must stay in short-date form.
        lblMondayDate.Text = MondaysDate.ToShortDateString
        lblTuesdayDate.Text = MondaysDate.AddDays(1).ToShortDateString
        lblWednesdayDate.Text = MondaysDate.AddDays(2).ToShortDateString
        lblThursdayDate.Text = MondaysDate.AddDays(3).ToShortDateString
        lblFridayDate.Text = MondaysDate.AddDays(4).ToShortDateString
    End Sub

    Private Sub butRefreshGrid_Click(sender As Object, e As EventArgs) Handles butRefreshGrid.Click
        ' The grid is emptied first, so if CreateReportData refuses the selection the grid is left
        ' blank rather than stale.
        grdDisplay.ClearItems()
        'Get Targeted data
        If CreateReportData() = False Then
            Exit Sub
        End If
        GridWeek = txtWeekNo.Text

        ' One grid line per child row; Selected starts False, so nothing is allocated until the
        ' user ticks rows.
        For Each row As DataRow In dtReportDataTable.Rows
            With grdDisplay.AddItem
                .BeginEdit()
                .Cells("ChildGuid").Value = row("ChildGuid").ToString
                .Cells("FamilyGuid").Value = row("FamilyGuid").ToString
                .Cells("Child").Value = row("ChildsFullName").ToString
                .Cells("Selected").Value = False
                ' Attendance flags are stored as "True"/"False" strings and shown as "Y" or a
                ' blank; only Monday to Friday are shown, although the weekend flags are also
                ' built.
                .Cells("Mon").Value = If(BoolCheck(row("AttendedMon")), "Y", " ")
                .Cells("Tue").Value = If(BoolCheck(row("AttendedTue")), "Y", " ")
                .Cells("Wed").Value = If(BoolCheck(row("AttendedWed")), "Y", " ")
                .Cells("Thu").Value = If(BoolCheck(row("AttendedThu")), "Y", " ")
                .Cells("Fri").Value = If(BoolCheck(row("AttendedFri")), "Y", " ")
                .Cells("Uploaded").Value = BoolCheck(row("Uploaded").ToString)
                .Cells("TypeOfCare").Value = NumCheck(row("TypeOfCare"))
                .Cells("AccountTransactionsGuid").Value = row("AccountTransactionsGuid").ToString
                ' Holds the fee name already on the transaction, or an empty string when none; the
                ' allocate handler skips any row where this is not empty.
                .Cells("AdditionalFee").Value = row("AdditionalFee").ToString


                .EndEdit()
            End With
        Next


        ' Name is aliased to AdditionalFee so the column matches the combo's DisplayMember.
        Dim ClasssificationsDT As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as AdditionalFee " _
                                                        & "FROM Classifications WHERE TypeID = " & TypeOfClassification.AdditionalFee & " ORDER BY Name")
        ClasssificationsDT.TableName = "AdditionalFee"

        'add a empty row for non session fee
        If ClasssificationsDT.Rows.Count > 0 Then
            Dim SessionRow As DataRow = ClasssificationsDT.NewRow
            SessionRow("ClassificationsGuid") = DBNull.Value
            SessionRow("AdditionalFee") = ""
            ClasssificationsDT.Rows.InsertAt(SessionRow, 0)
            ' Marks the inserted row as unchanged, so the table does not report it as a pending
            ' addition.
            SessionRow.AcceptChanges()
        End If

        cmbAdditionalFee.DataSource = ClasssificationsDT
        'Set these fields to be the bound fields
        cmbAdditionalFee.DisplayMember = "AdditionalFee"
        cmbAdditionalFee.ValueMember = "ClassificationsGuid"

        ' A single space is not numeric, so the allocate handler rejects it until a real amount is
        ' typed.
        txtAmount.Text = " "
    End Sub

    ''' <summary>
    ''' Builds WHERE clauses from the selected classes and the checked weekday, runs one query and
    ''' folds its rows into one row per child; returns False after a message when no class or no day
    ''' is selected, and True otherwise, even when the query finds nothing.
    ''' </summary>
    Private Function CreateReportData() As Boolean
        'Monday 8/04/2019 - Fix SelectedClasses - to only append the ClassGuid if it's not already in the list
        'Modified 3/07/2015 - Additional screening on selections
        'Modified 7/6/2011 - Exclude Temporary Children
        Dim FamiliesPresent As Integer = 0
        Dim SelectedClasses As String = ""
        Dim Condition As String = ""
        Dim WhereDays As String = ""

        Dim DOB As Date = Nothing
        Dim ReportCurrentDate As Date

        Dim startdate As Date

        'Need to set the report date depending on which state
        startdate = GetMondayDateFromYW(txtWeekNo.Text)
        'First get selected Classes
        For Each SelectedClass As DataRowView In lbClasses.SelectedItems
            ' Each guid is quoted and followed by a comma; two classes give 'g1','g2', after the
            ' trailing comma is trimmed.
            SelectedClasses = SelectedClasses & "'" & SelectedClass("ClassificationsGUID").ToString & "',"
        Next

        '' Strip Last Comma
        SelectedClasses = SelectedClasses.TrimEnd(",")

        If SelectedClasses = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            Return False
        Else
            Condition = Condition & " ClassGuid in (" & SelectedClasses & ")"
        End If

        ' Each checked day appends its yyyy-MM-dd date, so Wednesday of a week starting on a
        ' Monday appends startdate plus two days; ReportCurrentDate takes the last checked day's
        ' label.
        If RadioButtonMonday.Checked = True Then
            WhereDays = WhereDays & "'" & startdate.ToString("yyyy-MM-dd") & "',"
            ' The label text is converted implicitly to a Date, so it must hold a date that parses
            ' in the current culture.
            ReportCurrentDate = lblMondayDate.Text
        End If

        If RadioButtonTuesday.Checked = True Then
            WhereDays = WhereDays & "'" & startdate.AddDays(1).ToString("yyyy-MM-dd") & "',"
            ReportCurrentDate = lblTuesdayDate.Text
        End If

        If RadioButtonWednesday.Checked = True Then
            WhereDays = WhereDays & "'" & startdate.AddDays(2).ToString("yyyy-MM-dd") & "',"
            ReportCurrentDate = lblWednesdayDate.Text
        End If

        If RadioButtonThursday.Checked = True Then
            WhereDays = WhereDays & "'" & startdate.AddDays(3).ToString("yyyy-MM-dd") & "',"
            ReportCurrentDate = lblThursdayDate.Text
        End If

        If RadioButtonFriday.Checked = True Then
            WhereDays = WhereDays & "'" & startdate.AddDays(4).ToString("yyyy-MM-dd") & "',"
            ReportCurrentDate = lblFridayDate.Text
        End If
        ' Strip trailing comma
        WhereDays = WhereDays.TrimEnd(",")
        ' Runs before the empty check below, so with no day checked it shows ReportCurrentDate's
        ' default value before returning False.
        txtDate.Text = ReportCurrentDate.ToShortDateString

        If WhereDays = "" Then
            MsgBox("No Selected Days", MsgBoxStyle.OkOnly, "No Days have been selected")
            WhereDays = ""
            Return False
        Else
            WhereDays = " TransDate In (" & WhereDays & ")"
        End If

        Dim ChildGuid As Guid = Guid.Empty
        Dim MainName As String = "New"

        ' The typed roll table is extended with the guid, type-of-care and fee columns that the
        ' refresh handler reads back.
        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable
        dtReportDataTable.Columns.Add("FamilyGuid", GetType(Guid))
        dtReportDataTable.Columns.Add("Uploaded", GetType(Boolean))
        dtReportDataTable.Columns.Add("TypeOfCare", GetType(Long))
        dtReportDataTable.Columns.Add("ChildGuid", GetType(String))
        dtReportDataTable.Columns.Add("AccountTransactionsGuid", GetType(String))
        dtReportDataTable.Columns.Add("AdditionalFee", GetType(String))


        Dim mySQLStr As String
        Dim tblnew As DataTable

        ' Inner joins keep only transactions that have a session, class and child, and the left
        ' join keeps transactions with no fee, giving a null AdditionalFee. Ordering by child name
        ' then class keeps each child's rows adjacent, which the fold loop below depends on.
        mySQLStr = " Select AccountTransactions.AccountTransactionsGuid, AccountTransactions.AdditionalFeeGuid, AccountTransactions.AdditionalFeeAmount, " _
                 & "AccountTransactions.YearWeek, AccountTransactions.EntryGuid, AccountTransactions.TransDate, AccountTransactions.EnrolmentGuid, Classifications.Name As ClassName, " _
                 & "Classifications.ClassificationsGuid As ClassGuid, Classifications.TypeOfCare, Classifications.Comments As ClassMessage, Classifications.Name, " _
                 & "concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid AS ChildGuid, Children.FamilyGuid, Children.DOB AS ChildDOB, AdditionalFees.Name AS AdditionalFee  " _
                 & "FROM(Children INNER JOIN ((AccountTransactions INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) " _
                 & "On Children.ChildrenGuid = AccountTransactions.ChildGuid) " _
                 & "LEFT JOIN Classifications As AdditionalFees On AccountTransactions.AdditionalFeeGuid = AdditionalFees.ClassificationsGUID  " _
                 & "WHERE " & WhereDays & " AND AccountTransactions.EntryType = 2 " _
                 & " AND " & Condition _
                 & " AND Children.Visible = True " _
                 & " AND AccountTransactions.FeeGenerated = True " _
                 & " ORDER BY Children.Surname, Children.Firstname, Classifications.Name "

        tblnew = gblDBConnector.GetDataTable(mySQLStr)

        ' Detached placeholder; it is replaced when the first child starts, before any row is
        ' added.
        Dim SelectedDayReportRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow
        Dim ChildReportRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow


        ' Rows are folded by child: a new report row starts only when the child guid changes, so a
        ' child with two Monday transactions in classes X and Y becomes one row carrying X's
        ' transaction guid and fee, because X sorts first.
        For Each row As DataRow In tblnew.Rows

            ' initialise so that the current days selections are not defaulted to the previous report row's values
            Dim DayDelivered As DateTime = DateCheck(row("TransDate"))

            If ChildGuid <> GuidCheck(row("ChildGuid")) Then

                ' MainName tracks the class of the current group; "New" marks that no row is
                ' pending yet.
                If MainName <> row("ClassName") & " Weekly Sign On Sheet" Then

                    If MainName <> "New" Then
                        ' The pending row is added here, and ChildGuid is cleared so the check
                        ' just below does not add the same row a second time.
                        dtReportDataTable.Rows.Add(SelectedDayReportRow)
                        ChildGuid = Guid.Empty
                        FamiliesPresent = 0
                    End If
                    MainName = row("ClassName") & " Weekly Sign On Sheet"

                End If


                ' If the TypeOfCare is the same then even the first of the child is added to reportdatatable
                ' Start of new child
                If ChildGuid <> Guid.Empty Then
                    ' Adds the previous child's finished row before a fresh one replaces it.
                    dtReportDataTable.Rows.Add(SelectedDayReportRow)

                End If
                SelectedDayReportRow = dtReportDataTable.NewRow

                SelectedDayReportRow("ClassName") = row("ClassName")
                SelectedDayReportRow("ChildsFullName") = row("ChildsFullName")
                SelectedDayReportRow("YearWeek") = row("YearWeek")

                SelectedDayReportRow("ChildGuid") = row("ChildGuid")
                SelectedDayReportRow("FamilyGuid") = row("FamilyGuid")

                DOB = DateCheck(row("ChildDOB"))

                SelectedDayReportRow("ChildDOB") = Format(DOB, "dd\/MM\/yy")
                ' Age is worked out as at the Monday of the selected week, not at the transaction
                ' date.
                SelectedDayReportRow("ChildAge") = CalcAge(DOB, startdate)
                SelectedDayReportRow("TypeOfCare") = row("TypeOfCare")

                SelectedDayReportRow("AccountTransactionsGuid") = row("AccountTransactionsGuid")
                SelectedDayReportRow("AdditionalFee") = row("AdditionalFee")

                ' Remembered so the next query row can be compared against this child.
                ChildGuid = GuidCheck(row("ChildGuid"))

                ' Ensure the week is blanked without resetting the next loop
                SelectedDayReportRow("AttendedSun") = "False"
                ' Flags are reset only when a new child row starts, so later rows for the same
                ' child add their days to the same row.
                SelectedDayReportRow("AttendedMon") = "False"
                SelectedDayReportRow("AttendedTue") = "False"
                SelectedDayReportRow("AttendedWed") = "False"
                SelectedDayReportRow("AttendedThu") = "False"
                SelectedDayReportRow("AttendedFri") = "False"
                SelectedDayReportRow("AttendedSat") = "False"

                'Increment Children Present in the situation report
                FamiliesPresent += 1
            End If

            ' With one day in the filter, only that weekday's flag is ever set true.
            Select Case DayDelivered.DayOfWeek
                Case DayOfWeek.Sunday
                    SelectedDayReportRow("AttendedSun") = "True"
                Case DayOfWeek.Monday
                    SelectedDayReportRow("AttendedMon") = "True"
                Case DayOfWeek.Tuesday
                    SelectedDayReportRow("AttendedTue") = "True"
                Case DayOfWeek.Wednesday
                    SelectedDayReportRow("AttendedWed") = "True"
                Case DayOfWeek.Thursday
                    SelectedDayReportRow("AttendedThu") = "True"
                Case DayOfWeek.Friday
                    SelectedDayReportRow("AttendedFri") = "True"
                Case DayOfWeek.Saturday
                    SelectedDayReportRow("AttendedSat") = "True"
            End Select
        Next


        'add last child to status report
        If ChildGuid <> Guid.Empty Then
            ' The loop adds a row only when the next child starts, so the last child is added
            ' here; an empty result leaves ChildGuid empty and the table empty.
            dtReportDataTable.Rows.Add(SelectedDayReportRow)

        End If

        Return True
    End Function

    ''' <summary>
    ''' After one full pass the caption becomes "Complete" and the next click closes the form.
    ''' </summary>
    Private Sub butAllocate_Click(sender As Object, e As EventArgs) Handles butAllocate.Click
        'Modified 3/7/2015 - Dynamic Fees Assignment
        Dim tblAccountSummary As DataTable

        Dim dsNew As DataSet = New DataSet

        Dim ChildGuid As Guid
        Dim FamilyGuid As Guid

        Dim AlphaYearWeek As String

        If butAllocate.Text = "Complete" Then
            Me.Close()
            Exit Sub
        End If

        ' The blank first combo entry has empty text, so it fails this check.
        If cmbAdditionalFee.Text.Length = 0 Then
            MsgBox("Valid Charge Required", MsgBoxStyle.OkOnly, "Check Additional Fee")
            Exit Sub
        End If

        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Valid Fee Required", MsgBoxStyle.OkOnly, "Check the Cost")
            Exit Sub
        End If

        ' Disabled for the loop because DoEvents below would otherwise let a second click start
        ' another pass.
        butAllocate.Enabled = False

        'Next get the year week ending of the earliest date selected
        AlphaYearWeek = GridWeek

        Dim strSQL As String = ""
        Dim AdditionalFeeGuid As Guid = GuidCheck(cmbAdditionalFee.SelectedValue)

        'Now get the name of the additional fee 
        ' if additional fee is null then is blank string

        'Modified 28-6-2018 - Fix AFHC Insertion with BSC Inclusion - Apostrophes in childs names!
        Dim AdditionalFeeName As String = dbNullCheck(cmbAdditionalFee.Text).Replace("'", "")
        ' now go through each line, assigning the Additional fee

        Dim blnSummaryPresent As Boolean = False

        ' Running total for this click; three rows at 12.50 each give 37.50, shown as currency.
        Dim decSurchargevalue As Decimal
        decSurchargevalue = 0

        ' Highlights grid rows whose Amount is non-zero, which is set below only for rows that
        ' succeed.
        Dim cd As New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), Janus.Windows.GridEX.ConditionOperator.NotEqual, 0)
        grdDisplay.RootTable.FormatConditions.Add(cd)

        For Each rowSummary As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows

            If rowSummary.Cells("Selected").Value = True Then
                blnSummaryPresent = False

                'need to guard against null summary items

                ChildGuid = GuidCheck(rowSummary.Cells("ChildGuid").Value)
                FamilyGuid = GuidCheck(rowSummary.Cells("FamilyGuid").Value)
                ' set the year week
                ' first get the account summary for the defined yearweek

                tblAccountSummary = gblDBConnector.GetDataTable("Select * from AccountSummary where ChildGuid = '" & ChildGuid.ToString & "' and YearWeek = '" & AlphaYearWeek.Replace("\", "\\").Replace("'", "''") & "'")
                tblAccountSummary.TableName = "AccountSummary"

                ' Clear previous one
                If dsNew.Tables.Contains("AccountSummary") Then
                    ' dsNew holds only the current child's summary table, so the adapter update
                    ' below saves just that child.
                    dsNew.Tables.Clear()
                End If

                ' add the Account Summaries
                dsNew.Tables.Add(tblAccountSummary)


                'get one and only row
                ' if it doesn't exist create it

                Dim rowAS As DataRow = Nothing

                ' A missing summary is created here and gets a new guid below, but only while its
                ' state is Added.
                If tblAccountSummary.Rows.Count = 0 Then
                    'create it!
                    rowAS = tblAccountSummary.NewRow
                    tblAccountSummary.Rows.Add(rowAS)
                Else
                    rowAS = tblAccountSummary.Rows(0)
                End If

                rowAS("ModifiedOn") = Now()
                rowAS("ModifiedBy") = clsCentreDetails.KMLoginFullName
                If rowAS.RowState = DataRowState.Added Then rowAS("AccountSummaryGUID") = Guid.NewGuid.ToString
                rowAS("YearWeek") = AlphaYearWeek
                rowAS("ChildGUID") = ChildGuid.ToString
                rowAS("FamilyGUID") = FamilyGuid.ToString


                If Not blnSummaryPresent Then
                    ' Rows that already carry a fee are left alone in the database; their summary
                    ' edits are not saved, because the update runs only inside this branch.
                    If String.Format("{0}", rowSummary.Cells("AdditionalFee").Text).Length <= 0 Then
                        ' need to add and assign surcharge

                        Try

                            ' Every value is passed as a parameter except ModifiedOn, which is
                            ' built by SqlDate into the SQL text.
                            strSQL = "  Update AccountTransactions Set " _
                                    & "   ModifiedOn = " & SqlDate(Now) _
                                    & ", ModifiedBy = @ModifiedBy" _
                                    & ", AdditionalFeeAmount = @AdditionalFeeAmount" _
                                    & ", AdditionalFeeGuid = @AdditionalFeeGuid" _
                                    & " Where AccountTransactionsGUID = @AccountTransactionsGuid"

                            Using ccnamend As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

                            ccnamend.Open()
                            Dim cmdamend As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(strSQL, ccnamend)
                            cmdamend.Parameters.AddWithValue("@ModifiedBy", clsCentreDetails.KMLoginFullName)
                            cmdamend.Parameters.AddWithValue("@AdditionalFeeAmount", DecCheck(txtAmount.Text))
                            cmdamend.Parameters.AddWithValue("@AdditionalFeeGuid", AdditionalFeeGuid.ToString)
                            ' Prefixing an empty string turns a null cell into an empty string.
                            cmdamend.Parameters.AddWithValue("@AccountTransactionsGuid", "" & rowSummary.Cells("AccountTransactionsGuid").Value)
                            Dim rResult As Integer = cmdamend.ExecuteNonQuery

                            ccnamend.Close()
                            End Using
                            ' The total grows only after the update returns without an exception.
                            decSurchargevalue += DecCheck(txtAmount.Text)
                            lblTotalSurchargeAmount.Text = Format(decSurchargevalue, "C2")
                        Catch ex As Exception
                            ' On failure the row is skipped: its summary is not rebuilt and its
                            ' Amount cell stays unset.
                            Me.ShowErrorMessage(ex, "Unsuccessful")
                            Continue For
                        End Try

                        ' Runs only after the transaction update succeeded. The
                        ' summary row is then rebuilt and saved.
                        SummariseAccountTransactions(AlphaYearWeek, ChildGuid, FamilyGuid, rowAS)
                        CalculateAccountPaymentDue(rowAS)

                        Dim cn As IDbConnection = gblDBConnector.GetDBConnection()

                        Dim da = gblDBConnector.GetDataAdapter()

                        Dim adLocalAdapter As System.Data.Common.DbDataAdapter
                        ' The adapter is built over AccountSummary so Update writes the added or
                        ' modified row in dsNew's table of that name.
                        adLocalAdapter = gblDBConnector.BuildDataAdapter(cn, "select * from AccountSummary", "AccountSummary")
                        adLocalAdapter.Update(dsNew)

                        rowSummary.BeginEdit()
                        ' Setting Amount makes the format condition highlight the row as done.
                        rowSummary.Cells("Amount").Value = DecCheck(txtAmount.Text)

                        rowSummary.EndEdit()

                        ' Lets the grid repaint between rows during a long pass.
                        Application.DoEvents()


                    End If
                End If
            End If
        Next

        butAllocate.Enabled = True
        butAllocate.Text = "Complete"

    End Sub

    Private Sub butSelectAllChildren_Click(sender As Object, e As EventArgs) Handles butSelectAllChildren.Click
        'Modified to include the child selection by multiple key values
        For Each rowSummary As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows

            rowSummary.BeginEdit()
            ' The new value comes from the caption before it flips: "All Children" ticks every
            ' row, and "Clear" unticks every row.
            rowSummary.Cells("Selected").Value = (butSelectAllChildren.Text = "All Children")
            rowSummary.EndEdit()
        Next
        If butSelectAllChildren.Text = "All Children" Then
            butSelectAllChildren.Text = "Clear"
        Else
            butSelectAllChildren.Text = "All Children"
        End If
    End Sub

    ''' <summary>
    ''' Ticks only the first row of each run of equal family guids and unticks the rest, so a family
    ''' is charged once; rows F1, F1, F2 become ticked, unticked, ticked. Because the grid is
    ''' ordered by child name, children of one family sit together only when their names sort next
    ''' to each other.
    ''' </summary>
    Private Sub butSelectAllFamilies_Click(sender As Object, e As EventArgs) Handles butSelectAllFamilies.Click
        'Modified to include the family selection by multiple key values
        Dim OnGuid As Guid

        OnGuid = Guid.Empty
        For Each rowSummary As Janus.Windows.GridEX.GridEXRow In grdDisplay.GetRows
            ' With the "Clear" caption every row is unticked, whatever its family.
            If butSelectAllFamilies.Text = "Clear" Then
                rowSummary.BeginEdit()
                rowSummary.Cells("Selected").Value = False
                rowSummary.EndEdit()
            ElseIf OnGuid = GuidCheck(rowSummary.Cells("FamilyGuid").Value) Then
                rowSummary.BeginEdit()
                rowSummary.Cells("Selected").Value = False
                rowSummary.EndEdit()
            Else
                rowSummary.BeginEdit()
                rowSummary.Cells("Selected").Value = True
                rowSummary.EndEdit()
                OnGuid = GuidCheck(rowSummary.Cells("FamilyGuid").Value)
            End If

        Next
        If butSelectAllFamilies.Text = "All Families" Then
            butSelectAllFamilies.Text = "Clear"
        Else
            butSelectAllFamilies.Text = "All Families"
        End If
    End Sub
End Class
