' Lets staff record which children belong to each state-funding type, allocate a funding amount
' per child for one year-week as account transactions, view allocations in 13-week blocks and
' print a funding report. Load fills the funding-type combos, each with a placeholder row at index
' 0, the visible-children grid and ds_Lists, whose StateFundingLists table btnSave writes back.
' Choosing a type runs ListChanged, which ticks the children already listed under it and loads its
' default amount. butRefreshWeekly fills the weekly grid for txtWeekNo, and butProcess reads that
' grid to add or update transactions and then refresh each child's account summary, so a refresh
' must come before processing. TransDate, set by txtWeekNo_TextChanged, and BetweenRange, set by
' txtStartingYearWeek_TextChanged, are form state read later by butProcess and RefreshGrid.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmQKSFAllocation
    ''' <summary>
    ''' Holds the visible-children table bound to dgvChildren and, once a refresh has run, a
    ''' table_AllocationChildren table that is swapped out on each refresh.
    ''' </summary>
    Dim ds_Children As New DataSet
    ''' <summary>
    ''' Bound to both allocation combos, so both show the same rows, including the "None"
    ''' placeholder.
    ''' </summary>
    Dim dtFundingTypes As New DataTable
    ''' <summary>
    ''' A separate copy of the same query, so the report combo's "All Funding Types" placeholder
    ''' does not appear in the allocation combos.
    ''' </summary>
    Dim dtFundingTypesReports As New DataTable
    ''' <summary>
    ''' Loaded once at form load; btnSave edits and saves it, and ListChanged reads it to decide
    ''' which children are ticked.
    ''' </summary>
    Dim dtFundingLists As New DataTable
    ''' <summary>
    ''' Stamped on every new transaction by butProcess; txtWeekNo_TextChanged sets it to six days
    ''' after the week's Monday date.
    ''' </summary>
    Dim TransDate As Date
    ''' <summary>
    ''' Holds the week text after it passes validation, or an empty string otherwise.
    ''' </summary>
    Dim SelectedWeek As String
    ''' <summary>
    ''' Holds dtFundingTypes and dtFundingLists; btnSave's adapter updates the table by its name
    ''' "dtFundingLists", so the TableName set at load must not change.
    ''' </summary>
    Dim ds_Lists As New DataSet
    ''' <summary>
    ''' SQL condition fragment placed in RefreshGrid's WHERE clause; until a starting week is
    ''' entered, "01" is a nonzero numeric literal to MySQL, so it passes every row.
    ''' </summary>
    Dim BetweenRange = "01"


    ''' <summary>
    ''' Populates the lookups and grids; the SelectedValueChanged handler is attached only after the
    ''' children grid is bound, so the value changes raised while the combo is being bound do not
    ''' run ListChanged.
    ''' </summary>
    Private Sub frmQKSFAllocation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removes the page at index 2, so that page is never shown; any later pages move down one
        ' index.
        TabNSWStartStrong.TabPages.RemoveAt(2)

        ' Funding Types
        dtFundingTypes = gblDBConnector.GetDataTable("Select Name, ClassificationsGuid From Classifications Where TypeID = " & TypeOfClassification.StateFunding & " and Visible = 1 ")
        dtFundingTypes.TableName = "dtFundingTypes"
        ' The placeholder row carries Guid.Empty so btnSave can recognise "None" and skip saving.
        Dim DR As DataRow = dtFundingTypes.NewRow
        DR("ClassificationsGuid") = Guid.Empty.ToString
        DR("Name") = "None"
        dtFundingTypes.Rows.InsertAt(DR, 0)

        cboFundingType.DataSource = dtFundingTypes
        cboFundingType.DisplayMember = "Name"
        cboFundingType.ValueMember = "ClassificationsGuid"

        ' Both combos bind the same DataTable through the form's BindingContext, so they share one
        ' current position: picking a type in one also moves the other.
        cboFundingTypeWeekly.DataSource = dtFundingTypes
        cboFundingTypeWeekly.DisplayMember = "Name"
        cboFundingTypeWeekly.ValueMember = "ClassificationsGuid"

        ' Added to ds_Lists so the funding types travel with the membership table in one DataSet.
        ds_Lists.Tables.Add(dtFundingTypes)

        ' Every membership row links a ChildGuid to a FundingTypeGuid; one child may appear under
        ' several types.
        dtFundingLists = gblDBConnector.GetDataTable("Select * From StateFundingLists ")
        dtFundingLists.TableName = "dtFundingLists"
        ds_Lists.Tables.Add(dtFundingLists)

        ' State Types
        dtFundingTypesReports = gblDBConnector.GetDataTable("Select Name, ClassificationsGuid From Classifications Where TypeID = " & TypeOfClassification.StateFunding & " and Visible = 1 ")
        dtFundingTypesReports.TableName = "dtFundingTypesReports"
        Dim DR2 As DataRow = dtFundingTypesReports.NewRow
        ' butPrint treats this Guid.Empty value as "no funding-type filter".
        DR2("ClassificationsGuid") = Guid.Empty.ToString
        DR2("Name") = "All Funding Types"
        dtFundingTypesReports.Rows.InsertAt(DR2, 0)

        cboFundingTypeReport.DataSource = dtFundingTypesReports
        cboFundingTypeReport.DisplayMember = "Name"
        cboFundingTypeReport.ValueMember = "ClassificationsGuid"

        ' Setting the text raises txtWeekNo_TextChanged, which is what first sets TransDate and
        ' the week-ending label.
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek

        Dim sWeekNumber = txtWeekNo.Text

        Dim dtChildOfficials As New DataTable
        dtChildOfficials.TableName = "table_Children"
        Using dbConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            ' concat_ws skips a null name part, so a missing first name leaves just the surname
            ' without a trailing space.
            Using dbAdapter As New MySqlDataAdapter("Select *, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName  from Children Where Visible = 1 Order By Surname, Firstname ", dbConnection)
                dbAdapter.Fill(dtChildOfficials)
                ' Added empty here and filled per row by RefreshAge.
                dtChildOfficials.Columns.Add("Age")
                ds_Children.Tables.Add(dtChildOfficials)
            End Using
        End Using

        ' Tick state lives only in this in-memory column; it reaches the database solely through
        ' btnSave's changes to dtFundingLists.
        dtChildOfficials.Columns.Add("Selected", GetType(Boolean))

        ' Only the columns already defined on the grid are shown, not every column of the Children
        ' query.
        dgvChildren.AutoGenerateColumns = False
        ' Clearing DataSource first forces the grid to rebind rather than keep its old column
        ' state.
        dgvChildren.DataSource = Nothing : dgvChildren.DataSource = dtChildOfficials

        AddHandler cboFundingType.SelectedValueChanged, AddressOf ListChanged

        ' Index 0 is the prompt entry that butProcess rejects, so no method is chosen by default.
        cboAllocateMethod.SelectedIndex = 0

        RefreshAge()

        ' The report range starts on the week before the centre's current year-week, and both ends
        ' match, so the default report covers one week.
        txtStartYW.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        txtEndYW.Text = txtStartYW.Text

        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        ' End date is the week's Monday date plus six days, so the labels span the whole week.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtStartYW.Text))

    End Sub

    ''' <summary>
    ''' Saves the ticked children for the chosen type in two passes: first deletes existing rows for
    ''' unticked children and commits, then inserts rows for newly ticked children and commits
    ''' again.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If Not cboFundingType.SelectedItem Is Nothing Then
            Dim sSelectedFunding As String = cboFundingType.SelectedValue.ToString
            ' Choosing the "None" placeholder leaves the membership list untouched.
            If sSelectedFunding <= Guid.Empty.ToString Then
            Else

                For Each DataGridViewRow As DataGridViewRow In dgvChildren.Rows
                    Dim ChildGuid = DataGridViewRow.Cells("ChildrenGuid").Value
                    ' A child can match more than one row for the same type; every match is
                    ' deleted below.
                    Dim dr() As DataRow = ds_Lists.Tables("dtFundingLists").Select(String.Format("ChildGuid = '{0}' and FundingTypeGuid = '{1}'", ChildGuid, sSelectedFunding))
                    If dr.Length > 0 Then
                        If Not CBool(DataGridViewRow.Cells("Selected").Value) Then
                            'was there but deleted
                            For Each row2 As DataRow In dr
                                ' Delete only marks the row; it stays in the table as Deleted
                                ' until the adapter's Update sends the DELETE and accepts the
                                ' change.
                                row2.Delete()
                            Next
                        End If
                    End If
                Next

                Dim dta2 As MySqlDataAdapter = gblDBConnector.GetDataAdapter
                Dim cn2 As IDbConnection = gblDBConnector.GetDBConnection
                ' BuildDataAdapter supplies the adapter that writes dtFundingLists back to
                ' StateFundingLists; the same adapter is reused for the second Update.
                dta2 = gblDBConnector.BuildDataAdapter(cn2, "select * from StateFundingLists ", "dtFundingLists")
                ' Sends the deletions before the second pass adds rows.
                dta2.Update(ds_Lists, "dtFundingLists")

                For Each DataGridViewRow As DataGridViewRow In dgvChildren.Rows

                    Dim ChildGuid = DataGridViewRow.Cells("ChildrenGuid").Value
                    ' DataTable.Select returns only current rows, so rows deleted and committed
                    ' above are not found here.
                    Dim dr() As DataRow = ds_Lists.Tables("dtFundingLists").Select(String.Format("ChildGuid = '{0}' and FundingTypeGuid = '{1}'", ChildGuid, sSelectedFunding))
                    ' No membership row yet for this child and type, so one is added only if the
                    ' child is ticked.
                    If dr.Length <= 0 Then
                        'was not there
                        If Not CBool(DataGridViewRow.Cells("Selected").Value) Then
                            'Was there but deleted
                        Else
                            'add the new name
                            Dim DR2 As DataRow = ds_Lists.Tables("dtFundingLists").NewRow
                            ' Only the two link columns are set; any other StateFundingLists
                            ' columns take their defaults.
                            DR2("ChildGuid") = ChildGuid.ToString
                            DR2("FundingTypeGuid") = sSelectedFunding
                            ds_Lists.Tables("dtFundingLists").Rows.Add(DR2)

                        End If
                    Else

                    End If

                Next

                ' Sends the inserts for the newly ticked children.
                dta2.Update(ds_Lists, "dtFundingLists")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills the Age column for every grid row against the as-at date chosen in dtpAsAt.
    ''' </summary>
    Private Sub RefreshAge()


        For Each rowChild In dgvChildren.Rows

            Dim DOB = DateCheck(rowChild.cells("DOB").value)
            Dim DateDiff = dtpAsAt.Value - Now
            ' Days from the as-at date to today, fractional because the picker value includes a
            ' time; a date 10 days ahead gives about -10.
            Dim DaysDiff = System.DateTime.Today.Subtract(dtpAsAt.Value).TotalDays
            ' Moves the date of birth by that gap before GetAge formats it, e.g. an as-at date 10
            ' days ahead moves DOB about 10 days earlier.
            Dim AgeAsAt = DateAdd(DateInterval.Day, DaysDiff, DOB)
            rowChild.cells("Age").value = GetAge(AgeAsAt, "YM", #1/1/1980#)
        Next
    End Sub

    ''' <summary>
    ''' Any change in the picker's displayed date recomputes every child's age.
    ''' </summary>
    Private Sub dtpAsAt_TextChanged(sender As Object, e As EventArgs) Handles dtpAsAt.TextChanged
        RefreshAge()
    End Sub

    ''' <summary>
    ''' Loads, for the entered week and chosen funding type, one row per listed child with days,
    ''' hours and account totals, and binds it to the weekly grid that butProcess reads.
    ''' </summary>
    Private Sub butRefreshWeekly_Click(sender As Object, e As EventArgs) Handles butRefreshWeekly.Click


        Dim YW As String = txtWeekNo.Text

        If Not clsYearWeekDates.ValidateYearWeek(YW) Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            Exit Sub
        End If

        ' The grid is filtered by the type selected in cboFundingType.
        Dim sFundingType As String = cboFundingType.SelectedValue.ToString

        lblProgressWeekly.Visible = True
        ' Lets the progress label paint before the blocking queries run.
        Application.DoEvents()

        Dim dtAmountDue As New DataTable
        dtAmountDue.TableName = "table_AmountDue"
        Dim dtChildren As New DataTable
        dtChildren.TableName = "table_AllocationChildren"
        Using dbConnection As New MySqlConnection(gblDBConnector.GetConnectionString)


            ' For each child listed under the type, counts the week's transactions with EntryType
            ' 2 and FeeGenerated 1 and sums their PreSchoolHours; three such rows of 5 hours give
            ' CountDays 3 and QKHours 15.
            Dim SQLChildren = "Select      AccountTransactions.YearWeek, concat_ws(' ',Surname,Firstname) as ChildsFullName, COUNT(*) as CountDays , sum(PreSchoolHours) as QKHours, StateFundingLists.FundingTypeGuid , AccountTransactions.ChildGuid
                            From        (AccountTransactions Inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid) 
                                        Inner Join StateFundingLists on AccountTransactions.ChildGuid = StateFundingLists.ChildGuid
                            Where       EntryType = 2  and AccountTransactions.YearWeek = @YearWeek and FundingTypeGuid = @FundingTypeGuid and AccountTransactions.FeeGenerated = 1
                            Group By    YearWeek, ChildsFullName,  StateFundingLists.FundingTypeGuid, ChildGuid "
            ' One AccountSummary row per child for the week supplies the money columns merged in
            ' below.
            Dim SQLAmountDue = " Select     AmountDue, ChildGuid, StateFundingAmount, ParentGap
                                     From       AccountSummary 
                                     Where      YearWeek = @YearWeek "
            Using dbadapter As New MySqlDataAdapter(SQLChildren, dbConnection)
                dbadapter.SelectCommand.Parameters.AddWithValue("@YearWeek", YW)
                dbadapter.SelectCommand.Parameters.AddWithValue("@FundingTypeGuid", sFundingType)
                dbadapter.Fill(dtChildren)
                ' A DataSet rejects a second table with the same name, so the previous refresh's
                ' table is removed first.
                If ds_Children.Tables.Contains("table_AllocationChildren") Then
                    ds_Children.Tables.Remove("table_AllocationChildren")
                End If
                ds_Children.Tables.Add(dtChildren)
            End Using
            Using dbadapter As New MySqlDataAdapter(SQLAmountDue, dbConnection)
                dbadapter.SelectCommand.Parameters.AddWithValue("@YearWeek", YW)
                dbadapter.Fill(dtAmountDue)
            End Using
        End Using


        ' These columns are filled in memory from dtAmountDue, not by the query.
        dtChildren.Columns.Add("RowCounter", GetType(Integer))
        dtChildren.Columns.Add("AmountDue", GetType(Decimal))
        dtChildren.Columns.Add("StateFundingAmount_AllTypes", GetType(Decimal))
        dtChildren.Columns.Add("ParentGap", GetType(Decimal))
        Dim Count As Integer = 0
        For Each DR In dtChildren.Rows
            Count += 1
            ' Numbers the rows 1, 2, 3 in the order the query returned them.
            DR.item("RowCounter") = Count

            ' Each child returned must also have an AccountSummary row for the week; without one,
            ' TotalPerChild is Nothing and the lines below cannot read it.
            Dim TotalPerChild As DataRow = dtAmountDue.Select(String.Format("ChildGuid =  '{0}' ", DR.item("ChildGuid"))).FirstOrDefault
            DR.item("AmountDue") = TotalPerChild.Item("AmountDue")
            DR.item("StateFundingAmount_AllTypes") = TotalPerChild.Item("StateFundingAmount")
            ' Computed here as amount due less the summary's StateFundingAmount, e.g. 100.00 -
            ' 30.00 gives 70.00.
            DR.item("ParentGap") = TotalPerChild.Item("AmountDue") - TotalPerChild.Item("StateFundingAmount")

        Next

        ' Rebinding through Nothing makes the grid pick up the new table and its added columns.
        gridexAllocationWeekly.DataSource = Nothing : gridexAllocationWeekly.DataSource = dtChildren

        lblProgressWeekly.Visible = False

    End Sub

    ''' <summary>
    ''' Checks the typed year-week once it has four or more characters, so partial typing raises no
    ''' message.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged

        SelectedWeek = ""
        Dim dte As Date
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                ' The label shows the week's Monday date and the date six days later.
                dte = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                lblWeekEndingDate.Text = dte & " - " & DateAdd(DateInterval.Day, 6, dte)
                SelectedWeek = txtWeekNo.Text
            End If

        End If
        ' Runs even when the text is short or invalid; dte then keeps its default Date value and
        ' TransDate is six days after it.
        TransDate = DateAdd(DateInterval.Day, 6, dte)
    End Sub

    ''' <summary>
    ''' Writes this week's allocation for the chosen funding type into AccountTransactions, one grid
    ''' row at a time, colouring each changed row green.
    ''' </summary>
    Private Sub butProcess_Click(sender As Object, e As EventArgs) Handles butProcess.Click

        lblUpdateComplete.Visible = False

        Dim YW As String = txtWeekNo.Text

        If Not clsYearWeekDates.ValidateYearWeek(YW) Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            Exit Sub
        End If

        Dim AllocateMethod As String = ""

        ' Index 1 is Daily, 2 is Weekly and 3 is the delete option; index 0 stops here.
        Select Case cboAllocateMethod.SelectedIndex()

            Case 0
                MsgBox("Select an Allocation Method", , "Allocation Method")
                Exit Sub
            Case 1
                AllocateMethod = "Daily"
            Case 2
                AllocateMethod = "Weekly"
            Case 3
                ' No branch below checks this value, so NewAmount stays 0: existing transactions
                ' of the type are set to 0 and no new ones are added.
                AllocateMethod = "Delete All for Selected Funding"
        End Select

        Dim sTypeGuid As String = cboFundingTypeWeekly.SelectedValue.ToString
        ' The type's display text becomes the Description of each new transaction.
        Dim Description As String = cboFundingTypeWeekly.Text.ToString

        Dim GreenRecord As New Color
        GreenRecord = Color.Green
        Dim gfsGreen As New Janus.Windows.GridEX.GridEXFormatStyle
        gfsGreen.BackColor = Color.LightGreen

        Dim gfsRed As New Janus.Windows.GridEX.GridEXFormatStyle
        gfsRed.BackColor = Color.Red

        Dim gfsNormal As New Janus.Windows.GridEX.GridEXFormatStyle
        gfsNormal.BackColor = Color.Transparent

        ' Resets every row's colour so only rows changed in this run end up green.
        For Each childrow In gridexAllocationWeekly.GetRows

            childrow.RowStyle = gfsNormal

        Next
        Application.DoEvents()


        Dim RecordChanged As Boolean = False
        Dim dtNew As DataTable

        Dim dsDaily As New DataSet
        dtNew = New DataTable
        dtNew.TableName = "table_Trans"
        Using dbConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            ' Loads the existing transactions of this type for the week; the command builder
            ' derives the INSERT and UPDATE commands from this SELECT so dtNew can be written
            ' back.
            Using dbadapter As New MySqlDataAdapter("Select *  From AccountTransactions Where YearWeek = @YearWeek and EntryGuid = @EntryGuid ", dbConnection)
                Using bldr As New MySqlCommandBuilder(dbadapter)
                    dbadapter.SelectCommand.Parameters.AddWithValue("@YearWeek", YW)
                    dbadapter.SelectCommand.Parameters.AddWithValue("@EntryGuid", sTypeGuid)
                    dbadapter.Fill(dtNew)
                    dsDaily.Tables.Add(dtNew)
                    For Each row In gridexAllocationWeekly.GetRows
                        ' Reset per row so the green colour reflects only this child's change.
                        RecordChanged = False
                        Dim NewAmount As Decimal = 0
                        Dim ChildGuid As String = row.Cells("ChildGuid").Value.ToString

                        ' Only children with 15 or more QKHours get an amount; others end with
                        ' NewAmount 0 and any existing transaction is left as it was.
                        If DecCheck(row.Cells("QKHours").Value) >= 15 Then
                            ' Totals the child's EntryType 17 amounts for the week under every
                            ' other EntryGuid; IFNULL turns no rows into 0.
                            Dim ParentPrePaid = gblDBConnector.GetSQLValue(String.Format(" Select IFNULL(Sum(Amount),0) From AccountTransactions Where YearWeek = '{0}' and EntryType = 17 and EntryGuid <> '{1}' and ChildGuid = '{2}'", YW, sTypeGuid, ChildGuid))
                            Dim WeeklyAmount = row.Cells("StateFundingAmount").Value
                            ' The other funding types' amounts for the same child and week are taken
                            ' off first, leaving room for them. For example, 100.00 due less 30.00
                            ' already funded caps this type at 70.00.
                            Dim AmountDue = row.Cells("AmountDue").Value - ParentPrePaid
                            If AllocateMethod = "Daily" Then

                                ' Daily rate times days attended, e.g. 12.50 x 3 days = 37.50.
                                NewAmount = DecCheck(txtFundingAmount.Text) * row.Cells("CountDays").Value
                            End If
                            If AllocateMethod = "Weekly" Then
                                ' Weekly applies the entered amount once, whatever the number of
                                ' days.
                                NewAmount = DecCheck(txtFundingAmount.Text)

                            End If

                            ' Caps the allocation at what remains due, e.g. 37.50 against 30.00
                            ' remaining gives 30.00.
                            If NewAmount > AmountDue Then
                                NewAmount = AmountDue
                            End If

                            ' dtNew already holds only this week and type, so matching on
                            ' ChildGuid finds this child's existing transaction.
                            Dim dr() As DataRow = dtNew.Select(String.Format("ChildGuid = '{0}'", ChildGuid))
                            If dr.Length = 0 Then
                                ' A new transaction is created only for a positive amount, while
                                ' an existing one is updated whatever the amount, including 0.
                                If NewAmount > 0 Then
                                    Dim NewTransRow As DataRow = dtNew.NewRow
                                    ' Records the date and the logged-in user on the new row.
                                    NewTransRow.Item("ModifiedOn") = Today.ToString("yyyy-MM-dd")
                                    NewTransRow.Item("ModifiedBy") = clsCentreDetails.KMLoginFullName
                                    NewTransRow.Item("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                                    NewTransRow.Item("ChildGuid") = row.Cells("ChildGuid").Value
                                    NewTransRow.Item("FamilyGuid") = row.Cells("FamilyGuid").Value
                                    NewTransRow.Item("YearWeek") = YW
                                    NewTransRow.Item("EntryGuid") = sTypeGuid
                                    NewTransRow.Item("EntryType") = EntryTypes.StateFunding
                                    NewTransRow.Item("Amount") = NewAmount
                                    NewTransRow.Item("Description") = Description
                                    ' TransDate comes from the last change of txtWeekNo, so it
                                    ' belongs to the same week as YW.
                                    NewTransRow.Item("TransDate") = TransDate
                                    dtNew.Rows.Add(NewTransRow)
                                    RecordChanged = True
                                    row.RowStyle = gfsGreen
                                End If
                            Else
                                dr(0).Item("Amount") = NewAmount
                                row.RowStyle = gfsGreen
                                RecordChanged = True
                            End If

                        Else

                        End If

                        ' The grid shows the computed amount for every row, including 0 for
                        ' children under the hours threshold.
                        row.BeginEdit()
                        row.Cells("Amount").Value = NewAmount
                        row.EndEdit()
                        If RecordChanged Then
                            row.RowStyle = gfsGreen
                            Application.DoEvents()
                        End If
                        ' Sends every pending change in table_Trans; rows saved on earlier passes
                        ' are already accepted, so each call writes just this row's change before
                        ' the child's summary is refreshed.
                        dbadapter.Update(dsDaily, "table_Trans")
                        ' The child's account summary for the week is recalculated after its
                        ' transaction is written; Guid.Parse needs the cell to hold a valid GUID.
                        RefreshAccountSummaryTable(YW, Guid.Empty, Guid.Parse(row.Cells("ChildGuid").Value))
                        Application.DoEvents()

                    Next

                End Using
            End Using
        End Using

        lblUpdateComplete.Visible = True
    End Sub

    ''' <summary>
    ''' Runs when cboFundingType changes: clears every tick, loads the type's default SubsidyValue
    ''' into the amount box, then ticks the children listed under the type.
    ''' </summary>
    Private Sub ListChanged(sender As Object, e As EventArgs)
        For Each DataGridViewRow In dgvChildren.Rows
            DataGridViewRow.cells("Selected").value = False
        Next
        Application.DoEvents()

        Dim sSelectedFundingType As String = cboFundingType.SelectedValue.ToString

        ' DecCheck turns the looked-up value into a number, and "N2" shows it with two decimals,
        ' e.g. 12.5 becomes "12.50".
        txtFundingAmount.Text = Format(DecCheck(gblDBConnector.GetSQLValue(String.Format("Select SubsidyValue From Classifications Where ClassificationsGuid = '{0}'", sSelectedFundingType))), "N2")

        ' DataSet table lookup by name ignores case here, so "dtFundinglists" finds the
        ' dtFundingLists table.
        Dim drs() As DataRow = ds_Lists.Tables("dtFundinglists").Select(String.Format("FundingTypeGuid = '{0}'", sSelectedFundingType))
        ' Builds the ChildGuid strings of every membership row for the type.
        Dim lstString = drs.Select(Function(row) String.Format("{0}", row("ChildGuid"))).ToList

        For Each DataGridViewRow In dgvChildren.Rows

            ' A row is ticked exactly when its ChildrenGuid is in that list; every other row stays
            ' cleared from the loop above.
            DataGridViewRow.cells("Selected").value = lstString.Contains(DataGridViewRow.cells("ChildrenGuid").value)

        Next

        dgvChildren.Refresh()
    End Sub

    ''' <summary>
    ''' Builds a per-child table for the week with the amount capped by each child's daily rate and
    ''' stores it in ds_Children as table_AllocationChildren, replacing any earlier one.
    ''' </summary>
    Private Sub butRefreshDaily_Click(sender As Object, e As EventArgs)

        Dim sWeekNumber = txtWeekNo.Text

        If Not clsYearWeekDates.ValidateYearWeek(sWeekNumber) Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            Exit Sub
        End If

        Application.DoEvents()


        Dim DailyAllocationTable As New DataTable
        DailyAllocationTable.TableName = "table_AllocationChildren"
        Using dbConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            ' if() yields the smaller of AmountDue and QKFSDailyAmount, e.g. 80.00 and 50.00 give
            ' 50.00; the subqueries count the child's fee-generated days and sum their hours for
            ' the week.
            Dim SQLChildren = "SELECT AmountDue ,if(AmountDue > Children.QKFSDailyAmount,Children.QKFSDailyAmount,AmountDue) as Amount,
                                  Children.ChildrenGuid, Children.FamilyGuid, 
                                  Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, 
                                   DOB, 
                                        (Select COUNT(*)  From AccountTransactions 
                                        Where    YearWeek = @YearWeek and EntryType = 2 and ChildGuid =  AccountSummary.ChildGuid and AccountTransactions.FeeGenerated = 1 ) as CountDays,
                                        (Select Sum(PreSchoolHours) From AccountTransactions 
                                        Where    YearWeek = @YearWeek and EntryType = 2 and ChildGuid =  AccountSummary.ChildGuid and AccountTransactions.FeeGenerated = 1 ) as QKHours
                         FROM     AccountSummary inner Join Children On AccountSummary.ChildGuid = Children.ChildrenGuid
                         WHERE    YearWeek = @YearWeek 
                         Order By Surname, Firstname "
            Using dbadapter As New MySqlDataAdapter(SQLChildren, dbConnection)
                dbadapter.SelectCommand.Parameters.AddWithValue("@YearWeek", sWeekNumber)
                dbadapter.Fill(DailyAllocationTable)
                If ds_Children.Tables.Contains("table_AllocationChildren") Then
                    ds_Children.Tables.Remove("table_AllocationChildren")
                End If
                ds_Children.Tables.Add(DailyAllocationTable)
            End Using
        End Using


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Pivots EntryType 17 totals, one row per child and year-week, into one grid row per child
    ''' with a column per week of the current 13-week block and a child total.
    ''' </summary>
    Private Sub RefreshGrid()
        Dim dt As New DataTable
        dt.Columns.Add("RowCounter", GetType(Integer))
        dt.Columns.Add("ChildsFullName", GetType(String))

        dt.Columns.Add("Week1", GetType(Decimal))
        dt.Columns.Add("Week2", GetType(Decimal))
        dt.Columns.Add("Week3", GetType(Decimal))
        dt.Columns.Add("Week4", GetType(Decimal))
        dt.Columns.Add("Week5", GetType(Decimal))
        dt.Columns.Add("Week6", GetType(Decimal))
        dt.Columns.Add("Week7", GetType(Decimal))
        dt.Columns.Add("Week8", GetType(Decimal))
        dt.Columns.Add("Week9", GetType(Decimal))
        dt.Columns.Add("Week10", GetType(Decimal))
        dt.Columns.Add("Week11", GetType(Decimal))
        dt.Columns.Add("Week12", GetType(Decimal))
        dt.Columns.Add("Week13", GetType(Decimal))
        dt.Columns.Add("Week14", GetType(Decimal))
        dt.Columns.Add("ChildTotal", GetType(Decimal))
        ' LastChild starts empty, so the first data row opens a new output row without closing
        ' one.
        Dim LastChild As String = ""
        Dim ChildTotal As Decimal = 0
        Dim DR As DataRow
        Dim Count As Integer = 0


        ' BetweenRange supplies the year-week range condition; grouping gives one amount per child
        ' and week.
        Dim dtTrans = gblDBConnector.GetDataTable(String.Format("SELECT Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, YearWeek, Sum(Amount) as Amount From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid where EntryType = 17 and {0} group by ChildsFullName, YearWeek", BetweenRange))

        For Each row In dtTrans.Rows
            ' A name change closes the previous child's row; this relies on each child's rows
            ' arriving together.
            If LastChild <> row.Item("ChildsFullName") Then
                If LastChild > "" Then
                    DR.Item("ChildTotal") = ChildTotal
                    ' Children whose total is not above zero are dropped and take no row number.
                    If ChildTotal > 0 Then
                        Count += 1
                        DR.Item("RowCounter") = Count
                        dt.Rows.Add(DR)
                    End If
                    ChildTotal = 0

                End If

                DR = dt.NewRow
            End If
            LastChild = row.Item("ChildsFullName")
            DR.Item("ChildsFullName") = LastChild
            ' Characters 3 and 4 of the year-week are the week, and weeks in the same position of
            ' each block share a column, e.g. "2415" gives 15, which goes in Week2 like weeks 2,
            ' 28 and 41.
            Select Case CInt(Mid(row.Item("YearWeek"), 3, 2))
                Case 1, 14, 27, 40
                    DR.Item("Week1") = DecCheck(row.item("Amount"))
                Case 2, 15, 28, 41
                    DR.Item("Week2") = DecCheck(row.item("Amount"))
                Case 3, 16, 29, 42
                    DR.Item("Week3") = DecCheck(row.item("Amount"))
                Case 4, 17, 30, 43
                    DR.Item("Week4") = DecCheck(row.item("Amount"))
                Case 5, 18, 31, 44
                    DR.Item("Week5") = DecCheck(row.item("Amount"))
                Case 6, 19, 32, 45
                    DR.Item("Week6") = DecCheck(row.item("Amount"))
                Case 7, 20, 33, 46
                    DR.Item("Week7") = DecCheck(row.item("Amount"))
                Case 8, 21, 34, 47
                    DR.Item("Week8") = DecCheck(row.item("Amount"))
                Case 9, 22, 35, 48
                    DR.Item("Week9") = DecCheck(row.item("Amount"))
                Case 10, 23, 36, 49
                    DR.Item("Week10") = DecCheck(row.item("Amount"))
                Case 11, 24, 37, 50
                    DR.Item("Week11") = DecCheck(row.item("Amount"))
                Case 12, 25, 38, 51
                    DR.Item("Week12") = DecCheck(row.item("Amount"))
                Case 13, 26, 39, 52
                    DR.Item("Week13") = DecCheck(row.item("Amount"))

                ' Week 53 is the only week placed in Week14.
                Case 53
                    DR.Item("Week14") = DecCheck(row.item("Amount"))

            End Select
            ChildTotal += DecCheck(row.item("Amount"))
        Next
        ' The loop never closes the last child's row, so it is finished here and numbered after
        ' the others.
        If ChildTotal > 0 Then
            DR.Item("RowCounter") = Count + 1
            DR.Item("ChildTotal") = ChildTotal
            dt.Rows.Add(DR)
        End If

        GridEX1.DataSource = dt

    End Sub

    ''' <summary>
    ''' Once four characters are entered and valid, picks the 13-week block holding that week, sets
    ''' BetweenRange to it, retitles the week columns with the block's year-weeks and reloads the
    ''' grid.
    ''' </summary>
    Private Sub txtStartingYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtStartingYearWeek.TextChanged
        If txtStartingYearWeek.Text.Length > 3 Then

            If Not clsYearWeekDates.ValidateYearWeek(txtStartingYearWeek.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                Exit Sub
            Else

                ' The first two characters are the year and the next two the week, e.g. "2415"
                ' gives "24" and "15".
                Dim Year = Mid(txtStartingYearWeek.Text, 1, 2)
                Dim Week = Mid(txtStartingYearWeek.Text, 3, 2)

                ' Weeks fall into blocks of 01-13, 14-26, 27-39 and 40-53. For example, "2415"
                ' gives " YearWeek Between 2414 and 2426". Week 53 falls in the last block.
                If Week < 14 Then
                    BetweenRange = String.Format(" YearWeek Between {0}01 and {1}13", Year, Year)

                    ' Grid columns 2 to 14 are captioned with the block's year-weeks in order.
                    GridEX1.RootTable.Columns(2).Caption = String.Format("{0}01", Year)
                    GridEX1.RootTable.Columns(3).Caption = String.Format("{0}02", Year)
                    GridEX1.RootTable.Columns(4).Caption = String.Format("{0}03", Year)
                    GridEX1.RootTable.Columns(5).Caption = String.Format("{0}04", Year)
                    GridEX1.RootTable.Columns(6).Caption = String.Format("{0}05", Year)
                    GridEX1.RootTable.Columns(7).Caption = String.Format("{0}06", Year)
                    GridEX1.RootTable.Columns(8).Caption = String.Format("{0}07", Year)
                    GridEX1.RootTable.Columns(9).Caption = String.Format("{0}08", Year)
                    GridEX1.RootTable.Columns(10).Caption = String.Format("{0}09", Year)
                    GridEX1.RootTable.Columns(11).Caption = String.Format("{0}10", Year)
                    GridEX1.RootTable.Columns(12).Caption = String.Format("{0}11", Year)
                    GridEX1.RootTable.Columns(13).Caption = String.Format("{0}12", Year)
                    GridEX1.RootTable.Columns(14).Caption = String.Format("{0}13", Year)

                ElseIf Week < 27 Then

                    BetweenRange = String.Format(" YearWeek Between {0}14 and {1}26", Year, Year)

                    GridEX1.RootTable.Columns(2).Caption = String.Format("{0}14", Year)
                    GridEX1.RootTable.Columns(3).Caption = String.Format("{0}15", Year)
                    GridEX1.RootTable.Columns(4).Caption = String.Format("{0}16", Year)
                    GridEX1.RootTable.Columns(5).Caption = String.Format("{0}17", Year)
                    GridEX1.RootTable.Columns(6).Caption = String.Format("{0}18", Year)
                    GridEX1.RootTable.Columns(7).Caption = String.Format("{0}19", Year)
                    GridEX1.RootTable.Columns(8).Caption = String.Format("{0}20", Year)
                    GridEX1.RootTable.Columns(9).Caption = String.Format("{0}21", Year)
                    GridEX1.RootTable.Columns(10).Caption = String.Format("{0}22", Year)
                    GridEX1.RootTable.Columns(11).Caption = String.Format("{0}23", Year)
                    GridEX1.RootTable.Columns(12).Caption = String.Format("{0}24", Year)
                    GridEX1.RootTable.Columns(13).Caption = String.Format("{0}25", Year)
                    GridEX1.RootTable.Columns(14).Caption = String.Format("{0}26", Year)
                ElseIf Week < 40 Then
                    BetweenRange = String.Format(" YearWeek Between {0}27 and {1}39", Year, Year)

                    GridEX1.RootTable.Columns(2).Caption = String.Format("{0}27", Year)
                    GridEX1.RootTable.Columns(3).Caption = String.Format("{0}28", Year)
                    GridEX1.RootTable.Columns(4).Caption = String.Format("{0}29", Year)
                    GridEX1.RootTable.Columns(5).Caption = String.Format("{0}30", Year)
                    GridEX1.RootTable.Columns(6).Caption = String.Format("{0}31", Year)
                    GridEX1.RootTable.Columns(7).Caption = String.Format("{0}32", Year)
                    GridEX1.RootTable.Columns(8).Caption = String.Format("{0}33", Year)
                    GridEX1.RootTable.Columns(9).Caption = String.Format("{0}34", Year)
                    GridEX1.RootTable.Columns(10).Caption = String.Format("{0}35", Year)
                    GridEX1.RootTable.Columns(11).Caption = String.Format("{0}36", Year)
                    GridEX1.RootTable.Columns(12).Caption = String.Format("{0}37", Year)
                    GridEX1.RootTable.Columns(13).Caption = String.Format("{0}38", Year)
                    GridEX1.RootTable.Columns(14).Caption = String.Format("{0}39", Year)
                ElseIf Week < 54 Then
                    BetweenRange = String.Format(" YearWeek Between {0}40 and {1}53", Year, Year)

                    GridEX1.RootTable.Columns(2).Caption = String.Format("{0}40", Year)
                    GridEX1.RootTable.Columns(3).Caption = String.Format("{0}41", Year)
                    GridEX1.RootTable.Columns(4).Caption = String.Format("{0}42", Year)
                    GridEX1.RootTable.Columns(5).Caption = String.Format("{0}43", Year)
                    GridEX1.RootTable.Columns(6).Caption = String.Format("{0}44", Year)
                    GridEX1.RootTable.Columns(7).Caption = String.Format("{0}45", Year)
                    GridEX1.RootTable.Columns(8).Caption = String.Format("{0}46", Year)
                    GridEX1.RootTable.Columns(9).Caption = String.Format("{0}47", Year)
                    GridEX1.RootTable.Columns(10).Caption = String.Format("{0}48", Year)
                    GridEX1.RootTable.Columns(11).Caption = String.Format("{0}49", Year)
                    GridEX1.RootTable.Columns(12).Caption = String.Format("{0}50", Year)
                    GridEX1.RootTable.Columns(13).Caption = String.Format("{0}51", Year)
                    GridEX1.RootTable.Columns(14).Caption = String.Format("{0}52", Year)
                End If

                ' Reloads the grid using the BetweenRange just set.
                RefreshGrid()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Queries funding totals for the start-to-end year-week range, grouped by child or by week,
    ''' pivots up to four funding types into columns and shows the Crystal report in a viewer.
    ''' </summary>
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtStateFunding()

        Dim cSelectedFunding As String = ""
        ' Any real type adds an EntryGuid filter; the Guid.Empty placeholder leaves every type in.
        Select Case cboFundingTypeReport.SelectedValue

            Case Guid.Empty.ToString
            Case Else
                cSelectedFunding = " and EntryGuid = @EntryGuid"

        End Select


        Dim _sqlQuery As String

        If rbPrintByChild.Checked Then

            ' Totals each child's EntryType 17 amounts per funding name over the range, keeping
            ' only positive totals.
            _sqlQuery = String.Format("SELECT   Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ReportBy, Name,  Sum(Amount) as StateFundingAmount 
                       FROM     (AccountTransactions inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) inner Join Classifications on AccountTransactions.EntryGuid = Classifications.ClassificationsGuid                       
                       Where     AccountTransactions.YearWeek BETWEEN @StartYW and @EndYW {0} and EntryType = 17
                       Group BY  ReportBy, Name
                       Having    StateFundingAmount > 0 ", cSelectedFunding)

        ElseIf rbPrintByWeek.Checked Then

            ' Same totals grouped by year-week instead of by child.
            _sqlQuery = String.Format("SELECT    YearWeek as ReportBy, Name, Sum(Amount) as StateFundingAmount
                       FROM     (AccountTransactions inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) inner Join Classifications on AccountTransactions.EntryGuid = Classifications.ClassificationsGuid                       
                       Where     AccountTransactions.YearWeek BETWEEN @StartYW and @EndYW {0} and EntryType = 17
                       Group BY  ReportBy, Name
                       Having    StateFundingAmount > 0 ", cSelectedFunding)
        Else
            MsgBox("Please select by Child or Week", , "Opps")
            Exit Sub
        End If


        Dim ds As New DataSet
        Dim dt As New DataTable


        Using dbConnection As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using dbAdapter As New MySqlDataAdapter(_sqlQuery, dbConnection)
                dbAdapter.SelectCommand.Parameters.AddWithValue("@StartYW", txtStartYW.Text)
                dbAdapter.SelectCommand.Parameters.AddWithValue("@EndYW", txtEndYW.Text)
                If cSelectedFunding <> "" Then
                    dbAdapter.SelectCommand.Parameters.AddWithValue("@EntryGuid", cboFundingTypeReport.SelectedValue.ToString)
                End If
                dbAdapter.Fill(dt)
            End Using
        End Using
        dt.TableName = "dtStartStrong"
        ds.Tables.Add(dt)

        Dim dtPrint As New DataTable
        dtPrint.Columns.Add("ReportBy", GetType(String))
        dtPrint.Columns.Add("FundingAmount1", GetType(Decimal))
        dtPrint.Columns.Add("FundingAmount2", GetType(Decimal))
        dtPrint.Columns.Add("FundingAmount3", GetType(Decimal))
        dtPrint.Columns.Add("FundingAmount4", GetType(Decimal))
        dtPrint.Columns.Add("FundingAmount5", GetType(Decimal))


        ' F1 to F4 remember the funding names in the order first seen and decide which column each
        ' later row's amount goes in.
        Dim LastReportBy As String = "", LastFunding As String = "", F1 As String = "", F2 As String = "", F3 As String = "", F4 As String = ""
        Dim FundingCounter = 1
        Dim DR As DataRow
        For Each row In dt.Rows
            LastFunding = row("Name")

            If row("ReportBy").ToString <> LastReportBy Then
                DR = dtPrint.NewRow
                DR.Item("ReportBy") = row("ReportBy")
                LastReportBy = row("ReportBy")
            End If

            ' A name already seen reuses its column; a new name takes the next free column, and a
            ' fifth or later name matches no case, so its amount is not placed in any column.
            Select Case LastFunding
                Case F1
                    DR.Item("FundingAmount1") = row("StateFundingAmount")
                Case F2
                    DR.Item("FundingAmount2") = row("StateFundingAmount")
                Case F3
                    DR.Item("FundingAmount3") = row("StateFundingAmount")
                Case F4
                    DR.Item("FundingAmount4") = row("StateFundingAmount")
                Case Else
                    Select Case FundingCounter
                        Case 1
                            F1 = row("Name")
                            DR.Item("FundingAmount1") = row("StateFundingAmount")
                        Case 2
                            F2 = row("Name")
                            DR.Item("FundingAmount2") = row("StateFundingAmount")
                        Case 3
                            F3 = row("Name")
                            DR.Item("FundingAmount3") = row("StateFundingAmount")
                        Case 4
                            F4 = row("Name")
                            DR.Item("FundingAmount4") = row("StateFundingAmount")
                    End Select
                    FundingCounter += 1
            End Select

            ' After the first Add the row's state is Added, so later rows for the same ReportBy
            ' only fill more columns instead of adding it again.
            If DR.RowState <> DataRowState.Added Then
                dtPrint.Rows.Add(DR)
            End If
        Next

        ds.Tables.Add(dtPrint)
        ' The report reads the pivoted table, one row per child or week.
        Report.SetDataSource(dtPrint)
        ' Formula text is wrapped in single quotes as a Crystal string literal; single quotes are
        ' stripped from the names below so they cannot end the literal early.
        Report.DataDefinition.FormulaFields.Item("FromWeek").Text = "'From: " & txtStartYW.Text & "  " & lblStartDate.Text & "'"
        Report.DataDefinition.FormulaFields.Item("ToWeek").Text = "'To:     " & txtEndYW.Text & "   " & lblEndDate.Text & "'"
        Report.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        Report.DataDefinition.FormulaFields.Item("FundingHeading1").Text = "'" & F1.Replace("'", "") & "'"
        Report.DataDefinition.FormulaFields.Item("FundingHeading2").Text = "'" & F2.Replace("'", "") & "'"
        Report.DataDefinition.FormulaFields.Item("FundingHeading3").Text = "'" & F3.Replace("'", "") & "'"
        Report.DataDefinition.FormulaFields.Item("FundingHeading4").Text = "'" & F4.Replace("'", "") & "'"

        ' Shown modally, so the handler returns only after the viewer closes.
        Dim cReportViewer = New frmReportsViewer(Report, "State Funding Allocations")
        cReportViewer.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shows the start week's Monday date; an invalid entry clears the label, and the message
    ''' appears only once four or more characters are entered.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        Else
            lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        End If
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        Else
            ' The end label shows six days after the end week's Monday date, so the printed range
            ' covers whole weeks.
            lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
        End If
    End Sub
End Class
