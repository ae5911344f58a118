' Builds a weekly attendance-by-child report from fee transactions. On load the form fills the
' class list and sets both year-week boxes to the current week, and the text-change handlers keep
' the date labels in step with what is typed. The print handler checks the week range and queries
' the transactions. It folds them into one typed report row per week, class and child, with a
' letter for each weekday, then passes the dataset to a report whose sections are shown or hidden
' by the three check boxes. The select-all button and the class check box only change the list
' selection and which options are offered.
Imports System.Data
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System
Imports DordaNia
Public Class frmAttendanceByChild

    ''' <summary>
    ''' Holds the class table loaded on open; the class list box is bound to this table.
    ''' </summary>
    Private ds As New DataSet
    Private dsReportDataSet As New DataSet
    Dim dtReportDataTable As DataTable
    Private SelectedWeek As String

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Dim dtClass As System.Data.DataTable

        ' Only visible classifications of the class type are loaded, ordered by name, so the list
        ' shows classes alphabetically.
        dtClass = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " _
                                            & TypeOfClassification.ClassType _
                                            & " and Visible = True order by Name")

        dtClass.TableName = "Class"
        ds.Tables.Add(dtClass)

        ' Binding a DataTable makes each list item a DataRowView, which the print handler relies
        ' on to read ClassificationsGuid from the selected items.
        lbClasses.DataSource = dtClass
        lbClasses.DisplayMember = "Name"

        Dim TheDate As Date = Today
        txtStartYW.Text = clsYearWeekDates.GetYWFromDate(TheDate)
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)

        txtEndYW.Text = clsYearWeekDates.GetYWFromDate(TheDate)
        ' The end label shows Monday plus six days, so the default range is the whole current week
        ' from Monday to Sunday.
        lblEndDate.Text = GetMondayDateFromYW(txtEndYW.Text).AddDays(6)

        lblProgress.Text = ""

    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so the box usually holds a partly typed week at this point.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' The message appears only once more than three characters are typed, so a week number
            ' being entered does not raise a box on each key.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        ' Adding zero days leaves the Monday unchanged; the start label always shows the first day
        ' of the start week.
        lblStartDate.Text = DateAdd(DateInterval.Day, 0, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
    End Sub


    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        ' The end label shows the last day of the end week, for example a Monday plus 6 gives the
        ' following Sunday.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    ''' <summary>
    ''' Both week boxes must pass validation before any query runs; otherwise the final Else shows
    ''' one message and nothing is printed.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Dim OldEnrollType As Boolean = True
        Dim dtReportDS As DataTable
        Dim sSQLQuery As String

        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) AndAlso clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' Year-week values are compared as text, so this ordering, and the Between filter
            ' below, are only correct while both values have the same number of characters.
            If txtStartYW.Text > txtEndYW.Text Then
                MsgBox("Please check Starting  - Ending Weeks", , "Really?")
                Exit Sub
            End If

            If txtEndYW.Text < "1827" Then    'the enrolment generation process changed in July 2018
                OldEnrollType = False
            End If

            If OldEnrollType Then

                sSQLQuery = " Select T.YearWeek, T.TransDate, T.EntryType, T.ISCaseID, T.Absent, " _
                          & "T.ChildGuid, T.Amount, Classifications.Name As ClassName, Children.Surname, " _
                          & "Children.FirstName, Classifications.ClassificationsGuid, Classifications.Maximum " _
                          & " From Children INNER Join " _
                          & "((AccountTransactions as T INNER Join Sessions On T.EntryGuid = Sessions.SessionsGuid) " _
                          & "INNER Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) " _
                          & "ON Children.ChildrenGuid = T.ChildGuid "

                ' Between includes both end weeks, and single quotes in the typed text are doubled
                ' so they stay inside the SQL literals. Only fee entries that were generated are
                ' read.
                sSQLQuery = sSQLQuery & " WHERE T.YearWeek Between '" & txtStartYW.Text.Replace("'", "''") & "' And '" & txtEndYW.Text.Replace("'", "''") & "'" _
                                & " AND T.EntryType = " & EntryTypes.Fees _
                                & " And T.EntryType = " & EntryTypes.Fees _
                                & " And T.FeeGenerated = True "

                ' With absences excluded, only rows with Absent = 0 are returned, so "A" markers
                ' can only appear when the box is ticked.
                If Not chkIncludeABS.Checked Then
                    sSQLQuery = sSQLQuery & " and T.Absent = 0 "
                End If

                Dim strSelectedClasses As String = ""

                If chkShowByClass.Checked Then
                    ' Builds the IN list from the selected rows; for example two selected classes
                    ' with guids X and Y give "'X','Y'," and TrimEnd then removes the trailing
                    ' comma.
                    For Each objSelectedClass As DataRowView In lbClasses.SelectedItems
                        strSelectedClasses &= "'" & objSelectedClass.Item("ClassificationsGuid") & "',"
                    Next
                    strSelectedClasses = strSelectedClasses.TrimEnd(",")
                    ' With no class selected the handler stops here, before querying or opening a
                    ' report.
                    If Trim(strSelectedClasses) = "" Then
                        MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
                        Exit Sub
                    End If

                    sSQLQuery = sSQLQuery & " and Classifications.ClassificationsGuid in " _
                                & "(" & strSelectedClasses & ")"
                End If

                sSQLQuery = sSQLQuery & " Order By T.YearWeek, Classifications.Name, " _
                       & "Children.Surname, Children.FirstName, T.ChildGuid, T.TransDate "

            End If

            dtReportDS = gblDBConnector.GetDataTable(sSQLQuery)

            ProgressBar1.Visible = True
            ' The bar maximum equals the record count and each record adds one, so the bar ends
            ' full.
            ProgressBar1.Maximum = dtReportDS.Rows.Count
            ProgressBar1.Value = 0

            Dim dsReportData As New dsStats_AttendancesReport
            Dim dtrStatsDataRow As dsStats_AttendancesReport.dtAttendancesByChildRow = Nothing

            Dim strOldWeekNum As String = ""
            Dim strOldClassName As String = ""
            Dim strOldChildFullName As String = ""
            Dim strOldChildGuid As String = ""
            Dim blnChangeWeek As Boolean = False
            Dim blnChangeClass As Boolean = False
            Dim blnChangeChild As Boolean = False
            Dim blnSaveComplete As Boolean = True
            Dim blnNewWeekChild As Boolean = False
            Dim dr As DataRow

            ' One row per week and child pair seen so far; finding no match marks the first record
            ' of that child in that week.
            Dim dtTemp As DataTable = dsReportData.Tables("dtWeekChildCounter")

            ' Report rows are built by comparing each record with the one before it, so this loop
            ' relies on the Order By above (week, class, surname, first name, child). If that order
            ' changes, one child's sessions in a week split across several report rows.
            For Each dr In dtReportDS.Rows

                ProgressBar1.Increment(1)

                If strOldWeekNum <> dr("YearWeek") Then
                    blnChangeWeek = True
                Else
                    blnChangeWeek = False
                End If

                If strOldClassName <> dr("ClassName") Then
                    blnChangeClass = True
                Else
                    blnChangeClass = False
                End If

                ' Both the name and the guid are compared, so two children with the same name
                ' still get separate report rows.
                If strOldChildFullName <> dr("Surname") & " " & dr("FirstName") OrElse strOldChildGuid <> dr("ChildGuid").ToString Then
                    blnChangeChild = True
                Else
                    blnChangeChild = False
                End If

                'keep a list of each child for each week so we can count total children by week
                If OldEnrollType Then
                    blnNewWeekChild = False

                    ' A child seen in two classes in one week is new only in the first class, so
                    ' TotalChildren is raised only on that row.
                    If dtTemp.Select("YearWeek = " & dr("YearWeek") _
                            & " and  ChildGuid = '" & dr("ChildGuid") & "'").Length = 0 Then

                        Dim dr2 As DataRow = dtTemp.NewRow
                        dr2("YearWeek") = dr("YearWeek")
                        dr2("ChildGuid") = dr("ChildGuid")
                        dtTemp.Rows.Add(dr2)
                        blnNewWeekChild = True
                    Else
                        blnNewWeekChild = False
                    End If
                Else
                    blnNewWeekChild = False

                    If dtTemp.Select("YearWeek = " & dr("YearWeek") & " and  ChildID = " & dr("ChildID")).Length = 0 Then

                        Dim dr2 As DataRow = dtTemp.NewRow
                        dr2("YearWeek") = dr("YearWeek")
                        dr2("ChildID") = dr("ChildID")
                        dtTemp.Rows.Add(dr2)
                        blnNewWeekChild = True

                    Else
                        blnNewWeekChild = False
                    End If
                End If

                ' A new report row starts when the week, class or child differs from the previous
                ' record.
                If blnChangeWeek Or blnChangeClass Or blnChangeChild Then

                    'we are onto a new week or class or child so initialise all counters
                    dtrStatsDataRow = dsReportData.dtAttendancesByChild.NewRow
                    ' Day fields start blank, so a weekday with no record prints nothing.
                    dtrStatsDataRow.Mon = ""
                    dtrStatsDataRow.Tue = ""
                    dtrStatsDataRow.Wed = ""
                    dtrStatsDataRow.Thu = ""
                    dtrStatsDataRow.Fri = ""
                    dtrStatsDataRow.TotalChildren = 0
                    dtrStatsDataRow.TotalAttendances = 0
                    dtrStatsDataRow.Cost = 0
                    dtrStatsDataRow.MaxPerDay = 0

                    ' True means the new row is not in the table yet; it is added only when a
                    ' record with a usable date reaches the save step below.
                    blnSaveComplete = True

                End If


                'populate data row
                dtrStatsDataRow.YearWeek = dr("YearWeek").ToString()
                dtrStatsDataRow.ClassName = dr("ClassName").ToString
                ' Overwritten on every record with the class maximum, which stays the same across
                ' the records of one row.
                dtrStatsDataRow.MaxPerDay = NumCheck(dr("Maximum"))
                dtrStatsDataRow.ChildsFullName = dr("Surname") & " " & dr("Firstname")

                lblProgress.Text = dtrStatsDataRow.YearWeek & "  " & dtrStatsDataRow.ClassName

                'remember this so it can be checked on the nect record
                strOldWeekNum = dtrStatsDataRow.YearWeek
                strOldClassName = dtrStatsDataRow.ClassName
                strOldChildFullName = dtrStatsDataRow.ChildsFullName
                strOldChildGuid = dr("ChildGuid").ToString

                ' A record whose date gives Date.MinValue is skipped below: it gets no marker and
                ' no count, and a row whose records all lack a date is never added.
                Dim dteTransDate As Date = DateCheck(dr("TransDate"))

                ' for now don;t worry about casual visits.
                Dim strCasualVisit As String = ""
                Dim strStatsMarker As String = ""

                If Not dteTransDate = Date.MinValue Then

                    If OldEnrollType Then
                        ' An absent record is shown as "A" in place of the day letter.
                        strStatsMarker = If(BoolCheck(dr("Absent")), "A", "")
                    Else
                        'This is what type of Attendance it was, Absence or some sort of Attendance
                        If InStr(dr("SessionType"), "Absence") > 0 Then
                            strStatsMarker = "A"
                        Else
                            strStatsMarker = ""
                        End If
                    End If

                    ' Saturday and Sunday records match no case, so they get no letter but are
                    ' still counted in TotalAttendances.
                    Select Case DirectCast(dteTransDate.DayOfWeek, DayOfWeek)

                        Case DayOfWeek.Monday
                            ' For example, a Monday attendance gives "M" and a Monday absence
                            ' gives "A". A later record for the same day overwrites the earlier
                            ' one, and Thursday uses "T" like Tuesday.
                            dtrStatsDataRow.Mon = If(strStatsMarker > "", strStatsMarker, "M") & strCasualVisit
                        Case DayOfWeek.Tuesday
                            dtrStatsDataRow.Tue = If(strStatsMarker > "", strStatsMarker, "T") & strCasualVisit
                        Case DayOfWeek.Wednesday
                            dtrStatsDataRow.Wed = If(strStatsMarker > "", strStatsMarker, "W") & strCasualVisit
                        Case DayOfWeek.Thursday
                            dtrStatsDataRow.Thu = If(strStatsMarker > "", strStatsMarker, "T") & strCasualVisit
                        Case DayOfWeek.Friday
                            dtrStatsDataRow.Fri = If(strStatsMarker > "", strStatsMarker, "F") & strCasualVisit
                    End Select

                    dtrStatsDataRow.TotalAttendances += 1
                    If blnNewWeekChild Then
                        dtrStatsDataRow.TotalChildren += 1
                    End If

                    'first one done economic..
                    If blnSaveComplete Then
                        ' After it is added, later records in the same group change this same row
                        ' object, so its totals keep growing in the table.
                        dsReportData.dtAttendancesByChild.AdddtAttendancesByChildRow(dtrStatsDataRow)
                        blnSaveComplete = False
                    End If

                End If


            Next

            Dim rpt As New crtStatAttendanceByChild
            rpt.SetDataSource(dsReportData)

            ' Formula text must be a quoted literal, so apostrophes are removed from the centre
            ' name to keep it from ending the quotes early.
            rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
            rpt.DataDefinition.FormulaFields("txtReportHeading").Text = "'Attendance Report - By Class'"

            If chkShowByClass.Checked Then
                rpt.DataDefinition.FormulaFields("txtUserSelection1").Text = "'Display Classes'"
            Else
                rpt.DataDefinition.FormulaFields("txtUserSelection1").Text = "' '"
            End If

            If chkShowChildren.Checked Then
                rpt.DataDefinition.FormulaFields("txtUserSelection2").Text = "'Display Children'"

            Else
                rpt.DataDefinition.FormulaFields("txtUserSelection2").Text = "' '"
            End If

            If chkShowPercentage.Checked Then
                rpt.DataDefinition.FormulaFields("txtUserSelection3").Text = "'Display Percentages'"

            Else
                rpt.DataDefinition.FormulaFields("txtUserSelection3").Text = "' '"
            End If

            ' These are defaults that the blocks below may overwrite. When by-class is unticked,
            ' show-children is also unticked, so both blocks run and the last one leaves
            ' blnPrintYearWeek True and blnPrintClasses False.
            rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"
            rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"


            ' Without percentages, both percentage footers are hidden.
            If Not chkShowPercentage.Checked Then
                rpt.GroupFooterClassPercentages.SectionFormat.EnableSuppress = True
                rpt.GroupFooterYearWeekPercentages.SectionFormat.EnableSuppress = True
            End If

            ' Without children, the detail lines and class headers are hidden, so only class
            ' totals print.
            If Not chkShowChildren.Checked Then
                rpt.DetailSection.SectionFormat.EnableSuppress = True
                rpt.GroupHeaderClasses.SectionFormat.EnableSuppress = True
                rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "True"
                rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"
            End If


            ' Without by-class, all class-level sections are hidden, leaving totals for each week
            ' only.
            If Not chkShowByClass.Checked Then
                rpt.GroupHeaderYearWeek.SectionFormat.EnableSuppress = True
                rpt.GroupHeaderClasses.SectionFormat.EnableSuppress = True
                rpt.DetailSection.SectionFormat.EnableSuppress = True
                rpt.GroupFooterClassNumbers.SectionFormat.EnableSuppress = True
                rpt.GroupFooterClassPercentages.SectionFormat.EnableSuppress = True
                rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "True"
                rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"

            End If

            ' The viewer is modal, and it is disposed once the user closes it.
            Dim frmre As New frmReportsViewer(rpt, "Attendance Report")
            frmre.ShowDialog()
            frmre.Dispose()

        Else
            MsgBox("Not a Valid Week Number", , "Year Week Number")
        End If

    End Sub

    ''' <summary>
    ''' The button caption holds the toggle state: "All" selects every class and changes the caption
    ''' to "Clear", and any other caption clears the selection and changes it back to "All".
    ''' </summary>
    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click

        Dim i As Integer

        If butSelectAll.Text = "All" Then
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
            Exit Sub
        End If

        For i = 0 To lbClasses.Items.Count - 1
            lbClasses.SetSelected(i, False)
        Next
        butSelectAll.Text = "All"
    End Sub

    ''' <summary>
    ''' The show-children option is offered only with by-class; unticking by-class hides and clears
    ''' it, so printing never sees show-children without by-class.
    ''' </summary>
    Private Sub chkShowByClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowByClass.CheckedChanged
        If chkShowByClass.Checked Then
            chkShowChildren.Visible = True
            Exit Sub
        End If
        chkShowChildren.Visible = False
        chkShowChildren.Checked = False
    End Sub
End Class
