''' <summary>
''' A Windows form for viewing attendances in half-hour slots across a working week. Typing a valid
''' week code fills two labels with that week's Monday-to-Sunday date range and the centre's opening
''' and closing times from clsCentreDetails. The Display button writes the current time and its
''' half-hour slot into the same two labels, replacing whatever the week entry showed, and then runs
''' a parameterised query through ParamSql. CreateChartTable builds the column layout for a weekday
''' chart: one Long column per half-hour slot from 05:00 to 21:00, Monday to Friday.
''' </summary>
Public Class frmAttendancesByHour
    Dim OpeningTime As DateTime
    Dim ClosingTime As DateTime

    Private Sub frmAttendancesByHour_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Fires on every keystroke but acts only once the trimmed text is exactly four characters
    ''' long, so partial entries never raise the invalid-week message.
    ''' </summary>
    Private Sub txtFromWeek_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeek.TextChanged
        ' Any other length is silently ignored: three or five characters neither validate nor
        ' clear the labels, which keep their previous text.
        If Trim(txtFromWeek.Text).Length = 4 Then
            If clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text) = True Then

                ' The Monday of the entered week anchors the range. The end date is six days after
                ' the value DateCheck returns for it, so a Monday on the 7th gives a range ending
                ' on the 13th.
                Dim YearWeekMonDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(txtFromWeek.Text)
                lblDateRange.Text = "Dates:  " & YearWeekMonDate & " to " & DateAdd(DateInterval.Day, 6, DateCheck(YearWeekMonDate))
                ' Opening and closing times come from clsCentreDetails, not from this form's own
                ' OpeningTime and ClosingTime fields.
                lblOpeningClosingTimes.Text = "Open: " & clsCentreDetails.OpeningTime.ToString & " Close: " & clsCentreDetails.ClosingTime

            Else
                MsgBox("Invalid Week Number", MsgBoxStyle.Exclamation, "Error")
                ' Selecting the whole entry means the user's next keystroke replaces the bad week
                ' code instead of appending to it.
                txtFromWeek.SelectAll()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the current time and its half-hour slot in the labels that normally hold the selected
    ''' week's details, then queries the database with that same moment.
    ''' </summary>
    Private Sub butDisplay_Click(sender As Object, e As EventArgs) Handles butDisplay.Click

        ' Now is captured once so that the slot label and the query parameter refer to the same
        ' instant.
        Dim TimeNow As DateTime = Now()
        ' This overwrites the week date range set by txtFromWeek_TextChanged with the current
        ' short time.
        lblDateRange.Text = Now.ToShortTimeString
        ' The minute is rounded down to a half-hour slot label. Minutes of 30 and above give "30",
        ' so 10:29 shows "10:00" and 10:30 shows "10:30". The hour is not zero-padded, so 9:45
        ' shows "9:30", not the "0930" form used in the chart column names.
        lblOpeningClosingTimes.Text = DatePart(DateInterval.Hour, TimeNow).ToString & ":" & If(DatePart(DateInterval.Minute, TimeNow) >= 30, "30", "00")


        Dim dt As New DataTable
        ' TimeNow is handed to ParamSql.Table as the @TimeNow parameter rather than spliced into
        ' the SQL text. The expression returns one row per AccountTransactions row, each holding
        ' the hour plus 30 or 0. At 10:45 this gives 10 + 30 = 40. The test here is "> 30", unlike
        ' the ">= 30" used for the label, so at exactly 10:30 the query adds 0 while the label
        ' shows "10:30".
        dt = ParamSql.Table("SELECT HOUR(@TimeNow) + IF(MINUTE(@TimeNow) > 30, 30, 00)  as xx FROM AccountTransactions", "@TimeNow", TimeNow)
    End Sub

    ''' <summary>
    ''' Returns an empty table whose columns define a weekday-by-half-hour grid. Each column is
    ''' named as the day name followed by a zero-padded HHMM start time, and all columns are typed
    ''' Long.
    ''' </summary>
    Private Function CreateChartTable() As DataTable
        Dim table As New DataTable()
        With table.Columns
            ' Each day has 33 slots, from 0500 through 2100 in 30-minute steps (16 hours × 2 + 1).
            ' With five days this makes 165 columns, in day order and then time order.
            .Add("Monday0500", GetType(Long))
            .Add("Monday0530", GetType(Long))
            .Add("Monday0600", GetType(Long))
            .Add("Monday0630", GetType(Long))
            .Add("Monday0700", GetType(Long))
            .Add("Monday0730", GetType(Long))
            .Add("Monday0800", GetType(Long))
            .Add("Monday0830", GetType(Long))
            .Add("Monday0900", GetType(Long))
            .Add("Monday0930", GetType(Long))
            .Add("Monday1000", GetType(Long))
            .Add("Monday1030", GetType(Long))
            .Add("Monday1100", GetType(Long))
            .Add("Monday1130", GetType(Long))
            .Add("Monday1200", GetType(Long))
            .Add("Monday1230", GetType(Long))
            .Add("Monday1300", GetType(Long))
            .Add("Monday1330", GetType(Long))
            .Add("Monday1400", GetType(Long))
            .Add("Monday1430", GetType(Long))
            .Add("Monday1500", GetType(Long))
            .Add("Monday1530", GetType(Long))
            .Add("Monday1600", GetType(Long))
            .Add("Monday1630", GetType(Long))
            .Add("Monday1700", GetType(Long))
            .Add("Monday1730", GetType(Long))
            .Add("Monday1800", GetType(Long))
            .Add("Monday1830", GetType(Long))
            .Add("Monday1900", GetType(Long))
            .Add("Monday1930", GetType(Long))
            .Add("Monday2000", GetType(Long))
            .Add("Monday2030", GetType(Long))
            .Add("Monday2100", GetType(Long))
            ' Tuesday repeats Monday's 33 slot times, so a slot's position within its day is the
            ' same for every day.
            .Add("Tuesday0500", GetType(Long))
            .Add("Tuesday0530", GetType(Long))
            .Add("Tuesday0600", GetType(Long))
            .Add("Tuesday0630", GetType(Long))
            .Add("Tuesday0700", GetType(Long))
            .Add("Tuesday0730", GetType(Long))
            .Add("Tuesday0800", GetType(Long))
            .Add("Tuesday0830", GetType(Long))
            .Add("Tuesday0900", GetType(Long))
            .Add("Tuesday0930", GetType(Long))
            .Add("Tuesday1000", GetType(Long))
            .Add("Tuesday1030", GetType(Long))
            .Add("Tuesday1100", GetType(Long))
            .Add("Tuesday1130", GetType(Long))
            .Add("Tuesday1200", GetType(Long))
            .Add("Tuesday1230", GetType(Long))
            .Add("Tuesday1300", GetType(Long))
            .Add("Tuesday1330", GetType(Long))
            .Add("Tuesday1400", GetType(Long))
            .Add("Tuesday1430", GetType(Long))
            .Add("Tuesday1500", GetType(Long))
            .Add("Tuesday1530", GetType(Long))
            .Add("Tuesday1600", GetType(Long))
            .Add("Tuesday1630", GetType(Long))
            .Add("Tuesday1700", GetType(Long))
            .Add("Tuesday1730", GetType(Long))
            .Add("Tuesday1800", GetType(Long))
            .Add("Tuesday1830", GetType(Long))
            .Add("Tuesday1900", GetType(Long))
            .Add("Tuesday1930", GetType(Long))
            .Add("Tuesday2000", GetType(Long))
            .Add("Tuesday2030", GetType(Long))
            .Add("Tuesday2100", GetType(Long))
            ' Wednesday block: the same 0500 to 2100 sequence as the preceding days.
            .Add("Wednesday0500", GetType(Long))
            .Add("Wednesday0530", GetType(Long))
            .Add("Wednesday0600", GetType(Long))
            .Add("Wednesday0630", GetType(Long))
            .Add("Wednesday0700", GetType(Long))
            .Add("Wednesday0730", GetType(Long))
            .Add("Wednesday0800", GetType(Long))
            .Add("Wednesday0830", GetType(Long))
            .Add("Wednesday0900", GetType(Long))
            .Add("Wednesday0930", GetType(Long))
            .Add("Wednesday1000", GetType(Long))
            .Add("Wednesday1030", GetType(Long))
            .Add("Wednesday1100", GetType(Long))
            .Add("Wednesday1130", GetType(Long))
            .Add("Wednesday1200", GetType(Long))
            .Add("Wednesday1230", GetType(Long))
            .Add("Wednesday1300", GetType(Long))
            .Add("Wednesday1330", GetType(Long))
            .Add("Wednesday1400", GetType(Long))
            .Add("Wednesday1430", GetType(Long))
            .Add("Wednesday1500", GetType(Long))
            .Add("Wednesday1530", GetType(Long))
            .Add("Wednesday1600", GetType(Long))
            .Add("Wednesday1630", GetType(Long))
            .Add("Wednesday1700", GetType(Long))
            .Add("Wednesday1730", GetType(Long))
            .Add("Wednesday1800", GetType(Long))
            .Add("Wednesday1830", GetType(Long))
            .Add("Wednesday1900", GetType(Long))
            .Add("Wednesday1930", GetType(Long))
            .Add("Wednesday2000", GetType(Long))
            .Add("Wednesday2030", GetType(Long))
            .Add("Wednesday2100", GetType(Long))
            ' Thursday block: the same 33 half-hour start times.
            .Add("Thursday0500", GetType(Long))
            .Add("Thursday0530", GetType(Long))
            .Add("Thursday0600", GetType(Long))
            .Add("Thursday0630", GetType(Long))
            .Add("Thursday0700", GetType(Long))
            .Add("Thursday0730", GetType(Long))
            .Add("Thursday0800", GetType(Long))
            .Add("Thursday0830", GetType(Long))
            .Add("Thursday0900", GetType(Long))
            .Add("Thursday0930", GetType(Long))
            .Add("Thursday1000", GetType(Long))
            .Add("Thursday1030", GetType(Long))
            .Add("Thursday1100", GetType(Long))
            .Add("Thursday1130", GetType(Long))
            .Add("Thursday1200", GetType(Long))
            .Add("Thursday1230", GetType(Long))
            .Add("Thursday1300", GetType(Long))
            .Add("Thursday1330", GetType(Long))
            .Add("Thursday1400", GetType(Long))
            .Add("Thursday1430", GetType(Long))
            .Add("Thursday1500", GetType(Long))
            .Add("Thursday1530", GetType(Long))
            .Add("Thursday1600", GetType(Long))
            .Add("Thursday1630", GetType(Long))
            .Add("Thursday1700", GetType(Long))
            .Add("Thursday1730", GetType(Long))
            .Add("Thursday1800", GetType(Long))
            .Add("Thursday1830", GetType(Long))
            .Add("Thursday1900", GetType(Long))
            .Add("Thursday1930", GetType(Long))
            .Add("Thursday2000", GetType(Long))
            .Add("Thursday2030", GetType(Long))
            .Add("Thursday2100", GetType(Long))
            ' Friday block: the final day in the layout.
            .Add("Friday0500", GetType(Long))
            .Add("Friday0530", GetType(Long))
            .Add("Friday0600", GetType(Long))
            .Add("Friday0630", GetType(Long))
            .Add("Friday0700", GetType(Long))
            .Add("Friday0730", GetType(Long))
            .Add("Friday0800", GetType(Long))
            .Add("Friday0830", GetType(Long))
            .Add("Friday0900", GetType(Long))
            .Add("Friday0930", GetType(Long))
            .Add("Friday1000", GetType(Long))
            .Add("Friday1030", GetType(Long))
            .Add("Friday1100", GetType(Long))
            .Add("Friday1130", GetType(Long))
            .Add("Friday1200", GetType(Long))
            .Add("Friday1230", GetType(Long))
            .Add("Friday1300", GetType(Long))
            .Add("Friday1330", GetType(Long))
            .Add("Friday1400", GetType(Long))
            .Add("Friday1430", GetType(Long))
            .Add("Friday1500", GetType(Long))
            .Add("Friday1530", GetType(Long))
            .Add("Friday1600", GetType(Long))
            .Add("Friday1630", GetType(Long))
            .Add("Friday1700", GetType(Long))
            .Add("Friday1730", GetType(Long))
            .Add("Friday1800", GetType(Long))
            .Add("Friday1830", GetType(Long))
            .Add("Friday1900", GetType(Long))
            .Add("Friday1930", GetType(Long))
            .Add("Friday2000", GetType(Long))
            .Add("Friday2030", GetType(Long))
            ' 2100 is the last column. No Saturday or Sunday columns are defined, so weekend slots
            ' have no place in this table.
            .Add("Friday2100", GetType(Long))
        End With
        ' The table has columns only and no rows; any counts must be added by the caller.
        Return table
    End Function
End Class
