' Lets the user pick one or more classes and a year-week, builds a per-child weekly attendance
' table from the database and binds it to a Crystal Reports document shown in frmReportsViewer.
' Print is the entry point: it runs either the sign-on sheet path through CreateReportDataAccount
' for one week, or, when chkCheckListOnly is ticked, the check-list path through
' CreateReportDataForCheckList for a range of weeks. SelectedWeek and SelectedWeek2 are set only
' by the two TextChanged handlers, so a week must validate there before Print will run. Both
' builders rebuild dtReportDataTable, and the report binds to it right after. The checkbox
' handlers switch which options are shown, and list format also turns blank pages off.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Print is reached through IPrint, so a host can trigger the report without knowing which layout
''' or data path is used.
''' </summary>
Public Class CtrlWeeklyRollByGroupSelection
    Implements IPrint

    ''' <summary>
    ''' Create .Reports Dataset
    ''' </summary>
    Private dsReportDataSet As New DataSet

    ''' <summary>
    ''' Create .Reports DataTable for this Form
    ''' </summary>
    Private dtReportDataTable As DataTable


    Private isNewTransactionsTable As Boolean

    ''' <summary>
    ''' Mondays of the weeks typed in txtWeekNo and txtWeekNo2. Each is set when its box passes
    ''' validation and is used to build the date range in lblWeekEndingDate.
    ''' </summary>
    Private DisplayStartDate As Date
    Private DisplayEndDate As Date

    ''' <summary>
    ''' Each holds the validated text of its week box, or an empty string while that text is short
    ''' or invalid. The queries build their YearWeek filter from these fields, not from the text
    ''' boxes.
    ''' </summary>
    Private SelectedWeek As String
    Private SelectedWeek2 As String

    ''' <summary>
    ''' Loads the class list once when the control loads. lbClasses is bound to that table, so each
    ''' selected item is a DataRowView, and the builders read its ClassificationsGUID.
    ''' </summary>
    Private Sub CtrlWeeklyRollSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dtDataTable As DataTable
        ' Only visible classes of TypeOfClassification.ClassType are offered, sorted by name.
        dtDataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " &
                                       TypeOfClassification.ClassType & " and Visible = True  order by Name")
        dtDataTable.TableName = "Class"
        dsReportDataSet.Tables.Add(dtDataTable)

        lbClasses.DataSource = dtDataTable
        lbClasses.DisplayMember = "Name"

    End Sub


    ''' <summary>
    ''' Chooses between the check-list and sign-on paths, builds the data, picks the report layout
    ''' and fills its formula fields, then shows the viewer modally.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print

        'Print the Weekly Roll

        If chkCheckListOnly.Checked Then
            PrintCheckListOnly()
            Return
        End If

        ' The query filters on SelectedWeek, which is empty unless the text also passed
        ' ValidateYearWeek, so both the length and SelectedWeek are checked here.
        If Len(txtWeekNo.Text) <> 4 OrElse SelectedWeek = "" Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If

        ' Must run before SetDataSource, because it replaces dtReportDataTable with a fresh table
        ' for the current selection.
        CreateReportDataAccount()

        Dim rptDOC As ReportDocument

        ' Centres whose State is QLD, in any letter case, get the extended layout; all others get
        ' the standard one.
        If UCase(clsCentreDetails.State) = "QLD" Then
            rptDOC = New crtWeeklyRollExtended
        Else
            rptDOC = New crtWeeklyRoll
        End If

        ' List format overrides the choice by state, so the document made above is closed and
        ' disposed before it is replaced.
        If chkListFormat.Checked Then
            rptDOC.Close()
            rptDOC.Dispose()
            rptDOC = New crtWeeklyRollListFormat
        End If

        rptDOC.SetDataSource(dtReportDataTable)

        ' This Monday anchors the five day headers below; Tuesday to Friday are that Monday plus
        ' one to four days.
        Dim MondayThisWeek As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))

        ' Crystal formula text must be a quoted string literal, so each value is wrapped in single
        ' quotes. Dates become text through the default Date-to-String conversion of the current
        ' culture.
        rptDOC.DataDefinition.FormulaFields.Item("MondaysDate").Text = "'" & MondayThisWeek & "'"
        rptDOC.DataDefinition.FormulaFields.Item("TuesdaysDate").Text = "'" & DateAdd(DateInterval.Day, 1, MondayThisWeek) & "'"
        rptDOC.DataDefinition.FormulaFields.Item("WednesdaysDate").Text = "'" & DateAdd(DateInterval.Day, 2, MondayThisWeek) & "'"
        rptDOC.DataDefinition.FormulaFields.Item("ThursdaysDate").Text = "'" & DateAdd(DateInterval.Day, 3, MondayThisWeek) & "'"
        rptDOC.DataDefinition.FormulaFields.Item("FridaysDate").Text = "'" & DateAdd(DateInterval.Day, 4, MondayThisWeek) & "'"
        ' Single quotes in the centre name are doubled so the name cannot close the formula
        ' literal early.
        rptDOC.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        If chkListFormat.Checked Then
            ' The list layout also shows the label's date range after the week number.
            rptDOC.DataDefinition.FormulaFields.Item("ReportSelection").Text = "' Week " & txtWeekNo.Text & "     " & lblWeekEndingDate.Text & "' "
        Else
            rptDOC.DataDefinition.FormulaFields.Item("ReportSelection").Text = "' Week " & txtWeekNo.Text & "'"
        End If

        ' ShowDialog blocks until the viewer closes, and a modal form is not disposed on close,
        ' hence the explicit Dispose. An exception from creating or showing the viewer is reported
        ' as a message and does not leave Print.
        Try
            Dim objReportView As New frmReportsViewer(rptDOC, "Weekly Roll")
            objReportView.ShowDialog()
            objReportView.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Check-list variant of Print. Both week boxes must be valid, and the data spans the whole
    ''' range. The columns are labelled with weekday names rather than dates, because one column can
    ''' gather days from several weeks.
    ''' </summary>
    Private Sub PrintCheckListOnly()

        ' The length check covers only the first box; the second box counts through SelectedWeek2,
        ' which is empty unless that text validated.
        If Len(txtWeekNo.Text) <> 4 OrElse SelectedWeek = "" OrElse SelectedWeek2 = "" Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number ")
            Exit Sub
        End If

        CreateReportDataForCheckList()

        Dim rptDOC As ReportDocument = New crtWeeklyRollCheckList
        rptDOC.SetDataSource(dtReportDataTable)

        DisplayStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))

        rptDOC.DataDefinition.FormulaFields.Item("MondaysDate").Text = "'Monday'"
        rptDOC.DataDefinition.FormulaFields.Item("TuesdaysDate").Text = "'Tuesday'"
        rptDOC.DataDefinition.FormulaFields.Item("WednesdaysDate").Text = "'Wednesday'"
        rptDOC.DataDefinition.FormulaFields.Item("ThursdaysDate").Text = "'Thursday'"
        rptDOC.DataDefinition.FormulaFields.Item("FridaysDate").Text = "'Friday'"
        rptDOC.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        ' ReportSelection shows lblWeekEndingDate, which runs from the start Monday to six days
        ' past the end Monday.
        rptDOC.DataDefinition.FormulaFields.Item("ReportSelection").Text = "'  " & lblWeekEndingDate.Text & "'"

        Try
            Dim objReportView As New frmReportsViewer(rptDOC, "Weekly Check List")
            objReportView.ShowDialog()
            objReportView.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Clears SelectedWeek on every keystroke, so Print refuses the week until the text validates.
    ''' At four or more characters the text is validated, then the start Monday and the label are
    ''' set, and only after that is the text stored.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged

        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            DisplayStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The label runs from the Monday to the end Monday plus 6 days; in check-list mode with
            ' a valid second week the end Monday is the second box's.
            lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, If(chkCheckListOnly.Checked AndAlso SelectedWeek2 <> "", DisplayEndDate, DisplayStartDate))
            SelectedWeek = txtWeekNo.Text
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the first handler for the end of the check-list range; it only matters when
    ''' chkCheckListOnly is ticked, since only PrintCheckListOnly reads SelectedWeek2.
    ''' </summary>
    Private Sub txtWeekNo2_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo2.TextChanged


        SelectedWeek2 = ""
        If txtWeekNo2.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo2.Text) = False Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            ' The label pairs the start Monday already stored with the end Monday plus 6 days,
            ' which is the Sunday of the end week.
            DisplayEndDate = DateCheck(GetMondayDateFromYW(txtWeekNo2.Text))
            lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, DisplayEndDate)
            SelectedWeek2 = txtWeekNo2.Text
        End If

    End Sub

    ''' <summary>
    ''' Builds one WeeklyRoll row per child per selected class for SelectedWeek. Each day column
    ''' holds "True", "(A)" or "False", and each class is padded with blank rows to fill blocks of
    ''' six.
    ''' </summary>
    Private Sub CreateReportDataAccount()

        ' Rows are padded in blocks of six; this is a row count per block, not a count of days.
        Dim intRolScheduleDays As Integer = 6
        Dim intChildCount As Integer = 0
        Dim intCount As Integer = 0
        
        Dim strChildrenGuids As String = ""
        Dim strClassGuids As String = ""
        Dim datChildDOB As DateTime = Nothing

        'SelectedWeek
        Dim MondayThisWeek As Date = GetMondayDateFromYW(txtWeekNo.Text)

        Dim strOrderBy As String = ""
        ' Both orders sort by class first, and the grouping loop below depends on that; it also
        ' needs a child's rows to sit next to each other. The age order puts later birth dates
        ' first. The other order ends with ChildrenGuid, so children with the same name form
        ' separate runs.
        If chkAge.Checked Then
            strOrderBy = " ORDER BY Classifications.Name, Children.DOB Desc, Children.Surname, Children.Firstname  "
        Else
            strOrderBy = " ORDER BY Classifications.Name, Children.Surname, Children.Firstname, Children.ChildrenGuid  "

        End If

        ' Each selected class GUID is quoted and joined with commas for an SQL IN list; the
        ' trailing comma is trimmed after the loop.
        For Each row As DataRowView In lbClasses.SelectedItems
            strClassGuids = strClassGuids & "'" & row("ClassificationsGUID") & "',"
        Next
        strClassGuids = strClassGuids.TrimEnd(",")
        ' With nothing selected the user is told, and the list becomes '0', so the IN clause is
        ' still valid SQL and the report still runs.
        If strClassGuids = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            strClassGuids = "'0'"
        End If

        ' Becomes the ClassGuid IN condition spliced into the WHERE clause below.
        strChildrenGuids = strChildrenGuids & " ClassGuid in (" & strClassGuids & ")"


        ' These two track the run being merged: Guid.Empty means no child row is pending, and
        ' "New" means no class has been seen yet.
        Dim strCurrentChildID As String = Guid.Empty.ToString
        Dim strCurrentClass As String = "New"
        'Used to change classes and group children by class
        Dim datTransDate As Date


        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable

        ' Returns one row per EntryType 2 transaction in the week, joined through Sessions to its
        ' class and child. A child with several sessions yields several rows, which the loop folds
        ' into one output row.
        Dim strSQL As String = " SELECT AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, " &
               "AccountTransactions.TransDate, AccountTransactions.Absent, " &
               " Classifications.Name as ClassName, Classifications.ClassificationsGuid as ClassGuid, Classifications.Comments as ClassMessage, " &
               " Classifications.Name, concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid as ChildGuid, Children.DOB as ChildDOB " &
               " FROM Children INNER JOIN ((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN " &
               "Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
               " WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek = '" & SelectedWeek & "' " &
               " and " & strChildrenGuids & " and Children.Visible = True " & strOrderBy

        Dim dtChildren As DataTable = gblDBConnector.GetDataTable(strSQL)

        Dim drChildren As DataRow
        ' Placeholders only: drNewRow is replaced before any child data is written, and this first
        ' instance is never added.
        Dim drNewRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow
        Dim drNewEmptyRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow

        ' Walks the sorted rows. A change of child or class starts a new output row, and every row
        ' then sets the column for its weekday.
        For Each drChildren In dtChildren.Rows
            ' strCurrentClass holds the class name with the " Weekly Sign On Sheet" suffix, so
            ' each comparison here and the assignments below must use the same suffix.
            If strCurrentChildID <> drChildren("ChildGuid") OrElse strCurrentClass <> drChildren("ClassName") & " Weekly Sign On Sheet" Then  'The Child Guid is different so we have a new child on our hands
                'Copy this to the Data Table for Output
                If strCurrentClass <> drChildren("ClassName") & " Weekly Sign On Sheet" Then
                    ' On a class change after the first class, the old class's last child is added
                    ' here. strCurrentChildID is then reset, so the add further down does not
                    ' write that row twice.
                    If strCurrentClass <> "New" Then
                        dtReportDataTable.Rows.Add(drNewRow)
                        strCurrentChildID = Guid.Empty.ToString
                        ' Pads the old class to fill a block of six rows. For example, 8 children
                        ' give 8 Mod 6 = 2, so 6 - 2 = 4 blank rows; 6 children give 6 - 0 = 6, a
                        ' full extra block.
                        intCount = intRolScheduleDays - (intChildCount Mod intRolScheduleDays)
                        ' List format gets no padding rows.
                        If chkListFormat.Checked Then intCount = 0

                        Do Until intCount <= 0
                            drNewEmptyRow = dtReportDataTable.NewRow
                            drNewEmptyRow("ClassName") = strCurrentClass
                            drNewEmptyRow("ChildsFullName") = " "
                            ' Blank rows carry a space as the name and "True" in every day column.
                            drNewEmptyRow("AttendedSun") = "True"
                            drNewEmptyRow("AttendedMon") = "True"
                            drNewEmptyRow("AttendedTue") = "True"
                            drNewEmptyRow("AttendedWed") = "True"
                            drNewEmptyRow("AttendedThu") = "True"
                            drNewEmptyRow("AttendedFri") = "True"
                            drNewEmptyRow("AttendedSat") = "True"
                            dtReportDataTable.Rows.Add(drNewEmptyRow)
                            intCount -= 1
                        Loop
                        ' Reset so the next class's count starts from zero.
                        intChildCount = 0
                        ' An optional extra block of six blank rows per class, added after the
                        ' padding.
                        If chkBlankPage.Checked Then
                            intCount = intRolScheduleDays
                            Do Until intCount <= 0

                                drNewEmptyRow = dtReportDataTable.NewRow
                                drNewEmptyRow("ClassName") = strCurrentClass
                                drNewEmptyRow("ChildsFullName") = " "
                                drNewEmptyRow("AttendedSun") = "True"
                                drNewEmptyRow("AttendedMon") = "True"
                                drNewEmptyRow("AttendedTue") = "True"
                                drNewEmptyRow("AttendedWed") = "True"
                                drNewEmptyRow("AttendedThu") = "True"
                                drNewEmptyRow("AttendedFri") = "True"
                                drNewEmptyRow("AttendedSat") = "True"
                                dtReportDataTable.Rows.Add(drNewEmptyRow)
                                intCount = intCount - 1
                            Loop
                        End If
                    End If
                    'Name the current class for the next set of children
                    'give the report its class message to 
                    strCurrentClass = drChildren("ClassName") & " Weekly Sign On Sheet"
                End If

                ' Within the same class, the previous child's finished row is added before a new
                ' one is started. On the first row, and right after a class change,
                ' strCurrentChildID is Guid.Empty, so nothing is added.
                If strCurrentChildID <> Guid.Empty.ToString Then dtReportDataTable.Rows.Add(drNewRow)

                ' Every day starts as "False" and is set by this child's transaction rows.
                drNewRow = dtReportDataTable.NewRow
                drNewRow("ClassName") = drChildren("ClassName") & " Weekly Sign On Sheet"
                drNewRow("ClassMessage") = drChildren("ClassMessage")
                drNewRow("ChildsFullName") = drChildren("ChildsFullName")
                drNewRow("YearWeek") = drChildren("YearWeek")
                drNewRow("ChildID") = drChildren("ChildGuid")
                datChildDOB = DateCheck(drChildren("ChildDOB"))
                ' The slashes are escaped, so they print as literal slashes rather than the
                ' culture's date separator.
                drNewRow("ChildDOB") = Format(datChildDOB, "dd\/MM\/yy")
                drNewRow("ChildAge") = CalcAge(datChildDOB, MondayThisWeek)
                strCurrentChildID = drChildren("ChildGuid")
                drNewRow("AttendedSun") = "False"
                drNewRow("AttendedMon") = "False"
                drNewRow("AttendedTue") = "False"
                drNewRow("AttendedWed") = "False"
                drNewRow("AttendedThu") = "False"
                drNewRow("AttendedFri") = "False"
                drNewRow("AttendedSat") = "False"
                ' Counts children, not transactions, for this class's padding.
                intChildCount += 1
            End If

            'Determine which day they attended

            Date.TryParse(drChildren("TransDate"), datTransDate)

            ' Absent transactions show "(A)" and others show "True"; a later row for the same
            ' weekday overwrites an earlier one.
            Select Case datTransDate.DayOfWeek
                Case DayOfWeek.Monday : drNewRow("AttendedMon") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Tuesday : drNewRow("AttendedTue") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Wednesday : drNewRow("AttendedWed") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Thursday : drNewRow("AttendedThu") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Friday : drNewRow("AttendedFri") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Saturday : drNewRow("AttendedSat") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Sunday : drNewRow("AttendedSun") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
            End Select
        Next
        ' The last child's row is still pending when the loop ends.
        If strCurrentChildID <> Guid.Empty.ToString Then dtReportDataTable.Rows.Add(drNewRow)

        ' Pads the final class the same way. With no matching rows intChildCount is 0, so six rows
        ' are added under the class name "New".
        intCount = intRolScheduleDays - (intChildCount Mod intRolScheduleDays)
        If chkListFormat.Checked Then intCount = 0


        Do Until intCount <= 0
            drNewRow = dtReportDataTable.NewRow
            drNewRow("ClassName") = strCurrentClass
            drNewRow("AttendedSun") = "True"
            drNewRow("AttendedMon") = "True"
            drNewRow("AttendedTue") = "True"
            drNewRow("AttendedWed") = "True"
            drNewRow("AttendedThu") = "True"
            drNewRow("AttendedFri") = "True"
            drNewRow("AttendedSat") = "True"
            drNewRow("ChildDOB") = " "
            drNewRow("ChildAge") = " "
            dtReportDataTable.Rows.Add(drNewRow)
            intCount -= 1
        Loop
        ' Optional blank block for the final class.
        If chkBlankPage.Checked Then
            intCount = intRolScheduleDays
            Do Until intCount <= 0
                drNewEmptyRow = dtReportDataTable.NewRow
                drNewEmptyRow("ClassName") = strCurrentClass
                drNewEmptyRow("ChildsFullName") = " "
                drNewEmptyRow("AttendedSun") = "True"
                drNewEmptyRow("AttendedMon") = "True"
                drNewEmptyRow("AttendedTue") = "True"
                drNewEmptyRow("AttendedWed") = "True"
                drNewEmptyRow("AttendedThu") = "True"
                drNewEmptyRow("AttendedFri") = "True"
                drNewEmptyRow("AttendedSat") = "True"
                drNewRow("ChildDOB") = " "
                drNewRow("ChildAge") = " "
                dtReportDataTable.Rows.Add(drNewEmptyRow)
                intCount = intCount - 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Check-list counterpart of CreateReportDataAccount, with the same grouping and padding. It
    ''' covers the YearWeek range from SelectedWeek to SelectedWeek2, uses the " Weekly Check List"
    ''' suffix and has no age ordering.
    ''' </summary>
    Private Sub CreateReportDataForCheckList()

        Dim intRolScheduleDays As Integer = 6
        Dim intChildCount As Integer = 0
        Dim intCount As Integer = 0


        Dim strChildrenGuids As String = ""
        Dim strClassGuids As String = ""
        Dim datChildDOB As DateTime = Nothing

        'SelectedWeek
        Dim MondayThisWeek As Date = GetMondayDateFromYW(txtWeekNo.Text)
        Dim strOrderBy As String = ""

        ' TransDate comes last, so within one child the later transactions come last and win when
        ' dates from different weeks share a weekday.
        strOrderBy = " ORDER BY Classifications.Name, Children.Surname, Children.Firstname, Children.ChildrenGuid, AccountTransactions.TransDate  "

        For Each row As DataRowView In lbClasses.SelectedItems
            strClassGuids = strClassGuids & "'" & row("ClassificationsGUID") & "',"
        Next
        strClassGuids = strClassGuids.TrimEnd(",")
        If strClassGuids = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            strClassGuids = "'0'"
        End If

        strChildrenGuids = strChildrenGuids & " ClassGuid in (" & strClassGuids & ")"


        Dim strCurrentChildID As String = Guid.Empty.ToString
        Dim strCurrentClass As String = "New"
        'Used to change classes and group children by class
        Dim datTransDate As Date


        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable

        ' Between compares YearWeek as text and includes both end weeks. All of a child's rows in
        ' one class merge into a single output row, so days from different weeks collapse into the
        ' same weekday column.
        Dim strSQL As String = " SELECT AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, " &
               "AccountTransactions.TransDate, AccountTransactions.Absent, " &
               " Classifications.Name as ClassName, Classifications.ClassificationsGuid as ClassGuid, Classifications.Comments as ClassMessage, " &
               " Classifications.Name, concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid as ChildGuid, Children.DOB as ChildDOB " &
               " FROM Children INNER JOIN ((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN " &
               "Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
               String.Format(" WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek Between '{0}' and  '{1}'   and ", SelectedWeek, SelectedWeek2) &
               strChildrenGuids & " and Children.Visible = True " & strOrderBy

        Dim dtChildren As DataTable = gblDBConnector.GetDataTable(strSQL)

        Dim drChildren As DataRow
        Dim drNewRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow
        Dim drNewEmptyRow As dsReportsRolls.WeeklyRollRow = dtReportDataTable.NewRow

        For Each drChildren In dtChildren.Rows
            ' The " Weekly Check List" suffix must match in this comparison and in the assignments
            ' below, or every row would start a new class.
            If strCurrentChildID <> drChildren("ChildGuid") OrElse strCurrentClass <> drChildren("ClassName") & " Weekly Check List" Then  'The Child Guid is different so we have a new child on our hands
                'Copy this to the Data Table for Output
                If strCurrentClass <> drChildren("ClassName") & " Weekly Check List" Then
                    If strCurrentClass <> "New" Then
                        dtReportDataTable.Rows.Add(drNewRow)
                        strCurrentChildID = Guid.Empty.ToString
                        intCount = intRolScheduleDays - (intChildCount Mod intRolScheduleDays)
                        ' chkListFormat is hidden in check-list mode, but its Checked value is
                        ' still read here, so a list-format tick set earlier still removes the
                        ' padding.
                        If chkListFormat.Checked Then intCount = 0

                        Do Until intCount <= 0
                            drNewEmptyRow = dtReportDataTable.NewRow
                            drNewEmptyRow("ClassName") = strCurrentClass
                            drNewEmptyRow("ChildsFullName") = " "
                            drNewEmptyRow("AttendedSun") = "True"
                            drNewEmptyRow("AttendedMon") = "True"
                            drNewEmptyRow("AttendedTue") = "True"
                            drNewEmptyRow("AttendedWed") = "True"
                            drNewEmptyRow("AttendedThu") = "True"
                            drNewEmptyRow("AttendedFri") = "True"
                            drNewEmptyRow("AttendedSat") = "True"
                            dtReportDataTable.Rows.Add(drNewEmptyRow)
                            intCount -= 1
                        Loop
                        intChildCount = 0
                        If chkBlankPage.Checked Then
                            intCount = intRolScheduleDays
                            Do Until intCount <= 0

                                drNewEmptyRow = dtReportDataTable.NewRow
                                drNewEmptyRow("ClassName") = strCurrentClass
                                drNewEmptyRow("ChildsFullName") = " "
                                drNewEmptyRow("AttendedSun") = "True"
                                drNewEmptyRow("AttendedMon") = "True"
                                drNewEmptyRow("AttendedTue") = "True"
                                drNewEmptyRow("AttendedWed") = "True"
                                drNewEmptyRow("AttendedThu") = "True"
                                drNewEmptyRow("AttendedFri") = "True"
                                drNewEmptyRow("AttendedSat") = "True"
                                dtReportDataTable.Rows.Add(drNewEmptyRow)
                                intCount -= 1
                            Loop
                        End If
                    End If
                    'Name the current class for the next set of children
                    'give the report its class message to 
                    strCurrentClass = drChildren("ClassName") & " Weekly Check List"
                End If

                If strCurrentChildID <> Guid.Empty.ToString Then dtReportDataTable.Rows.Add(drNewRow)

                drNewRow = dtReportDataTable.NewRow
                drNewRow("ClassName") = drChildren("ClassName") & " Weekly Check List"
                drNewRow("ClassMessage") = drChildren("ClassMessage")
                drNewRow("ChildsFullName") = drChildren("ChildsFullName")
                ' YearWeek comes from the child's first transaction in the range, and the age
                ' below uses the Monday of the first week.
                drNewRow("YearWeek") = drChildren("YearWeek")
                drNewRow("ChildID") = drChildren("ChildGuid")
                datChildDOB = DateCheck(drChildren("ChildDOB"))
                drNewRow("ChildDOB") = Format(datChildDOB, "dd\/MM\/yy")
                drNewRow("ChildAge") = CalcAge(datChildDOB, MondayThisWeek)
                strCurrentChildID = drChildren("ChildGuid")
                drNewRow("AttendedSun") = "False"
                drNewRow("AttendedMon") = "False"
                drNewRow("AttendedTue") = "False"
                drNewRow("AttendedWed") = "False"
                drNewRow("AttendedThu") = "False"
                drNewRow("AttendedFri") = "False"
                drNewRow("AttendedSat") = "False"
                intChildCount += 1
            End If

            'Determine which day they attended

            Date.TryParse(drChildren("TransDate"), datTransDate)


            Select Case datTransDate.DayOfWeek
                Case DayOfWeek.Monday : drNewRow("AttendedMon") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Tuesday : drNewRow("AttendedTue") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Wednesday : drNewRow("AttendedWed") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Thursday : drNewRow("AttendedThu") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Friday : drNewRow("AttendedFri") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Saturday : drNewRow("AttendedSat") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
                Case DayOfWeek.Sunday : drNewRow("AttendedSun") = IIf(BoolCheck(drChildren("Absent")), "(A)", "True")
            End Select
        Next
        If strCurrentChildID <> Guid.Empty.ToString Then dtReportDataTable.Rows.Add(drNewRow)

        intCount = intRolScheduleDays - (intChildCount Mod intRolScheduleDays)
        If chkListFormat.Checked Then intCount = 0


        Do Until intCount <= 0
            drNewRow = dtReportDataTable.NewRow
            drNewRow("ClassName") = strCurrentClass
            ' The final padding rows here get ". " as the name, while the other blank rows use a
            ' single space.
            drNewRow("ChildsFullName") = ". "
            drNewRow("AttendedSun") = "True"
            drNewRow("AttendedMon") = "True"
            drNewRow("AttendedTue") = "True"
            drNewRow("AttendedWed") = "True"
            drNewRow("AttendedThu") = "True"
            drNewRow("AttendedFri") = "True"
            drNewRow("AttendedSat") = "True"
            drNewRow("ChildDOB") = " "
            drNewRow("ChildAge") = " "
            dtReportDataTable.Rows.Add(drNewRow)
            intCount -= 1
        Loop

        If chkBlankPage.Checked Then
            intCount = intRolScheduleDays
            Do Until intCount <= 0
                drNewEmptyRow = dtReportDataTable.NewRow
                drNewEmptyRow("ClassName") = strCurrentClass
                drNewEmptyRow("ChildsFullName") = " "
                drNewEmptyRow("AttendedSun") = "True"
                drNewEmptyRow("AttendedMon") = "True"
                drNewEmptyRow("AttendedTue") = "True"
                drNewEmptyRow("AttendedWed") = "True"
                drNewEmptyRow("AttendedThu") = "True"
                drNewEmptyRow("AttendedFri") = "True"
                drNewEmptyRow("AttendedSat") = "True"
                drNewRow("ChildDOB") = " "
                drNewRow("ChildAge") = " "
                dtReportDataTable.Rows.Add(drNewEmptyRow)
                intCount = intCount - 1
            Loop
        End If
    End Sub


    ''' <summary>
    ''' Loads KMOasis through a MySqlDataAdapter, clears the local copy and appends one row for each
    ''' row of dtReportDataTable. Update then writes the added rows. It needs dtReportDataTable to
    ''' carry every column read below, such as Surname, MondayBooked and Email.
    ''' </summary>
    Private Sub CreateBookingsTableForOasis()

        Dim dsBookings As DataSet
        Using myConnict As New MySqlConnection(gblConnectionString)
            Using dasDataAdapter As New MySqlDataAdapter("Select * From KMOasis", myConnict)
                ' The command builder gives the adapter the insert command that Update uses for
                ' the added rows.
                Using CMB As New MySqlCommandBuilder(dasDataAdapter)
                    dsBookings = New DataSet

                    dasDataAdapter.Fill(dsBookings, "WeeklyBookings")

                    dsBookings.Tables("WeeklyBookings").Clear()

                    dasDataAdapter.Update(dsBookings, "WeeklyBookings")
                    dsBookings.AcceptChanges()

                    'Add the DataSet to the Oasis Table

                    For Each Row As DataRow In dtReportDataTable.Rows
                        ' ToString turns a DBNull into an empty string for most columns;
                        ' ChildsName is copied as it is.
                        Dim dtTransactions As DataRow = dsBookings.Tables("WeeklyBookings").NewRow
                        dtTransactions("Surname") = Row("Surname").ToString
                        dtTransactions("FirstName") = Row("FirstName").ToString
                        dtTransactions("ChildsName") = Row("ChildsName")
                        dtTransactions("ClassName") = Row("ClassName").ToString
                        dtTransactions("MondayBooked") = Row("MondayBooked").ToString
                        dtTransactions("TuesdayBooked") = Row("TuesdayBooked").ToString
                        dtTransactions("WednesdayBooked") = Row("WednesdayBooked").ToString
                        dtTransactions("ThursdayBooked") = Row("ThursdayBooked").ToString
                        dtTransactions("FridayBooked") = Row("FridayBooked").ToString
                        dtTransactions("SaturdayBooked") = Row("SaturdayBooked").ToString
                        dtTransactions("SundayBooked") = Row("SundayBooked").ToString
                        dtTransactions("GuardiansFirstName") = Row("GuardiansFirstName").ToString
                        dtTransactions("GuardiansSurname") = Row("GuardiansSurname").ToString
                        dtTransactions("GuardiansHomePhone") = Row("GuardiansHomePhone").ToString
                        dtTransactions("GuardiansMobilePhone") = Row("GuardiansMobilePhone").ToString
                        dtTransactions("Email") = Row("Email").ToString

                        dsBookings.Tables("WeeklyBookings").Rows.Add(dtTransactions)
                    Next

                    ' Update with the whole DataSet sends the added rows, and AcceptChanges then
                    ' marks them unchanged.
                    dasDataAdapter.Update(dsBookings)
                    dsBookings.AcceptChanges()
                End Using
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' The button's text doubles as its state: "All" selects every class and switches the text to
    ''' "Clear", which deselects them all again.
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
    ''' Age ordering is offered only in list format. The blank-page option is hidden there and
    ''' forced off, so list output gets neither padding nor blank pages.
    ''' </summary>
    Private Sub chkListFormat_CheckedChanged(sender As Object, e As EventArgs) Handles chkListFormat.CheckedChanged
        chkAge.Visible = chkListFormat.Checked
        lblAge.Visible = chkListFormat.Checked
        chkBlankPage.Visible = Not chkListFormat.Checked
        lblIncludeBlankPage.Visible = Not chkListFormat.Checked
        If chkListFormat.Checked Then chkBlankPage.Checked = False
    End Sub

    ''' <summary>
    ''' Switches the control between sign-on and check-list modes. The layout options are hidden and
    ''' the second week box is shown. Hiding a checkbox leaves its Checked value as it was.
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
        lblWeekNo1.Text = If(chkCheckListOnly.Checked, "Week No From:", "Week No")
    End Sub
End Class
