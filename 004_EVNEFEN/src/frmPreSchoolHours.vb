' Takes a start and end year-week, shows the dates they cover, and builds the PreSchool Hours
' report from them. Load fills both boxes with the week before the centre's current week, and each
' TextChanged handler validates its box and refreshes its date label. Print queries the hours for
' the range, walks the rows sorted by week and child, and sums hours per weekday into one report
' row per week-and-child group. The filled dataset, with a from/to header row, is bound to the
' report, which is shown in a modal viewer.
Imports MySql.Data.MySqlClient

Public Class frmPreSchoolHours
    Private Sub frmPreSchoolHours_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Default for text box, one week before current yw
        txtStartYW.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        ' The labels are set after both text boxes because setting Text fires the TextChanged
        ' handlers. The end handler writes Monday plus six days, and these lines overwrite the
        ' handlers' results.
        txtEndYW.Text = txtStartYW.Text
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtStartYW.Text))
    End Sub

    Private Sub txtStartYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message waits until more than three characters are typed; shorter invalid text
            ' only clears the label.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        ' After an edit the label shows the week's Monday, as on load.
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
    End Sub

    Private Sub txtEndYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        ' The end label shows six days after the week's Monday, the last day of the chosen week.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Both boxes must hold valid year-weeks; otherwise nothing is built and the message at the
        ' end is shown.
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = True AndAlso clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = True Then
            Dim startYW As Integer = CInt(NumCheck(txtStartYW.Text))
            Dim EndYW As Integer = CInt(NumCheck(txtEndYW.Text))
            Dim wkCount As Integer = 0
            ProgressBar1.Visible = True
            ' Maximum is End minus Start plus one, a plain integer span, and at least one. For
            ' example, 1201 and 1204 give 4.
            ProgressBar1.Maximum = Math.Max(1, EndYW - startYW + 1)
            ' The button stays disabled while the report is built, because the DoEvents calls
            ' below let queued clicks run during the work.
            btnPrint.Enabled = False
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            lblProgress.Visible = True
            Dim dsStatReport As New dsStats_AttendancesReport
            dsStatReport.dtCentreDetails.Clear()
            ' The centre details table is filled alongside the hours so the bound report has the
            ' centre's record.
            Vars.gblDBConnector.FillDataTable(dsStatReport.dtCentreDetails, "select * from CentreDetails")
            ' One ReportData row carries the range labels: the start week's Monday and the end
            ' week's Monday plus six days, formatted as day, short month and four-digit year, each
            ' followed by its year-week in brackets.
            Dim FromToDates As dsStats_AttendancesReport.ReportDataRow = dsStatReport.ReportData.NewRow
            FromToDates.FromDate = GetMondayDateFromYW(txtStartYW.Text).ToString("dd MMM yyyy")
            FromToDates.FromYW = "(" & txtStartYW.Text & ")"
            FromToDates.ToDate = GetMondayDateFromYW(txtEndYW.Text).AddDays(6).ToString("dd MMM yyyy")
            FromToDates.ToYW = "(" & txtEndYW.Text & ")"
            dsStatReport.ReportData.AddReportDataRow(FromToDates)
            Dim drData As dsStats_AttendancesReport.dtPreSchoolHoursRow = Nothing
            wkCount = startYW

            lblProgress.Text = Str(wkCount)

            Dim sSql As String
            ' PreSchool centres read Transactions joined on integer IDs, and other centres read
            ' AccountTransactions joined on Guid columns. Both queries return the same columns, so
            ' the loop below works on either. The ORDER BY on week, surname and first name keeps
            ' each week-and-child group in consecutive rows, which the grouping below depends on.
            If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then 'Family Based Centre
                sSql = " SELECT Transactions.YearWeek, concat_ws(' ',Ucase(Trim(SurName)),Trim(FirstName)) as ChildFullName, Children.Visible, " _
                & "Transactions.Amount, Transactions.PreSchoolIndicator, Transactions.PreSchoolHours, Transactions.EntryType, " _
                & "Transactions.TransDate, Classifications.Name " _
                & " FROM ((Sessions INNER JOIN Transactions ON Sessions.ID = Transactions.EntryID) INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) INNER JOIN Children ON Transactions.ChildID = Children.ID " _
                & " WHERE YearWeek Between  '" & txtStartYW.Text & "' " _
                & " and '" & txtEndYW.Text & "' ORDER BY Transactions.YearWeek, Children.Surname, Children.FirstName "
            Else
                sSql = " SELECT AccountTransactions.YearWeek, concat_ws(' ',Ucase(Trim(SurName)),Trim(FirstName)) as ChildFullName, Children.Visible, " _
                & "AccountTransactions.Amount, AccountTransactions.PreSchoolIndicator, AccountTransactions.PreSchoolHours, AccountTransactions.EntryType, " _
                & "AccountTransactions.TransDate, Classifications.Name " _
                & " FROM ((Sessions INNER JOIN AccountTransactions ON Sessions.SessionsGuid = AccountTransactions.EntryGuid) INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid " _
                & " WHERE YearWeek Between  '" & txtStartYW.Text & "' " _
                & " and '" & txtEndYW.Text & "' ORDER BY AccountTransactions.YearWeek, Children.Surname, Children.FirstName "
            End If
            Application.DoEvents()

            Dim ds As DataTable = Vars.gblDBConnector.GetDataTable(sSql)
            Dim intMon As Decimal = 0
            Dim intTue As Decimal = 0
            Dim intWed As Decimal = 0
            Dim intThu As Decimal = 0
            Dim intFri As Decimal = 0
            Dim intTotal As Decimal = 0
            Dim YWOld = ""
            Dim nameOld = ""
            For Each dr As DataRow In ds.Rows

                ' The first row seeds the group keys so no empty group is written before it. With
                ' no rows the loop never runs, and no row is written after it.
                If YWOld = "" Then
                    YWOld = CStr(dr.Item("YearWeek"))
                    nameOld = CStr(dr.Item("ChildFullName") & If(dr.Item("Visible") = True, "", " (Deleted)"))
                End If

                ' The bar shows how far through the weeks the rows have reached, clamped to its
                ' range. For example, start 1201 and a row in 1203 give a value of 3.
                wkCount = NumCheck(dr.Item("YearWeek"))
                lblProgress.Text = Str(wkCount)
                ProgressBar1.Value = Math.Max(0, Math.Min(ProgressBar1.Maximum, wkCount - startYW + 1))
                Application.DoEvents()

                ' A group is keyed by week and display name, and the name gains " (Deleted)" when
                ' the child is not visible. On a change of key, the sums so far are written under
                ' the old key, then reset, and the new key is taken from this row. On the first
                ' row the keys were just seeded from it, so nothing is written there.
                If YWOld <> dr.Item("YearWeek") Or nameOld <> (dr.Item("ChildFullName") & If(dr.Item("Visible") = True, "", " (Deleted)")) Then
                    drData = dsStatReport.dtPreSchoolHours.NewRow
                    drData.Item("YearWeek") = YWOld
                    drData.Item("ChildName") = nameOld
                    drData.Item("Mon") = intMon
                    drData.Item("Tue") = intTue
                    drData.Item("Wed") = intWed
                    drData.Item("Thu") = intThu
                    drData.Item("Fri") = intFri
                    drData.Item("WeeklyTotal") = intTotal
                    dsStatReport.Tables("dtPreSchoolHours").Rows.Add(drData)
                    intMon = 0
                    intTue = 0
                    intWed = 0
                    intThu = 0
                    intFri = 0
                    intTotal = 0
                    YWOld = CStr(dr.Item("YearWeek"))
                    nameOld = CStr(dr.Item("ChildFullName") & If(dr.Item("Visible") = True, "", " (Deleted)"))
                End If

                ' A weekday column sums the hours of all rows for that day.
                ' Days other than Mon to Fri fall through and count only in the weekly total.
                Select Case Vars.GetDayOfWeek(CDate(dr.Item("TransDate")))
                    Case "Mon"
                        intMon += DecCheck(dr.Item("PreSchoolHours"))
                    Case "Tue"
                        intTue += DecCheck(dr.Item("PreSchoolHours"))
                    Case "Wed"
                        intWed += DecCheck(dr.Item("PreSchoolHours"))
                    Case "Thu"
                        intThu += DecCheck(dr.Item("PreSchoolHours"))
                    Case "Fri"
                        intFri += DecCheck(dr.Item("PreSchoolHours"))
                End Select
                intTotal += DecCheck(dr.Item("PreSchoolHours"))
            Next

            ' The last group is never followed by a change of key, so its sums are written here.
            If YWOld <> "" Then
                drData = dsStatReport.dtPreSchoolHours.NewRow
                drData.Item("YearWeek") = YWOld
                drData.Item("ChildName") = nameOld
                drData.Item("Mon") = intMon
                drData.Item("Tue") = intTue
                drData.Item("Wed") = intWed
                drData.Item("Thu") = intThu
                drData.Item("Fri") = intFri
                drData.Item("WeeklyTotal") = intTotal
                dsStatReport.Tables("dtPreSchoolHours").Rows.Add(drData)
            End If

            startYW += 1

            ' The progress display is hidden and the button re-enabled before the report opens.
            ProgressBar1.Visible = False
            lblProgress.Visible = False
            btnPrint.Enabled = True
            Dim rpStatPreSchoolHours As New crtStatPreSchoolHours
            rpStatPreSchoolHours.SetDataSource(dsStatReport)
            Dim viewer As New frmReportsViewer(rpStatPreSchoolHours, "PreSchool Hours")
            ' The formula text wraps the name in single quotes, so any quote inside the name is
            ' removed; otherwise it would end the string early.
            rpStatPreSchoolHours.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
            rpStatPreSchoolHours.DataDefinition.FormulaFields("txtReportHeading").Text = "'PreSchool Hours Report'"
            ' With Show Children unchecked, Section3 and the group header are suppressed and
            ' blnPrintYearWeek gets "True". When it is checked, both sections print and the
            ' formula gets "False".
            rpStatPreSchoolHours.Section3.SectionFormat.EnableSuppress = Not chkShowChildren.Checked
            rpStatPreSchoolHours.GroupHeaderSection1.SectionFormat.EnableSuppress = Not chkShowChildren.Checked
            rpStatPreSchoolHours.DataDefinition.FormulaFields("blnPrintYearWeek").Text = CStr(Not chkShowChildren.Checked)
            ' ShowDialog blocks until the viewer is closed, and only then is the viewer disposed.
            viewer.ShowDialog()
            viewer.Dispose()
        Else
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
        End If
    End Sub
End Class
