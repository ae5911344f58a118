''' <summary>
''' Charts how many attendance records are signed in and not yet signed out at each half-hour slot
''' from 06:30 to 18:00, for each weekday of a chosen year-week. A valid week typed into txtWeekNo
''' is stored in SelectedWeek and then LoadChartData runs. That method queries the week's sign-in
''' and sign-out times and turns them into per-day slot counts in a DataTable. It binds that table
''' to the grid and plots one chart series per ticked weekday. Loading the form fills txtWeekNo with
''' the centre's current week, which starts the same path through TextChanged. Every weekday
''' checkbox change reruns LoadChartData in full, database query included.
''' </summary>
Public Class frmAttendanceByDayPerHour
    ''' <summary>
    ''' Declared without a type, so it holds an Object. It stays empty until TextChanged accepts a
    ''' week, and LoadChartData converts it with CStr and escapes it before putting it into the
    ''' query text.
    ''' </summary>
    Dim SelectedWeek = ""
    ''' <summary>
    ''' Monday of the selected week; it is used only to build the date-range label in TextChanged.
    ''' </summary>
    Dim MondaysDate As Date
    ''' <summary>
    ''' Assigning the centre's current year-week raises TextChanged when the value differs from the
    ''' text box's current text, so the first chart is loaded through that handler without a
    ''' separate call here.
    ''' </summary>
    Private Sub frmAttendanceByDayPerHour_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txtWeekNo.Text = clsCentreDetails.CentreYearWeek

    End Sub
    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click

    End Sub
    ''' <summary>
    ''' Rebuilds the grid and chart from scratch on every call. It fetches the week's attendance
    ''' rows and walks them in date order, keeping 24 running slot counters. Each time the day
    ''' changes it writes 24 rows into AttendanceTotals, and it writes once more after the loop.
    ''' Then it plots the rows for the ticked days.
    ''' </summary>
    Private Sub LoadChartData()


        ' Fetches one row per attendance record (entrytype 2) of the selected week. The date comes
        ' back as yyyy-mm-dd, and the sign-in and sign-out times come back as zero-padded 24-hour
        ' HH:MM text. That fixed width is what lets the slot tests below compare times as plain
        ' strings. Ordering by AttDate keeps each day's rows together, which the day-change flush
        ' depends on.
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(String.Format("Select YearWeek, concat_ws(Surname, Firstname,' ' ) as ChildsName, date_format(AccountTransactions.Transdate,'%Y-%m-%d') as AttDate , date_format(AccountTransactions.SignedTimeIn,'%H:%i') as TimeIn, date_format(AccountTransactions.SignedTimeOut,'%H:%i') as TimeOut
From Children Inner Join AccountTransactions on Children.ChildrenGuid = AccountTransactions.ChildGuid
Where entrytype = 2 and YearWeek = '{0}'
Order by YearWeek, AttDate", MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(SelectedWeek))))


        ' Long-format summary with one row per day and slot, so each day read contributes 24 rows
        ' labelled 06:30 to 18:00, with the count in TimeSlotValue.
        Dim AttendanceTotals As DataTable = New DataTable()
        With AttendanceTotals.Columns
            .Add("YearWeek", GetType(String))
            .Add("DayOfWeek", GetType(String))
            .Add("TimeSlotLabel", GetType(String))
            .Add("TimeSlotValue", GetType(Integer))
        End With
        ' One counter per slot, named for the slot time. For the day being read, each counter
        ' holds the records signed in before that time minus those signed out before it. Integers
        ' start at zero and are zeroed again after each day is written out.
        Dim TimeIn0630 As Integer
        Dim TimeIn0700 As Integer
        Dim TimeIn0730 As Integer
        Dim TimeIn0800 As Integer
        Dim TimeIn0830 As Integer
        Dim TimeIn0900 As Integer
        Dim TimeIn0930 As Integer
        Dim TimeIn1000 As Integer
        Dim TimeIn1030 As Integer
        Dim TimeIn1100 As Integer
        Dim TimeIn1130 As Integer
        Dim TimeIn1200 As Integer
        Dim TimeIn1230 As Integer
        Dim TimeIn1300 As Integer
        Dim TimeIn1330 As Integer
        Dim TimeIn1400 As Integer
        Dim TimeIn1430 As Integer
        Dim TimeIn1500 As Integer
        Dim TimeIn1530 As Integer
        Dim TimeIn1600 As Integer
        Dim TimeIn1630 As Integer
        Dim TimeIn1700 As Integer
        Dim TimeIn1730 As Integer
        Dim TimeIn1800 As Integer
        ' YearWeek and PreviousDayOfWeek outlive the loop so the flush after it can label the last
        ' day. PreviousDayOfWeek is empty only before the first row, which stops a flush from
        ' firing on the first row.
        Dim YearWeek As String = ""
        Dim PreviousDayOfWeek As String = ""
        Dim DayOfTheWeek As String = ""
        ' Relies on the query's date order. If one day's rows were split apart, that day would be
        ' written out twice with partial counts.
        For Each Att In dt.Rows
            ' Day names come from the current culture's abbreviated format. The Select Case
            ' further down matches only Mon to Fri, so these must come out as those English
            ' abbreviations for any points to be plotted.
            DayOfTheWeek = Format(DateCheck(Att("AttDate")), "ddd")
            YearWeek = Att("YearWeek")

            ' A change of day means every row of the previous day has been counted. Its 24
            ' counters are written out first, and only then is the current row counted into the
            ' cleared set.
            If DayOfTheWeek <> PreviousDayOfWeek AndAlso PreviousDayOfWeek <> "" Then
                ' Add Day totals to summary table

                Dim Newrow As DataRow = AttendanceTotals.NewRow
                ' Takes the week from the current row. The query filters on a single week, so it
                ' is the same week as the day being written.
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                ' Each label here must match the threshold used for the counter written beside it
                ' in the counting tests below, or the grid and chart would show a count under the
                ' wrong time.
                Newrow("TimeSlotLabel") = "06:30"
                Newrow("TimeSlotValue") = TimeIn0630
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "07:00"
                Newrow("TimeSlotValue") = TimeIn0700
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "07:30"
                Newrow("TimeSlotValue") = TimeIn0730
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "08:00"
                Newrow("TimeSlotValue") = TimeIn0800
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "08:30"
                Newrow("TimeSlotValue") = TimeIn0830
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "09:00"
                Newrow("TimeSlotValue") = TimeIn0900
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "09:30"
                Newrow("TimeSlotValue") = TimeIn0930
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "10:00"
                Newrow("TimeSlotValue") = TimeIn1000
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "10:30"
                Newrow("TimeSlotValue") = TimeIn1030
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "11:00"
                Newrow("TimeSlotValue") = TimeIn1100
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "11:30"
                Newrow("TimeSlotValue") = TimeIn1130
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "12:00"
                Newrow("TimeSlotValue") = TimeIn1200
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "12:30"
                Newrow("TimeSlotValue") = TimeIn1230
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "13:00"
                Newrow("TimeSlotValue") = TimeIn1300
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "13:30"
                Newrow("TimeSlotValue") = TimeIn1330
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "14:00"
                Newrow("TimeSlotValue") = TimeIn1400
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "14:30"
                Newrow("TimeSlotValue") = TimeIn1430
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "15:00"
                Newrow("TimeSlotValue") = TimeIn1500
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "15:30"
                Newrow("TimeSlotValue") = TimeIn1530
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "16:00"
                Newrow("TimeSlotValue") = TimeIn1600
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "16:30"
                Newrow("TimeSlotValue") = TimeIn1630
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "17:00"
                Newrow("TimeSlotValue") = TimeIn1700
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "17:30"
                Newrow("TimeSlotValue") = TimeIn1730
                AttendanceTotals.Rows.Add(Newrow)
                Newrow = AttendanceTotals.NewRow
                Newrow("YearWeek") = Att("YearWeek")
                Newrow("DayOfWeek") = PreviousDayOfWeek
                Newrow("TimeSlotLabel") = "18:00"
                Newrow("TimeSlotValue") = TimeIn1800
                AttendanceTotals.Rows.Add(Newrow)
                ' Zeroing here, after the previous day is written and before the current row is
                ' counted, stops one day's totals from carrying into the next.
                TimeIn0630 = 0
                TimeIn0700 = 0
                TimeIn0730 = 0
                TimeIn0800 = 0
                TimeIn0830 = 0
                TimeIn0900 = 0
                TimeIn0930 = 0
                TimeIn1000 = 0
                TimeIn1030 = 0
                TimeIn1100 = 0
                TimeIn1130 = 0
                TimeIn1200 = 0
                TimeIn1230 = 0
                TimeIn1300 = 0
                TimeIn1330 = 0
                TimeIn1400 = 0
                TimeIn1430 = 0
                TimeIn1500 = 0
                TimeIn1530 = 0
                TimeIn1600 = 0
                TimeIn1630 = 0
                TimeIn1700 = 0
                TimeIn1730 = 0
                TimeIn1800 = 0
            End If
            ' Both times are read as strings. The tests below act only on a non-empty value, so a
            ' record whose time arrives empty adds or removes nothing on that side.
            Dim TimeIn As String = dbNullCheck(Att("TimeIn"))
            Dim TimeOut As String = dbNullCheck(Att("TimeOut"))
            ' A sign-in adds one to every slot strictly later than the sign-in time. Example:
            ' 07:45 is not below 06:30, 07:00 or 07:30, but it is below 08:00 and every later
            ' label, so slots 08:00 to 18:00 each gain one. A sign-in at exactly 08:00 is first
            ' counted at 08:30.
            If TimeIn > "" Then
                TimeIn0630 = If(TimeIn < "06:30", TimeIn0630 + 1, TimeIn0630)
                TimeIn0700 = If(TimeIn < "07:00", TimeIn0700 + 1, TimeIn0700)
                TimeIn0730 = If(TimeIn < "07:30", TimeIn0730 + 1, TimeIn0730)
                TimeIn0800 = If(TimeIn < "08:00", TimeIn0800 + 1, TimeIn0800)
                TimeIn0830 = If(TimeIn < "08:30", TimeIn0830 + 1, TimeIn0830)
                TimeIn0900 = If(TimeIn < "09:00", TimeIn0900 + 1, TimeIn0900)
                TimeIn0930 = If(TimeIn < "09:30", TimeIn0930 + 1, TimeIn0930)
                TimeIn1000 = If(TimeIn < "10:00", TimeIn1000 + 1, TimeIn1000)
                TimeIn1030 = If(TimeIn < "10:30", TimeIn1030 + 1, TimeIn1030)
                TimeIn1100 = If(TimeIn < "11:00", TimeIn1100 + 1, TimeIn1100)
                TimeIn1130 = If(TimeIn < "11:30", TimeIn1130 + 1, TimeIn1130)
                TimeIn1200 = If(TimeIn < "12:00", TimeIn1200 + 1, TimeIn1200)
                TimeIn1230 = If(TimeIn < "12:30", TimeIn1230 + 1, TimeIn1230)
                TimeIn1300 = If(TimeIn < "13:00", TimeIn1300 + 1, TimeIn1300)
                TimeIn1330 = If(TimeIn < "13:30", TimeIn1330 + 1, TimeIn1330)
                TimeIn1400 = If(TimeIn < "14:00", TimeIn1400 + 1, TimeIn1400)
                TimeIn1430 = If(TimeIn < "14:30", TimeIn1430 + 1, TimeIn1430)
                TimeIn1500 = If(TimeIn < "15:00", TimeIn1500 + 1, TimeIn1500)
                TimeIn1530 = If(TimeIn < "15:30", TimeIn1530 + 1, TimeIn1530)
                TimeIn1600 = If(TimeIn < "16:00", TimeIn1600 + 1, TimeIn1600)
                TimeIn1630 = If(TimeIn < "16:30", TimeIn1630 + 1, TimeIn1630)
                TimeIn1700 = If(TimeIn < "17:00", TimeIn1700 + 1, TimeIn1700)
                TimeIn1730 = If(TimeIn < "17:30", TimeIn1730 + 1, TimeIn1730)
                TimeIn1800 = If(TimeIn < "18:00", TimeIn1800 + 1, TimeIn1800)

            End If
            ' A sign-out takes one off every slot strictly later than the sign-out time, so the
            ' record stays counted up to the last slot at or before it. Continuing the example
            ' with a sign-out at 12:10, slots 12:30 to 18:00 lose one, leaving a net one for 08:00
            ' through 12:00. A row with a sign-out but no sign-in only subtracts, so a slot value
            ' can go below zero.
            If TimeOut > "" Then
                TimeIn0630 = If(TimeOut < "06:30", TimeIn0630 - 1, TimeIn0630)
                TimeIn0700 = If(TimeOut < "07:00", TimeIn0700 - 1, TimeIn0700)
                TimeIn0730 = If(TimeOut < "07:30", TimeIn0730 - 1, TimeIn0730)
                TimeIn0800 = If(TimeOut < "08:00", TimeIn0800 - 1, TimeIn0800)
                TimeIn0830 = If(TimeOut < "08:30", TimeIn0830 - 1, TimeIn0830)
                TimeIn0900 = If(TimeOut < "09:00", TimeIn0900 - 1, TimeIn0900)
                TimeIn0930 = If(TimeOut < "09:30", TimeIn0930 - 1, TimeIn0930)
                TimeIn1000 = If(TimeOut < "10:00", TimeIn1000 - 1, TimeIn1000)
                TimeIn1030 = If(TimeOut < "10:30", TimeIn1030 - 1, TimeIn1030)
                TimeIn1100 = If(TimeOut < "11:00", TimeIn1100 - 1, TimeIn1100)
                TimeIn1130 = If(TimeOut < "11:30", TimeIn1130 - 1, TimeIn1130)
                TimeIn1200 = If(TimeOut < "12:00", TimeIn1200 - 1, TimeIn1200)
                TimeIn1230 = If(TimeOut < "12:30", TimeIn1230 - 1, TimeIn1230)
                TimeIn1300 = If(TimeOut < "13:00", TimeIn1300 - 1, TimeIn1300)
                TimeIn1330 = If(TimeOut < "13:30", TimeIn1330 - 1, TimeIn1330)
                TimeIn1400 = If(TimeOut < "14:00", TimeIn1400 - 1, TimeIn1400)
                TimeIn1430 = If(TimeOut < "14:30", TimeIn1430 - 1, TimeIn1430)
                TimeIn1500 = If(TimeOut < "15:00", TimeIn1500 - 1, TimeIn1500)
                TimeIn1530 = If(TimeOut < "15:30", TimeIn1530 - 1, TimeIn1530)
                TimeIn1600 = If(TimeOut < "16:00", TimeIn1600 - 1, TimeIn1600)
                TimeIn1630 = If(TimeOut < "16:30", TimeIn1630 - 1, TimeIn1630)
                TimeIn1700 = If(TimeOut < "17:00", TimeIn1700 - 1, TimeIn1700)
                TimeIn1730 = If(TimeOut < "17:30", TimeIn1730 - 1, TimeIn1730)
                TimeIn1800 = If(TimeOut < "18:00", TimeIn1800 - 1, TimeIn1800)

            End If
            ' Remembered so the next row can detect a day change, and so the flush after the loop
            ' knows which day is still pending.
            PreviousDayOfWeek = DayOfTheWeek
        Next
        ' Writes out the last day, which no later row triggered. If the query returns no rows,
        ' this still adds 24 zero rows with an empty week and day. The grid shows them, but no
        ' chart series matches an empty day.
        Dim FinalRow As DataRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "06:30"
        FinalRow("TimeSlotValue") = TimeIn0630
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "07:00"
        FinalRow("TimeSlotValue") = TimeIn0700
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "07:30"
        FinalRow("TimeSlotValue") = TimeIn0730
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "08:00"
        FinalRow("TimeSlotValue") = TimeIn0800
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "08:30"
        FinalRow("TimeSlotValue") = TimeIn0830
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "09:00"
        FinalRow("TimeSlotValue") = TimeIn0900
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "09:30"
        FinalRow("TimeSlotValue") = TimeIn0930
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "10:00"
        FinalRow("TimeSlotValue") = TimeIn1000
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "10:30"
        FinalRow("TimeSlotValue") = TimeIn1030
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "11:00"
        FinalRow("TimeSlotValue") = TimeIn1100
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "11:30"
        FinalRow("TimeSlotValue") = TimeIn1130
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "12:00"
        FinalRow("TimeSlotValue") = TimeIn1200
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "12:30"
        FinalRow("TimeSlotValue") = TimeIn1230
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "13:00"
        FinalRow("TimeSlotValue") = TimeIn1300
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "13:30"
        FinalRow("TimeSlotValue") = TimeIn1330
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "14:00"
        FinalRow("TimeSlotValue") = TimeIn1400
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "14:30"
        FinalRow("TimeSlotValue") = TimeIn1430
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "15:00"
        FinalRow("TimeSlotValue") = TimeIn1500
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "15:30"
        FinalRow("TimeSlotValue") = TimeIn1530
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "16:00"
        FinalRow("TimeSlotValue") = TimeIn1600
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "16:30"
        FinalRow("TimeSlotValue") = TimeIn1630
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "17:00"
        FinalRow("TimeSlotValue") = TimeIn1700
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "17:30"
        FinalRow("TimeSlotValue") = TimeIn1730
        AttendanceTotals.Rows.Add(FinalRow)
        FinalRow = AttendanceTotals.NewRow
        FinalRow("YearWeek") = YearWeek
        FinalRow("DayOfWeek") = PreviousDayOfWeek
        FinalRow("TimeSlotLabel") = "18:00"
        FinalRow("TimeSlotValue") = TimeIn1800
        AttendanceTotals.Rows.Add(FinalRow)

        ' The grid shows the whole summary table, including unticked days and any weekend days.
        ' The chart is filled point by point below rather than through data binding.
        Me.DataGridView1.DataSource = AttendanceTotals
        Me.ChartAttendances.DataSource = AttendanceTotals
        ' Series are rebuilt on each call. Clearing first stops a second series of the same name
        ' from being added when a checkbox or the week changes.
        Me.ChartAttendances.Series.Clear()

        ' An interval of one puts every slot label on the X axis instead of a thinned selection,
        ' which matters with 24 string labels.
        Me.ChartAttendances.ChartAreas("ChartArea1").AxisX.Interval = 1

        ' Only ticked days get a series. The routing loop below checks the same checkbox before it
        ' touches a series, so it never looks up one that was not created here.
        If Me.chkMonday.Checked Then Me.ChartAttendances.Series.Add("Monday")
        If Me.chkTuesday.Checked Then Me.ChartAttendances.Series.Add("Tuesday")
        If Me.chkWednesday.Checked Then Me.ChartAttendances.Series.Add("Wednesday")
        If Me.chkThursday.Checked Then Me.ChartAttendances.Series.Add("Thursday")
        If Me.chkFriday.Checked Then Me.ChartAttendances.Series.Add("Friday")

        ' Routes each summary row to its day's series, giving one point per slot with the slot
        ' label as X and the count as Y. Points appear in slot order because the rows were added
        ' in that order.
        For Each row In AttendanceTotals.Rows
            Dim kv = row("DayOfWeek")
            ' Rows for Sat, Sun, an empty day or any other text match no case and stay out of the
            ' chart.
            Select Case kv
                Case "Mon"
                    ' Series are named with the full day name while the table holds abbreviations;
                    ' this Select Case is the only mapping between the two.
                    If Me.chkMonday.Checked Then Me.ChartAttendances.Series("Monday").Points.AddXY(row("TimeSlotLabel"), row("TimeSlotValue"))
                Case "Tue"
                    If Me.chkTuesday.Checked Then Me.ChartAttendances.Series("Tuesday").Points.AddXY(row("TimeSlotLabel"), row("TimeSlotValue"))
                Case "Wed"
                    If Me.chkWednesday.Checked Then Me.ChartAttendances.Series("Wednesday").Points.AddXY(row("TimeSlotLabel"), row("TimeSlotValue"))
                Case "Thu"
                    If Me.chkThursday.Checked Then Me.ChartAttendances.Series("Thursday").Points.AddXY(row("TimeSlotLabel"), row("TimeSlotValue"))
                Case "Fri"
                    If Me.chkFriday.Checked Then Me.ChartAttendances.Series("Friday").Points.AddXY(row("TimeSlotLabel"), row("TimeSlotValue"))

            End Select


        Next

    End Sub

    ''' <summary>
    ''' Clears the stored week first. Text that is too short or fails validation then leaves nothing
    ''' selected for later reloads triggered by the checkboxes.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        ' Validation waits until more than three characters are present, and shorter text is
        ' ignored without a message. While the text stays invalid, each further keystroke shows
        ' the message box again.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(Me.txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                ' Only the date label is cleared here, because SelectedWeek was already emptied at
                ' the top of the handler.
                Me.lblWeekEndingDate.Text = ""
            Else
                ' The label spans Monday to the Sunday six days later, both shown through the
                ' default Date-to-string conversion.
                MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                Me.lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, 6, MondaysDate)
                ' SelectedWeek must be set before LoadChartData runs, because the query reads this
                ' field rather than the text box.
                SelectedWeek = txtWeekNo.Text
                LoadChartData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking or unticking a weekday reruns the whole load, query included, so the chart's series
    ''' always match the checkboxes. The Tuesday to Friday handlers below do the same for their
    ''' days.
    ''' </summary>
    Private Sub chkMonday_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonday.CheckedChanged
        LoadChartData()

    End Sub

    Private Sub chkTuesday_CheckedChanged(sender As Object, e As EventArgs) Handles chkTuesday.CheckedChanged
        LoadChartData()
    End Sub

    Private Sub chkWednesday_CheckedChanged(sender As Object, e As EventArgs) Handles chkWednesday.CheckedChanged
        LoadChartData()
    End Sub

    Private Sub chkThursday_CheckedChanged(sender As Object, e As EventArgs) Handles chkThursday.CheckedChanged
        LoadChartData()
    End Sub

    ''' <summary>
    ''' Friday is the last weekday with a checkbox, so weekend rows have no series of their own and
    ''' are never plotted.
    ''' </summary>
    Private Sub chkFriday_CheckedChanged(sender As Object, e As EventArgs) Handles chkFriday.CheckedChanged
        LoadChartData()
    End Sub
End Class
