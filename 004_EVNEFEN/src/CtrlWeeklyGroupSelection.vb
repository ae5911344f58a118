' Lets the user pick child groups and a year-week, or a range of weeks for the check list, then
' builds a per-child roll table from account transactions and shows it in a Crystal Reports
' viewer. Load fills the class list, and each week text box validates its input as it is typed,
' setting SelectedWeek or SelectedWeek2 and the date-range label. Print, reached through IPrint,
' takes either the check-list path or the weekly roll path. Each path calls a Create method that
' rebuilds dtReportDataTable before the report is bound to it. The SQL reads the SelectedWeek
' fields rather than the text boxes, so a week counts only after its TextChanged handler has
' accepted it.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Host control for the weekly roll and check-list reports; its check boxes decide which report
''' class is used and how many padding rows the data methods add.
''' </summary>
Public Class CtrlWeeklyGroupSelection
    Implements IPrint
    ''' <summary>
    ''' Holds the Class table added in Load; the reports are bound to dtReportDataTable, not to this
    ''' set.
    ''' </summary>
    Private dsReportDataSet As New DataSet
    ''' <summary>
    ''' Replaced with a fresh WeeklyRollDataTable by each Create method, then passed to
    ''' SetDataSource, so it only ever holds the last report's rows.
    ''' </summary>
    Private dtReportDataTable As DataTable

    ''' <summary>
    ''' Monday of the start week, set when txtWeekNo validates; txtWeekNo2 also reads it as the
    ''' start of the range label.
    ''' </summary>
    Private DisplayStartDate As Date
    ''' <summary>
    ''' Monday of the end week from txtWeekNo2; the label adds 6 days to reach that week's Sunday.
    ''' </summary>
    Private DisplayEndDate As Date

    ''' <summary>
    ''' Empty until txtWeekNo holds a valid year-week, and cleared again on every keystroke, so the
    ''' SQL only ever receives a validated week or an empty string.
    ''' </summary>
    Private SelectedWeek As String
    ''' <summary>
    ''' Same rule as SelectedWeek for the end week; PrintCheckListOnly refuses to run while it is
    ''' empty.
    ''' </summary>
    Private SelectedWeek2 As String

    ''' <summary>
    ''' Loads visible classifications of the ChildGroups type in name order; the list box items are
    ''' DataRowViews, which is why the Create methods can read ClassificationsGUID from
    ''' SelectedItems.
    ''' </summary>
    Private Sub CtrlWeeklyRollSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dt As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ChildGroups & " and Visible = True  order by Name")
        dt.TableName = "Class"
        dsReportDataSet.Tables.Add(dt)
        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
        Me.BackColor = Color.LightGreen
    End Sub

    ''' <summary>
    ''' Check-list mode is tested first and has its own validation, so the 4-character check below
    ''' applies only to the weekly roll.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print
        Dim CR As ReportDocument
        If chkCheckListOnly.Checked = True Then
            PrintCheckListOnly()
            Exit Sub
        End If
        Dim YW As String = txtWeekNo.Text
        If Len(YW) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If

        ' Data is built before the report class is chosen; every report variant binds to the same
        ' dtReportDataTable.
        CreateReportDataAccount()
        ' Queensland centres get the extended layout, but list format overrides both choices
        ' because it is tested last.
        If UCase(clsCentreDetails.State) = "QLD" Then
            CR = New crtWeeklyRollExtended
        Else
            CR = New crtWeeklyRoll
        End If
        If chkListFormat.Checked = True Then
            CR = New crtWeeklyRollListFormat
        End If
        CR.SetDataSource(dtReportDataTable)
        ' The weekday headings are the Monday of the entered week plus 1 to 4 days, each written
        ' as a date string in the current culture's format.
        Dim ystart As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
        ' Formula field text is formula source, so each value is wrapped in single quotes to make
        ' it a string literal.
        CR.DataDefinition.FormulaFields("MondaysDate").Text = "'" & ystart & "'"
        CR.DataDefinition.FormulaFields("TuesdaysDate").Text = "'" & DateAdd(DateInterval.Day, 1, ystart) & "'"
        CR.DataDefinition.FormulaFields("WednesdaysDate").Text = "'" & DateAdd(DateInterval.Day, 2, ystart) & "'"
        CR.DataDefinition.FormulaFields("ThursdaysDate").Text = "'" & DateAdd(DateInterval.Day, 3, ystart) & "'"
        CR.DataDefinition.FormulaFields("FridaysDate").Text = "'" & DateAdd(DateInterval.Day, 4, ystart) & "'"
        ' Apostrophes in the centre name are doubled so that a name like O'Brien becomes
        ' 'O''Brien' and stays inside the literal.
        CR.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' List format appends the date range shown in lblWeekEndingDate; the other layouts show
        ' the week number only.
        If chkListFormat.Checked = True Then
            CR.DataDefinition.FormulaFields("ReportSelection").Text = "' Week " & txtWeekNo.Text & "     " & lblWeekEndingDate.Text & "' "
        Else
            CR.DataDefinition.FormulaFields("ReportSelection").Text = "' Week " & txtWeekNo.Text & "'"
        End If

        ' The viewer runs modally, so this method does not return until the user closes the
        ' report; any exception is only shown as a message.
        Try
            Dim st As New frmReportsViewer(CR, "Weekly Roll")
            st.ShowDialog()
            st.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the start week's length and that an end week was accepted, then builds the multi-week
    ''' check-list data and report.
    ''' </summary>
    Private Sub PrintCheckListOnly()
        Dim CR As ReportDocument
        Dim YW As String = txtWeekNo.Text
        If Len(YW) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number ")
            Exit Sub
        End If

        If SelectedWeek2 = "" Then
            MsgBox("Hey - Dont forget to enter a valid end week number.", MsgBoxStyle.OkOnly, "Week Number ")
            Exit Sub
        End If

        CreateReportDataForCheckList()
        CR = New crtWeeklyRollCheckList
        CR.SetDataSource(dtReportDataTable)

        ' Recomputes DisplayStartDate from txtWeekNo, the same Monday the range label was built
        ' from.
        DisplayStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
        ' The check list can span several weeks, so the day headings are fixed weekday names
        ' instead of dates.
        CR.DataDefinition.FormulaFields("MondaysDate").Text = "'Monday'"
        CR.DataDefinition.FormulaFields("TuesdaysDate").Text = "'Tuesday'"
        CR.DataDefinition.FormulaFields("WednesdaysDate").Text = "'Wednesday'"
        CR.DataDefinition.FormulaFields("ThursdaysDate").Text = "'Thursday'"
        CR.DataDefinition.FormulaFields("FridaysDate").Text = "'Friday'"
        CR.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' After both boxes are filled, the label holds the start week's Monday through the end
        ' week's Sunday.
        CR.DataDefinition.FormulaFields("ReportSelection").Text = "'  " & lblWeekEndingDate.Text & "'"
        Try
            Dim st As New frmReportsViewer(CR, "Weekly Check List")
            st.ShowDialog()
            st.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Input is validated only once it reaches four characters; shorter text just leaves
    ''' SelectedWeek empty.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            Else
                ' The label spans Monday to Sunday: for a Monday of 3 March it ends at 9 March,
                ' six days later.
                DisplayStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, DisplayStartDate)
                SelectedWeek = txtWeekNo.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' The range label starts from DisplayStartDate, so the first week box must be filled before
    ''' this one for the start of the range to be right.
    ''' </summary>
    Private Sub txtWeekNo2_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo2.TextChanged
        SelectedWeek2 = ""
        If txtWeekNo2.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo2.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            Else
                DisplayEndDate = DateCheck(GetMondayDateFromYW(txtWeekNo2.Text))
                lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, DisplayEndDate)
                SelectedWeek2 = txtWeekNo2.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one row per child for SelectedWeek, with each weekday set to "False" when there is no
    ''' transaction, "True" when attended and "(A)" when marked absent. Each class is then padded
    ''' with blank rows that have "True" in every day column.
    ''' </summary>
    Private Sub CreateReportDataAccount()
        Dim ColumnNo As Integer = 6
        Dim BookingCount As Integer = 0
        Dim BlankCount As Integer = 0
        Dim ClassSelected As String = ""
        Dim WhereClause As String = ""
        Dim ChildDOB As Date = Nothing
        ' Ages are worked out as at the Monday of the entered week, not at today's date.
        Dim WeekStartDate As Date = GetMondayDateFromYW(txtWeekNo.Text)

        Dim isOrderedByAge = chkAge.Checked

        ' Builds a quoted, comma-separated GUID list; two selected classes give 'g1','g2', with
        ' the trailing comma trimmed below.
        For Each row As DataRowView In lbClasses.SelectedItems
            ClassSelected &= "'" & row("ClassificationsGUID") & "',"
        Next
        ClassSelected = ClassSelected.TrimEnd(CType(",", Char)) ' get rid of last comma
        ' With nothing selected, '0' keeps the IN list non-empty so the SQL still parses.
        If ClassSelected = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            ClassSelected = "'0'"
        End If

        WhereClause &= " Children.ChildGroupGuid in (" & ClassSelected & ")"

        ' For now default always to listing by class --- was... if isOrderedByAge Then

        Dim ChildLastGUID As String = System.Guid.Empty.ToString
        ' "New" marks that no class has been seen yet, so the first class change does not flush or
        ' pad a previous class.
        Dim ClassLastName As String = "New"

        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable

        ' {0} is SelectedWeek and {1} the class filter; the ORDER BY is what the grouping loop
        ' below depends on.
        Dim SQL As String = String.Format(" SELECT    concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid, Classifications.Name as ClassName, AccountTransactions.YearWeek," &
                                " AccountTransactions.TransDate, AccountTransactions.EntryType, AccountTransactions.Absent, Children.DOB as ChildDOB   " & vbCrLf &
                                "                                  FROM     (Children INNER JOIN Classifications ON Children.ChildGroupGuid = Classifications.ClassificationsGUID) INNER JOIN AccountTransactions ON Children.ChildrenGUID = AccountTransactions.ChildGUID" & vbCrLf &
                                "                                  WHERE  (((AccountTransactions.YearWeek)='{0}') AND ((AccountTransactions.EntryType)=2)) AND {1}" & vbCrLf &
                                "                                  ORDER BY Classifications.Name, Children.Surname, Children.FirstName, Children.ChildrenGuid, AccountTransactions.TransDate ", SelectedWeek, WhereClause)

        Dim Source As DataTable = gblDBConnector.GetDataTable(SQL)

        Dim drSource As DataRow
        ' drData is the open row for the current child and joins the table only when the child or
        ' class changes; drClass is reused for padding rows.
        Dim drData As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow
        Dim drClass As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow

        For Each drSource In Source.Rows
            ' Rows arrive ordered by class, surname, first name, child and TransDate, so all of one
            ' child's transactions come together. A new row starts only when the child GUID
            ' changes. Changing the ORDER BY would split a child over several rows.
            If ChildLastGUID <> drSource!ChildrenGuid Then
                ' Classes are compared by name plus the report suffix, the same string that is
                ' stored in ClassName.
                If ClassLastName <> drSource!ClassName & " Weekly Sign On Sheet" Then    ' New class
                    ' Leaving a class: its last child's row is added here, and ChildLastGUID is
                    ' reset so the Select Case below does not add that same row a second time.
                    If ClassLastName <> "New" Then  ' new existing class -- fil out
                        dtReportDataTable.Rows.Add(drData)
                        ChildLastGUID = System.Guid.Empty.ToString
                        If chkPageBreak.Checked Then
                            ' Pads the class to a multiple of six rows: 8 children give 6 - (8 Mod
                            ' 6) = 4 blanks, for 12 rows. A class of exactly 6 gives 6 - 0 = 6, a
                            ' whole extra group of blanks.
                            BlankCount = ColumnNo - (BookingCount Mod ColumnNo)   ' Fill Current Column then add Remainder
                        Else
                            BlankCount = 0
                        End If
                        If chkListFormat.Checked Then
                            BlankCount = 0
                        End If

                        Do While BlankCount > 0          '******** Fill Current Blank Lines
                            drClass = dtReportDataTable.NewRow
                            drClass("ClassName") = ClassLastName
                            drClass("ChildsFullName") = " "
                            drClass("AttendedSun") = "True"
                            drClass("AttendedMon") = "True"
                            drClass("AttendedTue") = "True"
                            drClass("AttendedWed") = "True"
                            drClass("AttendedThu") = "True"
                            drClass("AttendedFri") = "True"
                            drClass("AttendedSat") = "True"
                            dtReportDataTable.Rows.Add(drClass)
                            BlankCount -= 1
                        Loop
                        ' BookingCount counts children per class, so it restarts for the next
                        ' class.
                        BookingCount = 0

                        ' An optional further block of six blank rows per class, added after the
                        ' padding.
                        If chkBlankPage.Checked Then                '******** Fill Additional Blank Line
                            BlankCount = ColumnNo
                            Do While BlankCount > 0     ' Write Blank All Summary
                                drClass = dtReportDataTable.NewRow
                                drClass("ClassName") = ClassLastName
                                drClass("ChildsFullName") = " "
                                drClass("AttendedSun") = "True"
                                drClass("AttendedMon") = "True"
                                drClass("AttendedTue") = "True"
                                drClass("AttendedWed") = "True"
                                drClass("AttendedThu") = "True"
                                drClass("AttendedFri") = "True"
                                drClass("AttendedSat") = "True"
                                dtReportDataTable.Rows.Add(drClass)
                                BlankCount -= 1
                            Loop
                        End If
                    End If
                    ClassLastName = drSource!ClassName & " Weekly Sign On Sheet"
                End If

                ' An empty GUID means no child row is open, either at the start or just after a
                ' class flush, so nothing is added.
                Select Case ChildLastGUID
                    Case System.Guid.Empty.ToString
                    Case Else
                        dtReportDataTable.Rows.Add(drData)
                End Select
                ' A new child row starts with every day "False"; the transaction rows that follow
                ' switch single days on.
                drData = dtReportDataTable.NewRow()
                drData("ClassName") = drSource!ClassName & " Weekly Sign On Sheet"
                drData("ChildsFullName") = drSource!ChildsFullName
                drData("YearWeek") = drSource!YearWeek
                drData("ChildID") = drSource!ChildrenGuid
                ChildDOB = DateCheck(drSource!ChildDOB)
                ' The escaped slashes give a literal "/" whatever the culture's date separator, so
                ' 5 March 2019 prints as 05/03/19.
                drData("ChildDOB") = Format(ChildDOB, "dd\/MM\/yy")
                drData("ChildAge") = CalcAge(ChildDOB, WeekStartDate)
                ChildLastGUID = drSource!ChildrenGuid
                drData("AttendedSun") = "False"
                drData("AttendedMon") = "False"
                drData("AttendedTue") = "False"
                drData("AttendedWed") = "False"
                drData("AttendedThu") = "False"
                drData("AttendedFri") = "False"
                drData("AttendedSat") = "False"
                BookingCount += 1
            End If  ' or Change Of Child
            ' Now data is a currently open record
            Dim TransDate As Date
            ' If parsing fails, TransDate stays Date.MinValue, which falls on a Monday, so that
            ' transaction is recorded against Monday.
            Date.TryParse(drSource!TransDate, TransDate)
            Select Case TransDate.DayOfWeek
                Case DayOfWeek.Monday
                    ' Transactions come in TransDate order, so a later transaction on the same
                    ' weekday overwrites the earlier value.
                    drData("AttendedMon") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Tuesday
                    drData("AttendedTue") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Wednesday
                    drData("AttendedWed") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Thursday
                    drData("AttendedThu") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Friday
                    drData("AttendedFri") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Saturday
                    drData("AttendedSat") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Sunday
                    drData("AttendedSun") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
            End Select
        Next

        ' The loop only adds rows when the child changes, so the last child's row is added here;
        ' with no source rows, nothing is added.
        Select Case ChildLastGUID
            Case System.Guid.Empty.ToString
            Case Else
                dtReportDataTable.Rows.Add(drData)
        End Select

        ' The last class is padded whether or not chkPageBreak is checked. With no source rows,
        ' BookingCount is 0, which gives six blank rows whose ClassName is "New".
        BlankCount = ColumnNo - (BookingCount Mod ColumnNo)   ' Fill Current Column then add Remainder
        If chkListFormat.Checked Then
            BlankCount = 0
        End If
        Do While BlankCount > 0          '******** Fill Current Blank Lines
            drData = dtReportDataTable.NewRow
            drData("ClassName") = ClassLastName
            drData("AttendedSun") = "True"
            drData("AttendedMon") = "True"
            drData("AttendedTue") = "True"
            drData("AttendedWed") = "True"
            drData("AttendedThu") = "True"
            drData("AttendedFri") = "True"
            drData("AttendedSat") = "True"
            ' Final padding rows also blank DOB and age, and they leave ChildsFullName unset.
            drData("ChildDOB") = " "
            drData("ChildAge") = " "
            dtReportDataTable.Rows.Add(drData)
            BlankCount -= 1
        Loop

        If chkBlankPage.Checked Then                '******** Fill Additional Blank Line
            BlankCount = ColumnNo
            Do While BlankCount > 0     ' Write Blank All Summary
                drClass = dtReportDataTable.NewRow
                drClass("ClassName") = ClassLastName
                drClass("ChildsFullName") = " "
                drClass("AttendedSun") = "True"
                drClass("AttendedMon") = "True"
                drClass("AttendedTue") = "True"
                drClass("AttendedWed") = "True"
                drClass("AttendedThu") = "True"
                drClass("AttendedFri") = "True"
                drClass("AttendedSat") = "True"
                drClass("ChildDOB") = " "
                drClass("ChildAge") = " "
                dtReportDataTable.Rows.Add(drClass)
                BlankCount -= 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Builds the check list over the range SelectedWeek to SelectedWeek2, one row per child per
    ''' class. Unlike the weekly roll, it takes the class from the booked session, adds the class
    ''' Comments as ClassMessage and keeps only visible children.
    ''' </summary>
    Private Sub CreateReportDataForCheckList()
        ' This one the start date is the fixed monday
        Dim ColumnNo As Integer = 6
        Dim BookingCount As Integer = 0
        Dim BlankCount As Integer = 0
        Dim ClassSelected As String = ""
        Dim WhereClause As String = ""
        Dim ChildDOB As Date = Nothing
        Dim WeekStartDate As Date = GetMondayDateFromYW(txtWeekNo.Text)
        Dim WhereOrderBy As String = ""

        ' Class, child and TransDate order keeps each child's transactions within a class
        ' together, which the change test in the loop needs.
        WhereOrderBy = " ORDER BY Classifications.Name, Children.Surname, Children.Firstname, Children.ChildrenGuid, AccountTransactions.TransDate  "

        For Each row As DataRowView In lbClasses.SelectedItems
            ClassSelected &= "'" & row("ClassificationsGUID") & "',"
        Next
        ClassSelected = ClassSelected.TrimEnd(CType(",", Char)) ' get rid of last comma
        If ClassSelected = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            ClassSelected = "'0'"
        End If

        WhereClause &= " Children.ChildGroupGuid in (" & ClassSelected & ")"

        Dim ChildLastGUID As String = System.Guid.Empty.ToString
        Dim ClassLastName As String = "New"

        Dim SQL As String
        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable

        ' The class shown is the session's class, joined through Sessions, while the selection
        ' filter still tests the child's own ChildGroupGuid.
        SQL = " SELECT AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, AccountTransactions.TransDate, AccountTransactions.Absent,  " &
                         "Classifications.Name as ClassName, Classifications.ClassificationsGuid as ClassGuid, Classifications.Comments as ClassMessage,  " &
                         "Classifications.Name, concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid as ChildGuid, Children.DOB as ChildDOB " &
                         " FROM Children INNER JOIN ((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid)" &
                         " ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                         String.Format(" WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek Between '{0}' and  '{1}'   and ", SelectedWeek, SelectedWeek2) & WhereClause &
                         " and Children.Visible = True " &
                         WhereOrderBy

        Dim Source As DataTable = gblDBConnector.GetDataTable(SQL)

        Dim drSource As DataRow
        Dim drData As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow
        Dim drClass As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow

        For Each drSource In Source.Rows
            ' A new row starts on a change of child or of class, so a child booked into sessions
            ' of two classes gets one row in each.
            If ChildLastGUID <> drSource!ChildGuid OrElse ClassLastName <> drSource!ClassName & " Weekly Check List" Then
                If ClassLastName <> drSource!ClassName & " Weekly Check List" Then    ' New class
                    If ClassLastName <> "New" Then  ' new existing class -- fil out
                        dtReportDataTable.Rows.Add(drData)
                        ChildLastGUID = System.Guid.Empty.ToString
                        ' Padding here does not look at chkPageBreak; only list format turns it
                        ' off.
                        BlankCount = ColumnNo - (BookingCount Mod ColumnNo)   ' Fill Current Column then add Remainder
                        If chkListFormat.Checked Then
                            BlankCount = 0
                        End If

                        Do While BlankCount > 0          '******** Fill Current Blank Lines
                            drClass = dtReportDataTable.NewRow
                            drClass("ClassName") = ClassLastName
                            drClass("ChildsFullName") = " "
                            drClass("AttendedSun") = "True"
                            drClass("AttendedMon") = "True"
                            drClass("AttendedTue") = "True"
                            drClass("AttendedWed") = "True"
                            drClass("AttendedThu") = "True"
                            drClass("AttendedFri") = "True"
                            drClass("AttendedSat") = "True"
                            dtReportDataTable.Rows.Add(drClass)
                            BlankCount -= 1
                        Loop
                        BookingCount = 0

                        If chkBlankPage.Checked Then                '******** Fill Additional Blank Line
                            BlankCount = ColumnNo
                            Do While BlankCount > 0     ' Write Blank All Summary
                                drClass = dtReportDataTable.NewRow
                                drClass("ClassName") = ClassLastName
                                drClass("ChildsFullName") = " "
                                drClass("AttendedSun") = "True"
                                drClass("AttendedMon") = "True"
                                drClass("AttendedTue") = "True"
                                drClass("AttendedWed") = "True"
                                drClass("AttendedThu") = "True"
                                drClass("AttendedFri") = "True"
                                drClass("AttendedSat") = "True"
                                dtReportDataTable.Rows.Add(drClass)
                                BlankCount -= 1
                            Loop
                        End If
                    End If
                    ClassLastName = drSource!ClassName & " Weekly Check List"
                End If

                Select Case ChildLastGUID
                    Case System.Guid.Empty.ToString
                    Case Else
                        dtReportDataTable.Rows.Add(drData)
                End Select
                drData = dtReportDataTable.NewRow()
                drData("ClassName") = drSource!ClassName & " Weekly Check List"
                ' ClassMessage is set only on child rows; the padding rows leave it unset.
                drData("ClassMessage") = drSource!ClassMessage
                drData("ChildsFullName") = drSource!ChildsFullName
                ' Weeks in the range are not separated, so a child's row keeps the first
                ' transaction's YearWeek, and a weekday booked in several weeks keeps the value of
                ' the latest one.
                drData("YearWeek") = drSource!YearWeek
                drData("ChildID") = drSource!ChildGuid
                ChildDOB = DateCheck(drSource!ChildDOB)
                drData("ChildDOB") = Format(ChildDOB, "dd\/MM\/yy")
                drData("ChildAge") = CalcAge(ChildDOB, WeekStartDate)
                ChildLastGUID = drSource!ChildGuid
                drData("AttendedSun") = "False"
                drData("AttendedMon") = "False"
                drData("AttendedTue") = "False"
                drData("AttendedWed") = "False"
                drData("AttendedThu") = "False"
                drData("AttendedFri") = "False"
                drData("AttendedSat") = "False"

                BookingCount += 1
            End If

            ' Now data is a currently open record
            Dim TransDate As Date
            Date.TryParse(drSource!TransDate, TransDate)
            Select Case TransDate.DayOfWeek
                Case DayOfWeek.Monday
                    drData("AttendedMon") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Tuesday
                    drData("AttendedTue") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Wednesday
                    drData("AttendedWed") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Thursday
                    drData("AttendedThu") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Friday
                    drData("AttendedFri") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Saturday
                    drData("AttendedSat") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
                Case DayOfWeek.Sunday
                    drData("AttendedSun") = IIf(BoolCheck(drSource!Absent), "(A)", "True")
            End Select
        Next
        Select Case ChildLastGUID
            Case System.Guid.Empty.ToString
            Case Else
                dtReportDataTable.Rows.Add(drData)
        End Select


        BlankCount = ColumnNo - (BookingCount Mod ColumnNo)   ' Fill Current Column then add Remainder
        If chkListFormat.Checked Then
            BlankCount = 0
        End If
        Do While BlankCount > 0          '******** Fill Current Blank Lines
            drData = dtReportDataTable.NewRow
            drData("ClassName") = ClassLastName
            ' Final padding rows here get ". " as the name, not the single space used for padding
            ' between classes.
            drData("ChildsFullName") = ". "
            drData("AttendedSun") = "True"
            drData("AttendedMon") = "True"
            drData("AttendedTue") = "True"
            drData("AttendedWed") = "True"
            drData("AttendedThu") = "True"
            drData("AttendedFri") = "True"
            drData("AttendedSat") = "True"
            drData("ChildDOB") = " "
            drData("ChildAge") = " "
            dtReportDataTable.Rows.Add(drData)
            BlankCount -= 1
        Loop

        If chkBlankPage.Checked Then                '******** Fill Additional Blank Line
            BlankCount = ColumnNo
            Do While BlankCount > 0     ' Write Blank All Summary
                drClass = dtReportDataTable.NewRow
                drClass("ClassName") = ClassLastName
                drClass("ChildsFullName") = " "
                drClass("AttendedSun") = "True"
                drClass("AttendedMon") = "True"
                drClass("AttendedTue") = "True"
                drClass("AttendedWed") = "True"
                drClass("AttendedThu") = "True"
                drClass("AttendedFri") = "True"
                drClass("AttendedSat") = "True"
                drClass("ChildDOB") = " "
                drClass("ChildAge") = " "
                dtReportDataTable.Rows.Add(drClass)
                BlankCount -= 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Writes dtReportDataTable rows into the KMOasis table through a data adapter whose command
    ''' builder generates the change commands from the SELECT.
    ''' </summary>
    Private Sub CreateBookingsTableForOasis()
        Dim dsOasis As DataSet
        ' Connection, adapter and command builder are all disposed when the Using blocks end,
        ' after the final Update.
        Using cn As New MySqlConnection(gblConnectionString)
            Using da As New MySqlDataAdapter("Select * From KMOasis", cn)
                Using cmdBuilder As New MySqlCommandBuilder(da)
                    dsOasis = New DataSet
                    ' The table is filled, cleared and updated first, and AcceptChanges then marks
                    ' the DataSet as unchanged before the new rows go in.
                    da.Fill(dsOasis, "WeeklyBookings")
                    dsOasis.Tables("WeeklyBookings").Clear()                            'Clear previous data
                    da.Update(dsOasis, "WeeklyBookings")                                'Finally, update database
                    dsOasis.AcceptChanges()

                    ' These column names must exist on dtReportDataTable's rows. ToString turns
                    ' DBNull into an empty string, while ChildsName is copied as the raw value.
                    For Each dr As DataRow In dtReportDataTable.Rows
                        Dim drNew As DataRow
                        drNew = dsOasis.Tables("WeeklyBookings").NewRow
                        drNew("Surname") = dr("Surname").ToString
                        drNew("FirstName") = dr("FirstName").ToString
                        drNew("ChildsName") = dr("ChildsName")
                        drNew("ClassName") = dr("ClassName").ToString
                        drNew("MondayBooked") = dr("MondayBooked").ToString
                        drNew("TuesdayBooked") = dr("TuesdayBooked").ToString
                        drNew("WednesdayBooked") = dr("WednesdayBooked").ToString
                        drNew("ThursdayBooked") = dr("ThursdayBooked").ToString
                        drNew("FridayBooked") = dr("FridayBooked").ToString
                        drNew("SaturdayBooked") = dr("SaturdayBooked").ToString
                        drNew("SundayBooked") = dr("SundayBooked").ToString
                        drNew("GuardiansFirstName") = dr("GuardiansFirstName").ToString
                        drNew("GuardiansSurname") = dr("GuardiansSurname").ToString
                        drNew("GuardiansHomePhone") = dr("GuardiansHomePhone").ToString
                        drNew("GuardiansMobilePhone") = dr("GuardiansMobilePhone").ToString
                        drNew("Email") = dr("Email").ToString
                        dsOasis.Tables("WeeklyBookings").Rows.Add(drNew)
                    Next
                    ' Only rows added in the loop are pending, so this Update sends inserts
                    ' through the builder's insert command.
                    da.Update(dsOasis)
                    dsOasis.AcceptChanges()
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The button's own caption holds the toggle state: "All" selects every class and becomes
    ''' "Clear", and "Clear" deselects them all.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next
            butSelectAll.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' The age option shows only in list format. The blank-page option is hidden and unchecked
    ''' there, because the Create methods test chkBlankPage separately from list format.
    ''' </summary>
    Private Sub chkListFormat_CheckedChanged(sender As Object, e As EventArgs) Handles chkListFormat.CheckedChanged
        chkAge.Visible = chkListFormat.Checked
        lblAge.Visible = chkListFormat.Checked
        chkBlankPage.Visible = Not chkListFormat.Checked
        lblIncludeBlankPage.Visible = Not chkListFormat.Checked
        If chkListFormat.Checked Then chkBlankPage.Checked = False
    End Sub

    ''' <summary>
    ''' Check-list mode hides the roll-only options and shows the end-week box; Print reads
    ''' chkCheckListOnly to choose between the two paths.
    ''' </summary>
    Private Sub chkCheckListOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckListOnly.CheckedChanged
        chkAge.Visible = Not chkCheckListOnly.Checked
        lblAge.Visible = Not chkCheckListOnly.Checked
        chkBlankPage.Visible = Not chkCheckListOnly.Checked
        lblIncludeBlankPage.Visible = Not chkCheckListOnly.Checked
        chkListFormat.Visible = Not chkCheckListOnly.Checked
        lblListFormat.Visible = Not chkCheckListOnly.Checked
        chkBlankPage.Visible = Not chkCheckListOnly.Checked
        lblIncludeBlankPage.Visible = Not chkCheckListOnly.Checked
        lblWeekNo2.Visible = chkCheckListOnly.Checked
        txtWeekNo2.Visible = chkCheckListOnly.Checked
        ' The first week label reads "Week No From:" only while the range input is visible.
        lblWeekNo1.Text = If(chkCheckListOnly.Checked, "Week No From:", "Week No")
    End Sub
End Class
