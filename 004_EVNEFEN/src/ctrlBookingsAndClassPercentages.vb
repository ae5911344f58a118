''' <summary>
''' Builds a weekly attendance report of fee bookings for each class and child, then opens it in a
''' report viewer. On load it fills the class list and sets both year-week boxes to the current
''' week. The text-change handlers keep the Monday and Sunday date labels in step with those boxes.
''' Print reads the week range, the class selection and the check boxes, and queries fee
''' transactions. It folds the sorted rows into one report row per week, class and child, then sets
''' formula fields and suppresses report sections to match the chosen options.
''' </summary>
Public Class CtrlBookingsAndClassPercentages
    Implements IPrint

    ''' <summary>
    ''' Holds only the class list table loaded in OnLoad; Print declares its own local data set with
    ''' the same name.
    ''' </summary>
    Private ds As New DataSet
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Only visible classifications of the class type reach the list, sorted by name; the type
        ' value is joined into the SQL as a number.
        Dim dtClasses As DataTable = Vars.gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " and Visible = True order by Name")
        dtClasses.TableName = "Class"
        ds.Tables.Add(dtClasses)
        ' Each list item is a DataRowView, which Print relies on to read ClassificationsGuid from
        ' the selected items.
        lbClasses.DataSource = dtClasses
        lbClasses.DisplayMember = "Name"

        Dim d As Date = Today
        txtStartYW.Text = clsYearWeekDates.GetYWFromDate(d)
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        txtEndYW.Text = clsYearWeekDates.GetYWFromDate(d)
        ' The end label is the Monday plus six days, so the default range covers the whole current
        ' week.
        lblEndDate.Text = GetMondayDateFromYW(txtEndYW.Text).AddDays(6)
        lblProgress.Text = ""
    End Sub


    Private Sub txtStartYW_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtStartYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' The message appears only once more than three characters are typed, so partial entry
            ' does not raise it on every keystroke; the label is cleared either way.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
        Else
            lblStartDate.Text = DateAdd(DateInterval.Day, 0, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
        End If
    End Sub

    Private Sub txtEndYW_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
        Else
            ' Six days are added so the end label shows the last day of the chosen week, matching
            ' the label set on load.
            lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
        End If
    End Sub

    Private Sub butSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles butSelectAll.Click
        ' The button caption itself holds the state: "All" selects every item and switches the
        ' caption to "Clear", and "Clear" does the reverse.
        If butSelectAll.Text = "All" Then
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next i
            butSelectAll.Text = "Clear"
        Else
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next i
            butSelectAll.Text = "All"
        End If

    End Sub

    Public Sub Print() Implements IPrint.Print
        ' The ordering check runs only when both weeks validate, and it compares the two texts as
        ' strings.
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) AndAlso clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) AndAlso txtStartYW.Text > txtEndYW.Text Then
            MsgBox("Please check Starting  - Ending Weeks", MsgBoxStyle.OkOnly, "Really?")
            Return
        End If

        Dim strSQL As String
        strSQL = " Select T.YearWeek, T.TransDate, T.EntryType, T.ISCaseID, T.Absent, T.ChildGuid, T.Amount, " &
                    "Classifications.Name As ClassName, Children.Surname, Children.FirstName, " &
                    "Classifications.ClassificationsGuid, Classifications.Maximum  " &
                    "From Children INNER Join ((AccountTransactions as T INNER Join Sessions On T.EntryGuid = Sessions.SessionsGuid) INNER Join Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = T.ChildGuid "

        ' Single quotes are doubled so the typed text stays inside the SQL literals; Between
        ' includes both ends, so equal start and end weeks select a single week.
        strSQL &= " WHERE T.YearWeek Between '" & txtStartYW.Text.Replace("'", "''") & "' And '" & txtEndYW.Text.Replace("'", "''") & "' AND T.EntryType = " & EntryTypes.Fees & " And T.EntryType = " & EntryTypes.Fees

        If Not chkIncludeABS.Checked Then
            strSQL = strSQL & " and T.Absent = 0 "
        End If

        Dim strClasses As String = ""
        If chkShowByClass.Checked Then
            For Each drv As DataRowView In lbClasses.SelectedItems
                ' With two classes selected this builds "'g1','g2',", and TrimEnd then removes the
                ' trailing comma.
                strClasses &= "'" & drv.Item("ClassificationsGuid") & "',"
            Next
            strClasses = strClasses.TrimEnd(",")
            ' With nothing selected the list stays empty, so the method stops before any query is
            ' run.
            If Trim(strClasses) = "" Then
                MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
                Return
            End If
            strSQL = strSQL & " and Classifications.ClassificationsGuid in (" & strClasses & ")"
        End If

        ' The loop compares each row only with the one before it, so rows of the same week, class
        ' and child must be adjacent; without this order, one group would be split into several
        ' report rows.
        strSQL &= " Order By T.YearWeek, Classifications.Name, Children.Surname, Children.FirstName, T.ChildGuid, T.TransDate "

        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(strSQL)
        ProgressBar1.Visible = True
        ' The maximum equals the row count, so incrementing once per row fills the bar exactly.
        ProgressBar1.Maximum = dt.Rows.Count
        ProgressBar1.Value = 0

        Dim ds As dsStats_AttendancesReport = New dsStats_AttendancesReport
        Dim dr As dsStats_AttendancesReport.dtAttendancesByChildRow = Nothing

        Dim strWeek As String = ""
        Dim strClass As String = ""
        Dim strChildsFullName As String = ""
        Dim strChildGuid As String = ""
        Dim blnWeekChange As Boolean = False
        Dim blnClassChange As Boolean = False
        Dim blnChildChange As Boolean = False
        Dim blnFirstAttendanceForDay As Boolean = True

        Dim dwOfWeek As DayOfWeek
        Dim dtAt As Date
        Dim strTimerSign As String
        Dim strAbsent As String
        Dim blnNewChild As Boolean = False

        ' This table lives only in the in-memory typed data set and records each (YearWeek,
        ' ChildGuid) pair already met, so a child booked in several classes in one week is counted
        ' once.
        Dim dtWeekChildCounter As DataTable = ds.Tables("dtWeekChildCounter")

        For Each row As DataRow In dt.Rows
            ProgressBar1.Increment(1)
            ' On the first row strWeek is empty, so the change flag is set and a new report row is
            ' started.
            If strWeek <> row.Item("YearWeek") Then
                blnWeekChange = True
            Else
                blnWeekChange = False
            End If

            If strClass <> row.Item("ClassName") Then
                blnClassChange = True
            Else
                blnClassChange = False
            End If

            ' Within a week and class, children are told apart here by surname and first name, and
            ' by ChildGuid.
            If strChildsFullName <> row.Item("Surname") & " " & row.Item("FirstName") OrElse strChildGuid <> row.Item("ChildGuid").ToString Then
                blnChildChange = True
            Else
                blnChildChange = False
            End If

            blnNewChild = False
            'A Child may be in several classes which are on the same Session (new addition 2016 10 16)
            'To check if a child is already counted for a week find out if there is already a row in the DataSet
            Dim dtr As DataRow() = dtWeekChildCounter.Select("YearWeek = " & row.Item("YearWeek") & " and  ChildGuid = '" & row.Item("ChildGuid") & "'")
            If dtr.Length = 0 Then
                'No record so add one. This will automatically be deleted when we close the data set
                'and the database table is not changed.
                Dim newRow = dtWeekChildCounter.NewRow
                newRow.Item("YearWeek") = row.Item("YearWeek")
                newRow.Item("ChildGuid") = row.Item("ChildGuid")
                dtWeekChildCounter.Rows.Add(newRow)
                blnNewChild = True
            Else
                blnNewChild = False
            End If
            'End of Add

            If blnWeekChange Or blnClassChange Or blnChildChange Then
                'We have a new attendance group so create a new row and put in base data.
                dr = ds.dtAttendancesByChild.NewRow
                dr.Mon = ""
                dr.Tue = ""
                dr.Wed = ""
                dr.Thu = ""
                dr.Fri = ""
                dr.TotalChildren = 0
                dr.TotalAttendances = 0
                dr.Cost = 0
                dr.MaxPerDay = 0
                blnFirstAttendanceForDay = True
            End If

            'Each pass through this loop does the following every time a row is retrieved which is needed for each row
            dr.YearWeek = row.Item("YearWeek").ToString
            dr.ClassName = row.Item("ClassName").ToString
            ' Maximum is overwritten on every row, so the report row keeps the value from the last
            ' transaction in its group.
            dr.MaxPerDay = NumCheck(row.Item("Maximum"))
            dr.ChildsFullName = row.Item("Surname") & " " & row.Item("Firstname")
            lblProgress.Text = dr.YearWeek & "  " & dr.ClassName

            ' These remembered values are what the next row's change tests compare against.
            strWeek = dr.YearWeek
            strClass = dr.ClassName
            strChildsFullName = dr.ChildsFullName
            strChildGuid = row.Item("ChildGuid").ToString

            'Put the attendances into the columns for the days here.
            dtAt = DateCheck(row.Item("TransDate"))

            strTimerSign = ""
            strAbsent = ""
            ' A transaction whose checked date equals the default Date value leaves the day
            ' columns and totals unchanged.
            If Not dtAt = Nothing Then
                strAbsent = If(BoolCheck(row.Item("Absent")) = True, "A", "")
                dwOfWeek = dtAt.DayOfWeek
                ' A later transaction on the same weekday overwrites the earlier letter, and "A"
                ' replaces the day letter when absent. Saturday and Sunday match no case but still
                ' raise TotalAttendances. Example: a Monday booking followed by an absent Monday
                ' gives Mon "A" and TotalAttendances 2.
                Select Case dwOfWeek
                    Case DayOfWeek.Monday
                        dr.Mon = If(strAbsent > "", strAbsent, "M") & strTimerSign
                    Case DayOfWeek.Tuesday
                        dr.Tue = If(strAbsent > "", strAbsent, "T") & strTimerSign
                    Case DayOfWeek.Wednesday
                        dr.Wed = If(strAbsent > "", strAbsent, "W") & strTimerSign
                    Case DayOfWeek.Thursday
                        dr.Thu = If(strAbsent > "", strAbsent, "T") & strTimerSign
                    Case DayOfWeek.Friday
                        dr.Fri = If(strAbsent > "", strAbsent, "F") & strTimerSign
                End Select

                dr.TotalAttendances += 1
                If blnNewChild Then
                    dr.TotalChildren += 1
                End If
                If blnFirstAttendanceForDay Then
                    ' The row is added only once; later passes change the same row object already
                    ' in the table, so its totals keep growing in place.
                    ds.dtAttendancesByChild.AdddtAttendancesByChildRow(dr)
                    blnFirstAttendanceForDay = False
                End If
            End If


        Next

        Dim rpt As crtStatAttendanceByChild = New crtStatAttendanceByChild
        rpt.SetDataSource(ds)

        ' Formula text is a single-quoted string literal, so apostrophes are removed from the
        ' centre name to keep the literal intact.
        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        rpt.DataDefinition.FormulaFields("txtReportHeading").Text = "'Bookings - Class Percentages'"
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

        ' These are defaults that the blocks below may override. The by-class block runs last, so
        ' when both children and by-class are unchecked its values win: blnPrintYearWeek True,
        ' blnPrintClasses False.
        rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"
        rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"

        If Not chkShowPercentage.Checked Then
            rpt.GroupFooterClassPercentages.SectionFormat.EnableSuppress = True
            rpt.GroupFooterYearWeekPercentages.SectionFormat.EnableSuppress = True
        End If

        If Not chkShowChildren.Checked Then
            rpt.DetailSection.SectionFormat.EnableSuppress = True
            rpt.GroupHeaderClasses.SectionFormat.EnableSuppress = True
            rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "True"
            rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "False"
        End If

        If Not chkShowByClass.Checked Then
            rpt.GroupHeaderYearWeek.SectionFormat.EnableSuppress = True
            rpt.GroupHeaderClasses.SectionFormat.EnableSuppress = True
            rpt.DetailSection.SectionFormat.EnableSuppress = True
            rpt.GroupFooterClassNumbers.SectionFormat.EnableSuppress = True
            rpt.GroupFooterClassPercentages.SectionFormat.EnableSuppress = True
            rpt.DataDefinition.FormulaFields("blnPrintYearWeek").Text = "True"
            rpt.DataDefinition.FormulaFields("blnPrintClasses").Text = "False"
        End If

        Dim rv As frmReportsViewer = New frmReportsViewer(rpt, "Bookings - Class Percentages")
        ' The viewer is modal, so Print returns only after it is closed.
        rv.ShowDialog()

    End Sub

End Class
