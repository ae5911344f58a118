' Lists visible children with their booked hours per weekday and, for the children the user
' selects, rebuilds fee transactions over a range of year-week codes from each child's booking
' template. Load fills the child list first, then builds a bookings display table whose binding
' source the child grid's click handler filters into the days grid. The update handler loads a
' sessions lookup into a form-level dataset. For each selected grid row it then deletes that
' child's ungenerated fee transactions in the range and inserts one transaction per template
' booking per week, marking the child's Comments cell.
Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX


Public Class frmGlobalBookingsUpdate2
    Dim ds As DataSet
    ''' <summary>
    ''' Data source of grdChildren: one row per visible child, plus the hour and Comments columns
    ''' added in LoadGrid; LoadBookingsForSelectedWeek and butUpdate_Click both write into these
    ''' rows.
    ''' </summary>
    Dim dtListOfChildren As DataTable

    Dim dtBookings As DataTable
    Dim TransactionFields As String
    Dim SelectedChildID As Long
    Dim SelectedWeekNo As String
    ''' <summary>
    ''' Holds the "Bookings" and "Sessions" tables, which are refilled on every update run; the
    ''' update loop looks up session details in its "Sessions" table.
    ''' </summary>
    Dim dsBookingsDataSet As New DataSet
    ''' <summary>
    ''' Holds the "BookingsDisplay" table that bs1 is bound to.
    ''' </summary>
    Dim dsGridData As New DataSet
    Dim dtBookingsDisplay As New DataTable
    Dim dtSessionsDisplay As New DataTable
    Dim dtTemplate As New DataTable
    ''' <summary>
    ''' Created in LoadBookingsForSelectedWeek; grdChildren_Click narrows it to one child by setting
    ''' its Filter.
    ''' </summary>
    Private bs1 As BindingSource
    Private bs2 As BindingSource


    ''' <summary>
    ''' LoadGrid must run first, because LoadBookingsForSelectedWeek writes the daily hour totals
    ''' into the rows of dtListOfChildren.
    ''' </summary>
    Private Sub frmGlobalBookingsUpdate2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadGrid() 'Load list of Children
        LoadBookingsForSelectedWeek()
    End Sub

    Private Sub LoadGrid()
        ' The ChildID column is the key for every later lookup: the hour totals, the templates and
        ' the "Updated" marking.
        dtListOfChildren = gblDBConnector.GetDataTable("Select Children.Surname & ' ' & Children.FirstName AS ChildsFullName, Children.ID as ChildID From Children Where Visible = True Order by Surname, Firstname ")

        ' These columns start as DBNull and are filled by Compute in LoadBookingsForSelectedWeek.
        dtListOfChildren.Columns.Add("MonHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("TueHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("WedHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("ThuHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("FriHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("SatHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("SunHours", GetType(Decimal))
        dtListOfChildren.Columns.Add("Comments", GetType(String))

        grdChildren.DataSource = dtListOfChildren
    End Sub

    Private Sub LoadBookingsForSelectedWeek()

        ' The relation is removed before the tables because a DataSet refuses to remove a table
        ' that still takes part in a relation; the table removals avoid a duplicate-name error
        ' when the table is added again.
        If dsGridData.Relations.Contains("ChildSession") Then dsGridData.Relations.Remove("ChildSession")
        If dsGridData.Tables.Contains("BookingsDisplay") Then dsGridData.Tables.Remove("BookingsDisplay")
        If dsGridData.Tables.Contains("SessionsDisplay") Then dsGridData.Tables.Remove("SessionsDisplay")


        'Get Bookings
        dtBookingsDisplay = gblDBConnector.GetDataTable(" SELECT Children.Surname, Children.FirstName, " &
                    " Classifications.Code as ClassCode, Classifications.Name AS ClassName, " &
                    " Bookings.DayOfWeekNo, Bookings.ChildID, Bookings.TypeOfCare, Bookings.SessionType, Bookings.Jet, Bookings.KFundingScheme, Bookings.SessionID, Bookings.PreSchoolHours, Bookings.PreSchoolIndicator, " &
                    " Sessions.Name AS SessName, Sessions.Hours, Sessions.Cost, Sessions.Start, Sessions.Finish " &
                    " FROM ((Bookings INNER JOIN Sessions ON Bookings.SessionID = Sessions.ID)" &
                    " INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) INNER JOIN Children ON Bookings.ChildID = Children.ID " &
                    " ORDER BY Children.Surname, Children.FirstName, Bookings.DayOfWeekNo ")


        'Add a column for the Display Day
        dtBookingsDisplay.Columns.Add("DisplayDay", GetType(String))

        'Update the Display Day Column
        dtBookingsDisplay.TableName = "BookingsDisplay"
        ' DayOfWeekNo 2 to 8 maps to Mon to Sun, e.g. 4 gives "Wed"; rows with 1 or any other
        ' value keep a DBNull DisplayDay.
        For Each mRow As DataRow In dtBookingsDisplay.Rows
            Select Case mRow("DayOfWeekNo").ToString
                Case 1
                Case 2
                    mRow("DisplayDay") = "Mon"
                Case 3
                    mRow("DisplayDay") = "Tue"
                Case 4
                    mRow("DisplayDay") = "Wed"
                Case 5
                    mRow("DisplayDay") = "Thu"
                Case 6
                    mRow("DisplayDay") = "Fri"
                Case 7
                    mRow("DisplayDay") = "Sat"
                Case 8
                    mRow("DisplayDay") = "Sun"
            End Select
        Next

        ' The display table holds bookings for all children; the days grid shows one child only
        ' through bs1's filter.
        dsGridData.Tables.Add(dtBookingsDisplay)

        'Default Dates
        For Each aRow As DataRow In dtListOfChildren.Rows
            Dim ChildID As Long = aRow("ChildID")
            Dim WeekFromDate As Date = clsYearWeekDates.GetMondayDateFromYW(SelectedWeekNo)
            ' Compute sums Hours over the matching bookings, e.g. Monday sessions of 3 and 5 hours
            ' give 8; with no match it returns DBNull, so the cell stays empty. Saturday and
            ' Sunday totals are not filled here.
            aRow("MonHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 2 and ChildID = " & ChildID)
            WeekFromDate = WeekFromDate.AddDays(1)
            aRow("TueHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 3 and ChildID = " & ChildID)
            WeekFromDate = WeekFromDate.AddDays(1)
            aRow("WedHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 4 and ChildID = " & ChildID)
            WeekFromDate = WeekFromDate.AddDays(1)
            aRow("ThuHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 5 and ChildID = " & ChildID)
            WeekFromDate = WeekFromDate.AddDays(1)
            aRow("FriHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 6 and ChildID = " & ChildID)
            aRow("ChildID") = ChildID
            ' Comments starts empty because butUpdate_Click only writes "Updated" into an empty
            ' Comments cell.
            aRow("Comments") = ""

        Next

        ' The table is bound by name, so the "BookingsDisplay" TableName set above must match.
        bs1 = New BindingSource(dsGridData, "BookingsDisplay")


        grdChildren.Refresh()

    End Sub



    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' The selection is cleared first, so the "Deselect All" branch only needs to reset the
        ' caption.
        grdChildren.SelectedItems.Clear()

        If butSelectAll.Text = "Select All" Then
            For Each GridChildrenRow As Janus.Windows.GridEX.GridEXRow In grdChildren.GetRows()
                ' Each row is selected by its Position in the grid.
                GridChildrenRow.GridEX.SelectedItems.Add(GridChildrenRow.Position)
            Next
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If

        System.Windows.Forms.Application.DoEvents()
    End Sub


    Private Sub butUpdate_Click(sender As Object, e As EventArgs) Handles butUpdate.Click
        ' After a completed run the caption becomes "Close", so the next click closes the form
        ' instead of processing again.
        If butUpdate.Text = "Close" Then
            Me.Close()
            Exit Sub
        End If
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text) Then
            MsgBox("Week Number is not a Valid Week Number", , "From Week Number")
            Exit Sub
        End If
        Dim strFromWeekStart As String = txtFromWeek.Text
        Dim strProcessingWeek As String = txtFromWeek.Text
        If Not clsYearWeekDates.ValidateYearWeek(txtToWeek.Text) Then
            MsgBox("Week Number is not a Valid Week Number", , "To Week Number")
            Exit Sub
        End If
        Dim strFromWeekEnd As String = txtToWeek.Text
        ' The handler calls DoEvents repeatedly; disabling the button stops a second click from
        ' starting another run while this one is still going.
        butUpdate.Enabled = False
        Dim ChildID As Long
        Dim strSQL As String

        Dim dtTransactions As New DataTable
        Dim dtChildBookings As New DataTable    'will contain the children's Bookings for the Week
        Dim dtSessions As New DataTable

        ' Tables left from a previous run are removed so that re-adding tables with the same names
        ' does not fail.
        If dsBookingsDataSet.Tables.Contains("Bookings") Then dsBookingsDataSet.Tables.Remove("Bookings")
        If dsBookingsDataSet.Tables.Contains("Sessions") Then dsBookingsDataSet.Tables.Remove("Sessions")

        'Bookings Dataset
        Dim daBookings As New MySqlDataAdapter("Select * From Bookings ", gblConnectionString)
        daBookings.Fill(dtChildBookings)
        dtChildBookings.TableName = "Bookings"
        dsBookingsDataSet.Tables.Add(dtChildBookings)

        'Sessions Dataset
        Dim daSess As New MySqlDataAdapter("Select Sessions.ID as SessionID, Sessions.Name as SessName,Classifications.Name as ClassName, Hours, Start,Finish,Cost,TypeOfCare  from Sessions,Classifications " &
                                         " where Classifications.ID = Sessions.ClassID and Classifications.TypeID = 1" _
                                         , gblConnectionString)
        daSess.Fill(dtSessions)
        dtSessions.TableName = "Sessions"
        dsBookingsDataSet.Tables.Add(dtSessions)

        'Add Formating conditions to highlight rows already updated.
        Dim mCondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdChildren.RootTable.Columns("Comments"), ConditionOperator.Equal, "Updated")
        mCondition.FormatStyle.BackColor = Color.LightGreen
        grdChildren.RootTable.FormatConditions.Add(mCondition)

        Dim mPartialCondition As New Janus.Windows.GridEX.GridEXFormatCondition(grdChildren.RootTable.Columns("Comments"), ConditionOperator.Equal, "Some Days Generated")
        mPartialCondition.FormatStyle.BackColor = Color.Yellow
        grdChildren.RootTable.FormatConditions.Add(mPartialCondition)

        'Start Processing
        lblProcessing.Visible = True
        lblProcessing.Text = "Processing . . ."
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ' The bar advances once for every grid row, selected or not, so it reaches Maximum at the
        ' end of the loop.
        ProgressBar1.Maximum = grdChildren.RowCount
        ProgressBar1.Value = 0
        System.Windows.Forms.Application.DoEvents()

        For Each GridChildrenRow As Janus.Windows.GridEX.GridEXRow In grdChildren.GetRows
            ProgressBar1.Value += 1
            System.Windows.Forms.Application.DoEvents()
            If GridChildrenRow.Selected Then
                ChildID = GridChildrenRow.Cells("ChildID").Value
                ' Template for the child: all of the child's bookings, with the child, family and
                ' session GUIDs joined in. A booking with no matching family or session is dropped
                ' by the inner joins.
                Dim dtChildTemplate As DataTable = gblDBConnector.GetDataTable("Select b.*, 
                                                                                c.ChildrenGuid, f.Id as FamilyId, f.FamilyGuid, s.SessionsGuid
                                                                                From (((Bookings b 
	                                                                                Inner Join Children c On b.ChildID = c.Id)
	                                                                                Inner Join Families f on c.FamilyId = f.Id)
	                                                                                Inner Join Sessions s On b.SessionId = s.Id) 
                                                                                Where b.ChildID = " & ChildID)
                strProcessingWeek = txtFromWeek.Text

                System.Windows.Forms.Application.DoEvents()
                ' Only the From week is checked for generated fees (FeeGenerated = -1). If that
                ' week has any, the child is skipped for the whole range, and the delete below
                ' does not run.
                If CInt(NumCheck(gblDBConnector.GetSQLValue(" Select Count(ID) as NoOfGenerateFess From Transactions Where ChildID = " & ChildID & "  and YearWeek = '" & strProcessingWeek & "' and FeeGenerated = -1 "))) <= 0 Then
                    'Delete Transactions not yet generated
                    strSQL = "Delete From Transactions Where ChildID = " & ChildID & "  and YearWeek Between @FromWeek and @ToWeek and FeeGenerated = 0 and EntryType = " & EntryTypes.Fees
                    ' This connection is opened just for the delete and disposed before any
                    ' inserts are made.
                    Dim cnSQL As New MySqlConnection(gblConnectionString)
                    cnSQL.Open()
                    Dim mCMD As New MySqlCommand(strSQL, cnSQL)
                    mCMD.Parameters.AddWithValue("@FromWeek", strFromWeekStart)
                    mCMD.Parameters.AddWithValue("@ToWeek", strFromWeekEnd)
                    mCMD.ExecuteNonQuery()
                    mCMD.Dispose()
                    cnSQL.Dispose()
                    'Generate Fees
                    Using cn As MySqlConnection = New MySqlConnection(gblConnectionString)
                        Using ds As DataSet = New DataSet
                            ' The query only supplies the Transactions schema for new rows; the
                            ' command builder derives the INSERT that da.Update uses.
                            Using da As MySqlDataAdapter = New MySqlDataAdapter("Select * From Transactions Where ID = 0", cn)
                                Using cb As New MySqlCommandBuilder(da)
                                    da.Fill(ds, "Transactions")

                                    'Loop through each day
                                    Do While strProcessingWeek <= strFromWeekEnd
                                        For Each aChildDayRow As DataRow In dtChildTemplate.Rows
                                            ' A template row with DayOfWeekNo 0 or empty names the
                                            ' child and jumps to NextChild, leaving the Using
                                            ' blocks. Weeks already saved stay saved, and rows
                                            ' added but not yet saved for the current week are
                                            ' discarded.
                                            If NumCheck(aChildDayRow("DayOfWeekNo")) = 0 Then
                                                MsgBox(GridChildrenRow.Cells("ChildsFullName").Value, , "Check Childs Template")
                                                GoTo NextChild
                                            End If

                                            'Add transaction
                                            Dim newrow As DataRow = ds.Tables("Transactions").NewRow
                                            newrow("YearWeek") = strProcessingWeek
                                            newrow("ChildID") = ChildID
                                            newrow("FamilyID") = aChildDayRow("FamilyId")
                                            newrow("Jet") = aChildDayRow("Jet")
                                            newrow("EntryType") = EntryTypes.Fees
                                            ' The transaction date is derived from the processing
                                            ' week and the booking's day number.
                                            newrow("TransDate") = clsYearWeekDates.GetDateFromYearWeekPlusDay(strProcessingWeek, aChildDayRow("DayOfWeekNo"))
                                            newrow("DayOfWeekNo") = aChildDayRow("DayOfWeekNo")
                                            newrow("KFundingScheme") = aChildDayRow("KFundingScheme")
                                            newrow("EntryID") = aChildDayRow("SessionID")
                                            newrow("SessionType") = aChildDayRow("SessionType")
                                            newrow("PreSchoolHours") = aChildDayRow("PreSchoolHours")
                                            newrow("PreSchoolIndicator") = aChildDayRow("PreSchoolIndicator")
                                            newrow("ChildGuid") = aChildDayRow("ChildrenGuid")
                                            newrow("FamilyGuid") = aChildDayRow("FamilyGuid")
                                            newrow("EntryGuid") = aChildDayRow("SessionsGuid")
                                            newrow("TransactionsGuid") = Guid.NewGuid.ToString
                                            newrow("CentreGuid") = clsCentreDetails.CentreGUID
                                            ' If the session is not in the lookup, for example
                                            ' because its classification's TypeID is not 1, the
                                            ' row is still added but TOC, Hours, Amount and the
                                            ' times stay DBNull.
                                            Dim dtSessionRow() = dsBookingsDataSet.Tables("Sessions").Select("SessionID  = " & aChildDayRow("SessionID").ToString)
                                            Dim dtSession As DataRow
                                            If dtSessionRow.Length > 0 Then
                                                dtSession = dtSessionRow(0)
                                                newrow("TOC") = NumCheck(dtSession("TypeOfCare"))
                                                newrow("CCBApprovalID") = GetCCBAprovalID(NumCheck(dtSession("TypeOfCare")))
                                                newrow("SessionName") = dtSession("SessName")
                                                newrow("Hours") = dtSession("Hours")
                                                newrow("Arrival") = dtSession("Start")
                                                newrow("Departure") = dtSession("Finish")
                                                newrow("Amount") = dtSession("Cost")
                                            End If
                                            ds.Tables("Transactions").Rows.Add(newrow)
                                            lblProcessing.Text = "Processing  . . . " & GridChildrenRow.Cells("ChildsFullName").Value & "  " & strProcessingWeek
                                            lblProcessing.Update()
                                            System.Windows.Forms.Application.DoEvents()
                                        Next
                                        ' The rows added for each week are sent after that week's
                                        ' pass; Update accepts them, so the next call inserts only
                                        ' that week's new rows.
                                        da.Update(ds, "Transactions")
                                        ' Advancing the week code is what ends the Do loop once it
                                        ' passes the To week.
                                        strProcessingWeek = clsYearWeekDates.AddToYW(strProcessingWeek, 1)
                                        ' A child is marked Updated only while Comments is still
                                        ' empty. The row in dtListOfChildren is found by ChildID,
                                        ' so the grid's sort order does not matter.
                                        System.Windows.Forms.Application.DoEvents()
                                        'Mark as "Updated"
                                        Dim drChildRow As DataRow = dtListOfChildren.Select("ChildID = " & ChildID)(0)
                                        If dbNullCheck(drChildRow("Comments")) = "" Then drChildRow("Comments") = "Updated"
                                    Loop
                                End Using
                            End Using
                        End Using
                    End Using
                End If
            End If
NextChild:
        Next
        ' The bar and label are left visible, and the button now offers Close.
        lblProcessing.Text = "Update Complete"
        butUpdate.Enabled = True
        butUpdate.Text = "Close"
    End Sub

    Private Sub txtFromWeek_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeek.TextChanged
        ' Only a complete four-character entry is checked, so partly typed values are ignored.
        If txtFromWeek.Text.Length <> 4 Then Exit Sub
        ' This is a text comparison; for four digit characters it orders the same way as the
        ' numbers. Clearing the box raises TextChanged again, which then exits at the length
        ' check.
        If txtFromWeek.Text > "1826" Then
            MsgBox("Week can't be Greater than 1826")
            txtFromWeek.Text = ""
            Exit Sub
        End If
        lblFromDate.Text = modDateRoutines.GetMondayDateFromYW(txtFromWeek.Text)
    End Sub

    Private Sub txtToWeek_TextChanged(sender As Object, e As EventArgs) Handles txtToWeek.TextChanged
        If txtToWeek.Text.Length <> 4 Then Exit Sub
        If txtToWeek.Text > "1826" Then
            MsgBox("Week can't be Greater than 1826")
            txtToWeek.Text = ""
            Exit Sub
        End If
        ' The To label shows the Sunday of that week, six days after the Monday returned for it.
        lblToDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtToWeek.Text)))
    End Sub

    Private Sub grdChildren_Click(sender As Object, e As EventArgs) Handles grdChildren.Click
        Dim rowDays As Janus.Windows.GridEX.GridEXRow = grdChildren.GetRow()
        ' The filter shows only the clicked child's bookings in the days grid; the same filtered
        ' source is reassigned on every click.
        bs1.Filter = "ChildID = " & rowDays.Cells("ChildID").Value

        grdDays.DataSource = bs1
    End Sub

    Private Sub butRemove_Click(sender As Object, e As EventArgs)
        Dim s As String
        s = sender.ToString
    End Sub
End Class
