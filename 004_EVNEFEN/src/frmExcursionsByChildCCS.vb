' Records a child's session bookings and excursion bookings over a run of weeks as fee rows in
' AccountTransactions. Choosing a child or pressing Refresh runs LoadData, which reads the child's
' stored fee rows, loads the session and excursion lists the grid offers, and pads the result to
' one row per weekday. Cell edits copy session or excursion details into the row, stamp received
' times from the two date/time pickers, and mark the row "New-Update" or "Existing-Update".
' SaveBookings inserts or updates the marked rows and reruns fee relief and the account summary
' for each week touched. AllocateBookings then numbers each day's bookings in received order
' against the class and excursion maximums, and LoadData reloads. The lookup tables in
' dsExcursions are read by the edit handler and by the save, so LoadData must have run before
' either is used.
Imports MySql.Data.MySqlClient
Public Class frmExcursionsByChildCCS
    ''' <summary>
    ''' Start and end of the shown week range; set only by LoadData when the week box is valid, and
    ''' passed on to the print options form.
    ''' </summary>
    Private FromYearWeek As String
	Private ToYearWeek As String
	''' <summary>
	''' Child and family of the grid's rows; LoadData stamps them on generated rows and SaveBookings
	''' writes them into inserted transactions.
	''' </summary>
	Private SelectedChildGuid As Guid
	Private SelectedFamilyGuid As Guid
	''' <summary>
	''' Last session chosen in the grid's EntryGuid column; passed to SummariseAccount for every
	''' week recalculated after a save.
	''' </summary>
	Private SelectedEntryGuid As Guid
	''' <summary>
	''' Holds ExistingBookingsTable, SessionsTable and ExcursionsTable, all rebuilt by LoadData; the
	''' cell handler and SaveBookings look up session and excursion details here.
	''' </summary>
	Private dsExcursions As New DataSet
	''' <summary>
	''' Stays True from construction until Load ends, so the index change raised while the child
	''' combo is being bound does not start a load.
	''' </summary>
	Private ExcursionsFormLoading As Boolean
	Private mAccountGenerator As New AccountFeeGenerator
	Public Sub New()

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		ExcursionsFormLoading = True
	End Sub
	''' <summary>
	''' Pickers default to the current date and time, the week box to the centre's current week and
	''' the span to 5 weeks; setting the week box raises TextChanged, which fills the week-ending
	''' label.
	''' </summary>
	Private Sub frmExcursionsByChildCCS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpTimeOfExcursion.Format = DateTimePickerFormat.Time
		dtpTimeOfExcursion.ShowUpDown = True
		dtpTimeOfExcursion.Text = CStr(TimeOfDay)
		dtpDateOfExcursion.Text = Now.Date.ToShortDateString
		txtYearWeek.Text = clsCentreDetails.CentreYearWeek
		txtWeeks.Text = CStr(5)
		LoadChildCombo()
		ExcursionsFormLoading = False
	End Sub
    ''' <summary>
    ''' Lists visible children by "Surname FirstName", with an empty entry first so the combo can
    ''' show no child.
    ''' </summary>
    Private Sub LoadChildCombo()
        Dim dt As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ',Surname, FirstName)  as ChildsName, ChildrenGuid as ChildGuid from Children where Visible = True order by Surname, FirstName")
        dt.TableName = "Children"
        ' The blank row holds a null ChildGuid; AcceptChanges marks it unchanged, like the rows
        ' read from the database.
        Dim newrow As DataRow = dt.NewRow
        newrow("ChildGuid") = DBNull.Value
        newrow("ChildsName") = ""
        dt.Rows.InsertAt(newrow, 0)
        newrow.AcceptChanges()
        cmbChildren.DataSource = dt
        cmbChildren.DisplayMember = "ChildsName"
        cmbChildren.ValueMember = "ChildGuid"
    End Sub
    ''' <summary>
    ''' Builds the session dropdown's table from visible sessions of care classifications and binds
    ''' it under the name "SessionsTable".
    ''' </summary>
    Private Sub LoadSessionsCombo()
        'Select all EXCURSIONS for present centre
        'and load into dropdown for data entry
        Dim SQLstring As String = "Select Sessions.Name as SessName,Classifications.Code as ClassName, Hours, Start,Finish,Cost, Sessions.SessionsGuid, Classifications.TypeOfCare from Sessions,Classifications " &
                                  " where Classifications.ClassificationsGUID = Sessions.ClassGUID and " &
                                  "Classifications.TypeID = " & CStr(TypeOfClassification.ClassType) &
                                  " and Sessions.Visible = -True " &
                                  "Order By Classifications.Name, Sessions.Name "
        Dim dt As DataTable = gblDBConnector.GetDataTable(SQLstring)
        dt.TableName = "SessionsTable"
        dt.Columns.Add("SessionName", GetType(String))
        ' Display text joins class code and session name, e.g. code "K" and session "Morning" give
        ' "K - Morning".
        For Each row As DataRow In dt.Rows
            row("SessionName") = row("ClassName") & " - " & row("SessName")
        Next
        dt.AcceptChanges()
        dsExcursions.Tables.Add(dt)
        CType(gridexBookings.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).SetDataBinding(dsExcursions, dt.TableName)
        CType(gridexBookings.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the selected child: stored fee rows in the range, the session and
    ''' excursion lists, then blank rows for empty weekdays.
    ''' </summary>
    Private Sub LoadData()
		' No child has been chosen yet, so there is nothing to load.
		If SelectedChildGuid = Guid.Empty Then Exit Sub
        'Default "ISS" sessions along with "Excursions" sessions in blue
        Dim gridEXFormatCondition As New Janus.Windows.GridEX.GridEXFormatCondition(gridexBookings.RootTable.Columns("Uploaded"), Janus.Windows.GridEX.ConditionOperator.Equal, True)
        gridEXFormatCondition.FormatStyle.BackColor = Color.Yellow
        gridexBookings.RootTable.FormatConditions.Add(gridEXFormatCondition)

        Dim SQLstring As String = ""
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            ' The span counts the start week, so 5 weeks adds 4 to the start week to get the last
            ' week.
            Dim comparisonWeeks As Integer = CInt(NumCheck(txtWeeks.Text) - 1)
            Dim fromYW As String = txtYearWeek.Text
            Dim toYW As String = clsYearWeekDates.AddToYearWeek(fromYW, comparisonWeeks)
            FromYearWeek = fromYW
            ToYearWeek = toYW
            ' BETWEEN includes both ends, so rows in the first and last weeks are read; ordering
            ' by TransDate lets the padding loop below walk the days in sequence.
            SQLstring = " Select * From AccountTransactions " &
                        " Where ChildGuid = '" & SelectedChildGuid.ToString & "' And YearWeek Between  '" & fromYW & "' " &
                        " and '" & toYW & "' And EntryType = " & CStr(EntryTypes.Fees) & " Order By TransDate "
            'Get All existing Bookings
            dsExcursions.Tables.Clear()
            Dim dtBookings As DataTable = gblDBConnector.GetDataTable(SQLstring)
            dtBookings.TableName = "ExistingBookingsTable"
            dsExcursions.Tables.Add(dtBookings)
            ' These columns are not read from the database: DayOfWeek, RowStatus and the
            ' allocation and status text are derived below, and the split received-on date and
            ' time columns are edited in the grid and joined again by SaveBookings.
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("DayOfWeek", GetType(String))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("RowStatus", GetType(String))
            'Add Other fields that needs to be added to datasource 
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingFormReceivedOnDate", GetType(Date))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingFormReceivedOnTime", GetType(Date))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionFormReceivedOnDate", GetType(Date))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionFormReceivedOnTime", GetType(Date))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingAllocationDisplay", GetType(String))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingStatus", GetType(String))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionAllocationDisplay", GetType(String))
            dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionStatus", GetType(String))
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '   This is the Meat of the Process
            '   Add to Bookings Grid datasource the sessions section and the Excursions setion
            SQLstring = " Select Sessions.SessionsGuid as SessionGuid, Sessions.Name as SessName,Classifications.Code as ClassName, Classifications.TypeOfCare, " &
                         " Hours, Start, Finish, Cost " &
                         " From Sessions, Classifications  " &
                         " Where Classifications.ClassificationsGuid = Sessions.ClassGuid and Classifications.TypeID = " & CStr(TypeOfClassification.ClassType) & " and Sessions.Visible = True " &
                         " Order By Classifications.Name, Sessions.Name "
            ' Same session list as LoadSessionsCombo, built here into dsExcursions after the
            ' clear.
            Dim dtSessions As DataTable = gblDBConnector.GetDataTable(SQLstring)
            dtSessions.TableName = "SessionsTable"
			dsExcursions.Tables.Add(dtSessions)
			dsExcursions.Tables("SessionsTable").Columns.Add("SessionName", GetType(String))
			For Each row As DataRow In dsExcursions.Tables("SessionsTable").Rows
				row("SessionName") = row("ClassName") & " - " & row("SessName")
			Next
			dsExcursions.Tables("SessionsTable").AcceptChanges()
			' The session dropdown and the cell handler both read this table; the handler finds a
			' chosen session's start, finish, hours, cost and care type in it by SessionGuid.
			CType(gridexBookings.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).SetDataBinding(dsExcursions, "SessionsTable")
			CType(gridexBookings.DropDowns("DropDownSessions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
            ' Next Add to data grid options from the excursions table the grid view 
            SQLstring = " Select ClassificationsGuid as ExcursionGuid, Name as ExcursionName, SubsidyValue as Cost, CCSEligible  " &
                        " From Classifications  " &
                        " Where TypeID = " & CStr(TypeOfClassification.ExcursionType) & " Order By Name "
            ' An excursion's cost is its classification's SubsidyValue; CCSEligible is read back
            ' by SaveBookings for fee relief.
            Dim dtExcursions As DataTable = gblDBConnector.GetDataTable(SQLstring)
            dtExcursions.TableName = "ExcursionsTable"
            dsExcursions.Tables.Add(dtExcursions)
            CType(gridexBookings.DropDowns("DropDownExcursions"), Janus.Windows.GridEX.GridEX).SetDataBinding(dsExcursions, "ExcursionsTable")
            CType(gridexBookings.DropDowns("DropDownExcursions"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
            ' The session and excursion columns took their lists from DropDownSessions and
            ' DropDownExcursions in the designer's layout, which is lost: their rows are the lists here.
            gridexBookings.RootTable.Columns("EntryGuid").ValueList.PopulateValueList(dtSessions.DefaultView, "SessionGuid", "SessionName")
            gridexBookings.RootTable.Columns("ExcursionGuid").ValueList.PopulateValueList(dtExcursions.DefaultView, "ExcursionGuid", "ExcursionName")
            'Generate Rows In A WeekDay - so that blank days can be imported
            Dim dtBlanks As DataTable = dsExcursions.Tables("ExistingBookingsTable").Clone
            ' The range runs from the Monday of the first week to the Friday of the last: with 5
            ' weeks, 4 * 7 + 4 = 32 days after that Monday.
            Dim fromdate As Date = GetMondayDateFromYW(fromYW)
            Dim todate As Date = DateAdd(DateInterval.Day, comparisonWeeks * 7 + 4, fromdate)
            Dim AddtoDataTable As Boolean = False
            'Check whether Record For Week Ending One Already Exists--if Not Create it
            If dsExcursions.Tables("ExistingBookingsTable").Rows.Count = 0 Then
                AddtoDataTable = True
            Else
                Dim existingrows As DataRow()
                existingrows = dsExcursions.Tables("ExistingBookingsTable").Select("TransDate = " & SqlDate(todate))
                If existingrows.Count = 0 Then
                    AddtoDataTable = True
                End If
            End If
            If AddtoDataTable = True Then
                AddtoDataTable = True
                ' Placeholder for the final Friday with a fresh transaction key and status "New";
                ' Rows.Add puts it last, after rows ordered by date.
                Dim rowtoedit As DataRow = dsExcursions.Tables("ExistingBookingsTable").NewRow
                rowtoedit("AccountTransactionsGuid") = Guid.NewGuid.ToString
                rowtoedit("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                rowtoedit("TransDate") = todate
                rowtoedit("YearWeek") = clsYearWeekDates.getYearWeekNumber(todate, 0)
                rowtoedit("DayOfWeek") = Format(todate, "ddd")
                rowtoedit("ChildGuid") = SelectedChildGuid.ToString
                rowtoedit("FamilyGuid") = SelectedFamilyGuid.ToString
                rowtoedit("RowStatus") = "New"
                dsExcursions.Tables("ExistingBookingsTable").Rows.Add(rowtoedit)
            End If
            ' For each row, blanks are added for weekdays from fromdate up to that row's date,
            ' then the row itself. With no stored rows and 5 weeks, the loop adds 24 weekday
            ' blanks over the first 32 days, then the Friday placeholder, 25 rows in all.
            For Each row As DataRow In dsExcursions.Tables("ExistingBookingsTable").Rows
                ' Saturdays and Sundays advance fromdate but get no row.
                While DateCheck(row("TransDate")) > fromdate
                    If Not (fromdate.DayOfWeek = DayOfWeek.Saturday Or fromdate.DayOfWeek = DayOfWeek.Sunday) Then
                        Dim rowtoedit As DataRow = dtBlanks.NewRow
                        rowtoedit("AccountTransactionsGuid") = Guid.NewGuid.ToString
                        rowtoedit("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                        rowtoedit("TransDate") = fromdate
                        rowtoedit("YearWeek") = clsYearWeekDates.getYearWeekNumber(fromdate, 0)
                        rowtoedit("DayOfWeek") = Format(fromdate, "ddd")
                        rowtoedit("ChildGuid") = SelectedChildGuid.ToString
                        rowtoedit("FamilyGuid") = SelectedFamilyGuid.ToString
                        rowtoedit("RowStatus") = "New"
                        dtBlanks.Rows.Add(rowtoedit)
                    End If
                    fromdate = CDate(DateAdd(DateInterval.Day, 1, fromdate))
                End While
                row("DayOfWeek") = Format(row("TransDate"), "ddd")
                ' Only stored rows reset fromdate to their own date, so several stored rows on one
                ' day add no extra blanks between them.
                If dbNullCheck(row("RowStatus")) <> "New" Then
                    fromdate = DateCheck(row("TransDate"))
                    row("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                    row("RowStatus") = "Existing"
                    ' The stored received-on timestamp is split into the date and time columns the
                    ' grid edits.
                    row("BookingFormReceivedOnDate") = Format(DateCheck(row("BookingFormReceivedOn")), "yyyy-MM-dd")
                    row("BookingFormReceivedOnTime") = Format(DateCheck(row("BookingFormReceivedOn")), "HH:mm:ss")
                    Dim BookingStatus As String = ""
                    ' An allocation within the maximum counts as booked, e.g. 2 of 3 is "Booked"
                    ' and 4 of 3 is "Waiting".
                    If NumCheck(row("BookingAllocation")) <= NumCheck(row("BookingAllocationMax")) Then
                        BookingStatus = "Booked"
                    Else
                        BookingStatus = "Waiting"
                    End If
                    ' Str leaves a leading space for the sign, so 2 and 3 show as " 2/ 3".
                    row("BookingAllocationDisplay") = Str(NumCheck(row("BookingAllocation"))) & "/" & Str(NumCheck(row("BookingAllocationMax")))
                    row("BookingStatus") = BookingStatus
                    ' Excursion fields are filled only for rows that carry an excursion.
                    If GuidCheck(row("ExcursionGuid")) <> Guid.Empty Then
                        row("ExcursionFormReceivedOnDate") = Format(DateCheck(row("ExcursionFormReceivedOn")), "yyyy-MM-dd")
                        row("ExcursionFormReceivedOnTime") = Format(DateCheck(row("ExcursionFormReceivedOn")), "HH:mm:ss")
                        Dim ExcursionStatus As String = ""
                        If NumCheck(row("ExcursionAllocation")) <= NumCheck(row("ExcursionAllocationMax")) Then
                            ExcursionStatus = "Booked"
                        Else
                            ExcursionStatus = "Waiting"
                        End If
                        row("ExcursionAllocationDisplay") = Str(NumCheck(row("ExcursionAllocation"))) & "/" & Str(NumCheck(row("ExcursionAllocationMax")))
                        row("ExcursionStatus") = ExcursionStatus
                    End If
                End If
                ' ImportRow copies the row with its values into the grid table.
                dtBlanks.ImportRow(row)
                ' Moves past this row's day so the next row's blanks start on the following day.
                fromdate = CDate(DateAdd(DateInterval.Day, 1, fromdate))
            Next
            gridexBookings.DataSource = dtBlanks
        End If
   End Sub
    ''' <summary>
    ''' Shows the date six days after the week's Monday; no reload happens until Refresh or a child
    ''' change.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYearWeek.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            ' A message appears only once more than 3 characters are typed, so partial entries
            ' stay quiet.
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblYearWeek.Text = ""
            Exit Sub
        End If
        lblYearWeek.Text = CStr(DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text))))
	End Sub
	Private Sub butRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefresh.Click
        LoadData()
    End Sub
	''' <summary>
	''' The blank entry leaves the previous child and family in place, so LoadData then reloads that
	''' child.
	''' </summary>
	Private Sub cmbChildren_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChildren.SelectedIndexChanged
		If ExcursionsFormLoading Then Exit Sub
		If cmbChildren.Text > "" Then
			SelectedChildGuid = GuidCheck(cmbChildren.SelectedItem("ChildGuid"))
			SelectedFamilyGuid = GuidCheck(gblDBConnector.GetSQLValue("Select FamilyGuid From Children Where ChildrenGuid = '" & SelectedChildGuid.ToString & "'"))
		End If
		LoadData()
	End Sub
	Private Sub butSaveSessions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveSessions.Click
		SaveBookings()
	End Sub
	''' <summary>
	''' Returns "" for Nothing or DBNull; otherwise doubles backslashes and then single quotes for a
	''' quoted SQL string, e.g. it's becomes it''s.
	''' </summary>
	Private Function SqlText(ByVal value As Object) As String
		If value Is Nothing OrElse IsDBNull(value) Then Return ""
		Return CStr(value).Replace("\", "\\").Replace("'", "''")
	End Function
	''' <summary>
	''' Writes grid rows marked "New-Update" as inserts and "Existing-Update" as updates, resets
	''' them to "Existing", recalculates each week touched, then reallocates and reloads.
	''' </summary>
	Private Sub SaveBookings()
		Dim sqlstring As String = ""
        Dim entrygUID As Guid
		Dim bookingFormReceivedOn As DateTime
		Dim eXcursionFormReceivedOn As DateTime
		' Date from one picker and time from the other make one timestamp, e.g. day D and 14:30
		' give D 14:30:00; it fills a missing booking received time on updated rows.
		Dim DateOfExcursion As Date = CDate(Format(dtpDateOfExcursion.Value, "yyyy-MM-dd"))
        Dim TimeOfExcursion As Date = CDate(Format(dtpTimeOfExcursion.Value, "HH:mm:ss"))
		Dim LoadedDateAndTime As Date = CDate(Format(DateOfExcursion, "yyyy-MM-dd") & " " & Format(TimeOfExcursion, "HH:mm:ss"))
		Dim YearWeeksToCalculateFee As New List(Of String)
		Try
			For Each Row As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows()
                Dim ExcursionGuid As Guid = GuidCheck(Row.Cells("ExcursionGuid").Value)
                ' With no excursion, no row matches and FirstOrDefault gives False, so the row is
                ' not eligible for fee relief.
                Dim excursionRow = dsExcursions.Tables("ExcursionsTable").Select(String.Format("ExcursionGuid = '{0}'", ExcursionGuid))
                Dim eligibleForFeeRelief As Boolean = excursionRow.Select(Function(exRow) BoolCheck(exRow("CCSEligible"))).FirstOrDefault
                If Row.Cells("RowStatus").Value = "New-Update" Then
                    ' TransDate takes the row's date. AllocateBookings finds the day's bookings
                    ' by that date.
                    bookingFormReceivedOn = CDate(Row.Cells("TransDate").Value)
                    entrygUID = GuidCheck(Row.Cells("EntryGuid").Value)
                    ' A row marked "New-Update" is inserted only when it has a session; an
                    ' excursion alone on a blank row is not saved.
                    If entrygUID <> Guid.Empty Then                            'Do an Insert

                        ' {0} takes the column list and {1} the values; MakeSql's first flag is
                        ' False on every insert call and True on every update call, and its second
                        ' flag is True only on the first column.
                        sqlstring = "Insert into AccountTransactions ({0}) values({1})"
                        MakeSql(sqlstring, "ModifiedOn", "'" & ((Today).ToString("yyyy-MM-dd HH:mm")) & "'", False, True)
                        MakeSql(sqlstring, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'", False, False)
                        MakeSql(sqlstring, "ChildGuid", "'" & SelectedChildGuid.ToString & "'", False, False)
                        MakeSql(sqlstring, "AccountTransactionsGUID", "'" & System.Guid.NewGuid.ToString & "'", False, False)
                        MakeSql(sqlstring, "FamilyGuid", "'" & SelectedFamilyGuid.ToString & "'", False, False)
                        MakeSql(sqlstring, "YearWeek", "'" & SqlText(Row.Cells("YearWeek").Value) & "'", False, False)
                        MakeSql(sqlstring, "TransDate", "'" & (bookingFormReceivedOn.ToString("yyyy-MM-dd HH:mm")) & "'", False, False)
                        MakeSql(sqlstring, "EntryGuid", "'" & entrygUID.ToString & "'", False, False)
						MakeSql(sqlstring, "EntryType", CStr(EntryTypes.Fees), False, False)
                        MakeSql(sqlstring, "Amount", CStr(Row.Cells("Amount").Value), False, False)
						MakeSql(sqlstring, "SessionTimeIN", SqlDate(Row.Cells("SessionTimeIN").Value), False, False)
                        MakeSql(sqlstring, "SessionTimeOut", SqlDate(Row.Cells("SessionTimeOut").Value), False, False)
                        MakeSql(sqlstring, "SessionHours", CStr(Row.Cells("SessionHours").Value), False, False)
                        MakeSql(sqlstring, "EligibleForFeeRelief", CStr(eligibleForFeeRelief), False, False)
                        MakeSql(sqlstring, "TypeOfCare", CStr(clsCentreDetails.CentreType), False, False)
                        MakeSql(sqlstring, "SessionType", "'Hrs'", False, False)
                        MakeSql(sqlstring, "SessionName", "'" & SqlText(Row.Cells("SessionName").Value) & "'", False, False)
                        MakeSql(sqlstring, "FeeGenerated", CStr(False), False, False)
                        ' The received-on column takes the grid's date and time parts joined into
                        ' one timestamp, not the transaction date.
                        bookingFormReceivedOn = CDate(Format(Row.Cells("BookingFormReceivedOnDate").Value, "yyyy-MM-dd") & " " & Format(Row.Cells("BookingFormReceivedOnTime").Value, "HH:mm:ss"))
                        MakeSql(sqlstring, "BookingFormReceivedOn", "'" & (bookingFormReceivedOn.ToString("yyyy-MM-dd HH:mm:ss")) & "'", False, False)
                        '''''''''''''''''''''''''''''''''''''
                        If ExcursionGuid <> Guid.Empty Then
                            ' With an excursion its key, cost and received time are stored and
                            ' Description takes the excursion name; otherwise Description is the
                            ' session name.
                            MakeSql(sqlstring, "ExcursionGuid", "'" & ExcursionGuid.ToString & "'", False, False)
                            MakeSql(sqlstring, "ExcursionCost", CStr(DecCheck(Row.Cells("ExcursionCost").Value)), False, False)
                            eXcursionFormReceivedOn = CDate(Format(Row.Cells("ExcursionFormReceivedOnDate").Value, "yyyy-MM-dd") & " " & Format(Row.Cells("ExcursionFormReceivedOnTime").Value, "HH:mm:ss"))
                            MakeSql(sqlstring, "ExcursionFormReceivedOn", "'" & (eXcursionFormReceivedOn.ToString("yyyy-MM-dd HH:mm:ss")) & "'", False, False)
                            MakeSql(sqlstring, "Description", "'" & SqlText(Row.Cells("ExcursionName").Value) & "'", False, False)
                        Else
                            MakeSql(sqlstring, "Description", "'" & SqlText(Row.Cells("SessionName").Value) & "'", False, False)
                        End If
                        CleanSql(sqlstring)
                        gblDBConnector.ExecuteNonQuery(sqlstring)
                    End If
                End If
                If Row.Cells("RowStatus").Value = "Existing-Update" Then
                    ' An update targets the row's own transaction key read from the grid.
                    Dim accountTransactionsGUID As Guid = GuidCheck(Row.Cells("AccountTransactionsGuid").Value)
                    entrygUID = GuidCheck(Row.Cells("EntryGuid").Value)
                    ' A date cell that gives the default Date value counts as empty and takes the
                    ' pickers' timestamp.
                    If DateCheck(Row.Cells("BookingFormReceivedOnDate").Value) = CDate(Nothing) Then
                        bookingFormReceivedOn = LoadedDateAndTime
                    Else
                        bookingFormReceivedOn = CDate(Format(Row.Cells("BookingFormReceivedOnDate").Value, "yyyy-MM-dd") & " " & Format(Row.Cells("BookingFormReceivedOnTime").Value, "HH:mm:ss"))
                    End If
                    ' A missing excursion received time is likewise built from the two pickers.
                    If DateCheck(Row.Cells("ExcursionFormReceivedOnDate").Value) = CDate(Nothing) Then
                        Dim Dt As Date = CDate(Format(dtpDateOfExcursion.Value, "yyyy-MM-dd"))
                        Dim tym As Date = CDate(Format(dtpTimeOfExcursion.Value, "HH:mm:ss"))
                        eXcursionFormReceivedOn = CDate(Format(Dt, "yyyy-MM-dd") & " " & Format(tym, "HH:mm:ss"))
                    Else
                        eXcursionFormReceivedOn = CDate(Format(Row.Cells("ExcursionFormReceivedOnDate").Value, "yyyy-MM-dd") & " " & Format(Row.Cells("ExcursionFormReceivedOnTime").Value, "HH:mm:ss"))
                    End If
                    ' Unlike the insert, the update leaves ChildGuid, FamilyGuid, YearWeek and
                    ' TransDate as stored.
                    sqlstring = "Update AccountTransactions Set {0}  Where AccountTransactionsGuid = '" & accountTransactionsGUID.ToString & "'"
                    MakeSql(sqlstring, "ModifiedOn", "'" & ((Today).ToString("yyyy-MM-dd HH:mm:ss")) & "'", True, True)
                    MakeSql(sqlstring, "ModifiedBy", "'" & SqlText(clsCentreDetails.KMLoginFullName) & "'", True, False)
                    MakeSql(sqlstring, "EntryGuid", "'" & entrygUID.ToString & "'", True, False)
					MakeSql(sqlstring, "EntryType", CStr(EntryTypes.Fees), True, False)
                    MakeSql(sqlstring, "Amount", CStr(Row.Cells("Amount").Value), True, False)
                    MakeSql(sqlstring, "SessionTimeIN", SqlDate(Row.Cells("SessionTimeIN").Value), True, False)
                    MakeSql(sqlstring, "SessionTimeOut", SqlDate(Row.Cells("SessionTimeOut").Value), True, False)
                    MakeSql(sqlstring, "SessionHours", CStr(Row.Cells("SessionHours").Value), True, False)
                    MakeSql(sqlstring, "EligibleForFeeRelief", CStr(eligibleForFeeRelief), True, False)
                    MakeSql(sqlstring, "BookingFormReceivedOn", "'" & (bookingFormReceivedOn.ToString("yyyy-MM-dd HH:mm:ss")) & "'", True, False)
                    If ExcursionGuid <> Guid.Empty Then
                        MakeSql(sqlstring, "ExcursionGuid", "'" & ExcursionGuid.ToString & "'", True, False)
                        MakeSql(sqlstring, "ExcursionCost", CStr(DecCheck(Row.Cells("ExcursionCost").Value)), True, False)
                        MakeSql(sqlstring, "ExcursionFormReceivedOn", "'" & (eXcursionFormReceivedOn.ToString("yyyy-MM-dd HH:mm:ss")) & "'", True, False)
                    Else
                        MakeSql(sqlstring, "Description", "'" & SqlText(Row.Cells("SessionName").Value) & "'", True, False)
                    End If
                    CleanSql(sqlstring)
                    gblDBConnector.ExecuteNonQuery(sqlstring)
                End If
                ' Setting the status back to "Existing" keeps a second save from inserting the row
                ' again; each week written is collected once for recalculation.
                If Row.Cells("RowStatus").Value = "New-Update" Then
                    Row.BeginEdit()
                    Row.Cells("RowStatus").Value = "Existing"
                    Row.EndEdit()
                    If Not YearWeeksToCalculateFee.Contains(Row.Cells("YearWeek").Value.ToString) Then
                        YearWeeksToCalculateFee.Add(Row.Cells("YearWeek").Value.ToString)
                    End If
                End If
                If Row.Cells("RowStatus").Value = "Existing-Update" Then
                    Row.BeginEdit()
                    Row.Cells("RowStatus").Value = "Existing"
                    Row.EndEdit()
                    If Not YearWeeksToCalculateFee.Contains(Row.Cells("YearWeek").Value.ToString) Then
                        YearWeeksToCalculateFee.Add(Row.Cells("YearWeek").Value.ToString)
                    End If
                End If
                ' Lets the window repaint and handle input between rows.
                Application.DoEvents()

            Next
            ' For each week touched, fee relief is calculated first and the account is summarised
            ' after it.
            For Each WeekEnding As String In YearWeeksToCalculateFee
                clsCCSCalculator.CalculateFeeRelief(SelectedChildGuid.ToString, WeekEnding)
                mAccountGenerator.SummariseAccount(SelectedChildGuid.ToString, SelectedEntryGuid.ToString, WeekEnding)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        AllocateBookings()
		LoadData()
	End Sub

    ''' <summary>
    ''' For each grid row with a session, renumbers that day's fee bookings across all sessions of
    ''' the same class by BookingFormReceivedOn; for rows with an excursion, renumbers that day's
    ''' bookings of the excursion by ExcursionFormReceivedOn.
    ''' </summary>
    Private Sub AllocateBookings()
        Dim EntryGuid As Guid
        Dim ExcursionGuid As Guid
        Dim BookingDate As Date
		Dim BookingAllocationMax As Integer = 0
        Dim ExcursionAllocationMax As Integer = 0
		Dim BookingAllocation As Integer = 1
		Dim ExcursionAllocation As Integer = 1
        Dim whereClause As String = ""
		For Each Row As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows()
			EntryGuid = GuidCheck(Row.Cells("EntryGuid").Value)
			ExcursionGuid = GuidCheck(Row.Cells("ExcursionGuid").Value)

			If EntryGuid <> Guid.Empty Then
                whereClause = ""
				' The session's class gives the set of sessions sharing one capacity, so bookings
				' in any of them compete for the same places.
				Dim ClassGuid As Guid = GuidCheck(gblDBConnector.GetSQLValue("Select ClassGuid From Sessions Where SessionsGuid = '" & EntryGuid.ToString & "'"))
                Dim dtSessions As DataTable = gblDBConnector.GetDataTable("Select SessionsGuid From Sessions Where ClassGuid = '" & ClassGuid.ToString & "'")
                For Each rowSess As DataRow In dtSessions.Rows
                    whereClause = whereClause & "'" & rowSess("SessionsGuid").ToString & "',"
                Next
                whereClause = " and EntryGuid in (" & whereClause.TrimEnd(New Char() {","c}) & ")"
                ' Keeps the IN list valid SQL when the class has no sessions.
                If whereClause = " and EntryGuid in ()" Then whereClause = " and EntryGuid in (0)"
                ' Only the date part of TransDate is used in the filter below.
                BookingDate = DateCheck(Row.Cells("TransDate").Value)
                Using cn As MySqlConnection = New MySqlConnection(gblConnectionString)
                    cn.Open()

                    'Update BookingAllocation
                    Using da As MySqlDataAdapter = New MySqlDataAdapter(" Select AccountTransactionsGuid, BookingAllocation, BookingAllocationMax" &
                                                        " From AccountTransactions  Where EntryType = " & CStr(EntryTypes.Fees) & whereClause & " And   TransDate =  '" & BookingDate.ToString("yyyy-MM-dd") & "'" &
                                                        " Order By BookingFormReceivedOn ", cn)
                        'Prevent ConcurrencyViolation MSG Box From Being displayed
                        Using cb As New MySqlCommandBuilder(da)
                            Using ds As DataSet = New DataSet("tblBookings")
                                Try
                                    da.Fill(ds, "tblBookings")
                                Catch ex As Exception
                                End Try
                                ' The class Maximum becomes the denominator shown as "n/max" after
                                ' reload.
                                BookingAllocationMax = CInt(gblDBConnector.GetSQLValue(" Select Classifications.Maximum, Sessions.SessionsGuid  From Classifications" &
                                                                                       " INNER Join Sessions On Classifications.ClassificationsGuid = Sessions.ClassGuid  Where Sessions.SessionsGuid = '" & EntryGuid.ToString & "'"))
                                ' Numbering restarts at 1 per grid row, so each day's list is
                                ' renumbered in full; e.g. three bookings received 9:00, 9:05,
                                ' 9:10 in a class with maximum 2 get 1, 2, 3 and the last shows as
                                ' waiting.
                                BookingAllocation = 1
                                For Each rowToUpdate As DataRow In ds.Tables("tblBookings").Rows
                                    rowToUpdate.BeginEdit()
                                    rowToUpdate("BookingAllocation") = BookingAllocation
                                    rowToUpdate("BookingAllocationMax") = BookingAllocationMax
                                    BookingAllocation = BookingAllocation + 1
                                    rowToUpdate.EndEdit()
                                Next
                                ' The command builder generates the UPDATE that writes the new
                                ' numbers back.
                                da.Update(ds.Tables("tblBookings"))
                            End Using
                        End Using
                    End Using
                End Using
			End If
            ' The excursion query also applies whereClause as last built by the session branch,
            ' together with the date and this excursion's key.
            If ExcursionGuid <> Guid.Empty Then
				BookingDate = DateCheck(Row.Cells("TransDate").Value)
                Using cn As MySqlConnection = New MySqlConnection(gblConnectionString)
                    cn.Open()
                    'Update ExcursionAllocation
                    Using da As MySqlDataAdapter = New MySqlDataAdapter(
                        " Select AccountTransactionsGuid, ExcursionAllocation, ExcursionAllocationMax " &
                        " From AccountTransactions " &
                        " Where EntryType = " & CStr(EntryTypes.Fees) & whereClause & " And   TransDate =  '" & BookingDate.ToString("yyyy-MM-dd") & "' And ExcursionGuid = '" & ExcursionGuid.ToString & "'" &
                        " Order By ExcursionFormReceivedOn ", cn)
                        'Prevent ConcurrencyViolation MSG Box From Being displayed
                        Using cb As New MySqlCommandBuilder(da)
                            Using ds As DataSet = New DataSet("tblBookings")
                                Try
                                    da.Fill(ds, "tblBookings")
                                Catch ex As Exception
                                End Try
                                ' The excursion classification's Maximum caps its places; ordering
                                ' by ExcursionFormReceivedOn gives first-received the lowest
                                ' numbers.
                                ExcursionAllocationMax = CInt(NumCheck(gblDBConnector.GetSQLValue(" Select Maximum From Classifications Where ClassificationsGuid = '" & ExcursionGuid.ToString & "'")))
                                ExcursionAllocation = 1

                                For Each rowToUpdate As DataRow In ds.Tables("tblBookings").Rows
                                    rowToUpdate.BeginEdit()
                                    rowToUpdate("ExcursionAllocation") = ExcursionAllocation
                                    rowToUpdate("ExcursionAllocationMax") = ExcursionAllocationMax
                                    rowToUpdate.EndEdit()
                                    ExcursionAllocation = ExcursionAllocation + 1
                                Next
                                da.Update(ds.Tables("tblBookings"))
                            End Using
                        End Using
                    End Using
                End Using
            End If
        Next
	End Sub
	''' <summary>
	''' Fills dependent cells when a session or excursion is chosen, stamps received times from the
	''' pickers, and sets the row status SaveBookings acts on.
	''' </summary>
	Private Sub gridexBookings_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridexBookings.CellValueChanged
		Try
		Dim tempUser As String = clsCentreDetails.KMLoginFullName
            If e.Column.Key = "EntryGuid" Then
                Dim row As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow
                Dim entryguid As String = CStr(gridexBookings.GetValue(e.Column))
                ' The chosen session's details come from SessionsTable, so LoadData must have
                ' built it.
                Dim sessRows As DataRow() = dsExcursions.Tables("SessionsTable").Select("SessionGuid  ='" & entryguid & "'")
                If sessRows.Length > 0 Then
                    Dim rowSess As DataRow = sessRows(0)
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionTimeIN"), rowSess("Start"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionTimeOut"), rowSess("Finish"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionHours"), rowSess("Hours"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("Amount"), rowSess("Cost"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionName"), rowSess("SessionName"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("TypeOfCare"), rowSess("TypeOfCare"))
                    If row.DataRow IsNot Nothing Then
                        If TypeOf row.DataRow Is DataRowView Then
                            Dim dr As DataRowView = CType(row.DataRow, DataRowView)
                            ' The check runs only when the underlying data row had no session
                            ' before; a name containing "ISS " brings a warning, any other sets
                            ' SessionType to "Hrs".
                            If IsDBNull(dr("EntryGuid")) Then
                                If rowSess("SessionName").ToString.Contains("ISS ") Then
                                    MsgBox("ISS Session Should Not be Allocated Here", MsgBoxStyle.OkOnly, "Not a Valid Session")
                                Else
                                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionType"), "Hrs")
                                End If
                            End If
                        End If
                    End If
                End If

                ' Remembered for the account summary run after the next save.
                SelectedEntryGuid = GuidCheck(gridexBookings.GetValue(e.Column))
                Dim Dt As Date = CDate(Format(dtpDateOfExcursion.Value, "yyyy-MM-dd"))
                Dim tym As Date = CDate(Format(dtpTimeOfExcursion.Value, "HH:mm:ss"))
                ' Choosing a session stamps the booking received time from the pickers, which sets
                ' the row's place in the allocation order.
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("BookingFormReceivedOnDate"), Dt)
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("BookingFormReceivedOnTime"), tym)

                ' Rows already stored become "Existing-Update"; blank and placeholder rows become
                ' "New-Update", which SaveBookings inserts.
                If row.Cells("RowStatus").Value = "Existing" OrElse row.Cells("RowStatus").Value = "Existing-Update" Then
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
                Else
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "New-Update")
                End If
            End If
            ' Editing the received time on a stored row that has a key marks it for update.
            If e.Column.Key = "BookingFormReceivedOnTime" Then
                Dim row As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow
                If GuidCheck(row.Cells("AccountTransactionsGUID").Value) <> Guid.Empty AndAlso row.Cells("RowStatus").Value = "Existing" Then
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
                End If
            End If
            If e.Column.Key = "ExcursionGuid" Then
                Dim row As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow
                Dim excursionGuid As String = CStr(gridexBookings.GetValue(e.Column))
                If excursionGuid = vbNullString Then Exit Sub 'Needed for when resetting excursion Value inside the Remove Excursion Button
                ' The excursion's cost and name come from ExcursionsTable; choosing one also
                ' stamps its received time from the pickers.
                Dim excurRows As DataRow() = dsExcursions.Tables("ExcursionsTable").Select("ExcursionGuid  ='" & excursionGuid & "'")
                If excurRows.Length > 0 Then
                    Dim rowExcur As DataRow = excurRows(0)
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionCost"), rowExcur("Cost"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionName"), rowExcur("ExcursionName"))

                    Dim Dt As Date = CDate(Format(dtpDateOfExcursion.Value, "yyyy-MM-dd"))
                    Dim tym As Date = CDate(Format(dtpTimeOfExcursion.Value, "HH:mm:ss"))
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionFormReceivedOnDate"), Dt)
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionFormReceivedOnTime"), tym)
                    ' Only stored rows are marked here; a new row needs a session chosen to reach
                    ' "New-Update".
                    If row.Cells("RowStatus").Value = "Existing" Then
                        gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
	End Sub

	''' <summary>
	''' Clears the excursion from each selected row in the grid and in the stored transaction, then
	''' saves, reallocates and reloads.
	''' </summary>
	Private Sub butRemoveExcursion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRemoveExcursion.Click
		For Each Row As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows()
			If Row.Selected = True Then
				' Setting the key to 0 raises CellValueChanged, which exits early on the empty
				' value.
				gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionGuid"), CInt(0))
				Dim accounttransactionsGuid As Guid = GuidCheck(Row.Cells("AccountTransactionsGUID").Value)
				gblDBConnector.ExecuteNonQuery(" Update AccountTransactions Set " &
											   " ExcursionGuid = null, " &
											   " ExcursionAllocation = null, " &
											   " ExcursionAllocationMax = null, " &
											   " ExcursionFormReceivedOn = null, " &
											   " ExcursionCost = null " &
											   " where AccountTransactionsGUID = '" & accounttransactionsGuid.ToString & "'")
			End If
		Next
		' Saving also renumbers the remaining excursion bookings and reloads the grid.
		SaveBookings()
	End Sub

	''' <summary>
	''' Deletes the stored transactions of selected rows, then saves pending edits, reallocates and
	''' reloads.
	''' </summary>
	Private Sub butDeleteBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDeleteBooking.Click
		For Each Row As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows()
			If Row.Selected = True Then
                ' Stops at the first selected uploaded row; selected rows before it are already
                ' deleted and later ones are left.
                If BoolCheck(Row.Cells("Uploaded").Value) Then
                    MsgBox("Unable to Delete.", MsgBoxStyle.OkOnly, "Attendance Uploaded")
                    Exit For
                End If
                Dim accounttransactionsGuid As Guid = GuidCheck(Row.Cells("AccountTransactionsGUID").Value)
                ' A generated blank row carries a key that no stored transaction has, so its
                ' delete matches nothing.
                If accounttransactionsGuid <> Guid.Empty Then
                    gblDBConnector.ExecuteNonQuery(" Delete From AccountTransactions " &
                                               " where AccountTransactionsGUID = '" & accounttransactionsGuid.ToString & "'")
                End If
            End If
		Next
		' Reallocation closes the gaps left by deleted bookings before the grid reloads.
		SaveBookings()
	End Sub

	''' <summary>
	''' Hands the shown week range and the child and family keys to the print options form and shows
	''' it.
	''' </summary>
	Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
		My.Forms.frmExcursionPrintOptions.SelectedStartWeek = FromYearWeek
		My.Forms.frmExcursionPrintOptions.SelectedEndWeek = ToYearWeek
		My.Forms.frmExcursionPrintOptions.SelectedFamilyGuid = SelectedFamilyGuid.ToString
		My.Forms.frmExcursionPrintOptions.SelectedChildGuid = SelectedChildGuid.ToString
		My.Forms.frmExcursionPrintOptions.Show()
	End Sub

End Class
