Imports MySql.Data.MySqlClient
''' <summary>
''' Utilisation of each class over a range of weeks: the places filled on each weekday against the
''' places the class offers (its Maximum on every Monday to Friday of the range).
''' </summary>
Public Class frmUtilisation

    Private Sub frmUtilisation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtStartYW.Text = clsYearWeekDates.GetYWFromDate(Today)
        txtEndYW.Text = txtStartYW.Text
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        lblStartDate.Text = ""
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) AndAlso txtStartYW.Text.Length = 4 Then
            lblStartDate.Text = clsYearWeekDates.GetMondayDateFromYW(txtStartYW.Text)
        End If
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        lblEndDate.Text = ""
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) AndAlso txtEndYW.Text.Length = 4 Then
            lblEndDate.Text = clsYearWeekDates.GetMondayDateFromYW(txtEndYW.Text).AddDays(6)
        End If
    End Sub

    Private Sub butCalculate_Click(sender As Object, e As EventArgs) Handles butCalculate.Click
        If txtStartYW.Text.Length <> 4 OrElse txtEndYW.Text.Length <> 4 OrElse
           Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text, txtEndYW.Text) OrElse txtStartYW.Text > txtEndYW.Text Then
            MsgBox("Please check Starting  - Ending Weeks", , "Really?")
            Exit Sub
        End If
        dgvUtilisation.DataSource = CalculateUtilisation(txtStartYW.Text, txtEndYW.Text, chkIncludeABS.Checked)
    End Sub

    ''' <summary>
    ''' One row per class: the percentage of its places filled on each weekday and over the whole
    ''' range. A child booked (EntryType 2, fee generated) in a class on a day fills one place
    ''' however many sessions it has there; absences count unless includeAbsences is False. A class
    ''' with no Maximum has no percentages.
    ''' </summary>
    Friend Function CalculateUtilisation(startYW As String, endYW As String, includeAbsences As Boolean) As DataTable
        Dim Weeks As Integer = CInt(DateDiff(DateInterval.Day, clsYearWeekDates.GetMondayDateFromYW(startYW),
                                             clsYearWeekDates.GetMondayDateFromYW(endYW))) \ 7 + 1
        Dim Booked As New DataTable
        Using conn As MySqlConnection = gblDBConnector.GetDBConnection()
            Dim cmd As MySqlCommand = gblDBConnector.GetCommand(
                "Select Classifications.Name As ClassName, Classifications.Maximum, DayOfWeek(T.TransDate) As DayNo, " &
                "Count(Distinct T.ChildGuid, Date(T.TransDate)) As Places " &
                "From (AccountTransactions As T Inner Join Sessions On T.EntryGuid = Sessions.SessionsGuid) " &
                "Inner Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid " &
                "Where T.EntryType = 2 And T.FeeGenerated = True And T.YearWeek Between @StartYW And @EndYW" &
                If(includeAbsences, "", " And T.Absent = 0") &
                " Group By Classifications.Name, Classifications.Maximum, DayNo Order By Classifications.Name", conn)
            cmd.Parameters.AddWithValue("@StartYW", startYW)
            cmd.Parameters.AddWithValue("@EndYW", endYW)
            gblDBConnector.GetDataAdapter(cmd).Fill(Booked)
        End Using

        Dim Days As String() = {"Mon", "Tue", "Wed", "Thu", "Fri"}
        Dim Result As New DataTable("Utilisation")
        Result.Columns.Add("ClassName", GetType(String))
        Result.Columns.Add("Maximum", GetType(Integer))
        For Each d In Days
            Result.Columns.Add(d, GetType(Decimal))
        Next
        Result.Columns.Add("Utilisation", GetType(Decimal))
        Result.PrimaryKey = {Result.Columns("ClassName")}

        Dim Filled As New Dictionary(Of String, Integer)
        For Each row As DataRow In Booked.Rows
            Dim ClassName As String = row("ClassName").ToString
            Dim Maximum As Integer = CInt(NumCheck(row("Maximum")))
            Dim resultRow As DataRow = Result.Rows.Find(ClassName)
            If resultRow Is Nothing Then
                resultRow = Result.Rows.Add(ClassName, Maximum)
                Filled(ClassName) = 0
                If Maximum > 0 Then
                    For Each d In Days
                        resultRow(d) = 0D
                    Next
                End If
            End If
            ' MySQL numbers the days from Sunday (1), so Monday to Friday are 2 to 6; weekend
            ' bookings have no column and are left out.
            Dim DayNo As Integer = CInt(row("DayNo"))
            If DayNo < 2 OrElse DayNo > 6 OrElse Maximum <= 0 Then Continue For
            resultRow(Days(DayNo - 2)) = Math.Round(CDec(row("Places")) * 100D / (Maximum * Weeks), 1)
            Filled(ClassName) += CInt(row("Places"))
        Next
        For Each resultRow As DataRow In Result.Rows
            If CInt(resultRow("Maximum")) > 0 Then
                resultRow("Utilisation") = Math.Round(Filled(resultRow("ClassName").ToString) * 100D / (CInt(resultRow("Maximum")) * Weeks * 5), 1)
            End If
        Next
        Return Result
    End Function
End Class
