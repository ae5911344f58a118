' Builds and shows a two-week bookings report for the year-week typed into txtWeekNo. Load and the
' TextChanged handler pass that week to clsCCSCalculator.GetWeeksCycle and keep its first two
' entries in YearWeek1 and YearWeek2. Print, the heading text and the SQL filter all read that
' shared range. Print checks the week, calls CreateReportData to refill dtReportDataTable with one
' row per child, binds the table to a crtBookingsVsEntitlements report and shows it in a modal
' viewer.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class CtrlBookingsVsEntitlements
    Implements IPrint

    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Replaced with a new WeeklyHoursDataTable on each CreateReportData call, so a report never
    ''' carries rows from an earlier print.
    ''' </summary>
    Dim dtReportDataTable As DataTable

    Dim MondaysDate As Date

    ''' <summary>
    ''' Print checks only txtWeekNo, so these must already match it; the TextChanged handler resets
    ''' them for each valid entry.
    ''' </summary>
    Dim YearWeek1 As String
    Dim YearWeek2 As String


    Private Sub CtrlBookingsVsEntitlements_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Assigning Text raises TextChanged, so the week labels are also filled here once the
        ' current week is valid.
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(Today.Date)
        Dim aWeeks As List(Of String) = clsCCSCalculator.GetWeeksCycle(txtWeekNo.Text)
        ' Item(0) and Item(1) need GetWeeksCycle to return at least two entries.
        YearWeek1 = aWeeks.Item(0)
        YearWeek2 = aWeeks.Item(1)
    End Sub

    Public Sub Print() Implements IPrint.Print
        If Len(txtWeekNo.Text) <> 4 OrElse Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If
        CreateReportData()

        Dim report As ReportDocument

        report = New crtBookingsVsEntitlements
        report.SetDataSource(dtReportDataTable)

        ' Crystal formula text needs a quoted string literal, so the centre name is wrapped in
        ' single quotes and any quote inside it is doubled, e.g. Kids' Place becomes 'Kids''
        ' Place'.
        report.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        report.DataDefinition.FormulaFields.Item("SubHeading").Text = "'Bookings Vs Entitlements Report'"
        report.DataDefinition.FormulaFields.Item("SubSubHeading").Text = "'From Year/Week: " & YearWeek1 & "     To Year/Week: " & YearWeek2 & "'"

        Try
            ' ShowDialog blocks until the viewer closes, after which it is disposed; an exception
            ' while building or showing it goes to a message box instead of the caller.
            Dim MyRptViewer As New frmReportsViewer(report, "Bookings Vs Entitlements Report")
            MyRptViewer.ShowDialog()
            MyRptViewer.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        ' Runs on every keystroke, so checking waits until at least four characters are typed;
        ' shorter text is ignored without a message.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            Else
                Dim aWeeks As List(Of String) = clsCCSCalculator.GetWeeksCycle(txtWeekNo.Text)
                YearWeek1 = aWeeks.Item(0)
                YearWeek2 = aWeeks.Item(1)

                MondaysDate = DateCheck(GetMondayDateFromYW(YearWeek1))

                lblFromWeek.Text = "YW: " & YearWeek1 & "   " & CStr(MondaysDate)
                ' The to-label shows the first Monday plus 13 days, the Sunday that ends the
                ' second week: a Monday on the 3rd gives the 16th.
                lblToWeek.Text = "YW: " & YearWeek2 & "   " & CStr(DateAdd(DateInterval.Day, 13.0, MondaysDate))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one report row per child by a control break: rows arrive grouped by child, and each
    ''' change of ChildrenGuid adds the finished row and starts a new one. Hours go into the
    ''' Monday-to-Friday columns for YearWeek1 and into the ...2 columns for any other week, while
    ''' WeeklyHours totals every row. A child with 5 hours on a YearWeek1 Monday, 3 on a YearWeek2
    ''' Monday and 2 on a Saturday ends with MonHours 5, MonHours2 3, WeeklyHours 10.
    ''' </summary>
    Private Sub CreateReportData()

        Dim ChildrenCount As Integer = 0
        Dim lstrChildGuid As String
        Dim ldtChildHours As DataTable
        Dim lstrSQL As String
        Dim lHoursRow As dsReportsRolls.WeeklyHoursRow
        Dim lHoursRow2 As dsReportsRolls.WeeklyHoursRow
        Dim ldtSessionDate As Date
        ' The empty Guid string means no child has started yet, so the first data row adds no
        ' empty output row.
        lstrChildGuid = (Guid.Empty).ToString()

        dtReportDataTable = New dsReportsRolls.WeeklyHoursDataTable

        ' Reads EntryType 2 transactions in the week range for visible children; ordering ends
        ' with ChildrenGuid within the name sort, which keeps each child's rows together for the
        ' loop.
        lstrSQL = " Select AccountTransactions.YearWeek, AccountTransactions.EntryType, " &
                    "AccountTransactions.TransDate, Weekday(AccountTransactions.TransDate) As DayOfWeekNo, " & _
                    "Classifications.Name As ClassName, Sessions.Hours, " & _
                    "      concat_ws(' ',Surname, Firstname) AS ChildsFullName, " &
                         "Children.ChildrenGuid, Children.ChildEstimatedHours, Children.ChildEstimatedPercentage " &
                    " From Children INNER Join ((AccountTransactions INNER Join Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) " &
                        "INNER Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                    " WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek between '" & YearWeek1 & "' and '" & YearWeek2 & "' " &
                    " and Children.Visible = True " &
                    " ORDER BY Children.Surname, Children.FirstName, Children.ChildrenGuid, AccountTransactions.YearWeek "

        ldtChildHours = gblDBConnector.GetDataTable(lstrSQL)

        ' Placeholders until the first child appears; with no query rows neither is added and the
        ' table stays empty.
        lHoursRow = dtReportDataTable.NewRow()
        lHoursRow2 = dtReportDataTable.NewRow()

        For Each aChild As System.Data.DataRow In ldtChildHours.Rows
            ' The weekday comes from this parsed TransDate, not from the DayOfWeekNo column.
            Date.TryParse(aChild.Item("TransDate").ToString, ldtSessionDate)

            If lstrChildGuid <> aChild.Item("ChildrenGuid") Then
                If lstrChildGuid <> (Guid.Empty).ToString() Then
                    dtReportDataTable.Rows.Add(lHoursRow)
                End If
                lHoursRow = dtReportDataTable.NewRow()
                ' ClassName and YearWeek come from the child's first row only; later rows do not
                ' change them.
                lHoursRow.Item("ClassName") = aChild.Item("ClassName")
                lHoursRow.Item("ChildsFullName") = aChild.Item("ChildsFullName")
                lHoursRow.Item("YearWeek") = aChild.Item("YearWeek")
                lHoursRow.Item("ChildrenGuid") = aChild.Item("ChildrenGuid")
                lHoursRow.Item("GovHours") = aChild.Item("ChildEstimatedHours")
                lHoursRow.Item("GovPercentage") = aChild.Item("ChildEstimatedPercentage")
                lstrChildGuid = aChild.Item("ChildrenGuid")
                ' Zeroing the day columns lets the sums below add to them without meeting DBNull.
                lHoursRow.Item("MonHours") = 0
                lHoursRow.Item("TueHours") = 0
                lHoursRow.Item("WedHours") = 0
                lHoursRow.Item("ThuHours") = 0
                lHoursRow.Item("FriHours") = 0
                lHoursRow.Item("MonHours2") = 0
                lHoursRow.Item("TueHours2") = 0
                lHoursRow.Item("WedHours2") = 0
                lHoursRow.Item("ThuHours2") = 0
                lHoursRow.Item("FriHours2") = 0


                lHoursRow.Item("WeeklyHours") = 0
                ChildrenCount = ChildrenCount + 1

            End If
            ' Any week in range other than YearWeek1 counts as the second week.
            If String.Format("{0}", aChild.Item("YearWeek")) = YearWeek1 Then
                Select Case ldtSessionDate.DayOfWeek
                    Case DayOfWeek.Monday
                        lHoursRow.Item("MonHours") = lHoursRow.Item("MonHours") + aChild.Item("Hours")
                    Case DayOfWeek.Tuesday
                        lHoursRow.Item("TueHours") = lHoursRow.Item("TueHours") + aChild.Item("Hours")
                    Case DayOfWeek.Wednesday
                        lHoursRow.Item("WedHours") = lHoursRow.Item("WedHours") + aChild.Item("Hours")
                    Case DayOfWeek.Thursday
                        lHoursRow.Item("ThuHours") = lHoursRow.Item("ThuHours") + aChild.Item("Hours")
                    Case DayOfWeek.Friday
                        lHoursRow.Item("FriHours") = lHoursRow.Item("FriHours") + aChild.Item("Hours")
                    ' Weekend sessions fill no day column but still count in WeeklyHours.
                    Case DayOfWeek.Sunday
                    Case DayOfWeek.Saturday
                End Select
            Else
                Select Case ldtSessionDate.DayOfWeek
                    Case DayOfWeek.Monday
                        lHoursRow.Item("MonHours2") = lHoursRow.Item("MonHours2") + aChild.Item("Hours")
                    Case DayOfWeek.Tuesday
                        lHoursRow.Item("TueHours2") = lHoursRow.Item("TueHours2") + aChild.Item("Hours")
                    Case DayOfWeek.Wednesday
                        lHoursRow.Item("WedHours2") = lHoursRow.Item("WedHours2") + aChild.Item("Hours")
                    Case DayOfWeek.Thursday
                        lHoursRow.Item("ThuHours2") = lHoursRow.Item("ThuHours2") + aChild.Item("Hours")
                    Case DayOfWeek.Friday
                        lHoursRow.Item("FriHours2") = lHoursRow.Item("FriHours2") + aChild.Item("Hours")
                    Case DayOfWeek.Sunday
                    Case DayOfWeek.Saturday
                End Select

            End If
            lHoursRow.Item("WeeklyHours") = lHoursRow.Item("WeeklyHours") + aChild.Item("Hours")

        Next

        ' Adds the last child, which no later change of guid would add.
        If lstrChildGuid <> (Guid.Empty).ToString() Then
            dtReportDataTable.Rows.Add(lHoursRow)
        End If

    End Sub

End Class
