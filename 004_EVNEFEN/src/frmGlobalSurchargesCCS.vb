' Lets the user pick a year-week, one or more classes and some weekdays, then lists each child
' with sessions in those classes on those days, and posts one surcharge amount as a transaction
' for every ticked child on a chosen date. The week box sets SelectedWeek once the week is valid.
' The refresh button calls CreateReportData, which collapses the query result into one row per
' child in dtReportDataTable, then copies those rows into the grid and reloads the date and
' surcharge combos. The allocate button validates the entries and uses RunOldReports to pick one
' of two update routines. Each routine inserts the transaction and rewrites the child's weekly
' summary row. The week must be valid and the grid refreshed before allocating, because the update
' routines read the ids and guids that the refresh put into the grid cells.
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

Public Class frmGlobalSurchargesCCS
    ''' <summary>
    ''' Holds the class table loaded at startup under the name "Class"; the class list box is bound
    ''' to that same table.
    ''' </summary>
    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Rebuilt by CreateReportData on every refresh with one row per child, and read by the refresh
    ''' handler to fill the grid.
    ''' </summary>
    Dim dtReportDataTable As DataTable
    ''' <summary>
    ''' Year-week that DisplayDates reads to build its list of dates.
    ''' </summary>
    Dim mYearWeek As String
    Dim SelectedWeek As String
    Dim bMondaySelected As Boolean
    Dim bTuesdaySelected As Boolean
    Dim bWednesdaySelected As Boolean
    Dim bThursdaySelected As Boolean
    Dim bFridaySelected As Boolean
    Dim bSaturdaySelected As Boolean
    Dim bSundaySelected As Boolean
    Dim dtGridDataTable As DataTable

    ''' <summary>
    ''' Binding the list box to a DataTable makes each selected item a DataRowView, which
    ''' CreateReportData relies on when it reads ClassificationsGUID from the selection.
    ''' </summary>
    Private Sub frmGlobalSurchargesCCS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load the Classes into the list box
        Dim aClass As DataTable


        ' Only classifications of the class type are listed, sorted by name; the enum value is
        ' joined into the SQL text as a number.
        aClass = Vars.gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " order by Name")
        aClass.TableName = "Class"

        dsReportDataSet.Tables.Add(aClass)
        Me.lbClasses.DataSource = aClass
        Me.lbClasses.DisplayMember = "Name"

        Dim aTOC As Long
        aTOC = clsCentreDetails.CentreType

    End Sub

    ''' <summary>
    ''' Fills the date combo with the seven days of mYearWeek, Monday through Sunday, and preselects
    ''' today if today falls in that week. For example, if today is the Wednesday of that week,
    ''' index 2 is selected; if today is outside the week, nothing is selected.
    ''' </summary>
    Private Sub DisplayDates()

        Dim aMondayDate As Date
        Dim aTodaysDate As Date
        Dim aCount As Integer

        aMondayDate = clsYearWeekDates.GetMondayDateFromYW(mYearWeek)

        ' The backslash before each slash makes it a literal character, so the text reads
        ' dd/MM/yyyy whatever date separator the current culture uses.
        cmbDate.Items.Add(aMondayDate.ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(1).ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(2).ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(3).ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(4).ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(5).ToString("dd\/MM\/yyyy"))
        cmbDate.Items.Add(aMondayDate.AddDays(6).ToString("dd\/MM\/yyyy"))

        aCount = 0
        ' Both sides use the same format, so a plain string comparison finds today; Exit Sub stops
        ' at the first match.
        For Each aDate As String In cmbDate.Items
            aTodaysDate = Today
            If aDate = aTodaysDate.ToString("dd\/MM\/yyyy") Then
                cmbDate.SelectedIndex = aCount
                Exit Sub
            End If
            aCount += 1
        Next


    End Sub

    ''' <summary>
    ''' The button caption doubles as the toggle state, so renaming either caption here breaks the
    ''' switch between selecting every class and clearing the selection.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim aCount As Integer

        If butSelectAll.Text = "All Classes" Then
            For aCount = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(aCount, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For aCount = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(aCount, False)
            Next
            butSelectAll.Text = "All Classes"
        End If

    End Sub

    ''' <summary>
    ''' Validation starts only once the text is longer than three characters, so a shorter partial
    ''' entry neither warns nor sets a week; past that length, every keystroke that leaves an
    ''' invalid value shows the message box again.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = True Then
                Dim aMondayDate As Date
                aMondayDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                ' Shows the span from the Monday to six days later, the Sunday of the same week.
                lblWeekEndingDate.Text = aMondayDate & " - " & DateAdd(DateInterval.Day, 6, aMondayDate)
                SelectedWeek = txtWeekNo.Text
            Else
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from CreateReportData. If that returns False because no
    ''' class or day was chosen, the grid stays empty and the combos are left as they were.
    ''' </summary>
    Private Sub butRefreshGrid_Click(sender As Object, e As EventArgs) Handles butRefreshGrid.Click
        Dim newRow As Janus.Windows.GridEX.GridEXRow
        Dim aSurchargeTypes As DataTable
        Dim aNewRow As DataRow
        Dim aMondayDate As Date

        grdDisplay.ClearItems()

        If CreateReportData() Then

            For Each dr As DataRow In dtReportDataTable.Rows

                newRow = grdDisplay.AddItem
                newRow.BeginEdit()
                newRow.Cells("ChildGuid").Value = dr.Item("ChildGuid").ToString
                newRow.Cells("FamilyGuid").Value = dr.Item("FamilyGuid").ToString
                ' ChildID and FamilyID are filled by CreateReportData only when RunOldReports is
                ' true; the guid-based update reads EnrolmentGuid instead.
                newRow.Cells("ChildID").Value = dr.Item("ChildID")
                newRow.Cells("FamilyID").Value = dr.Item("FamilyID")
                newRow.Cells("Child").Value = dr.Item("ChildsFullName").ToString
                ' Each row starts unticked, so an allocation only touches rows the user ticks or
                ' selects with the select-all buttons.
                newRow.Cells("Selected").Value = False
                ' Attendance flags are stored as the text "True" or "False" by CreateReportData;
                ' here they become "Y" or a blank for Monday to Friday only.
                newRow.Cells("Mon").Value = If(BoolCheck(dr.Item("AttendedMon")) = True, "Y", " ")
                newRow.Cells("Tue").Value = If(BoolCheck(dr.Item("AttendedTue")) = True, "Y", " ")
                newRow.Cells("Wed").Value = If(BoolCheck(dr.Item("AttendedWed")) = True, "Y", " ")
                newRow.Cells("Thu").Value = If(BoolCheck(dr.Item("AttendedThu")) = True, "Y", " ")
                newRow.Cells("Fri").Value = If(BoolCheck(dr.Item("AttendedFri")) = True, "Y", " ")
                newRow.Cells("Uploaded").Value = BoolCheck(dr.Item("Uploaded").ToString)
                newRow.Cells("TypeOfCare").Value = NumCheck(dr.Item("TypeOfCare"))

                newRow.Cells("EnrolmentID").Value = dr.Item("EnrolmentID").ToString
                newRow.Cells("EnrolmentGuid").Value = dr.Item("EnrolmentGuid").ToString
                newRow.EndEdit()

            Next

            ' The date list is cleared first because refresh can run many times; without the
            ' clear, each week's seven dates would pile up. The Monday comes from SelectedWeek,
            ' while CreateReportData used txtWeekNo.Text, and the two match once the week has been
            ' validated.
            cmbDate.Items.Clear()
            aMondayDate = clsYearWeekDates.GetMondayDateFromYW(SelectedWeek)
            cmbDate.Items.Add(aMondayDate.ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(1).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(2).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(3).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(4).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(5).ToString("dd\/MM\/yyyy"))
            cmbDate.Items.Add(aMondayDate.AddDays(6).ToString("dd\/MM\/yyyy"))

            ' A blank text means the allocate button's date check fails until the user picks one
            ' of the seven dates.
            cmbDate.Text = ""

            ' load combo box with surcharges.
            ' load all classifications with the surcharge type as a table and set the Name as the 
            'displaymember and the Guid as the value member.

            aSurchargeTypes = Vars.gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as SurchargeTypes FROM Classifications WHERE TypeID = " & TypeOfClassification.SurchargeType & " ORDER BY Name")
            aSurchargeTypes.TableName = "SurchargeTypes"
            ' A blank first row with a null guid is inserted only when surcharge types exist, so
            ' the combo can show no choice. AcceptChanges marks that row as unchanged.
            If aSurchargeTypes.Rows.Count > 0 Then
                aNewRow = aSurchargeTypes.NewRow()
                aNewRow.Item("ClassificationsGuid") = DBNull.Value
                aNewRow.Item("SurchargeTypes") = ""
                aSurchargeTypes.Rows.InsertAt(aNewRow, 0)
                aNewRow.AcceptChanges()
            End If
            cmbSurcharge.DataSource = aSurchargeTypes
            cmbSurcharge.DisplayMember = "SurchargeTypes"
            cmbSurcharge.ValueMember = "ClassificationsGuid"

            ' Resets the amount to a single space; the allocate button decides whether the amount
            ' is valid through DecCheck.
            Me.txtSurchargeAmount.Text = " "

        End If

    End Sub

    ''' <summary>
    ''' Returns False after a message when no class or no weekday is selected. Otherwise it returns
    ''' True, even when the query finds nothing, which leaves dtReportDataTable empty. Only Monday
    ''' to Friday can be chosen; the offsets 0 to 4 are added to the week's Monday.
    ''' </summary>
    Private Function CreateReportData() As Boolean
        Dim aClassCount As Integer
        Dim aClassString As String
        Dim aDateString As String
        Dim aClassWhereString As String
        Dim aDateWhereString As String
        Dim aDayDate As DateTime
        Dim aFirstDayDate As Date

        Dim aSQLString As String
        Dim aChildGuid As Guid
        Dim bNewReport As String
        Dim aReportsDT As DataTable

        Dim aInsertReportRow As dsReportsRolls.WeeklyRollRow
        Dim aInsertReportRow2 As dsReportsRolls.WeeklyRollRow
        Dim aDOB As Date
        Dim aClassRow As DataRowView
        aClassCount = 0
        aClassString = ""
        aClassWhereString = ""
        aDateString = ""
        aDayDate = Nothing
        aDateWhereString = ""
        aChildGuid = Guid.Empty
        ' Days are taken from the week box text here, but the query below binds SelectedWeek; both
        ' agree only after the week has been validated.
        aFirstDayDate = GetMondayDateFromYW(txtWeekNo.Text)
        ' Two selected classes give a list of two quoted guids, each followed by a comma; the
        ' TrimEnd below drops the last comma so the list fits inside IN (...).
        For Each aClassRow In lbClasses.SelectedItems()
            aClassString = aClassString & "'" & aClassRow("ClassificationsGUID").ToString & "',"
        Next

        aClassString = aClassString.TrimEnd(CChar(","))

        If aClassString = "" Then
            MsgBox("No Selected Class", MsgBoxStyle.OkOnly, "No Classes have been selected")
            Return False
        End If

        aClassWhereString = aClassWhereString & " ClassGuid in (" & aClassString & ")"

        ' The yyyy-MM-dd form matches the SQL date literals that TransDate is compared against.
        ' For example, ticking Monday and Wednesday lists the Monday and the Monday plus two days.
        If chkMonday.Checked Then
            aDateString = aDateString & "'" & aFirstDayDate.ToString("yyyy-MM-dd") & "',"
        End If

        If chkTuesday.Checked Then
            aDateString = aDateString & "'" & aFirstDayDate.AddDays(1).ToString("yyyy-MM-dd") & "',"
        End If

        If chkWednesday.Checked Then
            aDateString = aDateString & "'" & aFirstDayDate.AddDays(2).ToString("yyyy-MM-dd") & "',"
        End If

        If chkThursday.Checked Then
            aDateString = aDateString & "'" & aFirstDayDate.AddDays(3).ToString("yyyy-MM-dd") & "',"
        End If

        If chkFriday.Checked Then
            aDateString = aDateString & "'" & aFirstDayDate.AddDays(4).ToString("yyyy-MM-dd") & "',"
        End If

        aDateString = aDateString.TrimEnd(CChar(","))

        If aDateString = "" Then
            MsgBox("No Selected Days", MsgBoxStyle.OkOnly, "No Days have been selected")
            aDateString = ""
            Return False
        End If

        aDateWhereString = " TransDate In (" & aDateString & ")"

        aChildGuid = Guid.Empty
        bNewReport = "New"

        ' The typed weekly roll schema is extended with the guid, id, care type and upload columns
        ' that the grid cells read.
        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable
        dtReportDataTable.Columns.Add("FamilyGuid", GetType(Guid))
        dtReportDataTable.Columns.Add("Uploaded", GetType(Boolean))
        dtReportDataTable.Columns.Add("TypeOfCare", GetType(Long))
        dtReportDataTable.Columns.Add("EnrolmentGuid", GetType(String))
        dtReportDataTable.Columns.Add("EnrolmentID", GetType(String))
        dtReportDataTable.Columns.Add("ChildGuid", GetType(String))
        dtReportDataTable.Columns.Add("FamilyID", GetType(Long))

        ' Only the week is bound as a parameter; the class and date IN lists are spliced into the
        ' text. Sorting by surname, first name and class keeps each child's rows next to each
        ' other, and the grouping loop below depends on that.
        aSQLString = " SELECT AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.EntryGuid, AccountTransactions.TransDate, AccountTransactions.EnrolmentGuid, " &
            " Classifications.Name as ClassName, Classifications.ClassificationsGuid as ClassGuid, Classifications.TypeOfCare, Classifications.Comments as ClassMessage,  " &
            "Classifications.Name, concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, Children.DOB as ChildDOB " &
