' Copies one template week's fee bookings for the selected children onto a range of weeks. On
' load, the grid is filled with the visible children and blank per-day hour columns. Refresh
' validates the template week, stores it in SelectedWeekNo and runs LoadBookingsForSelectedWeek,
' which fills the Monday–Friday totals and builds the Sessions and SessionsDisplay tables.
' Clicking a child filters bs1 into grdDays. Update needs that Refresh first: it loads the
' existing entry-type-2 rows for the range, deletes and re-adds each selected child's rows week by
' week, then writes every change in a single adapter update.
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports MySql.Data.MySqlClient


Public Class frmGlobalBookingsUpdate
    Dim ds As DataSet
    Dim dtListOfChildren As DataTable
    Dim dtBookings As DataTable
    Dim TransactionFields As String
    Dim SelectedChildID As Long
    ''' <summary>
    ''' Template week code, set only by butRefresh_Click after it passes ValidateYearWeek; it stays
    ''' empty until then, which butUpdate_Click checks for.
    ''' </summary>
    Dim SelectedWeekNo As String
    ''' <summary>
    ''' Holds "Sessions" from LoadBookingsForSelectedWeek and "Bookings" from butUpdate_Click; each
    ''' table is removed by name and replaced on every reload.
    ''' </summary>
    Dim dsBookingsDataSet As New DataSet
    ''' <summary>
    ''' Holds the template week's BookingsDisplay and SessionsDisplay tables; both are removed and
    ''' replaced on every Refresh.
    ''' </summary>
    Dim dsGridData As New DataSet
    Dim dtBookingsDisplay As New DataTable
    Dim dtSessionsDisplay As New DataTable
    ''' <summary>
    ''' Template week's fee rows for the child currently being processed in butUpdate_Click;
    ''' refetched per child.
    ''' </summary>
    Dim dtTemplate As New DataTable
    ''' <summary>
    ''' Bound to SessionsDisplay and filtered per child on grid click; it is Nothing until the first
    ''' Refresh.
    ''' </summary>
    Dim bs1 As BindingSource
    Dim bs2 As BindingSource

    Private Sub frmGlobalBookingsUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadGrid()
    End Sub
    ''' <summary>
    ''' The grid binds straight to dtListOfChildren, so values written later into its rows (hours,
    ''' Comments) show up in the grid without rebinding; the added columns start as DBNull.
    ''' </summary>
    Private Sub LoadGrid()


        dtListOfChildren = gblDBConnector.GetDataTable("Select Children.Surname & ' ' & Children.FirstName AS ChildsFullName, Children.ID as ChildID From Children Where Visible = True Order by Surname, Firstname ")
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

    ''' <summary>
    ''' Totals each child's hours per weekday for SelectedWeekNo from all of that week's
    ''' transactions, then loads the session lookup and the per-child session detail used by
    ''' grdDays.
    ''' </summary>
    Private Sub LoadBookingsForSelectedWeek()
        Dim ChildID As Long
        Dim dtMon As Date
        ' The relation is dropped before its tables, because a DataSet refuses to remove a table
        ' that still takes part in a relation.
        If dsGridData.Relations.Contains("ChildSession") Then dsGridData.Relations.Remove("ChildSession")
        If dsGridData.Tables.Contains("BookingsDisplay") Then dsGridData.Tables.Remove("BookingsDisplay")
        If dsGridData.Tables.Contains("SessionsDisplay") Then dsGridData.Tables.Remove("SessionsDisplay")
        dtBookingsDisplay = gblDBConnector.GetDataTable("Select * From Transactions Where YearWeek = '" & SelectedWeekNo & "'")
        dtBookingsDisplay.TableName = "BookingsDisplay"
        dsGridData.Tables.Add(dtBookingsDisplay)
        For Each row As DataRow In dtListOfChildren.Rows
            ChildID = row.Item("ChildID")
            ' Monday is recomputed for each child and then advanced one day at a time through
            ' Friday; SatHours and SunHours are never set here and stay DBNull.
            dtMon = clsYearWeekDates.GetMondayDateFromYW(SelectedWeekNo)
            ' Compute returns DBNull when no row matches, so a day without bookings shows as an
            ' empty cell; the escaped slashes keep the #MM/dd/yyyy# literal in the month-first
            ' order that the DataTable expression parser expects, whatever the current culture.
            row.Item("MonHours") = dtBookingsDisplay.Compute("Sum(Hours)", "Transdate = #" & dtMon.ToString("MM\/dd\/yyyy") & "#  and ChildID = " & ChildID)
            dtMon = dtMon.AddDays(1)
            row.Item("TueHours") = dtBookingsDisplay.Compute("Sum(Hours)", "Transdate = #" & dtMon.ToString("MM\/dd\/yyyy") & "#  and ChildID = " & ChildID)
            dtMon = dtMon.AddDays(1)
            row.Item("WedHours") = dtBookingsDisplay.Compute("Sum(Hours)", "Transdate = #" & dtMon.ToString("MM\/dd\/yyyy") & "#  and ChildID = " & ChildID)
            dtMon = dtMon.AddDays(1)
            row.Item("ThuHours") = dtBookingsDisplay.Compute("Sum(Hours)", "Transdate = #" & dtMon.ToString("MM\/dd\/yyyy") & "#  and ChildID = " & ChildID)
            dtMon = dtMon.AddDays(1)
            row.Item("FriHours") = dtBookingsDisplay.Compute("Sum(Hours)", "Transdate = #" & dtMon.ToString("MM\/dd\/yyyy") & "#  and ChildID = " & ChildID)

            row.Item("ChildID") = ChildID
            ' Clearing Comments to an empty string resets earlier "Updated" marks; butUpdate_Click
            ' treats an empty value as not yet marked.
            row.Item("Comments") = ""
        Next

        'load the sessions dataset
        Dim da2 As New MySqlDataAdapter("Select Sessions.ID as SessionID, Sessions.Name as SessName,Classifications.Name as ClassName, Hours, Start,Finish,Cost,TypeOfCare  from Sessions,Classifications  where Classifications.ID = Sessions.ClassID and Classifications.TypeID = 1", gblConnectionString)
        Dim dtSessions As New DataTable
        da2.Fill(dtSessions)
        dtSessions.TableName = "Sessions"
        If dsBookingsDataSet.Tables.Contains("Sessions") Then dsBookingsDataSet.Tables.Remove("Sessions")
        dsBookingsDataSet.Tables.Add(dtSessions)
        'reload the session display
        Dim q As String = "SELECT Transactions.ChildID, Transactions.YearWeek, Format(Transactions.Transdate,'ddd') as DisplayDay, Sessions.ID AS SessionID, Sessions.Name AS SessName, Sessions.Hours, Sessions.Start, Sessions.Finish, Sessions.Cost, Classifications.Code as ClassCode, Classifications.Name AS ClassName, Classifications.TypeOfCare " &
                          "FROM (Transactions INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID) INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID " &
                          "WHERE Transactions.YearWeek = '" & SelectedWeekNo & "' AND Classifications.ID = Sessions.ClassID  AND Transactions.EntryType = " & EntryTypes.Fees

        dtSessionsDisplay = gblDBConnector.GetDataTable(q)
        dtSessionsDisplay.TableName = "SessionsDisplay"
        If dsGridData.Tables.Contains("SessionsDisplay") Then dsGridData.Tables.Remove("SessionsDisplay")
        dsGridData.Tables.Add(dtSessionsDisplay)
        ' A new BindingSource is created on each Refresh, but grdDays only picks it up on the next
        ' grid click.
        bs1 = New BindingSource(dsGridData, "SessionsDisplay")
        grdChildren.Refresh()
    End Sub

    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        ' The selection is always cleared first, so the "Deselect All" branch needs only to reset
        ' the caption.
        grdChildren.SelectedItems.Clear()
        If butSelectAll.Text = "Select All" Then
            For Each row As GridEXRow In grdChildren.GetRows
                row.GridEX.SelectedItems.Add(row.Position)
            Next
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If
        Application.DoEvents()
    End Sub

    Private Sub butUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdate.Click
        ' After a successful run the button's caption becomes "Close", so the next click closes
        ' the form instead of updating again.
        If butUpdate.Text = "Close" Then
            Me.Close()
            Exit Sub
        End If
        If String.IsNullOrEmpty(SelectedWeekNo) Then
            MsgBox("Select a template week and click Refresh first", MsgBoxStyle.OkOnly, "Template Week")
            Exit Sub
        End If

        ' Disabled while processing because the DoEvents calls below let clicks through; each
        ' validation exit re-enables it.
        butUpdate.Enabled = False
        If Not clsYearWeekDates.ValidateYearWeek(txtFromWeek.Text) Then
            MsgBox("Week Number is not a Valid Week Number", MsgBoxStyle.OkOnly, "From Week Number")
            butUpdate.Enabled = True
            Exit Sub
        End If
        Dim fromwk As String = txtFromWeek.Text


        Dim towk As String
        Dim currentwk As String
        currentwk = txtFromWeek.Text
        If Not clsYearWeekDates.ValidateYearWeek(txtToWeek.Text) Then
            MsgBox("Week Number is not a Valid Week Number", MsgBoxStyle.OkOnly, "To Week Number")
            butUpdate.Enabled = True
            Exit Sub
        End If
        towk = txtToWeek.Text

        Dim fullsavedate As Date
        Dim cday As New Date
        ' Loads the whole target range once; Between compares the week codes inclusively at both
        ' ends, and the command builder derives the insert and delete commands for the final
        ' da.Update from this select.
        Dim da As New MySqlDataAdapter("Select * From Transactions Where YearWeek Between @fromwk and @towk and Entrytype = 2", gblConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@fromwk", fromwk)
        da.SelectCommand.Parameters.AddWithValue("@towk", towk)
        Dim cb As New MySqlCommandBuilder(da)
        Dim dtBookings As New DataTable
        If dsBookingsDataSet.Tables.Contains("Bookings") Then dsBookingsDataSet.Tables.Remove("Bookings")
        da.Fill(dtBookings)
        dtBookings.TableName = "Bookings"
        dsBookingsDataSet.Tables.Add(dtBookings)
        '======================================
        Dim ConditionGenerated As GridEXFormatCondition = New GridEXFormatCondition(grdChildren.RootTable.Columns("Comments"), ConditionOperator.Equal, "Updated")
        ConditionGenerated.FormatStyle.BackColor = Color.LightGreen
        grdChildren.RootTable.FormatConditions.Add(ConditionGenerated)

        Dim ConditionSomeDaysGenerated As GridEXFormatCondition = New GridEXFormatCondition(grdChildren.RootTable.Columns("Comments"), ConditionOperator.Equal, "Some Days Generated")
        ConditionSomeDaysGenerated.FormatStyle.BackColor = Color.Yellow
        grdChildren.RootTable.FormatConditions.Add(ConditionSomeDaysGenerated)
        '=======================================

        lblProcessing.Visible = True
        lblProcessing.Text = "Processing . . ."
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ' Maximum equals the row count and Value rises once per row from GetRows, including
        ' unselected rows, so the bar ends full.
        ProgressBar1.Maximum = grdChildren.RowCount
        ProgressBar1.Value = 0
        Application.DoEvents()
        For Each row As GridEXRow In grdChildren.GetRows
            ProgressBar1.Value += 1
            Application.DoEvents()
            If row.Selected Then
                Dim ChildID As Long = row.Cells("ChildID").Value

                ' Fetched once per child and reused for every target week.
                dtTemplate = gblDBConnector.GetDataTable("Select * From Transactions Where YearWeek = '" & SelectedWeekNo & "' and ChildID = " & ChildID & " and Entrytype = " & EntryTypes.Fees)

                Dim ThisChildHasGeneratedRows As Boolean
                ' Reset for each child, because the loop below advances currentwk up to towk.
                currentwk = txtFromWeek.Text
                ' Week codes are compared as strings, so with equal-length codes the
                ' character-by-character order decides where the loop ends.
                While currentwk <= towk
                    'delete all the current transaction dasta for the child for this week other than any Generated transactions
                    Dim rows() As DataRow = dsBookingsDataSet.Tables("Bookings").Select("ChildID = " & ChildID & " and YearWeek = '" & currentwk & "'")
                    ThisChildHasGeneratedRows = False
                    If rows.Length > 0 Then
                        For i As Integer = 0 To rows.Length - 1
                            ' Non-generated rows of the week are deleted either way; a single
                            ' FeeGenerated row only stops template rows from being added for that
                            ' week.
                            If rows(i).Item("FeeGenerated") Then
                                ThisChildHasGeneratedRows = True
                            Else
                                rows(i).Delete()
                            End If
                        Next
                    End If
                    If Not ThisChildHasGeneratedRows Then
                        'now update the days for this child from the currently selected template
                        For Each rw As DataRow In dtTemplate.Rows 'the currently selected rows that we will update to the selected week or range of weeks
                            fullsavedate = clsYearWeekDates.GetMondayDateFromYW(currentwk)

                            ' Maps DayOfWeekNo onto an offset from Monday: 2 gives (2-2+7) Mod 7 =
                            ' 0 (Monday), 7 gives 5 (Saturday), 1 gives 6 (Sunday); when it is
                            ' null, cday keeps the date from the previous template row.
                            If Not IsDBNull(rw("DayOfWeekNo")) Then
                                Dim dayofweek As Integer = CInt(rw("DayOfWeekNo"))
                                cday = fullsavedate.AddDays((dayofweek - 2 + 7) Mod 7)
                            End If

                            'now add rows to the booking datset
                            'dtBookings columns
                            Dim bookingrw As DataRow
                            bookingrw = dsBookingsDataSet.Tables("Bookings").NewRow
                            bookingrw("YearWeek") = currentwk
                            bookingrw("ChildID") = ChildID
                            bookingrw("FamilyID") = rw("FamilyID")
                            bookingrw("Jet") = rw("Jet")
                            bookingrw("EntryType") = EntryTypes.Fees
                            bookingrw("TransDate") = cday
                            bookingrw("DayOfWeekNo") = rw("DayOfWeekNo")
                            bookingrw("KFundingScheme") = rw("KFundingScheme")
                            bookingrw("Arrival") = rw("Arrival")
                            bookingrw("Departure") = rw("Departure")
                            bookingrw("Hours") = rw("Hours")
                            bookingrw("TOC") = rw("TOC")
                            ' Set from the template's TOC first; it is overwritten below when the
                            ' session is found.
                            bookingrw("CCBApprovalID") = GetCCBAprovalID(rw("TOC"))
                            bookingrw("EntryID") = rw("EntryID")
                            bookingrw("SessionType") = rw("SessionType")
                            bookingrw("PreSchoolHours") = rw("PreSchoolHours")
                            bookingrw("PreSchoolIndicator") = rw("PreSchoolIndicator")

                            'Need to get the appropriate sessions fields by matching to the datset filtered by the entrytype (sessions)
                            Dim srw() As DataRow = dsBookingsDataSet.Tables("Sessions").Select("SessionID  = " & rw("EntryID").ToString)
                            If srw.Length > 0 Then
                                Dim sr As DataRow
                                sr = srw(0)
                                bookingrw("TOC") = sr("TypeOfCare")
                                bookingrw("CCBApprovalID") = GetCCBAprovalID(sr("TypeOfCare"))
                                bookingrw("SessionName") = sr("SessName")
                                bookingrw("Hours") = sr("Hours")
                                bookingrw("Arrival") = sr("Start")
                                bookingrw("Departure") = sr("Finish")
                                bookingrw("Amount") = sr("Cost")
                            End If
                            dsBookingsDataSet.Tables("Bookings").Rows.Add(bookingrw)
                        Next

                    End If
                    currentwk = clsYearWeekDates.AddToYW(currentwk, 1)
                    ' Written on the grid row's own bound DataRow; this assignment overrides an
                    ' earlier "Updated", while the next line sets "Updated" only when Comments is
                    ' still empty, so "Some Days Generated" stays once set.
                    If ThisChildHasGeneratedRows Then CType(row.DataRow, DataRowView).Row.Item("Comments") = "Some Days Generated"
                    ' The grid row's own bound table row is used, so the grid's sort order does
                    ' not matter.
                    If dbNullCheck(CType(row.DataRow, DataRowView).Row.Item("Comments")) = "" Then CType(row.DataRow, DataRowView).Row.Item("Comments") = "Updated"
                    Application.DoEvents()
                End While

            End If
        Next

        ' Every deletion and insertion made above is sent to the database in this one call.
        da.Update(dsBookingsDataSet.Tables("Bookings"))
        dsBookingsDataSet.AcceptChanges()
        lblProcessing.Text = "Update Complete"
        butUpdate.Enabled = True
        butUpdate.Text = "Close"
    End Sub

    Private Sub txtFromWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromWeek.TextChanged
        ' The Monday date is shown only when exactly four characters have been typed.
        If txtFromWeek.Text.Length = 4 Then
            lblFromDate.Text = GetMondayDateFromYW(txtFromWeek.Text)
        End If
    End Sub

    Private Sub txtToWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtToWeek.TextChanged
        ' Shows the week's Sunday, six days after its Monday.
        If txtToWeek.Text.Length = 4 Then
            lblToDate.Text = (DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtToWeek.Text))))
        End If
    End Sub

    Private Sub txtTempleWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTempleWeek.TextChanged
        If txtTempleWeek.Text.Length = 4 Then
            lblDateRange.Text = GetMondayDateFromYW(txtTempleWeek.Text) & " to " & (DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtTempleWeek.Text))))
        End If
    End Sub

    Private Sub butRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefresh.Click
        ' An invalid template week leaves SelectedWeekNo and the grids unchanged; the progress
        ' label and bar are hidden in both cases.
        If clsYearWeekDates.ValidateYearWeek(txtTempleWeek.Text) Then
            SelectedWeekNo = txtTempleWeek.Text
            LoadBookingsForSelectedWeek()
            lblUseWeek_AsTemplate.Text = "Use Booking From Week " & SelectedWeekNo & " as a Bookings Template "
            lblUseWeek_AsTemplate.Visible = True
        End If
        ProgressBar1.Visible = False
        lblProcessing.Visible = False
    End Sub

    Private Sub grdChildren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdChildren.Click
        If clsYearWeekDates.ValidateYearWeek(txtTempleWeek.Text) Then
            ' Any exception is swallowed, for example when bs1 is still Nothing because Refresh
            ' has not run or no row is current.
            Try
                Dim r As GridEXRow = grdChildren.GetRow
                bs1.Filter = "ChildID = " & r.Cells("ChildID").Value
                grdDays.DataSource = bs1

            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
