' Builds a daily roll report for a chosen year-week, a set of schools, chosen weekdays and, for
' OSHC centres, one type of care. Load fills the school list and type-of-care choices, and
' txtWeekNo_TextChanged sets SelectedWeek only once the typed week passes its checks. Print
' requires that week, turns the other selections into SQL IN lists and a filter held in fields,
' then calls CreateReportDataAccountSch. That method queries the matching fee transactions and
' fills dtReportDataTable, one row per child per school/date group plus filler rows. It clears
' ValidUserSelection when nothing matches, which stops Print before the Crystal report is shown.
Imports CrystalDecisions.CrystalReports.Engine

Public Class CtrlDailyRollBySchoolSelection  : Implements IPrint
    Private dsReportDataSet As New DataSet
    Private dtReportDataTable As DataTable
    Private SelectedWeek As String
    Private strReportFormat As String
    Private ExtraBlankLines As Integer = 5

    'New Parameters
    Private bMondaySelected As Boolean
    Private bTuesdaySelected As Boolean
    Private bWednesdaySelected As Boolean
    Private bThursdaySelected As Boolean
    Private bFridaySelected As Boolean
    Private bSaturdaySelected As Boolean
    Private bSundaySelected As Boolean
    Private bIncludeSessionNames As Boolean
    ''' <summary>
    ''' Parenthesised, quoted list of the selected school GUIDs, rebuilt by each Print call and
    ''' pasted into the query's IN clause.
    ''' </summary>
    Private SelectedSchoolsGuid As String = ""
    ''' <summary>
    ''' Filter on TypeOfCare, set only for OSHC centres, and added to the query only for them.
    ''' </summary>
    Private sqlTypeOfCare As String = ""

    ''' <summary>
    ''' Parenthesised list of the selected dates as 'yyyy-MM-dd' strings, used as the query's
    ''' TransDate IN list.
    ''' </summary>
    Private weekdays As String
    ''' <summary>
    ''' Print sets this to True before building the data; the data builder sets it to False when no
    ''' bookings match.
    ''' </summary>
    Private ValidUserSelection = True

    Public Sub New(ReportFormat As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        strReportFormat = ReportFormat
    End Sub

    Private Sub CtrlDailyRollBySchoolSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The type-of-care label and combo only matter for OSHC centres, because only those
        ' centres filter the query by type of care.
        lblTypeOfCare.Visible = (clsCentreDetails.CentreType = TypeOfCentre.OSHC)
        cmbTOC.Visible = (clsCentreDetails.CentreType = TypeOfCentre.OSHC)
        'Add in the Schools to the ListBox
        Dim rcd = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.SchoolsType & "  and Visible = True " &
                                              " order by Name")
        rcd.TableName = "Schools"
        dsReportDataSet.Tables.Add(rcd)
        ' Binding the table makes each list item a DataRowView, which is how Print reads
        ' ClassificationsGUID from the selected items.
        lbClasses.DataSource = rcd
        lbClasses.DisplayMember = "Name"

        ' The order of these items sets the stored code: Print uses SelectedIndex + 1, so BSC is
        ' 1, ASC is 2 and VAC is 3.
        cmbTOC.Items.Add("BSC")
        cmbTOC.Items.Add("ASC")
        cmbTOC.Items.Add("VAC")

    End Sub

    ''' <summary>
    ''' Checks the inputs in order: week, then schools, then type of care (OSHC only), then days.
    ''' The first failure shows a message and returns without building the report.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print

        'Validate Data
        If Len(txtWeekNo.Text) <> 4 OrElse String.IsNullOrEmpty(SelectedWeek) Then
            MsgBox("Hey - Dont forget to enter a valid week number.", vbOKOnly, "Week Number 1st")
            Exit Sub
        End If

        ' Two selected schools give " ('g1','g2')". With no selection the trimmed list is empty
        ' and the result is exactly " ()", which the next check rejects.
        SelectedSchoolsGuid = ""
        For Each Selecteditem As DataRowView In lbClasses.SelectedItems
            SelectedSchoolsGuid &= "'" & Selecteditem.Item("ClassificationsGUID") & "',"
        Next
        SelectedSchoolsGuid = SelectedSchoolsGuid.TrimEnd(",")
        SelectedSchoolsGuid =  " (" & SelectedSchoolsGuid & ")"
        If SelectedSchoolsGuid = " ()" Then
            MsgBox("No Selected School", MsgBoxStyle.OkOnly, "No School have been selected")
            Exit Sub
        End If

        'Look to see what days where selected
        bMondaySelected = chkMonday.Checked
        bTuesdaySelected = chkTuesday.Checked
        bWednesdaySelected = chkWednesday.Checked
        bThursdaySelected = chkThursday.Checked
        bFridaySelected = chkFriday.Checked
        bSaturdaySelected = chkSaturday.Checked
        bSundaySelected = chkSunday.Checked

        If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
            If cmbTOC.SelectedIndex = -1 Then
                MsgBox("No Type of Care Selected", MsgBoxStyle.OkOnly, "OOPS - Type of Care Required")
                Exit Sub
            End If
            ' The combo index maps to the stored code, so SelectedIndex 0 becomes TypeOfCare = 1.
            sqlTypeOfCare = " AccountTransactions.TypeOfCare = " & cmbTOC.SelectedIndex + 1
        End If

        'Create Weekdays list
        Dim dtMonday As Date
        ' Each checked day adds Monday plus its offset. For example, Monday and Wednesday checked
        ' give ('Monday','Monday+2') in yyyy-MM-dd form once the trailing comma is trimmed.
        dtMonday = modDateRoutines.GetMondayDateFromYW(SelectedWeek)
        weekdays = "("
        If bMondaySelected Then
            weekdays &= "'" & dtMonday.ToString("yyyy-MM-dd") & "',"
        End If
        If bTuesdaySelected Then
            weekdays &= "'" & dtMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
        End If
        If bWednesdaySelected Then
            weekdays &= "'" & dtMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
        End If
        If bThursdaySelected Then
            weekdays &= "'" & dtMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
        End If
        If bFridaySelected Then
            weekdays &= "'" & dtMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
        End If
        If bSaturdaySelected Then
            weekdays &= "'" & dtMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
        End If
        If bSundaySelected Then
            weekdays &= "'" & dtMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
        End If
        weekdays = weekdays.TrimEnd(",")
        weekdays &= ")"

        If weekdays = "()" Then
            MsgBox("Please select at least one weekday")
            Exit Sub
        End If

        If weekdays = "()" Then
            weekdays = "('" & dtMonday.ToString("yyyy-MM-dd") & "'),"
        End If
        ' This must be reset here because a previous empty search may have left it False.
        ValidUserSelection = True

        Call CreateReportDataAccountSch()

        If Not ValidUserSelection Then
            Exit Sub
        End If

        'Create the report
        Dim Report As ReportDocument = New crtDailyRoll
        ' The report reads the rows that CreateReportDataAccountSch has just built.
        Report.SetDataSource(dtReportDataTable)
        ' The centre name becomes a quoted formula string with apostrophes doubled, so a name like
        ' Kid's Club becomes 'Kid''s Club' and does not end the string early.
        Report.DataDefinition.FormulaFields("CentreName"). _
            Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        Try
            ' The viewer is modal and is disposed once closed; any exception while showing it is
            ' reported as a message instead of being thrown.
            Dim frmViewer As New frmReportsViewer(Report, "Transport Roll")
            frmViewer.ShowDialog()
            frmViewer.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' SelectedWeek is cleared on every keystroke, so Print sees an empty week until a complete,
    ''' valid week has been typed.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        'Validate the year week
        SelectedWeek = ""
        'Week selection in on.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            'Is the year week less than 1826?
            If txtWeekNo.Text < "1826" Then
                ' The test compares strings, which for four-digit text matches numeric order: 1825
                ' is rejected and 1826 is accepted.
                MsgBox("Week Number Needs to be > 1826", vbOKOnly, "Year Week Number")
                Exit Sub
            End If
            'Check if this is a valid date.
            Dim dtMonday As Date = DateCheck(modDateRoutines.GetMondayDateFromYW(txtWeekNo.Text))
            ' Shows the Monday of the week and the date six days later, covering the full week.
            lblWeekEndingDate.Text = dtMonday & " - " & DateAdd(DateInterval.Day, 6, dtMonday)

            ' Set only after every check passes; this value is what Print and the query use.
            SelectedWeek = txtWeekNo.Text

        End If
    End Sub

    ''' <summary>
    ''' Depends on the fields that Print has just set (SelectedWeek, weekdays, SelectedSchoolsGuid,
    ''' sqlTypeOfCare), so it is only meaningful when called from Print.
    ''' </summary>
    Private Sub CreateReportDataAccountSch()


        'Loop thru the data

        'Add Extra Blank lines (if any)
        Dim lngBlankLineCount As Integer = 0

        Dim cExtraBlankLines As Integer
        cExtraBlankLines = NumCheck(txtExtraBlankLines.Text)

        'Set up break ability variables
        Dim strChildID As String = Guid.Empty.ToString
        ' "New" marks that no school/date group has started yet, so no filler rows are written
        ' before the first group.
        Dim strClassName As String = "New"
        Dim intWeekDayNumber As Integer = 1
        Dim dtBookingDate As Date = Nothing
        Dim strChildsFullName As String = ""
        Dim strSchoolMessage As String = ""
        Dim bAbsent As Boolean = False
        'Recreate the data table
        dtReportDataTable = New dsReportsRolls.DailyRollDataTable
        Dim dtr1 As dsReportsRolls.DailyRollRow

        ' Joins each fee transaction to its child, its session, the session's class and the
        ' child's school. The ordering by date, school, surname and first name lets the loop find
        ' group and child changes by comparing each row with the one before it.
        Dim SQL As String = " SELECT AccountTransactions.YearWeek, AccountTransactions.TransDate, AccountTransactions.Absent, AccountTransactions.TypeOfCare," _
                            & " Children.ChildrenGUID, Children.Surname, Children.FirstName, AccountTransactions.EntryType, Sessions.Name as SessionName," _
                            & " Classifications.ClassificationsGUID, Classifications.Name as ClassName, Classifications_1.ClassificationsGUID," _
                            & " Classifications_1.Name as SchoolName, Classifications_1.Text1 as SchoolMessage " _
                            & " FROM (((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGUID = Children.ChildrenGUID)" _
                            & " INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGUID)" _
                            & " INNER JOIN Classifications ON Sessions.ClassGUID = Classifications.ClassificationsGUID)" _
                            & " INNER JOIN Classifications AS Classifications_1 ON Children.SchoolGuid = Classifications_1.ClassificationsGUID " _
                            & " WHERE AccountTransactions.EntryType  = " & EntryTypes.Fees _
                            & " And AccountTransactions.YearWeek = '" & SelectedWeek _
                            & "' And AccountTransactions.TransDate In " & weekdays _
                            & " And Classifications_1.ClassificationsGUID In " & SelectedSchoolsGuid _
                            & If(clsCentreDetails.CentreType = TypeOfCentre.OSHC, " And " & sqlTypeOfCare, "") _
                            & " Order By AccountTransactions.TransDate, Classifications_1.Name, Children.Surname, Children.Firstname "

        Dim rcd = gblDBConnector.GetDataTable(SQL)
        ' No rows means there is nothing to print, so Print is told to stop.
        If rcd.Rows.Count = 0 Then
            MsgBox("No Bookings Found for Selection", vbOKOnly, "Try Another Range")
            ValidUserSelection = False
            Exit Sub
        End If

        dtr1 = dtReportDataTable.NewRow
        Dim dtr2 As dsReportsRolls.DailyRollRow = dtReportDataTable.NewRow
        For Each row As DataRow In rcd.Rows
            Dim transDate As Date
            Date.TryParse(row("TransDate").ToString, transDate)

            ' A new output row is made only when the child or the school/date group changes.
            ' Consecutive rows for the same child in the same group, such as two sessions,
            ' collapse into one row holding the first row's values.
            If strChildID <> row.Item("ChildrenGUID") OrElse strClassName <> row.Item("SchoolName") & " - " & Format(transDate, "ddd  dd/MM/yyyy") Then
                'NEW CLASS / DATE
                If strClassName <> row.Item("SchoolName") & " - " & Format(transDate, "ddd  dd/MM/yyyy") Then
                    ' When a group ends, its last child row is added, then the filler rows.
                    ' strChildID is reset so the check below does not add the same dtr1 again.
                    If strClassName <> "New" Then
                        dtReportDataTable.Rows.Add(dtr1)
                        strChildID = Guid.Empty.ToString
                        'Add some Blank lines
                        cExtraBlankLines = NumCheck(txtExtraBlankLines.Text)
                        While cExtraBlankLines > 0
                            dtr2 = dtReportDataTable.NewRow
                            dtr2.Item("ClassName") = strClassName
                            dtr2.Item("DayOfWeekNo") = intWeekDayNumber
                            ' Filler rows carry the group name and day number of the group that
                            ' just ended, with "zzz" and "999" in place of a child. A box value of
                            ' 3 gives three such rows after each group.
                            dtr2.Item("ChildsFullName") = "zzz"
                            dtr2.Item("ChildID") = "999"
                            dtReportDataTable.Rows.Add(dtr2)
                            cExtraBlankLines -= 1
                        End While
                        lngBlankLineCount = 0
                    End If
                End If
                ' When only the child changes within a group, the previous child's finished row is
                ' added here.
                If strChildID <> Guid.Empty.ToString Then
                    dtReportDataTable.Rows.Add(dtr1)
                End If
                strChildID = row.Item("ChildrenGUID")

                strClassName = row.Item("SchoolName") & " - " & Format(transDate, "ddd  dd/MM/yyyy")

                dtBookingDate = row.Item("TransDate")
                ' With Monday as the first day, Monday gives 1 and Sunday gives 7.
                intWeekDayNumber = Weekday(row.Item("TransDate"), FirstDayOfWeek.Monday)

                ' Surname and first name are joined with two spaces, and any outer spaces are
                ' trimmed.
                strChildsFullName = Trim($"{row.Item("Surname")}" & "  " & $"{row.Item("FirstName")}")
                strSchoolMessage = row.Item("SchoolMessage").ToString
                bAbsent = row.Item("Absent")
                dtr1 = dtReportDataTable.NewRow
                dtr1.Item("ClassMessage") = strSchoolMessage
                dtr1.Item("ClassName") = strClassName
                dtr1.Item("ChildsFullName") = strChildsFullName
                dtr1.Item("ChildID") = strChildID
                dtr1.Item("DayOfWeekNo") = intWeekDayNumber
                dtr1.Item("AbsenceIndicator") = If(bAbsent, "Absent", "")
                lngBlankLineCount += 1

            End If
        Next


        'Add the last child
        If strChildID <> Guid.Empty.ToString Then
            ' The loop adds rows only when it meets the next child, so the final child's row is
            ' added after it ends.
            dtReportDataTable.Rows.Add(dtr1)
        End If

        'Add some Blank lines
        cExtraBlankLines = NumCheck(txtExtraBlankLines.Text)
        ' The final group also gets its filler rows, using the last group name and day number.
        While cExtraBlankLines > 0
            dtr2 = dtReportDataTable.NewRow
            dtr2.Item("ClassName") = strClassName
            dtr2.Item("DayOfWeekNo") = intWeekDayNumber
            dtr2.Item("ChildsFullName") = "zzz"
            dtr2.Item("ChildID") = "999"
            dtReportDataTable.Rows.Add(dtr2)
            cExtraBlankLines -= 1
        End While

    End Sub

    ''' <summary>
    ''' The button's caption holds the toggle state: "All" selects every school and changes the
    ''' caption to "Clear", and otherwise every school is deselected and the caption goes back to
    ''' "All".
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        'So - if the Select button is =all then select all the schools
        If butSelectAll.Text = "All" Then
            'Click All to reference the list of schools to include.
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            'Otherwise Deselect all the schools
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub
End Class
