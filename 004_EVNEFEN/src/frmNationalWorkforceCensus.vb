''' <summary>
''' Counts children by whole years of age for a chosen year-week and shows the counts in a 13-row
''' grid. Editing the week box validates the entry, stores it, and derives the week's
''' Monday-to-Sunday dates. The Recalc button uses those stored values to query children with
''' fee-generated transactions that week, applies the optional filters, and tallies each child's age
''' at the Sunday. Recalc depends on a valid week having been entered first.
''' </summary>
Public Class frmNationalWorkforceCensus

    Private SelectedYearWeek As String
    Private SelectWeekStartDate As Date
    Private SelectWeekEndingDate As Date
    Private Sub frmNationalWorkforceCensus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Text raises TextChanged, which fills the week fields and the date label before
        ' any recalc.
        txtReferenceWeek.Text = "2119"
    End Sub
    Private Sub butRecalc_Click(sender As Object, e As EventArgs) Handles butRecalc.Click
        Dim Criteria As String
        Dim sql As String
        Dim rs As DataTable
        Dim MonthsDiff As Integer

        ' Dropping to zero rows clears old tallies, so a recalc never adds to previous counts.
        DataGridView1.RowCount = 0

        DataGridView1.RowCount = 13

        For i As Integer = 0 To 12
            DataGridView1.Rows.Item(i).Cells(0).Value = i & " - " & (i + 1)
        Next

        ' The loop labels row 12 as "12 - 13", and this replaces it with a catch-all band.
        DataGridView1.Rows.Item(12).Cells(0).Value = "12 and Over"

        Criteria = ""

        ' Each clause starts with " and " so it can be appended after the fixed Where conditions.
        ' An empty Criteria adds no filter.
        If Trim(cmbIndigenous.Text) > "" Then
            Criteria = String.Format(" and IndigenousStatus = '{0}'", Replace(cmbIndigenous.Text, "'", "''"))
        End If

        ' Only "Yes" filters; any other choice includes everyone.
        If Trim(cmbDisabilities.Text) = "Yes" Then
            Criteria = Criteria & " and Disabilities = 'Yes'"
        End If

        If Trim(cmbNonEnglish.Text) = "Yes" Then
            Criteria = Criteria & " and NonEnglishBackground = 'Yes'"
        End If

        sql = String.Format(" Select DISTINCT Children.DOB, Children.ChildrenGuid, Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground  
                         From   AccountTransactions INNER Join Children On AccountTransactions.ChildGUID = Children.ChildrenGUID
                         Where  AccountTransactions.YearWeek = '{0}' And FeeGenerated = True and Children.Visible = True {1} Order by Children.DOB ", Replace(SelectedYearWeek, "'", "''"), Criteria)

        rs = gblDBConnector.GetDataTable(sql)


        For Each row In rs.Rows
            If IsDate(row.item("DOB")) = True Then
                ' Whole years at the week's Sunday: DateDiff counts month boundaries, less one when
                ' the birth day of the month is still to come, and Int
                ' truncates after dividing by 12, so 30 months gives 2 and lands in the "2 - 3"
                ' row.
                MonthsDiff = Int((DateDiff(DateInterval.Month, CDate(row.item("DOB")), SelectWeekEndingDate) - If(CDate(row.item("DOB")).Day > SelectWeekEndingDate.Day, 1, 0)) / 12)
            Else
                Continue For
            End If

            ' Ages of 12 and above share row 12, so an age of 15 also lands there.
            If MonthsDiff > 12 Then
                DataGridView1.Rows.Item(12).Cells(1).Value += 1
            Else
                DataGridView1.Rows.Item(MonthsDiff).Cells(1).Value += 1
            End If
        Next
    End Sub
    Private Sub txtReferenceWeek_TextChanged(sender As Object, e As EventArgs) Handles txtReferenceWeek.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtReferenceWeek.Text) = True Then
            SelectedYearWeek = txtReferenceWeek.Text

            SelectWeekStartDate = GetMondayDateFromYW(SelectedYearWeek)
            ' The Sunday, Monday plus six days, is the date used to work out each child's age.
            SelectWeekEndingDate = DateAdd(DateInterval.Day, 6, SelectWeekStartDate)

            lblDisplayDates.Text = SelectWeekStartDate & " - " & SelectWeekEndingDate
        Else
            ' The warning waits until more than three characters are typed, so a partly typed week
            ' is not reported.
            If txtReferenceWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblDisplayDates.Text = ""
        End If

    End Sub

End Class
