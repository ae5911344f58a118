' Lets the user pick a year-week range and, optionally, classes and sessions, then builds a weekly
' attendance report from fee transactions. OnLoad fills the class list and sets both weeks to the
' current one, and the two TextChanged handlers keep the date labels in step with the typed weeks.
' btnPrint_Click chooses the AccountTransactions query or the Transactions query from the ending
' week. It then folds the sorted result into dtAttendances rows of per-day totals, sets the
' report's formula fields and section suppression to match the chosen grouping, and shows it in
' frmReportsViewer.
Imports MySql.Data.MySqlClient

Public Class frmAttendanceByClassReport
    ''' <summary>
    ''' Holds the "Class" table that feeds lbClasses. btnPrint_Click declares its own local ds of
    ''' the report dataset type, which hides this field there.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Loads only visible classifications of the class type, sorted by name. Each list item is a
    ''' DataRowView, so later code reads ClassificationsGuid or ID straight from the selected items.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim lObjDataTable As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  and Visible = True  order by Name")
        lObjDataTable.TableName = "Class"
        ds.Tables.Add(lObjDataTable)
        lbClasses.DataSource = lObjDataTable
        lbClasses.DisplayMember = "Name"
        ' Start and end both default to the current week, so a report printed without edits covers
        ' one week: the start label shows the date for that week and the end label shows six days
        ' later.
        Dim lDate As Date = Today
        txtStartYW.Text = clsYearWeekDates.GetYWFromDate(lDate)
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        txtEndYW.Text = clsYearWeekDates.GetYWFromDate(lDate)
        lblEndDate.Text = GetMondayDateFromYW(txtEndYW.Text).AddDays(6)
        lblProgress.Text = ""
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' The message waits until more than three characters are typed, so a partly typed week
            ' only blanks the label instead of interrupting each keystroke.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        ' Adding zero days only turns the checked date into the label text. The end handler uses
        ' the same expression with six days to show the last day of the range.
        lblStartDate.Text = DateAdd(DateInterval.Day, 0, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    ''' <summary>
    ''' Both weeks must be valid and in order before any SQL is built, and the class-selection check
    ''' can still stop the print before the query runs.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' if "true" use account transactions table else use transaction table.
        Dim blnChanged As Boolean = True
        If Not (clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) AndAlso clsYearWeekDates.ValidateYearWeek(txtStartYW.Text)) Then
            MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            Exit Sub
        End If
        ' Weeks are compared as text. With equal-length values such as "1826" and "1827", this
        ' matches numeric order.
        If txtStartYW.Text > txtEndYW.Text Then
            MsgBox("Please check Starting  - Ending Weeks", vbOKOnly, "Really?")
            Exit Sub
        End If
        ' this date 1/8/2017 is when we changed to just holding ABS instead of ABS-I in the transaction table :)
        If txtEndYW.Text < "1827" Then
            ' An ending week below "1827" switches every later step to the Transactions table and
            ' integer IDs. For example, an end week of "1826" reads Transactions, while "1827" or
            ' later reads AccountTransactions with Guid keys for the whole range, including
            ' earlier start weeks.
            blnChanged = False
        End If
        Dim sql As String = ""

        If blnChanged Then
            ' this is the code for after 2017. 
            sql = " Select T.YearWeek, T.TransDate, T.EntryType, T.ISCaseID, T.SessionType, T.ChildGuid, T.Amount, " &
                  "Classifications.Name As ClassName, Sessions.Name As SessionName, Children.Surname, Children.FirstName, Children.Visible  From Children " &
                  "Left Join ((AccountTransactions as T " &
                  "Left Join Sessions On T.EntryGuid = Sessions.SessionsGuid) Left Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = T.ChildGuid "
            ' Only fee entries with FeeGenerated set are read, and Between makes both year-week
            ' bounds inclusive.
            sql += " WHERE T.YearWeek Between '" & txtStartYW.Text & "' And '" & txtEndYW.Text & "' AND T.EntryType = " & EntryTypes.Fees & " And T.EntryType = " & EntryTypes.Fees & " And FeeGenerated = True "
            ' Absence here is its own Absent column, so excluding absences takes a single filter
            ' rather than a list of session types.
            If Not chkIncludeABS.Checked Then
                sql &= " and T.Absent = 0 "
            End If
            Dim strClasses As String = ""
            If chkShowByClass.Checked Then
                For Each rowClasses As DataRowView In lbClasses.SelectedItems
                    ' Guids are quoted and comma-separated, and the trailing comma is trimmed
                    ' afterwards; for example, two selections give 'g1','g2'.
                    strClasses = strClasses & "'" & rowClasses("ClassificationsGuid") & "',"
                Next
                strClasses = strClasses.TrimEnd(",")
                ' Selecting every class adds no filter at all. Selecting none stops with a message
                ' before the query runs.
                If lbClasses.SelectedItems.Count = lbClasses.Items.Count Then
                    strClasses = ""   ' then they want all so no need to put it in the sql
                Else
                    If Trim(strClasses) = "" Then
                        MsgBox("No Classes Selected", vbExclamation, "Missing Something ?")
                        Exit Sub
                    End If
                    sql &= " and Classifications.ClassificationsGuid in (" & strClasses & ")"
                End If
            End If
            sql += " ORDER BY T.YearWeek, Classifications.Name, Sessions.Name "
        Else
            ' and this is the code for before 2017. 
            sql = " Select Transactions.YearWeek, Transactions.TransDate, Transactions.EntryType, Transactions.ISCaseID, Transactions.SessionType, Transactions.ChildID, Transactions.Amount, " &
                  "Classifications.Name As ClassName, Sessions.Name As SessionName, Children.Surname, Children.FirstName, Children.Visible  From Children " &
                  "INNER Join ((Transactions INNER Join Sessions On Transactions.EntryID = Sessions.ID) INNER Join Classifications On Sessions.ClassID = Classifications.ID) ON Children.ID = Transactions.ChildID "
            ' ISS regular and ISS absence session types are always left out on this path, and
            ' FeeGenerated is tested against -1.
            sql += " WHERE Transactions.YearWeek Between '" & txtStartYW.Text & "' And '" & txtEndYW.Text & "' AND Transactions.EntryType = " & EntryTypes.Fees & " And Transactions.EntryType = " & EntryTypes.Fees & " and Transactions.SessionType <> 'ISS Regular Hrs' and Transactions.SessionType <> 'ISS Absence' " &
                " AND FeeGenerated = -1 "
            If Not chkIncludeABS.Checked Then
                ' Absences in this table are marked only by session type, so excluding them means
                ' excluding each absence session type by name.
                sql &= " and Transactions.SessionType <> 'Hrs Additional Absence' " &
                " and Transactions.SessionType <> 'Hrs Absence' " &
                " and Transactions.SessionType <> 'Hrs Additional Absence' "
            End If
            Dim strClasses As String = ""
            If chkShowByClass.Checked Then
                For Each rowClasses As DataRowView In lbClasses.SelectedItems
                    ' IDs are numeric, so they go in unquoted. Unlike the Guid path, selecting
                    ' every class still adds the full IN list.
                    strClasses = strClasses & rowClasses("ID") & ","
                Next
                strClasses = strClasses.TrimEnd(",")
                If Trim(strClasses) = "" Then
                    MsgBox("No Classes Selected", vbExclamation, "Missing Something ?")
                    Exit Sub
                End If
                sql &= " and Classifications.ID in (" & strClasses & ")"
            End If
            sql += " ORDER BY Transactions.YearWeek, Classifications.Name, Sessions.Name "
        End If
        ' The loop below depends on the ORDER BY: rows arrive grouped by week, then class, then
        ' session, so a change in any of these starts a new output row.
        Dim dt As DataTable = gblDBConnector.GetDataTable(sql)
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = dt.Rows.Count
        ProgressBar1.Value = 0
        Dim ds As New dsStats_AttendancesReport
        Dim objRow As dsStats_AttendancesReport.dtAttendancesRow = Nothing
        Dim strYearWeek As String = ""
        Dim strClass As String = ""
        Dim strSession As String = ""
        Dim blnYearWeekChange As Boolean = False
        Dim blnClassChange As Boolean = False
        Dim blnSessionChange As Boolean = False
        Dim blnNewRow As Boolean = True
        Dim blnChildCounted As Boolean = False
        ' Records each child once per week across the whole report. TotalChildren therefore counts
        ' a child only on the first transaction found for them in that week, even when later rows
        ' of that week fall under another class.
        Dim lobjTable As DataTable = ds.Tables("dtWeekChildCounter")
        Dim decIncrement As Decimal = 0
        For Each row As DataRow In dt.Rows
            ProgressBar1.Increment(1)
            ' A new week forces a new row whatever the class. Class is compared only within the
            ' same week, and session only when sessions are shown. On the first row strYearWeek is
            ' empty, so any non-empty YearWeek starts a row and objRow is set before use.
            If strYearWeek <> row("YearWeek") Then
                blnYearWeekChange = True
            Else
                blnYearWeekChange = False
                If strClass <> dbNullCheck(row("ClassName")) Then
                    blnClassChange = True
                Else
                    blnClassChange = False
                    ' With sessions hidden, blnSessionChange is never set and stays False, so all
                    ' sessions of a class share one row.
                    If chkShowSessions.Checked Then
                        If strSession <> dbNullCheck(row("SessionName")) Then
                            blnSessionChange = True
                        Else
                            blnSessionChange = False
                        End If
                    End If
                End If
            End If
            ' this is where we use the two "if" types - one for after 1/8/2017 and one for before 2017
            If blnChanged Then
                ' after 2017.
                blnChildCounted = False
                ' YearWeek goes into the filter unquoted and the Guid goes in quoted. A match
                ' means this child was already counted for the week.
                If lobjTable.Select("YearWeek = " & row("YearWeek") & " and  ChildGuid = '" & row("ChildGuid") & "'").Length = 0 Then
                    Dim newRow As DataRow = lobjTable.NewRow
                    newRow("YearWeek") = row("YearWeek")
                    newRow("ChildGuid") = row("ChildGuid")
                    lobjTable.Rows.Add(newRow)
                    blnChildCounted = True
                Else
                    blnChildCounted = False
                End If
            Else
                ' before 2017.
                blnChildCounted = False
                If lobjTable.Select("YearWeek = " & row("YearWeek") & " and  ChildID = " & row("ChildID")).Length = 0 Then
                    Dim newRow As DataRow = lobjTable.NewRow
                    newRow("YearWeek") = row("YearWeek")
                    newRow("ChildID") = row("ChildID")
                    lobjTable.Rows.Add(newRow)
                    blnChildCounted = True
                Else
                    blnChildCounted = False
                End If
            End If
            ' Every counter starts at zero so the += steps below can add to it. blnNewRow holds
            ' back adding the row until it gets its first dated transaction.
            If blnYearWeekChange Or blnClassChange Or blnSessionChange Then
                'BUT if there is any change to yw, class or session then must be a new row...
                objRow = ds.dtAttendances.NewRow
                objRow.Mon = 0
                objRow.Tue = 0
                objRow.Wed = 0
                objRow.Thu = 0
                objRow.Fri = 0
                objRow.Sat = 0
                objRow.Sun = 0
                objRow.TotalChildren = 0
                objRow.TotalAttendances = 0
                objRow.Cost = 0
                blnNewRow = True
            End If
            ' These fields are overwritten on every input row, so a row keeps the names and child
            ' of its last transaction. strYearWeek, strClass and strSession are then taken from it
            ' for the next comparison.
            objRow.YearWeek = row("YearWeek").ToString
            objRow.ClassName = row("ClassName").ToString
            objRow.SessionName = row("SessionName").ToString
            objRow.ChildsFullName = row("Surname") & " " & row("Firstname")

            lblProgress.Text = objRow.YearWeek & "  " & objRow.ClassName
            strYearWeek = objRow.YearWeek
            strClass = objRow.ClassName
            strSession = objRow.SessionName
            Dim lObjDate As Date = DateCheck(row("TransDate"))
            ' A transaction whose date comes back from DateCheck as the zero Date value adds
            ' nothing: no day total, attendance or child. A new row that gets only such
            ' transactions is never added.
            If lObjDate <> #12:00:00 AM# Then
                Dim lDayOfWeek As DayOfWeek = lObjDate.DayOfWeek
                ' Add check for child numbers and $ amounts
                If radioChildNumbers.Checked Then
                    ' Child numbers adds 1 per transaction and dollar value adds the transaction
                    ' Amount. If neither radio is checked, decIncrement keeps its last value,
                    ' which starts at 0.
                    decIncrement = 1
                End If
                If radioDollarValue.Checked Then
                    decIncrement = DecCheck(row("Amount"))
                End If
                ' The day column comes from the transaction date; for example, a Wednesday fee
                ' with Amount 12.50 in dollar mode adds 12.50 to Wed.
                Select Case lDayOfWeek
                    Case DayOfWeek.Monday
                        objRow.Mon += decIncrement
                    Case DayOfWeek.Tuesday
                        objRow.Tue += decIncrement
                    Case DayOfWeek.Wednesday
                        objRow.Wed += decIncrement
                    Case DayOfWeek.Thursday
                        objRow.Thu += decIncrement
                    Case DayOfWeek.Friday
                        objRow.Fri += decIncrement
                    Case DayOfWeek.Saturday
                        objRow.Sat += decIncrement
                    Case DayOfWeek.Sunday
                        objRow.Sun += decIncrement
                End Select
                ' TotalAttendances counts transactions, not children. A child with Monday and
                ' Tuesday fees in one week adds 2 here but only 1 to TotalChildren.
                objRow.TotalAttendances += 1
                If blnChildCounted Then
                    objRow.TotalChildren += 1
                End If
                ' The row is added once, on its first dated transaction. Later transactions change
                ' the same object, which is already in the table.
                If blnNewRow Then
                    ds.dtAttendances.AdddtAttendancesRow(objRow)
                    blnNewRow = False
                End If
            End If
        Next
        Dim rpt As New crtStatAttendanceByClass
        rpt.SetDataSource(ds)
        ' put in all the other info.
        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        rpt.DataDefinition.FormulaFields("txtReportHeading").Text = "'" & "Attendance Report - By Class" & "'"
        ' now any user selection variables
        If chkShowByClass.Checked Then
            rpt.DataDefinition.FormulaFields("txtUserSelection1").Text = "'" & "Display Classes" & "'"
        Else
            rpt.DataDefinition.FormulaFields("txtUserSelection1").Text = "' '"
        End If
        If chkShowSessions.Checked Then
            rpt.DataDefinition.FormulaFields("txtUserSelection2").Text = "'" & "Display Sessions" & "'"
        Else
            rpt.DataDefinition.FormulaFields("txtUserSelection2").Text = "' '"
        End If
        ' When grouping by class, the class group header and footer show, and session headers and
        ' detail lines appear only when sessions are shown. Otherwise only the first group footer
        ' shows, with blnPrintYearWeek set to True.
        If chkShowByClass.Checked Then
            rpt.GroupHeaderSection1.SectionFormat.EnableSuppress = False
            rpt.GroupFooterSection1.SectionFormat.EnableSuppress = False
            rpt.GroupHeaderSection2.SectionFormat.EnableSuppress = True
            rpt.GroupFooterSection2.SectionFormat.EnableSuppress = False
            rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"
            If chkShowSessions.Checked Then
                rpt.GroupHeaderSection2.SectionFormat.EnableSuppress = False
                rpt.DetailSection.SectionFormat.EnableSuppress = False
                rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"
            Else
                rpt.DetailSection.SectionFormat.EnableSuppress = True
            End If
        Else
            rpt.GroupHeaderSection1.SectionFormat.EnableSuppress = True
            rpt.GroupHeaderSection2.SectionFormat.EnableSuppress = True
            rpt.GroupFooterSection1.SectionFormat.EnableSuppress = False
            rpt.GroupFooterSection2.SectionFormat.EnableSuppress = True
            rpt.DetailSection.SectionFormat.EnableSuppress = True
            rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "True"
            rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"
        End If
        ' The viewer is shown modally and disposed once it closes.
        Dim lform As New frmReportsViewer(rpt, "Attendance Report")
        lform.ShowDialog()
        lform.Dispose()
    End Sub

    Private Sub chkShowByClass_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowByClass.CheckedChanged
        ' Session grouping and class selection only take part when grouping by class, so both
        ' controls follow this checkbox.
        chkShowSessions.Visible = chkShowByClass.Checked
        lbClasses.Enabled = chkShowByClass.Checked
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' The button caption doubles as its state: "All" selects every class and becomes "Clear",
        ' and "Clear" deselects them and turns back to "All".
        If butSelectAll.Text = "All" Then
            For lIntCount As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(lIntCount, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For lIntCount As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(lIntCount, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub

End Class
