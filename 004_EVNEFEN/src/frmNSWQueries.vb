Imports MySql.Data.MySqlClient
''' <summary>
''' NSW (state government) queries for one reference week: the children booked that week by age,
''' how many of them are indigenous, have a diagnosed disability or a non English speaking
''' background, and the hours they are booked for.
''' </summary>
Public Class frmNSWQueries

    Private SelectedYearWeek As String = ""

    Private Sub frmNSWQueries_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtReferenceWeek.Text = clsCentreDetails.CentreYearWeek
    End Sub

    Private Sub txtReferenceWeek_TextChanged(sender As Object, e As EventArgs) Handles txtReferenceWeek.TextChanged
        SelectedYearWeek = ""
        lblDisplayDates.Text = ""
        If txtReferenceWeek.Text.Length < 4 Then Exit Sub
        If clsYearWeekDates.ValidateYearWeek(txtReferenceWeek.Text) Then
            SelectedYearWeek = txtReferenceWeek.Text
            Dim SelectWeekStartDate As Date = clsYearWeekDates.GetMondayDateFromYW(SelectedYearWeek)
            lblDisplayDates.Text = SelectWeekStartDate & " - " & SelectWeekStartDate.AddDays(6)
        Else
            MsgBox("Not a Valid Week Number", , "Year Week Number")
        End If
    End Sub

    Private Sub butRecalc_Click(sender As Object, e As EventArgs) Handles butRecalc.Click
        If SelectedYearWeek = "" Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            Exit Sub
        End If
        DataGridView1.DataSource = RunQueries(SelectedYearWeek)
    End Sub

    ''' <summary>
    ''' Rows for each whole year of age (at the Sunday ending the week) from 0 to 5, then "6 and
    ''' Over" and a Total. Only visible children with a fee generated booking (EntryType 2) in the
    ''' week are counted, each once; Hours adds up their booked session hours.
    ''' </summary>
    Friend Function RunQueries(yearWeek As String) As DataTable
        Dim WeekEndingDate As Date = clsYearWeekDates.GetMondayDateFromYW(yearWeek).AddDays(6)
        Dim rs As New DataTable
        Using conn As MySqlConnection = gblDBConnector.GetDBConnection()
            Dim cmd As MySqlCommand = gblDBConnector.GetCommand(
                "Select Children.ChildrenGuid, Children.DOB, Children.IndigenousStatus, Children.Disabilities, " &
                "Children.NonEnglishBackground, Sum(T.SessionHours) As Hours " &
                "From AccountTransactions As T Inner Join Children On T.ChildGuid = Children.ChildrenGuid " &
                "Where T.YearWeek = @YearWeek And T.EntryType = 2 And T.FeeGenerated = True And Children.Visible = True " &
                "Group By Children.ChildrenGuid, Children.DOB, Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground", conn)
            cmd.Parameters.AddWithValue("@YearWeek", yearWeek)
            gblDBConnector.GetDataAdapter(cmd).Fill(rs)
        End Using

        Dim Result As New DataTable("NSWQueries")
        Result.Columns.Add("Age", GetType(String))
        Result.Columns.Add("Children", GetType(Integer))
        Result.Columns.Add("Indigenous", GetType(Integer))
        Result.Columns.Add("Disabilities", GetType(Integer))
        Result.Columns.Add("NonEnglish", GetType(Integer))
        Result.Columns.Add("Hours", GetType(Decimal))
        For i As Integer = 0 To 7
            Result.Rows.Add(If(i = 6, "6 and Over", If(i = 7, "Total", i.ToString)), 0, 0, 0, 0, 0D)
        Next

        For Each row As DataRow In rs.Rows
            Dim Age As Integer = 0
            If IsDate(row("DOB")) Then
                Age = CInt(Int(DateDiff(DateInterval.Month, CDate(row("DOB")), WeekEndingDate) / 12))
            End If
            For Each target As DataRow In {Result.Rows(Math.Max(0, Math.Min(Age, 6))), Result.Rows(7)}
                target("Children") += 1
                If frmIndigenousReport.IndigenousStatuses.Contains(row("IndigenousStatus").ToString) Then target("Indigenous") += 1
                If row("Disabilities").ToString = "Yes" Then target("Disabilities") += 1
                If row("NonEnglishBackground").ToString = "Yes" Then target("NonEnglish") += 1
                target("Hours") += DecCheck(row("Hours"))
            Next
        Next
        Return Result
    End Function
End Class