" FROM Children INNER JOIN ((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid) ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
 " WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek = @YearWeek " &
" and " & aClassWhereString & " and " & aDateWhereString & " and Children.Visible = True " &
" ORDER BY Children.Surname, Children.Firstname, Classifications.Name   "

        ' The older table set is joined on integer IDs and returns ChildID and FamilyID instead of
        ' EnrolmentGuid; the branch must match the one the update routines take later.
        If RunOldReports() Then
            aSQLString = " SELECT Transactions.YearWeek, Transactions.EntryType, Transactions.EntryGuid, Transactions.TransDate,   Classifications.Name as ClassName, Classifications.ClassificationsGuid as ClassGuid, Classifications.TypeOfCare," &
            " Classifications.Comments as ClassMessage,  Classifications.Name,  concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid as ChildGuid, Children.FamilyGuid," &
            " Children.DOB as ChildDOB, Children.ID as ChildID, Children.FamilyID " &
            " FROM Children INNER JOIN ((Transactions INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID) INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) ON Children.ID = Transactions.ChildID " &
             " WHERE Transactions.EntryType = 2 and Transactions.YearWeek = @YearWeek " &
            " and " & aClassWhereString & " and " & aDateWhereString & " and Children.Visible = True " &
            " ORDER BY Children.Surname, Children.Firstname, Classifications.Name  "

        End If
        aReportsDT = GetYearWeekTable(aSQLString, SelectedWeek)

        ' This row is only a detached placeholder; it is replaced before any row is added to the
        ' table.
        aInsertReportRow = DirectCast(dtReportDataTable.NewRow(), dsReportsRolls.WeeklyRollRow)
        aInsertReportRow2 = DirectCast(dtReportDataTable.NewRow(), dsReportsRolls.WeeklyRollRow)
        ' A new output row starts whenever the child guid changes from the previous result row.
        ' The sign-on label in bNewReport tracks class changes, and when the class changes the
        ' pending row is added once. Trace: rows (A, class 1, Mon), (A, class 1, Wed), (B, class
        ' 2, Tue) give a row for A marked Mon and Wed, added when B arrives, then a row for B
        ' marked Tue, added after the loop. Rows in a new class for the same child stay on the
        ' child's first row and keep its class name.
        For Each rowChild As DataRow In aReportsDT.Rows

            aDayDate = DateCheck(rowChild("TransDate"))

            If aChildGuid <> GuidCheck(rowChild("ChildGuid")) Then
                If bNewReport <> rowChild("ClassName") & " Weekly Sign On Sheet" Then
                    ' When the label is still "New", no row is pending yet, so nothing is added;
                    ' later class changes add the pending row and reset aChildGuid, so the second
                    ' check below does not add it twice.
                    If bNewReport <> "New" Then
                        dtReportDataTable.Rows.Add(aInsertReportRow)
                        aChildGuid = Guid.Empty
                        aClassCount = 0
                    End If
                    bNewReport = rowChild("ClassName") & " Weekly Sign On Sheet"
                End If
                ' When the child changes within the same class, the previous child's row is added
                ' here.
                If aChildGuid <> Guid.Empty Then
                    dtReportDataTable.Rows.Add(aInsertReportRow)

                End If
                aInsertReportRow = DirectCast(dtReportDataTable.NewRow(), dsReportsRolls.WeeklyRollRow)
                aInsertReportRow.Item("ClassName") = rowChild("ClassName")
                aInsertReportRow.Item("ChildsFullName") = rowChild("ChildsFullName")
                aInsertReportRow.Item("YearWeek") = rowChild("YearWeek")
                aInsertReportRow.Item("ChildGuid") = rowChild("ChildGuid")
                aInsertReportRow.Item("FamilyGuid") = rowChild("FamilyGuid")
                aDOB = DateCheck(rowChild("ChildDOB"))

                ' The date of birth is stored as dd/MM/yy text, and the age is worked out at the
                ' week's Monday, not at today.
                aInsertReportRow.Item("ChildDOB") = Format(aDOB, "dd\/MM\/yy")
                aInsertReportRow.Item("ChildAge") = CalcAge(aDOB, aFirstDayDate)
                aInsertReportRow.Item("TypeOfCare") = rowChild("TypeOfCare")
                If RunOldReports() = True Then
                    aInsertReportRow.Item("ChildID") = rowChild("ChildID")
                    aInsertReportRow.Item("FamilyID") = rowChild("FamilyID")
                Else
                    aInsertReportRow.Item("EnrolmentGuid") = rowChild("EnrolmentGuid").ToString
                End If


                aChildGuid = GuidCheck(rowChild("ChildGuid"))

                ' A new row starts with all seven flags set to the text "False"; the Select Case
                ' below turns on the days actually found.
                aInsertReportRow.Item("AttendedSun") = "False"
                aInsertReportRow.Item("AttendedMon") = "False"
                aInsertReportRow.Item("AttendedTue") = "False"
                aInsertReportRow.Item("AttendedWed") = "False"
                aInsertReportRow.Item("AttendedThu") = "False"
                aInsertReportRow.Item("AttendedFri") = "False"
                aInsertReportRow.Item("AttendedSat") = "False"


                aClassCount += 1

            End If

            ' Each result row turns on one day of the current pending row, so a child with several
            ' sessions that week shows several days on a single row.
            Select Case aDayDate.DayOfWeek

                Case DayOfWeek.Sunday
                    aInsertReportRow.Item("AttendedSun") = "True"

                Case DayOfWeek.Monday
                    aInsertReportRow.Item("AttendedMon") = "True"

                Case DayOfWeek.Tuesday
                    aInsertReportRow.Item("AttendedTue") = "True"

                Case DayOfWeek.Wednesday
                    aInsertReportRow.Item("AttendedWed") = "True"

                Case DayOfWeek.Thursday
                    aInsertReportRow.Item("AttendedThu") = "True"

                Case DayOfWeek.Friday
                    aInsertReportRow.Item("AttendedFri") = "True"

                Case DayOfWeek.Saturday
                    aInsertReportRow.Item("AttendedSat") = "True"

            End Select


        Next
        ' Adds the last pending row; an empty result never sets aChildGuid, so nothing is added.
        If aChildGuid <> Guid.Empty Then
            dtReportDataTable.Rows.Add(aInsertReportRow)
        End If
        Return True

    End Function

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user changes the selection, not when the
    ''' refresh sets DataSource. A real guid loads that classification and copies its SubsidyValue
    ''' into the amount box. If no row matches, the box keeps its text.
    ''' </summary>
    Private Sub cmbSurcharge_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbSurcharge.SelectionChangeCommitted

        Dim aSQLString As String
        Dim aTable As DataTable

        ' Populate the surcharge amount when the user selects the standard surcharge to use from the combo box
        If GuidCheck(cmbSurcharge.SelectedValue) <> Guid.Empty Then
            aSQLString = "Select * from Classifications where ClassificationsGuid = '" & cmbSurcharge.SelectedValue & "'"
            aTable = Vars.gblDBConnector.GetDataTable(aSQLString)


            ' set the value of the surcharge amount box to be the amount of the standard surcharge selected by the user

            If Not IsNothing(aTable) Then
                If aTable.Rows.Count > 0 Then
                    Me.txtSurchargeAmount.Text = DecCheck(aTable.Rows(0).Item("SubsidyValue"))
                End If
            End If
        Else
            ' set the value of the surcharge value box to empty

            Me.txtSurchargeAmount.Clear()

        End If

    End Sub


    ''' <summary>
    ''' After a run, the caption "Complete" turns the next click into closing the form. The checks
    ''' run in order: date, then surcharge, then amount, and the first one that fails stops the
    ''' handler.
    ''' </summary>
    Private Sub butAllocate_Click(sender As Object, e As EventArgs) Handles butAllocate.Click
        ' Validate the entries
        ' Confirm 
        ' Enter the transaction steps for each  child

        If Me.butAllocate.Text = "Complete" Then
            Me.Close()
            Exit Sub
        End If

        ' Validate
        If cmbDate.Text.Length = 0 Then
            MsgBox("Valid Date Required", MsgBoxStyle.OkOnly, "Check Date")
            Exit Sub
        End If

        ' Validate that a type of surcharge has been selected 
        ' eg Sick Leave
        If cmbSurcharge.Text.Length = 0 Then
            MsgBox("Valid Surcharge Required", MsgBoxStyle.OkOnly, "Check Surcharge")
            Exit Sub
        End If


        ' Validate a surcharge amount has been entered
        ' eg $30
        If DecCheck(txtSurchargeAmount.Text) <= 0 Then ' eg 30
            MsgBox("Valid Surcharge Amount Required", MsgBoxStyle.OkOnly, "Check Surcahrge Amount")
            Exit Sub
        End If

        ' The button stays disabled while the rows are processed, so a second click cannot start
        ' another run midway.
        Me.butAllocate.Enabled = False

        ' Must take the same branch that CreateReportData took, because only that branch put
        ' ChildID and FamilyID, or EnrolmentGuid, into the grid rows.
        If RunOldReports() Then
            UpdateSurchargesForPS()
        Else
            UpdateSurcharges()
        End If

        Me.butAllocate.Enabled = True
        Me.butAllocate.Text = "Complete"

    End Sub

    ''' <summary>
    ''' For each ticked grid row, this tidies and then loads or creates the child's AccountSummary
    ''' row for the week, inserts the surcharge into AccountTransactions, recomputes the summary,
    ''' writes it back through a data adapter and shows the amount in the row. TotalAmount adds up
    ''' the successful inserts of this run.
    ''' </summary>
    Private Sub UpdateSurcharges()
        Dim aChildGuid As Guid
        Dim aFamilyGuid As Guid
        Dim aYearWeek As String
        Dim aSQLString As String
        Dim aSurchargeGuid As Guid

        aYearWeek = txtWeekNo.Text
        aSQLString = ""
        aSurchargeGuid = GuidCheck(cmbSurcharge.SelectedValue)


        Dim aDS1 As New DataSet

        Dim bFalse As Boolean
        Dim TotalAmount As Decimal = 0
        Dim thisRow As Janus.Windows.GridEX.GridEXRow
        bFalse = False


        Dim nCF As Janus.Windows.GridEX.GridEXFormatCondition
        ' Adds a light green format condition to the Amount column, which is the column filled in
        ' for each processed row below.
        nCF = New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), ConditionOperator.BeginsWith, 0)
        nCF.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(nCF)

        ' GetRows walks the grid's top-level rows; only those with Selected set to True are
        ' processed.
        For Each thisRow In grdDisplay.GetRows()
            If thisRow.Cells("Selected").Value = True Then
                bFalse = False
                aChildGuid = GuidCheck(thisRow.Cells("ChildGuid").Value)
                aFamilyGuid = GuidCheck(thisRow.Cells("FamilyGuid").Value)

                '  DeleteExcessAccountSummaries
                Dim aSQLString1 As String
                Dim aDT As DataTable
                Dim aCount As Integer
                ' Counts the child's summary rows for the week; only when there is more than one
                ' does the delete run, and it removes only rows whose AccountSummaryGuid is null.
                aSQLString = "select AccountSummaryGuid from AccountSummary where ChildGuid = '" & aChildGuid.ToString & "' and YearWeek = @YearWeek"
                aDT = GetYearWeekTable(aSQLString, aYearWeek)
                aCount = aDT.Rows.Count
                If aCount > 1 Then
                    Dim nG As Object
                    nG = aDT.Rows(aCount - 1).Item("AccountSummaryGuid")
                    aSQLString1 = "Delete From AccountSummary Where (ChildGuid = '" & aChildGuid.ToString & "' and YearWeek = @YearWeek and  IsNull(AccountSummaryGuid)) " &
                " "

                    ExecuteYearWeekNonQuery(aSQLString1, aYearWeek)

                End If

                Dim aDT1 As DataTable
                ' Reloaded after the delete so the table matches the database. The name
                ' "AccountSummary" must match the table mapping of the adapter that saves it
                ' below.
                aDT1 = GetYearWeekTable("Select * from AccountSummary where ChildGuid = '" & aChildGuid.ToString & "' and YearWeek = @YearWeek", aYearWeek)

                aDT1.TableName = "AccountSummary"
                ' A DataSet cannot hold two tables with the same name, so the previous child's
                ' table is removed before this child's table is added; the dataset then holds only
                ' the current child.
                If aDS1.Tables.Contains("AccountSummary") Then
                    aDS1.Tables.Clear()
                End If
                aDS1.Tables.Add(aDT1)

                Dim aNewRowAccSumm As DataRow


                aNewRowAccSumm = Nothing
                ' With no summary row, a new one is added in the Added state and gets a fresh guid
                ' below; otherwise the first existing row is updated and keeps its guid.
                If aDT1.Rows.Count = 0 Then
                    aNewRowAccSumm = aDT1.NewRow
                    aDT1.Rows.Add(aNewRowAccSumm)
                Else
                    aNewRowAccSumm = aDT1.Rows(0)
                End If

                aNewRowAccSumm.Item("ModifiedOn") = Now()
                aNewRowAccSumm.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName

                If aNewRowAccSumm.RowState = DataRowState.Added Then aNewRowAccSumm.Item("AccountSummaryGUID") = Guid.NewGuid.ToString()
                aNewRowAccSumm.Item("YearWeek") = aYearWeek
                aNewRowAccSumm.Item("ChildGUID") = aChildGuid.ToString()
                aNewRowAccSumm.Item("FamilyGUID") = aFamilyGuid.ToString()

                If Not bFalse Then
                    Dim DayOfTheWeek As Integer
                    DayOfTheWeek = DateCheck(cmbDate.Text).DayOfWeek + 1
                    Try
                        ' The insert is built by passing column and value pairs to MakeSql, with
                        ' the first call flagged differently from the rest, then CleanSql. Only
                        ' the year-week goes in as a parameter, and every other value is embedded
                        ' as literal text. That is why the user name has its quotes doubled and
                        ' the description has them removed.
                        aSQLString = "insert into AccountTransactions ({0}) Values ({1})"
                        MakeSql(aSQLString, "ModifiedOn", SqlDate(Now()), False, True)
                        MakeSql(aSQLString, "ModifiedBy", "'" & clsCentreDetails.KMLoginFullName.Replace("'", "''") & "'", False, False)
                        MakeSql(aSQLString, "ChildGUID", "'" & aChildGuid.ToString() & "'", False, False)
                        MakeSql(aSQLString, "AccountTransactionsGUID", "'" & Guid.NewGuid.ToString() & "'", False, False)
                        MakeSql(aSQLString, "FamilyGUID", "'" & thisRow.Cells("FamilyGuid").Value & "'", False, False)
                        MakeSql(aSQLString, "YearWeek", "@YearWeek", False, False)
                        MakeSql(aSQLString, "EntryType", CStr(EntryTypes.Surcharge), False, False)
                        MakeSql(aSQLString, "EntryGuid", "'" & aSurchargeGuid.ToString() & "'", False, False)
                        ' The amount is read from the text box again for each child, so every
                        ' ticked child gets the same amount.
                        MakeSql(aSQLString, "Amount", CStr(DecCheck(txtSurchargeAmount.Text)), False, False)
                        MakeSql(aSQLString, "TransDate", DateCheckDB(cmbDate.Text, True, False), False, False)

                        MakeSql(aSQLString, "EligibleForFeeRelief", "False", False, False)
                        Dim aDescription As String
                        aDescription = dbNullCheck(cmbSurcharge.Text)
                        aDescription = aDescription.Replace("'", "")
                        MakeSql(aSQLString, "Description", "'" & aDescription & "'", False, False)
                        MakeSql(aSQLString, "Comments", "'Global Surcharges'", False, False)
                        MakeSql(aSQLString, "AutoGenerated", "True", False, False)
                        MakeSql(aSQLString, "FeeGenerated", "True", False, False)

                        MakeSql(aSQLString, "TypeOfCare", CStr(thisRow.Cells("TypeOfCare").Value), False, False)
                        ' EnrolmentGuid comes from the grid, which CreateReportData fills on this
                        ' branch.
                        MakeSql(aSQLString, "EnrolmentGuid", "'" & thisRow.Cells("EnrolmentGuid").Value & "'", False, False)

                        CleanSql(aSQLString)

                        ' Each insert opens and disposes its own connection through Using.
                        Using aSQL As New MySqlConnection(gblConnectionString)
                        aSQL.Open()

                        Dim myCmd As New MySqlCommand(aSQLString, aSQL)
                        myCmd.Parameters.AddWithValue("@YearWeek", aYearWeek)
                        myCmd.ExecuteNonQuery()

                        aSQL.Close()
                        End Using

                        ' The total and its label move on only when the insert succeeded; a
                        ' failure shows a message and the loop goes on to the next child.
                        TotalAmount = TotalAmount + DecCheck(txtSurchargeAmount.Text)
                        lblTotalSurchargeAmount.Text = Format(TotalAmount, "C2")

                    Catch ex As Exception
                        ShowErrorMessage(Me, ex, "Unsuccessful")

                    End Try

                    ' These calls sit outside the Try, so the summary is recomputed even after a
                    ' failed insert, and an exception here ends the whole loop.
                    SummariseAccountTransactions(aYearWeek, aChildGuid, aFamilyGuid, aNewRowAccSumm)
                    CalculateAccountPaymentDue(aNewRowAccSumm)

                    Dim aSQLConnection As IDbConnection = Vars.gblDBConnector.GetDBConnection()
                    Dim aSqlAdapter As IDbDataAdapter

                    aSqlAdapter = Vars.gblDBConnector.GetDataAdapter()
                    ' The adapter selects from AccountSummary and maps to the table named
                    ' "AccountSummary", which matches aDT1; Update writes the added or changed
                    ' summary row.
                    aSqlAdapter = Vars.gblDBConnector.BuildDataAdapter(CType(aSQLConnection, MySqlConnection), "select * from AccountSummary", "AccountSummary")

                    aSqlAdapter.Update(aDS1)

                    thisRow.BeginEdit()
                    ' Filling the Amount cell shows which rows were processed, and DoEvents
                    ' repaints the grid between children.
                    thisRow.Cells("Amount").Value = DecCheck(txtSurchargeAmount.Text)
                    thisRow.EndEdit()
                    Application.DoEvents()
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Follows the same steps as UpdateSurcharges on the Transactions and CCBSummary tables, keyed
    ''' by integer ChildID and FamilyID as well as the guids. The surcharge's integer ID is looked
    ''' up once, before the loop.
    ''' </summary>
    Private Sub UpdateSurchargesForPS()
        Dim aChildGuid As Guid
        Dim aFamilyGuid As Guid
        Dim aYearWeek As String
        Dim aSQLString As String
        Dim aSurchargeGuid As Guid
        Dim aSurchargeID As Object
        Dim ChildID, FamilyID As Long

        aYearWeek = txtWeekNo.Text
        aSQLString = ""
        aSurchargeGuid = GuidCheck(cmbSurcharge.SelectedValue)
        ' aSurchargeID is written as text into the EntryID of every insert below.
        aSurchargeID = Vars.gblDBConnector.GetSQLValue(String.Format("Select ID From Classifications Where ClassificationsGUID = '{0}'", aSurchargeGuid.ToString))


        Dim aDS1 As New DataSet

        Dim bFalse As Boolean
        Dim TotalAmount As Decimal = 0
        Dim thisRow As Janus.Windows.GridEX.GridEXRow

        bFalse = False


        Dim nCF As Janus.Windows.GridEX.GridEXFormatCondition
        nCF = New Janus.Windows.GridEX.GridEXFormatCondition(grdDisplay.RootTable.Columns("Amount"), ConditionOperator.BeginsWith, 0)
        nCF.FormatStyle.BackColor = Color.LightGreen
        grdDisplay.RootTable.FormatConditions.Add(nCF)

        For Each thisRow In grdDisplay.GetRows()
            If thisRow.Cells("Selected").Value = True Then
                bFalse = False
                ' The grid must have been filled while RunOldReports was true, because only then
                ' does it hold these ID cells.
                ChildID = CLng(thisRow.Cells("ChildID").Value)
                FamilyID = CLng(thisRow.Cells("FamilyID").Value)
                aChildGuid = GuidCheck(thisRow.Cells("ChildGuid").Value)
                aFamilyGuid = GuidCheck(thisRow.Cells("FamilyGuid").Value)

                '  DeleteExcessAccountSummaries
                Dim aSQLString1 As String
                Dim aDT As DataTable
                Dim aCount As Integer
                ' Same tidy-up as the guid version: the delete runs only when the child has more
                ' than one CCBSummary row for the week, and it removes only rows with a null ID.
                aSQLString = "Select ID from CCBSummary where ChildID = " & ChildID.ToString & " and YearWeek = @YearWeek"
                aDT = GetYearWeekTable(aSQLString, aYearWeek)
                aCount = aDT.Rows.Count
                If aCount > 1 Then
                    Dim nG As Object
                    nG = aDT.Rows(aCount - 1).Item("ID")
                    aSQLString1 = "Delete From CCBSummary Where (ChildID = " & ChildID.ToString & " and YearWeek = @YearWeek and  IsNull(ID)) "

                    ExecuteYearWeekNonQuery(aSQLString1, aYearWeek)

                End If

                Dim aDT1 As DataTable
                aDT1 = GetYearWeekTable("Select * from CCBSummary where ChildID = " & ChildID.ToString & " and YearWeek = @YearWeek", aYearWeek)

                ' The CCBSummary rows are named "AccountSummary" so they match the table mapping
                ' of the adapter built below.
                aDT1.TableName = "AccountSummary"
                If aDS1.Tables.Contains("AccountSummary") Then
                    aDS1.Tables.Clear()
                End If
                aDS1.Tables.Add(aDT1)


                Dim aNewRowAccSumm As DataRow


                aNewRowAccSumm = Nothing
                If aDT1.Rows.Count = 0 Then
                    aNewRowAccSumm = aDT1.NewRow
                    aDT1.Rows.Add(aNewRowAccSumm)
                Else
                    aNewRowAccSumm = aDT1.Rows(0)
                End If

                ' A new guid is written on every run, even into an existing summary row.
                aNewRowAccSumm.Item("CCBSummaryGUID") = Guid.NewGuid.ToString()
                aNewRowAccSumm.Item("YearWeek") = aYearWeek
                aNewRowAccSumm.Item("ChildGUID") = aChildGuid.ToString()
                aNewRowAccSumm.Item("FamilyGUID") = aFamilyGuid.ToString()
                aNewRowAccSumm.Item("ChildID") = ChildID
                aNewRowAccSumm.Item("FamilyID") = FamilyID

                If Not bFalse Then
                    Dim DayOfTheWeek As Integer
                    DayOfTheWeek = DateCheck(cmbDate.Text).DayOfWeek + 1
                    Try
                        aSQLString = "insert into Transactions ({0}) Values ({1})"

                        MakeSql(aSQLString, "ChildGUID", "'" & aChildGuid.ToString() & "'", False, True)
                        MakeSql(aSQLString, "ChildID", CStr(ChildID), False, False)
                        MakeSql(aSQLString, "FamilyID", CStr(FamilyID), False, False)
                        MakeSql(aSQLString, "TransactionsGUID", "'" & Guid.NewGuid.ToString() & "'", False, False)
                        MakeSql(aSQLString, "FamilyGUID", "'" & thisRow.Cells("FamilyGuid").Value & "'", False, False)
                        MakeSql(aSQLString, "YearWeek", "@YearWeek", False, False)
                        MakeSql(aSQLString, "EntryType", CStr(EntryTypes.Surcharge), False, False)
                        MakeSql(aSQLString, "EntryGuid", "'" & aSurchargeGuid.ToString() & "'", False, False)
                        MakeSql(aSQLString, "EntryID", aSurchargeID.ToString, False, False)
                        MakeSql(aSQLString, "Amount", CStr(DecCheck(txtSurchargeAmount.Text)), False, False)
                        MakeSql(aSQLString, "TransDate", DateCheckDB(cmbDate.Text, True, False), False, False)

                        Dim aDescription As String
                        aDescription = dbNullCheck(cmbSurcharge.Text)
                        aDescription = aDescription.Replace("'", "")
                        MakeSql(aSQLString, "Description", "'" & aDescription & "'", False, False)
                        MakeSql(aSQLString, "Comments", "'Global Surcharges'", False, False)
                        MakeSql(aSQLString, "AutoGenerated", "True", False, False)
                        MakeSql(aSQLString, "FeeGenerated", "True", False, False)

                        MakeSql(aSQLString, "TOC", CStr(7), False, False)

                        CleanSql(aSQLString)

                        Using aSQL As New MySqlConnection(gblConnectionString)
                        aSQL.Open()

                        Dim myCmd As New MySqlCommand(aSQLString, aSQL)
                        myCmd.Parameters.AddWithValue("@YearWeek", aYearWeek)
                        myCmd.ExecuteNonQuery()

                        aSQL.Close()
                        End Using

                        TotalAmount = TotalAmount + DecCheck(txtSurchargeAmount.Text)
                        lblTotalSurchargeAmount.Text = Format(TotalAmount, "C2")

                    Catch ex As Exception
                        ShowErrorMessage(Me, ex, "Unsuccessful")

                    End Try

                    ' The summary is recomputed from the child's transactions for the week, keyed
                    ' by IDs, and then its payment due; as in the guid version, these calls run
                    ' even if the insert failed.
                    SummariseTransactions(aYearWeek, ChildID, FamilyID, aNewRowAccSumm)
                    CalculatePaymentDue(aNewRowAccSumm)

                    Dim aSQLConnection As IDbConnection = Vars.gblDBConnector.GetDBConnection()
                    Dim aSqlAdapter As IDbDataAdapter

                    aSqlAdapter = Vars.gblDBConnector.GetDataAdapter()
                    ' The adapter selects from CCBSummary but maps it to the table named
                    ' "AccountSummary", matching aDT1.
                    aSqlAdapter = Vars.gblDBConnector.BuildDataAdapter(CType(aSQLConnection, MySqlConnection), "select * from CCBSummary", "AccountSummary")

                    aSqlAdapter.Update(aDS1)

                    thisRow.BeginEdit()
                    thisRow.Cells("Amount").Value = DecCheck(txtSurchargeAmount.Text)
                    thisRow.EndEdit()
                    Application.DoEvents()
                End If
            End If
        Next

    End Sub

    Private Function GetYearWeekTable(ByVal aSQL As String, ByVal aYearWeek As String) As DataTable
        Dim aTable As New DataTable
        Using aConnection As New MySqlConnection(gblConnectionString)
            Using aCommand As New MySqlCommand(aSQL, aConnection)
                aCommand.Parameters.AddWithValue("@YearWeek", aYearWeek)
                Using anAdapter As New MySqlDataAdapter(aCommand)
                    anAdapter.Fill(aTable)
                End Using
            End Using
        End Using
        Return aTable
    End Function

    Private Sub ExecuteYearWeekNonQuery(ByVal aSQL As String, ByVal aYearWeek As String)
        Using aConnection As New MySqlConnection(gblConnectionString)
            ' ExecuteNonQuery needs an open connection, unlike the adapter Fill above; Using
            ' disposes the command and the connection even when the statement throws.
            aConnection.Open()
            Using aCommand As New MySqlCommand(aSQL, aConnection)
                aCommand.Parameters.AddWithValue("@YearWeek", aYearWeek)
                aCommand.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Toggles by reading the caption: each row's Selected becomes the result of the caption
    ''' comparison, True while the caption reads "All Children", and the caption is then flipped.
    ''' </summary>
    Private Sub butSelectAllChildren_Click(sender As Object, e As EventArgs) Handles butSelectAllChildren.Click
        Dim thisRow As GridEXRow

        For Each thisRow In grdDisplay.GetRows()
            thisRow.BeginEdit()
            thisRow.Cells("Selected").Value = butSelectAllChildren.Text = "All Children"
            thisRow.EndEdit()
        Next

        If (butSelectAllChildren.Text = "All Children") Then
            butSelectAllChildren.Text = "Clear"
        Else
            butSelectAllChildren.Text = "All Children"
        End If

    End Sub

    ''' <summary>
    ''' With the caption "Clear", every row is unticked. Otherwise the first row of each run of rows
    ''' that share a FamilyGuid is ticked and the rest of that run is unticked. Rows F1, F1, F2 give
    ''' True, False, True. The grid is ordered by child name, so one family's children form a single
    ''' run only when they are next to each other.
    ''' </summary>
    Private Sub butSelectAllFamilies_Click(sender As Object, e As EventArgs) Handles butSelectAllFamilies.Click


        ' Used to select all the children that belong to each of the families that have been selected.
        ' This is used to select all the children in one family
        Dim aFamilyGuid As Guid
        Dim thisRow As GridEXRow

        aFamilyGuid = Guid.Empty

        For Each thisRow In grdDisplay.GetRows()
            If butSelectAllFamilies.Text = "Clear" Then
                thisRow.BeginEdit()
                thisRow.Cells("Selected").Value = False
                thisRow.EndEdit()
            Else
                If aFamilyGuid = GuidCheck(thisRow.Cells("FamilyGuid").Value) Then
                    ' This node is for the same Family - deselect
                    thisRow.BeginEdit()
                    thisRow.Cells("Selected").Value = False
                    thisRow.EndEdit()
                Else
                    ' Make this the first family as hasn't been selected before
                    thisRow.BeginEdit()
                    thisRow.Cells("Selected").Value = True
                    thisRow.EndEdit()
                    aFamilyGuid = GuidCheck(thisRow.Cells("FamilyGuid").Value)
                End If
            End If
        Next

        ' Set the text of the button

        If butSelectAllFamilies.Text = "All Families" Then
            butSelectAllFamilies.Text = "Clear"
        Else
            butSelectAllFamilies.Text = "All Families"
        End If


    End Sub

End Class
