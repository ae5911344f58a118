Imports MySql.Data.MySqlClient
''' <summary>
''' Charts, for each day of a range of weeks, how many children attended and how many were
''' booked but absent: one stacked bar a day, drawn on pnlChart.
''' </summary>
Public Class frmDailyChart

    ''' <summary>
    ''' AttDate, Attended, Absent: one row per day, in date order. Nothing until Display.
    ''' </summary>
    Friend DailyTotals As DataTable

    Private Sub frmDailyChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFromWeek.Text = clsYearWeekDates.GetYWFromDate(Today)
        txtToWeek.Text = txtFromWeek.Text
    End Sub

    Private Sub butDisplay_Click(sender As Object, e As EventArgs) Handles butDisplay.Click
        If txtFromWeek.Text.Length <> 4 OrElse txtToWeek.Text.Length <> 4 OrElse
           Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text, txtToWeek.Text) OrElse txtFromWeek.Text > txtToWeek.Text Then
            MsgBox("Please check Starting  - Ending Weeks", , "Really?")
            Exit Sub
        End If
        lblDateRange.Text = "Dates:  " & clsYearWeekDates.GetMondayDateFromYW(txtFromWeek.Text) & " to " & clsYearWeekDates.GetSundayDateFromYW(txtToWeek.Text)
        ShowDailyChart(txtFromWeek.Text, txtToWeek.Text)
    End Sub

    ''' <summary>
    ''' Counts each child once a day from its bookings (EntryType 2, fee generated) in the weeks: as
    ''' attended unless all its bookings that day are marked absent.
    ''' </summary>
    Friend Sub ShowDailyChart(fromYW As String, toYW As String)
        Dim dt As New DataTable
        Using conn As MySqlConnection = gblDBConnector.GetDBConnection()
            Dim cmd As MySqlCommand = gblDBConnector.GetCommand(
                "Select AttDate, Sum(Attended) As Attended, Count(*) - Sum(Attended) As Absent From " &
                "(Select Date(TransDate) As AttDate, ChildGuid, Max(IfNull(Absent, 0) = 0) As Attended From AccountTransactions " &
                "Where EntryType = 2 And FeeGenerated = True And YearWeek Between @FromYW And @ToYW " &
                "Group By Date(TransDate), ChildGuid) As ChildDays Group By AttDate Order By AttDate", conn)
            cmd.Parameters.AddWithValue("@FromYW", fromYW)
            cmd.Parameters.AddWithValue("@ToYW", toYW)
            gblDBConnector.GetDataAdapter(cmd).Fill(dt)
        End Using
        DailyTotals = dt
        pnlChart.Invalidate()
    End Sub

    Private Sub pnlChart_Paint(sender As Object, e As PaintEventArgs) Handles pnlChart.Paint
        If DailyTotals Is Nothing OrElse DailyTotals.Rows.Count = 0 Then Exit Sub
        Dim Highest As Integer = 1
        For Each row As DataRow In DailyTotals.Rows
            Highest = Math.Max(Highest, CInt(row("Attended")) + CInt(row("Absent")))
        Next
        Dim Area As New Rectangle(10, 25, pnlChart.ClientSize.Width - 20, pnlChart.ClientSize.Height - 50)
        Dim BarWidth As Single = CSng(Area.Width / DailyTotals.Rows.Count)
        Dim PerChild As Single = CSng(Area.Height / Highest)
        For i As Integer = 0 To DailyTotals.Rows.Count - 1
            Dim row As DataRow = DailyTotals.Rows(i)
            Dim x As Single = Area.Left + i * BarWidth + BarWidth * 0.1F
            Dim Attended As Single = CInt(row("Attended")) * PerChild
            Dim Absent As Single = CInt(row("Absent")) * PerChild
            e.Graphics.FillRectangle(Brushes.SteelBlue, x, Area.Bottom - Attended, BarWidth * 0.8F, Attended)
            e.Graphics.FillRectangle(Brushes.Orange, x, Area.Bottom - Attended - Absent, BarWidth * 0.8F, Absent)
            e.Graphics.DrawString(row("Attended") & " / " & row("Absent"), Me.Font, Brushes.Black, x, Area.Bottom - Attended - Absent - 15)
            e.Graphics.DrawString(Format(CDate(row("AttDate")), "ddd dd/MM"), Me.Font, Brushes.Black, x, Area.Bottom + 5)
        Next
        e.Graphics.DrawLine(Pens.Black, Area.Left, Area.Bottom, Area.Right, Area.Bottom)
    End Sub
End Class
