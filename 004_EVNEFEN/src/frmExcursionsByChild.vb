' Lets a user pick a child and a run of weeks, then shows one grid row per weekday in that range
' so sessions and excursions can be booked and the arrival of booking and excursion forms
' recorded. LoadData reads the child's fee transactions and the session and excursion lookup lists
' into dsExcursions. It fills weekday gaps with "New" rows and binds the combined table to the
' grid. Cell edits copy session defaults, stamp form-received times from the two pickers and mark
' rows "New-Update" or "Existing-Update". SaveBookings writes those rows, resets them to
' "Existing", calls AllocateBookings to renumber each day's queue, then reloads.
' ExcursionsFormLoading stops the combo handler from loading before Load finishes, and nothing
' loads until SelectedChildID is non-zero.
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX
Imports System.ComponentModel

Public Class frmExcursionsByChild

    ''' <summary>
    ''' Zero means no child has been chosen, and LoadData does nothing while it stays zero. It is
    ''' set from the combo's ID column and written into every inserted or placeholder row.
    ''' </summary>
    Private SelectedChildID As Long = 0
    ''' <summary>
    ''' Looked up from the Children table whenever a child is picked, and copied into placeholder
    ''' rows and inserted transactions.
    ''' </summary>
    Private SelectedFamilyID As Long = 0
    ''' <summary>
    ''' Holds the EntryID value last picked in the grid's session column.
    ''' </summary>
    Private SelectedEntryID As Long = 0
    ''' <summary>
    ''' Holds ExistingBookingsTable, SessionsTable and ExcursionsTable. It is cleared and refilled
    ''' by each LoadData call, and CellValueChanged looks up dropdown rows in it, so it must be
    ''' loaded before the grid is edited.
    ''' </summary>
    Dim dsExcursions As New DataSet
    ''' <summary>
    ''' True from construction until the end of Load. Binding the combo in LoadChildCombo raises
    ''' SelectedIndexChanged, and this flag keeps that event from calling LoadData early.
    ''' </summary>
    Dim ExcursionsFormLoading As Boolean

    ''' <summary>
    ''' Sets the loading flag before the form can raise any events.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ExcursionsFormLoading = True
    End Sub

    ''' <summary>
    ''' The order matters: the pickers, week and week count get their defaults before the combo is
    ''' filled, and the loading flag is cleared last, so only later user selections trigger
    ''' LoadData.
    ''' </summary>
    Private Sub frmExcursionsByChild_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpTimeOfExcursion.Format = DateTimePickerFormat.Time
        dtpTimeOfExcursion.ShowUpDown = True
        ' The time picker shows only the time part, and it starts at the current time of day.
        dtpTimeOfExcursion.Text = TimeOfDay

        ' Defaults the form-received date to today and the start week to the centre's current
        ' year-week.
        dtpDateOfExcursion.Text = Date.Now.Date.ToShortDateString
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek

        ' LoadData counts this number including the start week, so 5 means the start week plus
        ' four more.
        txtWeeks.Text = 5
        LoadChildCombo()
        ExcursionsFormLoading = False
    End Sub

    ''' <summary>
    ''' Fills the child combo with visible children sorted by surname and then first name, shown as
    ''' "Surname FirstName", with ID as the value.
    ''' </summary>
    Private Sub LoadChildCombo()
        Dim dt As DataTable
        Dim dr As DataRow
        ' concat_ws joins the name parts with a space and skips any null part.
        dt = gblDBConnector.GetDataTable("select concat_ws(' ',Surname, FirstName)  as ChildsName, ChildrenGuid, ID from Children where Visible = True order by Surname, FirstName")
        dt.TableName = "Children"
        ' Adds a blank first entry with DBNull keys so the combo can show no child. Selecting it
        ' leaves the IDs unchanged because the handler checks for an empty Text.
        dr = dt.NewRow
        dr("ChildrenGuid") = DBNull.Value
        dr("ChildsName") = ""
        dt.Rows.InsertAt(dr, 0)
        ' Marks the inserted row as unchanged, so the table holds no pending edits.
        dr.AcceptChanges()
        cmbChildren.DataSource = dt
        cmbChildren.DisplayMember = "ChildsName"
        cmbChildren.ValueMember = "ID"

    End Sub

    ''' <summary>
    ''' Builds the grid source for the selected child. It loads Fees transactions between the start
    ''' week and the end week, attaches the session and excursion dropdown lists, and merges the
    ''' transactions with generated weekday rows. Each existing row gets its status and allocation
    ''' display columns filled in.
    ''' </summary>
    Private Sub LoadData()
        Dim strSql As String
        Dim startYearWeek As String
        Dim EndYearWeek As String
        Dim WeeksExtraFromNumberEntered As Integer
        Dim dt As DataTable
        Dim dr As DataRow
        ' With no child selected the method returns without touching the grid, which keeps
        ' whatever it showed before.
        If SelectedChildID <> 0 Then
            ' To make the rows Highlighted if no attendance uploaded
            Dim FormatCondition As GridEXFormatCondition = New GridEXFormatCondition(gridexBookings.RootTable.Columns("AttendanceID"), CType(2, ConditionOperator), "")
            FormatCondition.FormatStyle.BackColor = Color.Yellow
            gridexBookings.RootTable.FormatConditions.Add(FormatCondition)

            strSql = ""
            ' An invalid week text skips the whole load, so no tables are rebuilt.
            If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
                ' Converts the week count into extra weeks after the start. For example, week W
                ' with 5 entered gives 4 and an end week of W+4, and the range includes both ends.
                WeeksExtraFromNumberEntered = (NumCheck(txtWeeks.Text) - 1)
                startYearWeek = txtYearWeek.Text
                EndYearWeek = clsYearWeekDates.AddToYearWeek(startYearWeek, WeeksExtraFromNumberEntered)
                ' The TransDate ordering is required by the gap-filling loop below, which assumes
                ' rows arrive in date order.
                strSql = " Select * From Transactions " &
                         " Where ChildID = " & SelectedChildID &
                         " And YearWeek Between " & " '" & MySqlHelper.EscapeString(startYearWeek) & "' " & " and '" & MySqlHelper.EscapeString(EndYearWeek) & "'" &
                         " And EntryType = " & EntryTypes.Fees &
                         " Order By TransDate "
                ' Removes the previous load's tables so the same table names can be added again.
                dsExcursions.Tables.Clear()
                dt = gblDBConnector.GetDataTable(strSql)
                dt.TableName = "ExistingBookingsTable"
                dsExcursions.Tables.Add(dt)
                ' The columns added below are display-only and do not exist in Transactions. Clone
                ' later copies them into dtNewData.
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("DayOfWeek", GetType(String))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("RowStatus", GetType(String))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingFormReceivedOnDate", GetType(Date))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingFormReceivedOnTime", GetType(Date))

                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionFormReceivedOnDate", GetType(Date))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionFormReceivedOnTime", GetType(Date))

                'Add display Columns for Allocation of Bookings and Excursions
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingAllocationDisplay", GetType(String))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("BookingStatus", GetType(String))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionAllocationDisplay", GetType(String))
                dsExcursions.Tables("ExistingBookingsTable").Columns.Add("ExcursionStatus", GetType(String))

                'Adding sessions Table
                strSql = " Select Sessions.ID as SessionID, Sessions.Name as SessName,Classifications.Code as ClassName, Classifications.TypeOfCare, " &
                         " Hours, Start, Finish, Cost " &
                         " From Sessions, Classifications  " &
                         " Where Classifications.ClassificationsGUID = Sessions.ClassGuid and Classifications.TypeID = " & TypeOfClassification.ClassType &
                         " Order By Classifications.Name, Sessions.Name "

                dt = gblDBConnector.GetDataTable(strSql)
                dt.TableName = "SessionsTable"
                dsExcursions.Tables.Add(dt)
                dsExcursions.Tables("SessionsTable").Columns.Add("SessionName", GetType(String))
                ' Names each session "ClassName - SessName" and deletes those not offered here. A
                ' session is kept if its class code contains "VA" (which also covers "VAC"), its
                ' name contains "Pupil Free", or its class code contains "VC" and its name does
                ' not contain "ISS".
                For Each dr In dsExcursions.Tables("SessionsTable").Rows
                    dr.Item("SessionName") = dr.Item("ClassName") & " - " & dr.Item("SessName")
                    If dr.Item("ClassName").ToString.Contains("VA") Or dr.Item("ClassName").ToString.Contains("VAC") Or dr.Item("SessName").ToString.Contains("Pupil Free") Or (dr.Item("ClassName").ToString.Contains("VC") And Not dr.Item("SessName").ToString.Contains("ISS")) Then
                        '' Do nothing.
                    Else
                        ' Delete only marks a freshly loaded row as Deleted, so the For Each over
                        ' Rows can continue.
                        dr.Delete()
                    End If
                Next
                ' AcceptChanges removes the rows marked Deleted, so the dropdown binds only the
                ' kept sessions.
                dsExcursions.Tables("SessionsTable").AcceptChanges()

                ' The grid's session column uses this dropdown, and CellValueChanged reads the
                ' same SessionsTable by SessionID.
                DirectCast(gridexBookings.DropDowns("DropDownSessions"), GridEX).SetDataBinding(dsExcursions, "SessionsTable")
                DirectCast(gridexBookings.DropDowns("DropDownSessions"), GridEX).AutoSizeColumns()

                'Adding Excursions-
                strSql = " Select ID as ExcursionID, Name as ExcursionName, SubsidyValue as Cost  " &
                      " From Classifications  " &
                      " Where TypeID = " & TypeOfClassification.ExcursionType &
                      " Order By Name "

                ' Excursions are Classifications rows of the excursion type. SubsidyValue is
                ' exposed as Cost, which CellValueChanged copies into ExcursionCost.
                dt = gblDBConnector.GetDataTable(strSql)
                dt.TableName = "ExcursionsTable"
                dsExcursions.Tables.Add(dt)

                ' Binds the excursion dropdown, which supplies the values CellValueChanged looks
                ' up in ExcursionsTable.
                DirectCast(gridexBookings.DropDowns("DropDownExcursions"), GridEX).SetDataBinding(dsExcursions, "ExcursionsTable")
                DirectCast(gridexBookings.DropDowns("DropDownExcursions"), GridEX).AutoSizeColumns()

                'Make a second table with all dates populated, to hold a copy of the existing transactions
                Dim dtNewData As DataTable
                ' Clone copies only the schema, including the added display columns. The grid will
                ' show this table, not ExistingBookingsTable.
                dtNewData = dsExcursions.Tables("ExistingBookingsTable").Clone
                'Set First DAte as Monday of week ending

                Dim currentDate As Date
                ' currentDate starts at the Monday of the start week and marks the next date still
                ' to be covered. EndDate is that Monday plus WeeksExtraFromNumberEntered*7+4 days,
                ' the Friday of the last week. For example, 5 weeks gives 4*7+4 = 32 days.
                currentDate = GetMondayDateFromYW(startYearWeek)

                'Set End Date as Friday of the last week
                Dim EndDate As Date = DateAdd(DateInterval.Day, WeeksExtraFromNumberEntered * 7 + 4, currentDate)
                ' InsertNewRow decides whether a placeholder row is added for EndDate.
                Dim currentDay As Integer = 0
                Dim InsertNewRow As Boolean = False
                'Loop through existing database records, if there are any, filling in all missing records
                If dsExcursions.Tables("ExistingBookingsTable").Rows.Count = 0 Then
                    ' There are NO Rows in the ExistingBookingsTable at all.
                    InsertNewRow = True
                Else
                    ' There are Rows in the ExistingBookingsTable, But if for the end date
                    ' we do not have a record, create one
                    Dim Rows() As DataRow
                    ' Checks whether any transaction falls exactly on the end Friday. The filter
                    ' literal is built by SqlDate.
                    Rows = dsExcursions.Tables("ExistingBookingsTable").Select("TransDate = " & SqlDate(EndDate))
                    If Rows.Count = 0 Then InsertNewRow = True
                End If
                ' The gap loop only creates rows for dates before each existing row. A trailing
                ' EndDate row makes it run through the last Friday, and with no transactions at
                ' all it is the only row, so the loop generates every weekday of the range.
                If InsertNewRow Then
                    InsertNewRow = True
                    Dim dr1 As DataRow = dsExcursions.Tables("ExistingBookingsTable").NewRow
                    dr1.Item("TransDate") = EndDate
                    dr1.Item("YearWeek") = clsYearWeekDates.getYearWeekNumber(EndDate, 0)
                    dr1.Item("DayOfWeek") = Format(EndDate, "ddd")
                    ' Maps .NET DayOfWeek (Sunday = 0) to DayOfWeekNo by adding one modulo 7.
                    ' Friday 5 becomes 6, Monday 1 becomes 2, Saturday 6 becomes 0 and Sunday
                    ' becomes 1.
                    currentDay = (EndDate.DayOfWeek + 1) Mod 7
                    dr1.Item("DayOfWeekNo") = currentDay
                    dr1.Item("ChildID") = SelectedChildID
                    dr1.Item("FamilyID") = SelectedFamilyID
                    ' "New" marks a row with no database record. SaveBookings ignores it until an
                    ' edit turns it into "New-Update".
                    dr1.Item("RowStatus") = "New"
                    dsExcursions.Tables("ExistingBookingsTable").Rows.Add(dr1)
                End If

                'Loop through rows again, checking to see if Values Exist
                For Each dr2 As DataRow In dsExcursions.Tables("ExistingBookingsTable").Rows
                    'Insert a New Row into the dtNewData Table, if there are Dates Missing from the information in the ExistingBookings Table
                    While DateCheck(dr2.Item("TransDate")) > currentDate
                        ' Emits a blank row for each weekday from currentDate up to the current
                        ' row's TransDate, skipping weekends. For example, if the range starts
                        ' Monday and the first transaction is Wednesday, rows for Monday and
                        ' Tuesday are added first.
                        If currentDate.DayOfWeek = DayOfWeek.Saturday Or currentDate.DayOfWeek = DayOfWeek.Sunday Then
                            '' ' Do nothing.
                        Else
                            ' insert a new row in dtNewData.
                            'Set Date of new row = currentDate.  This new row will then automatically display in the grid DT Displayed columns filled with empty Date
                            Dim dr3 As DataRow = dtNewData.NewRow
                            ' The generated row carries only the date, week, day and child keys,
                            ' and its other columns stay empty until the user picks a session.
                            dr3.Item("TransDate") = currentDate
                            dr3.Item("YearWeek") = clsYearWeekDates.getYearWeekNumber(currentDate, 0)
                            dr3.Item("DayOfWeek") = Format(currentDate, "ddd")
                            currentDay = (currentDate.DayOfWeek + 1) Mod 7
                            dr3.Item("DayOfWeekNo") = currentDay
                            dr3.Item("ChildID") = SelectedChildID
                            dr3.Item("FamilyID") = SelectedFamilyID
                            dr3.Item("RowStatus") = "New"
                            dtNewData.Rows.Add(dr3)
                        End If
                        ' Steps one day forward, including across Saturday and Sunday, so the loop
                        ' always ends.
                        currentDate = DateAdd(DateInterval.Day, 1, currentDate)
                    End While
                    ' Existing rows are given their short day name here because the database does
                    ' not supply it.
                    dr2.Item("DayOfWeek") = Format(dr2.Item("TransDate"), "ddd")
                    ' Only the EndDate placeholder keeps "New"; rows read from the database become
                    ' "Existing" and get their derived columns.
                    If dbNullCheck(dr2.Item("RowStatus")) <> "New" Then
                        dr2.Item("RowStatus") = "Existing"
                        ' Splits the stored BookingFormReceivedOn timestamp into the separate date
                        ' and time columns the grid edits.
                        dr2.Item("BookingFormReceivedOnDate") = Format(DateCheck(dr2.Item("BookingFormReceivedOn")), "dd/MM/yyyy")
                        dr2.Item("BookingFormReceivedOnTime") = Format(DateCheck(dr2.Item("BookingFormReceivedOn")), "HH:mm:ss tt")

                        Dim StrBookingStatus As String = ""
                        ' A booking is "Booked" when its queue position is within the class
                        ' maximum and "Waiting" otherwise, with missing values read as 0. For
                        ' example, position 3 with maximum 2 gives "Waiting".
                        If NumCheck(dr2.Item("BookingAllocation")) <= NumCheck(dr2.Item("BookingAllocationMax")) Then
                            StrBookingStatus = "Booked"
                        Else
                            StrBookingStatus = "Waiting"
                        End If
                        ' Str pads non-negative numbers with a leading space, so 3 and 2 display
                        ' as " 3/ 2".
                        dr2.Item("BookingAllocationDisplay") = Str(NumCheck(dr2.Item("BookingAllocation"))) & "/" & Str(NumCheck(dr2.Item("BookingAllocationMax")))
                        dr2.Item("BookingStatus") = StrBookingStatus

                        ' Excursion columns are filled only for rows that carry an excursion.
                        If NumCheck(dr2.Item("ExcursionID")) > 0 Then
                            dr2.Item("ExcursionFormReceivedOnDate") = Format(DateCheck(dr2.Item("ExcursionFormReceivedOn")), "dd/MM/yyyy")
                            dr2.Item("ExcursionFormReceivedOnTime") = Format(DateCheck(dr2.Item("ExcursionFormReceivedOn")), "HH:mm:ss tt")

                            Dim StrExcStatus As String = ""
                            If NumCheck(dr2.Item("ExcursionAllocation")) <= NumCheck(dr2.Item("ExcursionAllocationMax")) Then
                                StrExcStatus = "Booked"
                            Else
                                StrExcStatus = "Waiting"
                            End If
                            dr2.Item("ExcursionAllocationDisplay") = Str(NumCheck(dr2.Item("ExcursionAllocation"))) & "/" & Str(NumCheck(dr2.Item("ExcursionAllocationMax")))
                            dr2.Item("ExcursionStatus") = StrExcStatus
                        End If
                    End If

                    ' Appends after any gap rows created for earlier dates, so dtNewData stays in
                    ' date order.
                    dtNewData.ImportRow(dr2)
                    ' The next expected date is the day after this row. A second transaction on
                    ' the same day therefore produces no extra blank rows.
                    currentDate = DateAdd(DateInterval.Day, 1, DateCheck(dr2.Item("TransDate")).Date)
                Next
                ' Edits and row statuses live in dtNewData, which SaveBookings and
                ' AllocateBookings read through the grid rows.
                gridexBookings.DataSource = dtNewData
            End If
        End If

    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        ' This runs on every change; a partly typed week only clears the label.
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            ' The message appears only once more than three characters have been typed, so short
            ' partial entries just clear the label.
            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblYearWeek.Text = ""
        Else
            ' Shows the date six days after the week's Monday, i.e. the last day of that week.
            lblYearWeek.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)))
        End If

    End Sub

    ''' <summary>
    ''' Reloads using the current week and count fields, which do not trigger a reload on their own.
    ''' </summary>
    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click

        LoadData()
    End Sub

    ''' <summary>
    ''' Ignored during form load. After that every selection reloads, but picking the blank entry
    ''' keeps the previous child and family IDs.
    ''' </summary>
    Private Sub cmbChildren_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChildren.SelectedIndexChanged
        If Not ExcursionsFormLoading Then
            If cmbChildren.Text > "" Then
                SelectedChildID = NumCheck(cmbChildren.SelectedItem("ID"))
                ' FamilyID is read from the database rather than the combo, because the combo's
                ' table holds no family column.
                SelectedFamilyID = gblDBConnector.GetSQLValue("Select FamilyID From Children Where ID = " & SelectedChildID)
            End If
            LoadData()
        End If
    End Sub

    Private Sub butSaveSessions_Click(sender As Object, e As EventArgs) Handles butSaveSessions.Click
        SaveBookings()
    End Sub

    ''' <summary>
    ''' Walks every grid row. "New-Update" rows with a session are inserted, "Existing-Update" rows
    ''' are updated by ID, and both are then reset to "Existing". Afterwards AllocateBookings
    ''' renumbers queues and LoadData rebuilds the grid.
    ''' </summary>
    Private Sub SaveBookings()
        Dim strSql As String = ""
        Dim TransID As Long
        Dim SessionEntryID As Long
        Dim ExcursionEntryID As Long
        Dim BookingFormDateTimeSaved As Date
        Dim ExcursionFormDateTimeSaved As Date

        Dim ExcursionFormDateTimeChanged As Date
        ' DImensioning and Setting current date to Fields in the Control,
        ' To avoid repetitions in the loop, so that values saved will be informative
        Dim DateOfExcursion As Date = Format((dtpDateOfExcursion.Value), "dd/MM/yyyy")
        ' These values go through string formatting and back to Date by implicit conversion, so
        ' the result depends on the current culture parsing those formats.
        Dim TimeOfExcursion As Date = Format((dtpTimeOfExcursion.Value), "HH:mm:ss tt")

        ' Combined picker date and time, used as BookingFormReceivedOn for updated rows that have
        ' no booking-form date.
        Dim CurrentDateTime As Date = Format(DateOfExcursion, "dd/MM/yyyy") & " " & Format(TimeOfExcursion, "HH: mm: ss tt")
        ' An exception stops the row loop at the failing row and shows its message. Allocation and
        ' the reload after the Try still run.
        Try
            For Each grp As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows
                ' Read for every row before the status checks. A value of 0 means no excursion,
                ' and the excursion columns are then left out of the statement.
                ExcursionEntryID = NumCheck(grp.Cells("ExcursionID").Value) '' Returns 0 if not there
                If grp.Cells("RowStatus").Value = "New-Update" Then ' Inserting Case
                    ' The row's date comes from the grid's BookingDate column.
                    Dim TransDat As Date = CDate(grp.Cells("BookingDate").Value)
                    SessionEntryID = NumCheck(grp.Cells("EntryID").Value) '' Returns 0 if not there
                    'Excursions are also linked to EntryType 2
                    'Do Insert
                    'Check if BookingID was selected from Dropdown, otherwise do not insert row, as it will error
                    If SessionEntryID > 0 Then
                        ' MakeSql fills the {0} and {1} placeholders one column at a time. Here
                        ' the fourth argument is False on every insert call and True on every
                        ' update call, and the fifth is True only on each statement's first call.
                        strSql = "Insert into Transactions ({0}) values({1})"
                        MakeSql(strSql, "ChgDate", "'" & Today.ToString & "'", False, True)
                        MakeSql(strSql, "ChgUser", clsCentreDetails.KMLoginUserID, False, False)
                        MakeSql(strSql, "ChildID", SelectedChildID, False, False)
                        MakeSql(strSql, "FamilyID", SelectedFamilyID, False, False)
                        MakeSql(strSql, "YearWeek", "'" & MySqlHelper.EscapeString(grp.Cells("YearWeek").Value & "") & "'", False, False)
                        ' The escaped slashes give literal "/" separators whatever the culture's
                        ' date separator is.
                        MakeSql(strSql, "TransDate", "'" & TransDat.ToString("yyyy\/MM\/dd HH:mm tt") & "'", False, False)
                        MakeSql(strSql, "EntryID", SessionEntryID, False, False)
                        MakeSql(strSql, "EntryType", 2, False, False)
                        MakeSql(strSql, "Amount", grp.Cells("Amount").Value, False, False)
                        MakeSql(strSql, "Arrival", "'" & MySqlHelper.EscapeString(grp.Cells("Arrival").Value & "") & "'", False, False)
                        MakeSql(strSql, "Departure", "'" & MySqlHelper.EscapeString(grp.Cells("Departure").Value & "") & "'", False, False)
                        MakeSql(strSql, "Hours", grp.Cells("Hours").Value, False, False)
                        ' TOC was copied from the chosen session's TypeOfCare when EntryID
                        ' changed.
                        Dim SessionsTOC As Integer = grp.Cells("TOC").Value

                        'Sort Type of care here
                        MakeSql(strSql, "TOC", SessionsTOC, False, False)
                        MakeSql(strSql, "SessionType", "'Hrs'", False, False)
                        MakeSql(strSql, "SessionName", "'" & MySqlHelper.EscapeString(grp.Cells("SessionName").Value & "") & "'", False, False)
                        MakeSql(strSql, "Description", "'" & MySqlHelper.EscapeString(grp.Cells("SessionName").Value & "") & "'", False, False)

                        MakeSql(strSql, "FeeGenerated", False, False, False) ' Setting it to false as it is a session
                        MakeSql(strSql, "DayOfWeekNo", grp.Cells("DayOfWeekNo").Value, False, False)
                        ' Rebuilds the booking-form timestamp from the grid's separate date and
                        ' time cells, which CellValueChanged fills from the pickers.
                        BookingFormDateTimeSaved = Format(grp.Cells("BookingFormReceivedOnDate").Value, "dd/MM/yyyy") & " " & Format(grp.Cells("BookingFormReceivedOnTime").Value, "HH: mm: ss tt")

                        MakeSql(strSql, "BookingFormReceivedOn", "'" & BookingFormDateTimeSaved.ToString("yyyy\/MM\/dd HH:mm:ss tt") & "'", False, False)

                        ' Excursion columns are written only when the row has an excursion, so an
                        ' insert without one leaves them at the table's defaults.
                        If ExcursionEntryID > 0 Then
                            MakeSql(strSql, "ExcursionID", ExcursionEntryID, False, False)
                            MakeSql(strSql, "ExcursionCost", DecCheck(grp.Cells("ExcursionCost").Value), False, False)

                            ExcursionFormDateTimeSaved = Format(grp.Cells("ExcursionFormReceivedOnDate").Value, "dd/MM/yyyy") & " " & Format(grp.Cells("ExcursionFormReceivedOnTime").Value, "HH: mm: ss tt")

                            MakeSql(strSql, "ExcursionFormReceivedOn", "'" & ExcursionFormDateTimeSaved.ToString("yyyy\/MM\/dd HH:mm:ss tt") & "'", False, False)

                        End If
                        ' CleanSql processes the finished statement before it is executed.
                        CleanSql(strSql)
                        gblDBConnector.ExecuteNonQuery(strSql)
                    End If
                End If
                '' Saving Record
                If grp.Cells("RowStatus").Value = "Existing-Update" Then ' Updating Case
                    ' The transaction's primary key, which the update's Where clause matches.
                    TransID = NumCheck(grp.Cells("ID").Value)
                    SessionEntryID = NumCheck(grp.Cells("EntryID").Value) '' Returns 0 if not there
                    ' An empty booking-form date, which DateCheck reports as DateTime.MinValue,
                    ' falls back to the picker timestamp built before the loop.
                    If DateCheck(grp.Cells("BookingFormReceivedOnDate").Value) = DateTime.MinValue Then
                        BookingFormDateTimeSaved = CurrentDateTime
                    Else
                        BookingFormDateTimeSaved = Format(grp.Cells("BookingFormReceivedOnDate").Value, "dd/MM/yyyy") & " " & Format(grp.Cells("BookingFormReceivedOnTime").Value, "HH: mm: ss tt")
                    End If

                    ' An empty excursion-form date reads the pickers again, giving the same value
                    ' as CurrentDateTime.
                    If DateCheck(grp.Cells("ExcursionFormReceivedOnDate").Value) = DateTime.MinValue Then
                        Dim PickedDate As Date = Format((dtpDateOfExcursion.Value), "dd/MM/yyyy")
                        Dim PickedTime As Date = Format((dtpTimeOfExcursion.Value), "HH:mm:ss tt")
                        ExcursionFormDateTimeChanged = Format(PickedDate, "dd/MM/yyyy") & " " & Format(PickedTime, "HH: mm: ss tt")
                    Else
                        ExcursionFormDateTimeChanged = Format(grp.Cells("ExcursionFormReceivedOnDate").Value, "dd/MM/yyyy") & " " & Format(grp.Cells("ExcursionFormReceivedOnTime").Value, "HH: mm: ss tt")
                    End If

                    ' Updates target one transaction by ID. ChildID, FamilyID, YearWeek, TransDate
                    ' and the session name columns are not rewritten.
                    strSql = "Update Transactions Set {0} " & " Where ID = " & TransID

                    MakeSql(strSql, "ChgDate", "'" & Today.ToString & "'", True, True)
                    MakeSql(strSql, "ChgUser", clsCentreDetails.KMLoginUserID, True, False)
                    ' Only update certain values
                    MakeSql(strSql, "EntryID", SessionEntryID, True, False)
                    MakeSql(strSql, "EntryType", 2, True, False)
                    MakeSql(strSql, "Amount", grp.Cells("Amount").Value, True, False)
                    MakeSql(strSql, "Arrival", "'" & MySqlHelper.EscapeString(grp.Cells("Arrival").Value & "") & "'", True, False)
                    MakeSql(strSql, "Departure", "'" & MySqlHelper.EscapeString(grp.Cells("Departure").Value & "") & "'", True, False)
                    MakeSql(strSql, "Hours", grp.Cells("Hours").Value, True, False)
                    MakeSql(strSql, "BookingFormReceivedOn", "'" & BookingFormDateTimeSaved.ToString("yyyy\/MM\/dd HH:mm:ss tt") & "'", True, False)
                    If ExcursionEntryID > 0 Then
                        MakeSql(strSql, "ExcursionID", ExcursionEntryID, True, False)
                        MakeSql(strSql, "ExcursionCost", DecCheck(grp.Cells("ExcursionCost").Value), True, False)
                        MakeSql(strSql, "ExcursionFormReceivedOn", "'" & ExcursionFormDateTimeChanged.ToString("yyyy\/MM\/dd HH:mm:ss tt") & "'", True, False)
                    End If

                    CleanSql(strSql)
                    gblDBConnector.ExecuteNonQuery(strSql)

                End If

                ' Resetting the status after writing keeps a later save from writing the row
                ' again. A "New-Update" row without a session is reset here as well, even though
                ' nothing was inserted for it.
                If grp.Cells("RowStatus").Value = "New-Update" Then
                    grp.BeginEdit()
                    grp.Cells("RowStatus").Value = "Existing"
                    grp.EndEdit()
                End If
                If grp.Cells("RowStatus").Value = "Existing-Update" Then
                    grp.BeginEdit()
                    grp.Cells("RowStatus").Value = "Existing"
                    grp.EndEdit()
                End If


                ' Lets the form repaint and process input between rows during a long save.
                System.Windows.Forms.Application.DoEvents()
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Allocation runs on the saved data and must precede LoadData, so that the rebuilt grid
        ' shows the new positions and statuses.
        AllocateBookings()
        LoadData()
    End Sub

    ''' <summary>
    ''' Renumbers waiting-list positions for the dates in the grid. For each row with a session,
    ''' every Fees transaction that day in any session of the same class is numbered 1..n in order
    ''' of BookingFormReceivedOn, and the class Maximum is stored. Rows with an excursion are
    ''' numbered the same way per excursion by ExcursionFormReceivedOn. For example, a maximum of 2
    ''' with three forms gives 1/2, 2/2 and 3/2, which LoadData shows as Booked, Booked, Waiting.
    ''' </summary>
    Private Sub AllocateBookings()
        Dim CurrentDate As Date
        Dim BookingEntryIDToBeSelected As Long = 0
        Dim ExcursionEntryIDToBeSelected As Long = 0

        ' to add manually if Max for Sessions not entered in Classifications Table
        Dim ExcursionAllocationMax As Integer = 0
        Dim BookingAllocationMax As Integer = 0

        Dim BookingSeq As Integer = 1
        Dim ExcursionSeq As Integer = 1

        Dim strSQLFilter As String = ""

        For Each crow As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows
            ' ExcursionEntryIDToBeSelected holds the row's session EntryID and
            ' BookingEntryIDToBeSelected holds its ExcursionID, as read here.
            ExcursionEntryIDToBeSelected = NumCheck(crow.Cells("EntryID").Value)
            BookingEntryIDToBeSelected = NumCheck(crow.Cells("ExcursionID").Value)

            If ExcursionEntryIDToBeSelected > 0 Then
                strSQLFilter = ""

                'Get the ClassID for the Entry ID, and all the entry ids for that classid
                Dim ExcursionsClassID As Long = gblDBConnector.GetSQLValue("Select ClassID From Sessions Where ID = " & ExcursionEntryIDToBeSelected)
                ' Builds an IN list of the class's session IDs. For example, IDs 4, 7 and 9 give "
                ' and EntryID in (4,7,9)".
                Dim SessionsToFilterFor As DataTable = gblDBConnector.GetDataTable("Select ID From Sessions Where ClassID = " & ExcursionsClassID)
                For Each dr As DataRow In SessionsToFilterFor.Rows
                    strSQLFilter &= dr.Item("ID") & ","
                Next
                strSQLFilter = " and EntryID in (" & strSQLFilter.TrimEnd(",") & ")"

                ' An empty list would be invalid SQL, so it becomes "in (0)", which matches no
                ' transactions.
                If strSQLFilter = " and EntryID in ()" Then strSQLFilter = " and EntryID in (0)"

                ' DATE() in the queries below compares only the day, so times within TransDate do
                ' not matter.
                CurrentDate = DateCheck(crow.Cells("BookingDate").Value)

                Using mySQLcn As New MySqlConnection(gblConnectionString)
                    ' Booking Part
                    mySQLcn.Open()

                    ' Ordering by BookingFormReceivedOn makes the earliest received form position
                    ' 1.
                    Dim strSql As String = " Select ID, BookingAllocation,BookingAllocationMax From Transactions " _
                                           & " Where EntryType = " & EntryTypes.Fees & strSQLFilter & " And  " _
                                           & " DATE(TransDate) =  '" & CurrentDate.ToString("yyyy-MM-dd") & "' Order By BookingFormReceivedOn "

                    Using mySQLDa As MySqlDataAdapter = New MySqlDataAdapter(strSql, mySQLcn)
                        ' The command builder derives the UPDATE that mySQLDa.Update uses from
                        ' this single-table select and its ID column.
                        Using cb1 As New MySqlCommandBuilder(mySQLDa)
                            Using sqlDs As DataSet = New DataSet("tblBookings")
                                ' If there are existing Bookings, get BookingMaximum of Allocation from DB
                                Try
                                    ' Fill errors are swallowed and processing continues.
                                    mySQLDa.Fill(sqlDs, "tblBookings")
                                Catch ex As Exception
                                End Try

                                ' Get Maximum Value from Classification
                                BookingAllocationMax = gblDBConnector.GetSQLValue(" Select Classifications.Maximum, Sessions.ID " _
                                                                              & " From Classifications INNER Join" _
                                                                              & " Sessions On Classifications.ID = Sessions.ClassID " _
                                                                              & " Where Sessions.ID = " & ExcursionEntryIDToBeSelected)

                                ' Numbering restarts for each grid row's date and class group, so
                                ' a day with several grid rows is renumbered from 1 each time.
                                BookingSeq = 1
                                For Each dr1 As DataRow In sqlDs.Tables("tblBookings").Rows
                                    dr1.BeginEdit()
                                    dr1("BookingAllocation") = BookingSeq
                                    dr1("BookingAllocationMax") = BookingAllocationMax
                                    BookingSeq += 1
                                    dr1.EndEdit()
                                Next
                                ' Sends the changed positions and maximum back to Transactions.
                                mySQLDa.Update(sqlDs.Tables("tblBookings"))
                            End Using
                        End Using
                    End Using
                End Using
            End If
            ' Excursion queue for this row's date and excursion. The query reuses strSQLFilter as
            ' it was last built above.
            If BookingEntryIDToBeSelected > 0 Then  ' Excursion Part
                CurrentDate = DateCheck(crow.Cells("BookingDate").Value)

                ' Had to use date to identify booking for this record
                Using mySQLcn As New MySqlConnection(gblConnectionString)
                    ' Each part opens its own connection, which its Using block disposes.
                    mySQLcn.Open()

                    ' Ordering by ExcursionFormReceivedOn gives the earliest excursion form
                    ' position 1.
                    Dim strSql As String = " Select ID, ExcursionAllocation, ExcursionAllocationMax " _
                                           & " From Transactions " _
                                           & " Where EntryType = " & EntryTypes.Fees & strSQLFilter & " And  " _
                                           & " DATE(TransDate) =  '" & CurrentDate.ToString("yyyy-MM-dd") & "'" _
                                           & " And ExcursionID = " & BookingEntryIDToBeSelected _
                                           & " Order By ExcursionFormReceivedOn "

                    Using mySQLDa As MySqlDataAdapter = New MySqlDataAdapter(strSql, mySQLcn)
                        Using cb1 As New MySqlCommandBuilder(mySQLDa)
                            Using sqlDs As DataSet = New DataSet("tblBookings")
                                ' If there are existing Bookings, get ExcursionMaximum of Allocation from DB
                                Try
                                    mySQLDa.Fill(sqlDs, "tblBookings")
                                Catch ex As Exception
                                End Try
                                ' Get Maximum Value from Classification
                                ExcursionAllocationMax = NumCheck(gblDBConnector.GetSQLValue(" Select Classifications.Maximum From Classifications" _
                                                                              & " Where Classifications.ID = " & BookingEntryIDToBeSelected))
                                ' The excursion's maximum comes from the Classifications row whose
                                ' ID is the excursion ID, and NumCheck turns a missing value into
                                ' 0.
                                ExcursionSeq = 1

                                For Each dr1 As DataRow In sqlDs.Tables("tblBookings").Rows

                                    dr1.BeginEdit()
                                    dr1("ExcursionAllocation") = ExcursionSeq
                                    dr1("ExcursionAllocationMax") = ExcursionAllocationMax
                                    dr1.EndEdit()

                                    ExcursionSeq += 1
                                Next
                                ' Writes the excursion positions and maximum back to the same
                                ' transactions.
                                mySQLDa.Update(sqlDs.Tables("tblBookings"))
                            End Using
                        End Using
                    End Using
                End Using
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reacts to edits in three columns. EntryID copies session defaults and stamps the booking
    ''' form. BookingFormReceivedOnTime flags saved rows. ExcursionID copies the cost and stamps the
    ''' excursion form.
    ''' </summary>
    Private Sub gridexBookings_CellValueChanged(sender As Object, e As ColumnActionEventArgs) Handles gridexBookings.CellValueChanged
        ' Mid keeps at most the first 50 characters of the combined name text.
        Dim ValueToSave As String = Mid(clsCentreDetails.KMLoginFirstName & "  " & clsCentreDetails.KMLoginLastName & "'", 1, 50)
        If e.Column.Key = "EntryID" Then
            Dim grp As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow()
            Dim SelectedID As String = gridexBookings.GetValue(e.Column)
            ' Finds the chosen session in SessionsTable by SessionID.
            Dim rowDropDown() As DataRow = dsExcursions.Tables("SessionsTable").Select("SessionID  =" & SelectedID)
            If rowDropDown.Length > 0 Then
                Dim r As DataRow = rowDropDown(0)
                ' The session's start, finish, hours, cost, display name and type of care become
                ' the row's defaults, which SaveBookings writes.
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("Arrival"), r.Item("Start"))
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("Departure"), r.Item("Finish"))
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("Hours"), r.Item("Hours"))
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("Amount"), r.Item("Cost"))
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionName"), r.Item("SessionName"))
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("TOC"), r.Item("TypeOfCare"))

                '' Prevent Saving Normal Session as an Excursion
                If grp.DataRow IsNot Nothing AndAlso TypeOf (grp.DataRow) Is Data.DataRowView AndAlso IsDBNull(DirectCast(grp.DataRow, Data.DataRowView)("EntryID")) Then
                    ' Checked only while the bound row's EntryID is still DBNull. An "ISS "
                    ' session resets the row to "New" and leaves before the form stamps and status
                    ' change, so SaveBookings skips it.
                    If r.Item("SessionName").ToString.Contains("ISS ") Then
                        MsgBox("ISS Session Should Not be Allocated Here", , "Not a Valid Session")
                        gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "New")
                        Exit Sub
                    Else
                        gridexBookings.SetValue(gridexBookings.RootTable.Columns("SessionType"), "Hrs")
                    End If
                End If
            End If
            ' Stores the chosen session's EntryID.
            SelectedEntryID = gridexBookings.GetValue(e.Column)

            ' The form-received time comes from the two pickers, not the clock, so earlier
            ' arrivals can be entered.
            Dim celCurrentBookingFormDate As Date = Format(dtpDateOfExcursion.Value, "dd/MM/yyyy")
            Dim celCurrentBookingFormTime As Date = Format(dtpTimeOfExcursion.Value, "HH:mm:ss tt")
            ' ---------------------------------------------------------------------------------------------
            ' Setting the BookingFormReceivedOnDate and BookingFormReceivedOnTime from the date and time pickers
            gridexBookings.SetValue(gridexBookings.RootTable.Columns("BookingFormReceivedOnDate"), celCurrentBookingFormDate)
            ' Writes the picker time into the row's booking-form time cell alongside the date.
            gridexBookings.SetValue(gridexBookings.RootTable.Columns("BookingFormReceivedOnTime"), celCurrentBookingFormTime)

            '' Set RowStatus for Changed Records. ( Update and Save )
            If grp.Cells("RowStatus").Value = "Existing" OrElse grp.Cells("RowStatus").Value = "Existing-Update" Then
                ' A saved row becomes "Existing-Update" and anything else becomes "New-Update",
                ' which are the two states SaveBookings acts on.
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
            Else
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "New-Update")
            End If

        End If
        ' Editing the booking-form time on a row that already has a database ID marks it for
        ' update.
        If e.Column.Key = "BookingFormReceivedOnTime" Then
            Dim grp As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow()
            If NumCheck(grp.Cells("ID").Value) > 0 Then
                gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
            End If
        End If

        ' Picking an excursion copies its cost and stamps the excursion form from the pickers. An
        ' unsaved row relies on an earlier session pick for its "New-Update" status.
        If e.Column.Key = "ExcursionID" Then
            Dim grp As Janus.Windows.GridEX.GridEXRow = gridexBookings.GetRow()
            Dim SelectedID As String = gridexBookings.GetValue(e.Column)
            ' In Visual Basic, comparing a String with Nothing treats Nothing as empty, so an
            ' empty selection is skipped too.
            If SelectedID <> Nothing Then
                Dim rowDropDown() As DataRow = dsExcursions.Tables("ExcursionsTable").Select("ExcursionID  =" & SelectedID)
                If rowDropDown.Length > 0 Then
                    Dim r As DataRow = rowDropDown(0)
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionCost"), r.Item("Cost"))

                    Dim celCurrentExcursionFormDate As Date = Format(dtpDateOfExcursion.Value, "dd/MM/yyyy")
                    Dim celCurrentExcursionFormTime As Date = Format(dtpTimeOfExcursion.Value, "HH:mm:ss tt")
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionFormReceivedOnDate"), celCurrentExcursionFormDate)
                    gridexBookings.SetValue(gridexBookings.RootTable.Columns("ExcursionFormReceivedOnTime"), celCurrentExcursionFormTime)

                    '' Set RowStatus for Changed Records. ( Update and Save )
                    If grp.Cells("RowStatus").Value = "Existing" Then
                        gridexBookings.SetValue(gridexBookings.RootTable.Columns("RowStatus"), "Existing-Update")
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' For each selected row, clears the excursion in the grid and nulls all five excursion columns
    ''' in the database directly. SaveBookings then writes pending edits, renumbers queues and
    ''' reloads.
    ''' </summary>
    Private Sub butRemoveExcursion_Click(sender As Object, e As EventArgs) Handles butRemoveExcursion.Click
        For Each grp As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows
            If grp.Selected Then
                grp.BeginEdit()
                grp.Cells("ExcursionID").Value = 0
                grp.EndEdit()
                ' Rows that were never saved have no ID, and NumCheck turns that into 0.
                Dim TransID As Long = NumCheck(grp.Cells("ID").Value)
                gblDBConnector.ExecuteNonQuery(" Update Transactions Set " _
                        & " ExcursionID = null, " _
                        & " ExcursionAllocation = null, " _
                        & " ExcursionAllocationMax = null, " _
                        & " ExcursionFormReceivedOn = null, " _
                        & " ExcursionCost = null " _
                        & " where ID = " & TransID)
            End If
        Next
        SaveBookings()


    End Sub

    ''' <summary>
    ''' Deletes the database records of selected rows, then saves, reallocates and reloads. The loop
    ''' stops at the first selected row with an attendance ID, and rows deleted before it stay
    ''' deleted.
    ''' </summary>
    Private Sub butDeleteBooking_Click(sender As Object, e As EventArgs) Handles butDeleteBooking.Click
        For Each grp As Janus.Windows.GridEX.GridEXRow In gridexBookings.GetRows
            If grp.Selected Then
                ' Any non-empty AttendanceID blocks deletion.
                If dbNullCheck(grp.Cells("AttendanceID").Value) > "" Then
                    MsgBox("Unable to Delete.", , "Attendance Uploaded")
                    Exit For
                Else
                    Dim TRansID As Long = NumCheck(grp.Cells("ID").Value)
                    ' Generated rows with no ID have no record to delete.
                    If TRansID > 0 Then
                        gblDBConnector.ExecuteNonQuery(" Delete From Transactions " _
                                & " where ID = " & TRansID)
                    End If

                End If
            End If
        Next
        ' Running the save afterwards renumbers the remaining bookings and rebuilds the grid.
        SaveBookings()

    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

    End Sub
End Class
