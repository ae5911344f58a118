' Turns fee transactions for children's sessions over a range of year-week codes into per-weekday
' totals and shows them in a Crystal report, grouped by week and optionally by age group, class
' and session. OnLoad fills the age group list and sets both week boxes to the current week, and
' the TextChanged handlers keep the Monday and Sunday date labels in step with the boxes.
' PrintAgeGroupNumbers runs in a fixed order. It queries the transactions, tags each row with an
' age group from the child's age in months, and sorts and filters the rows with a DataView. It
' then folds the sorted rows into dtAttendances rows at each group break, and finally sets report
' formulas, decimal places and section suppression from the same check boxes. The check box
' handlers make the class option available only under age groups and the session option only under
' classes, and the nested branches in the print step rely on that.
Imports System.DateTime
Imports System.Data
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmAttendanceByAgeGroupReport
    Inherits System.Windows.Forms.Form

    '
    ' Please note: Now totals charges for the week.
    '{AccountTransactions.Amount}
    Private ds As New DataSet

    ''' <summary>
    ''' Runs after the base Load event and lists only visible age groups, by name, so the list box
    ''' offers names that the print step can write into the AgeGroup column. Setting the week boxes
    ''' fires their TextChanged handlers, and the labels are then set again here.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Dim dtAges As DataTable
        dtAges = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.AgeGroupType & " and Visible = True order by Name")
        dtAges.TableName = "Ages"
        ds.Tables.Add(dtAges)

        lbAgeGroup.DataSource = dtAges
        lbAgeGroup.DisplayMember = "Name"

        ' Today is read once, so the start and end boxes get the same week even if the clock
        ' passes midnight between the two lines.
        Dim dtToday As Date = Today
        txtStartYW.Text = clsYearWeekDates.GetYWFromDate(dtToday)
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        txtEndYW.Text = clsYearWeekDates.GetYWFromDate(dtToday)
        ' The end label is the Monday of the end week plus six days, which is that week's Sunday,
        ' so the two labels together span the whole chosen range.
        lblEndDate.Text = GetMondayDateFromYW(txtEndYW.Text).AddDays(6)
        lblProgress.Text = "" 'Label for classes and progress bar.

    End Sub

    ''' <summary>
    ''' Recomputes the start label on every keystroke. Invalid text blanks the label, and the
    ''' message box waits until the text is longer than three characters, so typing "18" stays
    ''' silent.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartYW.TextChanged

        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If

        ' Adding zero days leaves the start label on the Monday of the chosen week.
        lblStartDate.Text = DateAdd(DateInterval.Day, 0, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))

    End Sub

    ''' <summary>
    ''' Works like the start handler, except that the label moves six days on to the Sunday that
    ''' closes the end week.
    ''' </summary>
    Private Sub txtEndYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If

        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))

    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintAgeGroupNumbers()

    End Sub

    ''' <summary>
    ''' Builds everything from scratch on each click, with a new typed dataset and a new report
    ''' object, so nothing carries over between runs. Returns early with a message when either week
    ''' code fails validation or when the start sorts after the end.
    ''' </summary>
    Private Sub PrintAgeGroupNumbers()
        Dim Flag_DB_OKToUseImportantDate As Boolean = True

        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False OrElse clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            Exit Sub
        End If

        ' Week codes are compared as text, character by character; for example "1901" sorts after
        ' "1852".
        If txtStartYW.Text > txtEndYW.Text Then
            MsgBox("Please check Starting  - Ending Weeks", MsgBoxStyle.OkOnly, "Really?")
            Exit Sub
        End If

        ' The end week alone picks the data source. An end code sorting below "1827" reads the
        ' Transactions table joined by integer IDs, and anything else reads AccountTransactions
        ' joined by Guids. The loop reuses this flag to choose ChildID or ChildGuid for the
        ' per-week child tally.
        If txtEndYW.Text < "1827" Then
            Flag_DB_OKToUseImportantDate = False
        End If

        Dim strSQL As String
        If Flag_DB_OKToUseImportantDate = True Then
            ' Reads only fee entries with FeeGenerated set. Rows come back ordered by week, class,
            ' session and date, and the DataView re-sorts them later with age group second.
            strSQL = " SELECT AccountTransactions.YearWeek, Classifications.Name as ClassName, Sessions.Name AS SessionName, Children.DOB, Children.Firstname, Children.Surname, AccountTransactions.TransDate, AccountTransactions.EntryType, AccountTransactions.ISCaseID, AccountTransactions.SessionType, AccountTransactions.ChildGuid, AccountTransactions.Amount "
            strSQL = strSQL & " FROM Children Inner Join ((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGuid "
            ' Apostrophes in the week text are doubled so that the text stays inside the SQL
            ' string literal.
            strSQL = strSQL & " WHERE AccountTransactions.YearWeek Between '" & txtStartYW.Text.Replace("'", "''") & "' And '" & txtEndYW.Text.Replace("'", "''") & "' And AccountTransactions.EntryType = " & EntryTypes.Fees & " AND AccountTransactions.EntryGuid = Sessions.SessionsGuid  AND FeeGenerated = True "
            ' Absences are dropped through the Absent column unless the user asks to include them.
            If chkIncludeABS.Checked = False Then
                strSQL = strSQL & " and AccountTransactions.Absent = 0  "
            End If
            strSQL = strSQL & " ORDER BY AccountTransactions.YearWeek, Classifications.Name, Sessions.Name, AccountTransactions.TransDate"
        Else
            strSQL = " SELECT Transactions.YearWeek, Classifications.Name as ClassName, Sessions.Name AS SessionName, Children.DOB, Children.Firstname, Children.Surname, Transactions.TransDate, Transactions.EntryType, Transactions.ISCaseID, Transactions.SessionType, Transactions.ChildID, Transactions.Amount "
            strSQL = strSQL & " FROM Children Inner Join ((Transactions INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID) INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) ON Children.ID = Transactions.ChildID "
            ' In this source, ISS session types are always left out, and absences are removed by
            ' excluding absence session types rather than by a flag column.
            strSQL = strSQL & " WHERE Transactions.YearWeek Between '" & txtStartYW.Text.Replace("'", "''") & "' And '" & txtEndYW.Text.Replace("'", "''") & "' And Transactions.EntryType = " & EntryTypes.Fees & " And Transactions.SessionType <> 'ISS Regular Hrs' And Transactions.SessionType <> 'ISS Absence' " & "  " & "AND Transactions.EntryID = Sessions.ID  AND FeeGenerated = True "
            If chkIncludeABS.Checked = False Then
                strSQL = strSQL & " and Transactions.SessionType <> 'Hrs Additional Absence' " & " and Transactions.SessionType <> 'Hrs Absence' " & " and Transactions.SessionType <> 'Hrs Additional Absence' "
            End If
            strSQL = strSQL & " ORDER BY Transactions.YearWeek, Classifications.Name, Sessions.Name, Transactions.TransDate"
        End If


        Dim dt01WeeklyTransactions As DataTable
        dt01WeeklyTransactions = gblDBConnector.GetDataTable(strSQL)

        Dim dtAgesDefinitionDT As DataTable
        ' Reads every age-group classification, hidden ones included, unlike the list box. Each
        ' Code must convert with CInt, and the number becomes the upper age bound in months for
        ' that group.
        dtAgesDefinitionDT = gblDBConnector.GetDataTable("Select Code, Name From Classifications Where TypeID = " & TypeOfClassification.AgeGroupType)
        dtAgesDefinitionDT.Columns.Add("intNumberOfMonths", GetType(Integer))
        For Each r As DataRow In dtAgesDefinitionDT.Rows
            r("intNumberOfMonths") = CInt(r("Code"))
        Next

        dt01WeeklyTransactions.Columns.Add("AgeGroup", GetType(String))

        Dim intNumberOfMonths As Integer = 0
        Dim dteDOB As Date = Nothing
        ' Tags every transaction with an age group based on the child's age on the transaction
        ' date, not on today's date.
        For Each r2 As DataRow In dt01WeeklyTransactions.Rows
            dteDOB = DateCheck(r2("DOB"))

            ' A date that is not later than DateTime.MinValue is treated as missing, and the row
            ' is tagged "DOB Not Recorded".
            If dteDOB > DateTime.MinValue Then
                ' DateDiff by month counts calendar month boundaries crossed, not whole months
                ' lived: a DOB of 31 Jan and a TransDate of 1 Feb gives 1.
                intNumberOfMonths = DateDiff(DateInterval.Month, dteDOB, r2("TransDate"))
                Dim str_AgeGroup As String = ""
                ' Picks the group with the smallest month bound that is not below the age. With
                ' codes 24, 36 and 60 and an age of 30, the filter returns 36 then 60, and the
                ' name for 36 is used. An age of 70 matches nothing and falls to "DOB Blank".
                Dim aDataRows() As DataRow = dtAgesDefinitionDT.Select("intNumberOfMonths >= " & intNumberOfMonths, "intNumberOfMonths")
                If aDataRows.Length > 0 Then
                    str_AgeGroup = CStr(aDataRows(0)("Name"))
                Else
                    str_AgeGroup = "DOB Blank"
                End If
                r2("AgeGroup") = str_AgeGroup
            Else
                r2("AgeGroup") = "DOB Not Recorded"
            End If
        Next

        ' Age group sorts right after week, so the break logic in the loop sees each week/age
        ' group/class/session combination as one contiguous run. Age groups sort by name here, not
        ' by month bound.
        Dim dvView As New System.Data.DataView(dt01WeeklyTransactions)
        dvView.Sort = "YearWeek, AgeGroup, ClassName, SessionName, TransDate "

        ' When the age group list is in use and has a selection, only those groups are kept.
        If chkShowByClass.Checked AndAlso lbAgeGroup.SelectedItems.Count > 0 Then
            Dim strAgeFilter As String = ""
            For Each objItem As Object In lbAgeGroup.SelectedItems
                If strAgeFilter <> "" Then
                    strAgeFilter = strAgeFilter & ", "
                End If
                ' Each selected name is quoted with apostrophes doubled for DataView filter
                ' syntax, so two selections give a filter like AgeGroup IN ('A', 'B').
                strAgeFilter = strAgeFilter & "'" & lbAgeGroup.GetItemText(objItem).Replace("'", "''") & "'"
            Next
            ' "DOB Blank" and "DOB Not Recorded" are not list items, so rows with those tags drop
            ' out whenever this filter is applied.
            dvView.RowFilter = "AgeGroup IN (" & strAgeFilter & ")"
        End If

        Dim dt01WeeklyTransactions_SORTED As System.Data.DataTable
        ' ToTable copies the rows in view order with the filter applied, and the break logic below
        ' depends on that order.
        dt01WeeklyTransactions_SORTED = dvView.ToTable()

        ProgressBar1.Visible = True
        ProgressBar1.Maximum = dt01WeeklyTransactions_SORTED.Rows.Count
        ProgressBar1.Value = 0

        ' dtAttendances receives one row per group run, and dtWeekChildCounter holds the per-week
        ' child tally.
        Dim ds_02FillDetailsDB As New dsStats_AttendancesReport

        ' Stays Nothing until the first transaction. That row always differs from the empty
        ' starting week, so a row is created before any field is set.
        Dim dr_02FillDetailsRow As dsStats_AttendancesReport.dtAttendancesRow = Nothing

        ' Keys of the transaction last folded in, compared against each new row to detect a break.
        Dim str_Cur_YearWeek As String = ""
        Dim str_Cur_AgeGroup As String = ""
        Dim str_Cur_ClassName As String = ""
        Dim str_Cur_SessionName As String = ""

        ' These are set only while chkAgeGroups is checked; otherwise they stay False, and only a
        ' change of week starts a new output row.
        Dim Flag_Cur_YearWeek_Change As Boolean = False
        Dim Flag_Cur_AgeGroup_Change As Boolean = False
        Dim Flag_Cur_ClassName_Change As Boolean = False
        Dim Flag_Cur_SessionName_Change As Boolean = False

        ' Marks an output row that has been created but not yet added. It is added once, after its
        ' first transaction is counted, and later transactions change the same row in place.
        Dim Flag_NewWeekRecord As Boolean = True
        Dim IsNew_ChildRecord As Boolean = False
        ' Records each (week, child) pair seen so far in the run. TotalChildren grows only on a
        ' child's first transaction of a week, so later rows of that week under another age group,
        ' class or session do not count the same child again.
        Dim dt_ChildWeeklyCounter_TESTER As Data.DataTable = ds_02FillDetailsDB.Tables("dtWeekChildCounter")
        Dim cur_DayValue As Decimal = 0
        Dim cur_Precision As Short = 0

        Dim txtDayOfWeek As DayOfWeek

        For Each aRow As DataRow In dt01WeeklyTransactions_SORTED.Rows

            ProgressBar1.Increment(1)
            ' The age group break applies whenever age groups are on. Class and session breaks
            ' apply only when those boxes are also checked, so unchecked levels merge into the
            ' enclosing group.
            If chkAgeGroups.Checked = True Then
                If str_Cur_AgeGroup <> aRow("AgeGroup") Then
                    Flag_Cur_AgeGroup_Change = True
                Else
                    Flag_Cur_AgeGroup_Change = False
                End If

                Flag_Cur_ClassName_Change = False
                If chkShowByClass.Checked = True Then
                    If str_Cur_ClassName <> aRow("ClassName") Then
                        Flag_Cur_ClassName_Change = True
                    Else
                        Flag_Cur_ClassName_Change = False
                    End If
                End If

                Flag_Cur_SessionName_Change = False
                If chkShowBySession.Checked = True Then
                    If str_Cur_SessionName <> aRow("SessionName") Then
                        Flag_Cur_SessionName_Change = True
                    Else
                        Flag_Cur_SessionName_Change = False
                    End If
                End If
            End If

            If Flag_DB_OKToUseImportantDate = True Then


                IsNew_ChildRecord = False
                ' No match means this child has not yet appeared in this week, so a tally row is
                ' added and the child counts as new.
                If dt_ChildWeeklyCounter_TESTER.Select("YearWeek = " & aRow("YearWeek") & " and  ChildGuid = '" & aRow("ChildGuid") & "'").Length = 0 Then

                    Dim dr As DataRow = dt_ChildWeeklyCounter_TESTER.NewRow
                    dr("YearWeek") = aRow("YearWeek")
                    dr("ChildGuid") = aRow("ChildGuid")
                    dt_ChildWeeklyCounter_TESTER.Rows.Add(dr)
                    IsNew_ChildRecord = True
                Else
                    IsNew_ChildRecord = False
                End If
            Else
                IsNew_ChildRecord = False
                If dt_ChildWeeklyCounter_TESTER.Select("YearWeek = " & aRow("YearWeek") & " and  ChildID = " & aRow("ChildID")).Length = 0 Then

                    Dim dr As DataRow = dt_ChildWeeklyCounter_TESTER.NewRow
                    dr("YearWeek") = aRow("YearWeek")
                    dr("ChildID") = aRow("ChildID")
                    dt_ChildWeeklyCounter_TESTER.Rows.Add(dr)
                    IsNew_ChildRecord = True
                Else
                    IsNew_ChildRecord = False
                End If
            End If


            ' Any break starts a fresh row with all day and total counters at zero. Rows for week
            ' 1/age A and week 1/age B give two output rows with age groups on, but only one with
            ' them off.
            If str_Cur_YearWeek <> aRow("YearWeek") Or Flag_Cur_AgeGroup_Change Or Flag_Cur_ClassName_Change Or Flag_Cur_SessionName_Change Then
                dr_02FillDetailsRow = CType(ds_02FillDetailsDB.dtAttendances.NewRow, dsStats_AttendancesReport.dtAttendancesRow)

                dr_02FillDetailsRow.Mon = 0
                dr_02FillDetailsRow.Tue = 0
                dr_02FillDetailsRow.Wed = 0
                dr_02FillDetailsRow.Thu = 0
                dr_02FillDetailsRow.Fri = 0
                dr_02FillDetailsRow.Sat = 0
                dr_02FillDetailsRow.Sun = 0
                dr_02FillDetailsRow.TotalChildren = 0
                dr_02FillDetailsRow.TotalAttendances = 0

                Flag_NewWeekRecord = True

            End If

            ' Keys are copied on every transaction. When a level is not used for breaking, the
            ' output row ends up holding the values of the last transaction folded into it.
            dr_02FillDetailsRow.YearWeek = aRow("YearWeek").ToString
            dr_02FillDetailsRow.AgeGroup = aRow("AgeGroup").ToString
            dr_02FillDetailsRow.ClassName = aRow("ClassName").ToString
            dr_02FillDetailsRow.SessionName = aRow("SessionName").ToString

            lblProgress.Text = dr_02FillDetailsRow.YearWeek & "  " & dr_02FillDetailsRow.ClassName

            str_Cur_YearWeek = dr_02FillDetailsRow.YearWeek
            str_Cur_AgeGroup = dr_02FillDetailsRow.AgeGroup
            str_Cur_ClassName = dr_02FillDetailsRow.ClassName
            str_Cur_SessionName = dr_02FillDetailsRow.SessionName

            ' TransDate decides which weekday column receives the value.
            txtDayOfWeek = CDate(aRow("TransDate")).DayOfWeek

            If radioChildNumbers.Checked = True Then

            End If
            ' Dollar mode adds the fee amount and shows two decimals; otherwise each transaction
            ' adds 1 with no decimals. Only this radio choice sets cur_Precision, and its last
            ' value formats the report after the loop; with no rows it stays 0.
            If radioDollarValue.Checked = True Then
                cur_DayValue = DecCheck(aRow("Amount"))
                cur_Precision = 2
            Else
                cur_DayValue = 1
                cur_Precision = 0
            End If


            Select Case txtDayOfWeek
                Case DayOfWeek.Monday
                    dr_02FillDetailsRow.Mon += cur_DayValue
                Case DayOfWeek.Tuesday
                    dr_02FillDetailsRow.Tue += cur_DayValue
                Case DayOfWeek.Wednesday
                    dr_02FillDetailsRow.Wed += cur_DayValue
                Case DayOfWeek.Thursday
                    dr_02FillDetailsRow.Thu += cur_DayValue
                Case DayOfWeek.Friday
                    dr_02FillDetailsRow.Fri += cur_DayValue
                Case DayOfWeek.Saturday
                    dr_02FillDetailsRow.Sat += cur_DayValue
                Case DayOfWeek.Sunday
                    dr_02FillDetailsRow.Sun += cur_DayValue

            End Select

            ' This counts transactions in both modes, so in dollar mode it is still a count, not
            ' money.
            dr_02FillDetailsRow.TotalAttendances += 1

            If IsNew_ChildRecord = True Then
                dr_02FillDetailsRow.TotalChildren += 1
            End If

            If Flag_NewWeekRecord = True Then
                ds_02FillDetailsDB.dtAttendances.AdddtAttendancesRow(dr_02FillDetailsRow)
                Flag_NewWeekRecord = False
            End If


        Next

        Dim objReport_Attendance As New crtStatAttendanceByAgeReport
        Dim frmArep As frmReportsViewer

        objReport_Attendance.SetDataSource(ds_02FillDetailsDB)

        ' Apostrophes are stripped because the formula text wraps the centre name in single quotes
        ' as a string literal.
        objReport_Attendance.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        objReport_Attendance.DataDefinition.FormulaFields("txtReportHeading").Text = "'Attendance Report - By Age Group'"

        ' The selection captions repeat the user's choices on the report, and a single space
        ' blanks a caption.
        If chkIncludeABS.Checked = False Then
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection1").Text = "'NOT Including Absences'"
        Else
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection1").Text = "'Including Absences'"
        End If

        If chkShowByClass.Checked = True Then
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection2").Text = "'Display Classes'"
        Else
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection2").Text = "' '"
        End If

        If chkShowBySession.Checked = True Then
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection3").Text = "'Display Sessions'"
        Else
            objReport_Attendance.DataDefinition.FormulaFields("txtUserSelection3").Text = "' '"
        End If

        ' Sets decimal places on the Monday to Friday fields of the detail section, each group
        ' footer and the report footer, so counts print whole and amounts print with two decimals.
        Dim DetailSection As Section = objReport_Attendance.ReportDefinition.Sections("DetailSection")

        CType(DetailSection.ReportObjects("Mon2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(DetailSection.ReportObjects("Tue2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(DetailSection.ReportObjects("Wed2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(DetailSection.ReportObjects("Thu2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(DetailSection.ReportObjects("Fri2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision

        Dim GroupFooterSection1 As Section = objReport_Attendance.ReportDefinition.Sections("GroupFooterSection1")

        CType(GroupFooterSection1.ReportObjects("SumofMon1"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection1.ReportObjects("SumofTue1"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection1.ReportObjects("SumofWed1"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection1.ReportObjects("SumofThu1"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection1.ReportObjects("SumofFri1"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision

        Dim GroupFooterSection2 As Section = objReport_Attendance.ReportDefinition.Sections("GroupFooterSection2")

        CType(GroupFooterSection2.ReportObjects("SumofMon3"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection2.ReportObjects("SumofTue3"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection2.ReportObjects("SumofWed3"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection2.ReportObjects("SumofThu3"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection2.ReportObjects("SumofFri3"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision

        Dim GroupFooterSection3 As Section = objReport_Attendance.ReportDefinition.Sections("GroupFooterSection3")

        CType(GroupFooterSection3.ReportObjects("SumofMon4"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection3.ReportObjects("SumofTue4"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection3.ReportObjects("SumofWed4"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection3.ReportObjects("SumofThu4"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(GroupFooterSection3.ReportObjects("SumofFri4"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision

        ' The report footer is the section named "Section4".
        Dim ReportFooterSection As Section = objReport_Attendance.ReportDefinition.Sections("Section4")

        CType(ReportFooterSection.ReportObjects("SumofMon2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(ReportFooterSection.ReportObjects("SumofTue2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(ReportFooterSection.ReportObjects("SumofWed2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(ReportFooterSection.ReportObjects("SumofThu2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision
        CType(ReportFooterSection.ReportObjects("SumofFri2"), FieldObject).FieldFormat.NumericFormat.DecimalPlaces = cur_Precision


        ' Each deeper option resets every section, so the innermost checked level decides the
        ' layout. With age groups only, detail is hidden, GroupFooterSection3 shows and
        ' blnPrintAgeGroups is True. Adding classes also shows GroupFooterSection2 with
        ' blnPrintClasses True, and adding sessions shows the detail section and hides
        ' GroupFooterSection2.
        If chkAgeGroups.Checked = True Then

            objReport_Attendance.GroupHeaderSection1.SectionFormat.EnableSuppress = False
            objReport_Attendance.GroupFooterSection1.SectionFormat.EnableSuppress = False
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"

            objReport_Attendance.GroupHeaderSection3.SectionFormat.EnableSuppress = True
            objReport_Attendance.GroupFooterSection3.SectionFormat.EnableSuppress = False
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintAgeGroups").Text = "True"

            objReport_Attendance.GroupHeaderSection2.SectionFormat.EnableSuppress = True
            objReport_Attendance.GroupFooterSection2.SectionFormat.EnableSuppress = True
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"

            objReport_Attendance.DetailSection.SectionFormat.EnableSuppress = True

            If chkShowByClass.Checked Then

                objReport_Attendance.GroupHeaderSection1.SectionFormat.EnableSuppress = False
                objReport_Attendance.GroupFooterSection1.SectionFormat.EnableSuppress = False
                objReport_Attendance.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"

                objReport_Attendance.GroupHeaderSection3.SectionFormat.EnableSuppress = False
                objReport_Attendance.GroupFooterSection3.SectionFormat.EnableSuppress = False
                objReport_Attendance.DataDefinition.FormulaFields("blnPrintAgeGroups").Text = "False"

                objReport_Attendance.GroupHeaderSection2.SectionFormat.EnableSuppress = True
                objReport_Attendance.GroupFooterSection2.SectionFormat.EnableSuppress = False
                objReport_Attendance.DataDefinition.FormulaFields("blnPrintClasses").Text = "True"

                objReport_Attendance.DetailSection.SectionFormat.EnableSuppress = True

                If chkShowBySession.Checked Then

                    objReport_Attendance.GroupHeaderSection1.SectionFormat.EnableSuppress = False
                    objReport_Attendance.GroupFooterSection1.SectionFormat.EnableSuppress = False
                    objReport_Attendance.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"

                    objReport_Attendance.GroupHeaderSection3.SectionFormat.EnableSuppress = False
                    objReport_Attendance.GroupFooterSection3.SectionFormat.EnableSuppress = False
                    objReport_Attendance.DataDefinition.FormulaFields("blnPrintAgeGroups").Text = "False"

                    objReport_Attendance.GroupHeaderSection2.SectionFormat.EnableSuppress = False
                    objReport_Attendance.GroupFooterSection2.SectionFormat.EnableSuppress = True
                    objReport_Attendance.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"

                    objReport_Attendance.DetailSection.SectionFormat.EnableSuppress = False

                End If
            End If
        Else
            ' Without age groups, GroupFooterSection1 is the only visible section of those set
            ' here and blnPrintYearWeek is True, matching the week-only breaks in the loop.
            objReport_Attendance.GroupHeaderSection1.SectionFormat.EnableSuppress = True
            objReport_Attendance.GroupFooterSection1.SectionFormat.EnableSuppress = False
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "True"

            objReport_Attendance.GroupHeaderSection2.SectionFormat.EnableSuppress = True
            objReport_Attendance.GroupFooterSection2.SectionFormat.EnableSuppress = True
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintAgeGroups").Text = "False"

            objReport_Attendance.GroupHeaderSection3.SectionFormat.EnableSuppress = True
            objReport_Attendance.GroupFooterSection3.SectionFormat.EnableSuppress = True
            objReport_Attendance.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"

            objReport_Attendance.DetailSection.SectionFormat.EnableSuppress = True

        End If

        ' The viewer is modal, so the method returns only after the report window closes.
        frmArep = New frmReportsViewer(objReport_Attendance, "Attendance Report")
        frmArep.ShowDialog()

        Exit Sub
    End Sub

    Private Sub frmAttendanceReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Unchecking clears the class box, which fires its own handler and hides the session box;
    ''' clearing the session box here as well keeps it off in any case. Checking reveals only the
    ''' class box, and the session box appears once classes are checked.
    ''' </summary>
    Private Sub chkAgeGroups_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAgeGroups.CheckedChanged
        If chkAgeGroups.Checked Then
            chkShowByClass.Visible = True
        Else
            chkShowByClass.Checked = False
            chkShowByClass.Visible = False
            chkShowBySession.Checked = False
            chkShowBySession.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The list box is enabled only with class grouping, matching the print step, which filters
    ''' only then. Earlier selections stay in the list but are ignored while this box is unchecked.
    ''' </summary>
    Private Sub chkShowByClass_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkShowByClass.CheckedChanged
        lbAgeGroup.Enabled = chkShowByClass.Checked
        If chkShowByClass.Checked Then
            chkShowBySession.Visible = True
        Else
            chkShowBySession.Checked = False
            chkShowBySession.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Toggles on the button caption. "All" selects every item and relabels the button "Clear";
    ''' anything else deselects every item and relabels it "All". The caption reflects the last
    ''' button press, not selections made by hand.
    ''' </summary>
    Private Sub butSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butSelectAll.Click
        Dim i As Integer

        If butSelectAll.Text = "All" Then
            For i = 0 To lbAgeGroup.Items.Count - 1
                lbAgeGroup.SetSelected(i, True)
            Next i
            butSelectAll.Text = "Clear"
            Exit Sub
        Else
            For i = 0 To lbAgeGroup.Items.Count - 1
                lbAgeGroup.SetSelected(i, False)
            Next i
            butSelectAll.Text = "All"
            Exit Sub
        End If

    End Sub

End Class
