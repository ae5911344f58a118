' Runs the NSW Start Strong funding screen: it saves per-year funding settings, builds a week's
' allocation list of eligible children and writes their funding as account transactions. Save
' Settings recalculates each weekly amount from the annual amount and week count, then writes both
' settings grids back to NSWStartStrongSettings. Refresh first loads that year's weekly and yearly
' maximums into form-level fields through SetMaximumAmounts. It then queries each flagged child's
' amount due for the entered week, caps it by those maximums and by what was already paid earlier
' in the year, and binds the result to the allocation grid. Process replaces the week's funding
' transactions with the grid's amounts and refreshes each affected family's account summary, so it
' relies on Refresh having filled the grid for the same week.
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both settings grids write into one DataTable loaded from the whole settings table and
    ''' matched by the settings Guid, so a single adapter Update sends all changed rows; the command
    ''' builder supplies the UPDATE statements from the Select.
    ''' </summary>
    Private Sub butSaveSettings_Click(sender As Object, e As EventArgs) Handles butSaveSettings.Click

        '-- When User clicks the Save Setting Button
        '-- Updates the NSWStartStrongSetiings table with the data from the Grid
        '-- will also update the WeeklyAmountPerChild if user has change the Annual Amount or Number of Weeks,
        '-- this then saves the user' the trouble of having to click 'Get Settings' from the Weekly Calculations button
        '------------------------------------------------------------------------------
        '  Update the NSWStartStrongSettings Table
        '-----------------------------------------------------------------------------
        Dim ds As New DataSet
        Dim dt As New DataTable
        dt.TableName = "dt"

        Using cnn As New MySqlConnection(gblDBConnector.GetConnectionString)

            Using da As New MySqlDataAdapter("Select *  From NSWStartStrongSettings ", cnn)
                Using cb As New MySqlCommandBuilder(da)
                    da.Fill(dt)
                    ds.Tables.Add(dt)
                    '-- Start Strong Weekly
                    For Each rowCell In dgvSettings.Rows
                        Dim SSGuid = rowCell.cells("NSWStartStrongSettingsGuid").value
                        Dim DTRow As DataRow = dt.Select(($"NSWStartStrongSettingsGuid = '{SSGuid}'")).FirstOrDefault      '--  Update data table
                        '-- Working out the Weekly amount
                        If NumCheck(rowCell.cells("AnnualAmountPerChild").value) > 0 And NumCheck(rowCell.cells("NumberOfWeeks").value) > 0 Then
                            rowCell.cells("WeeklyAmountPerChild").value = Math.Round(rowCell.cells("AnnualAmountPerChild").value / rowCell.cells("NumberOfWeeks").value, 2)
                        Else
                            rowCell.cells("WeeklyAmountPerChild").value = 0
                        End If
                        ' The recalculated weekly amount is written to the grid first, so the
                        ' screen and the saved row show the same value.
                        DTRow.Item("WeeklyAmountPerChild") = rowCell.cells("WeeklyAmountPerChild").value
                        DTRow.Item("AnnualAmountPerChild") = rowCell.cells("AnnualAmountPerChild").value
                        DTRow.Item("NumberOfWeeks") = rowCell.cells("NumberOfWeeks").value
                    Next
                    '-- Start Strong 3YearOlds
                    For Each rowCell In dgvSettings3YearOlds.Rows
                        Dim SSGuid = rowCell.cells("NSWStartStrongSettingsGuid3YearOlds").value
                        Dim DTRow As DataRow = dt.Select(($"NSWStartStrongSettingsGuid = '{SSGuid}'")).FirstOrDefault      '--  Update data table
                        '-- Working out the Weekly amount
                        If NumCheck(rowCell.cells("AnnualAmountPerChild3YearOlds").value) > 0 And NumCheck(rowCell.cells("NumberOfWeeks3YearOlds").value) > 0 Then
                            rowCell.cells("WeeklyAmountPerChild3YearOlds").value = Math.Round(rowCell.cells("AnnualAmountPerChild3YearOlds").value / rowCell.cells("NumberOfWeeks3YearOlds").value, 2)
                        Else
                            rowCell.cells("WeeklyAmountPerChild3YearOlds").value = 0
                        End If

                        DTRow.Item("WeeklyAmountPerChild3YearOlds") = rowCell.cells("WeeklyAmountPerChild3YearOlds").value
                        DTRow.Item("AnnualAmountPerChild3YearOlds") = rowCell.cells("AnnualAmountPerChild3YearOlds").value
                        DTRow.Item("NumberOfWeeks3YearOlds") = rowCell.cells("NumberOfWeeks3YearOlds").value
                    Next
                    ' Only rows whose values changed are sent, as UPDATE statements built by the
                    ' command builder.
                    da.Update(ds, "dt")
                End Using
            End Using
        End Using
        ' Refresh becomes available once settings are saved; it rereads the maximums from the
        ' table, so it picks up the new amounts.
        butRefresh.Visible = True
    End Sub


    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        '-- Refreshes the Start Strong allocation grid to be processed
        '   Picks up the amounts due for the selected week

        lblGatheringData.Visible = True
        ' Lets the label paint before the query blocks the UI thread.
        Application.DoEvents()

        ' Fills the four maximum fields used as query parameters and caps below; when that year
        ' has no settings row they keep their previous values.
        SetMaximumAmounts()

        Dim YearWeek As String = txtWeekNo.Text
        If clsYearWeekDates.ValidateYearWeek(YearWeek) = False Then
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            Exit Sub
        End If
        ' The first two characters of the week number are the two-digit year, so "2415" gives a
        ' range of "2401" to "2452". YTD covers that whole range except the selected week,
        ' whose type 17 transaction is replaced when the week is processed.
        Dim StartYW As String = Mid(YearWeek, 1, 2) & "01"
        Dim EndYW As String = Mid(YearWeek, 1, 2) & "52"

        ' Amount and Amount3Years are the week's AmountDue capped at each weekly maximum, so a due
        ' of 120 with a maximum of 100 gives 100. YTD is the child's type 17 total for the rest of
        ' the year and is null when there are none. The Where on YearWeek keeps only children with
        ' a summary row for that week who are visible and flagged for either program.
        Dim sSQL = "Select if(AmountDue > @WeeklyMaximum,@WeeklyMaximum,AmountDue) as Amount, 
                              if(AmountDue > @WeeklyMaximum3Years,@WeeklyMaximum3Years,AmountDue) as Amount3Years,
                                 Children.ChildrenGuid, Children.FamilyGuid, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, 
                                 DOB, AmountDue, StartStrong, StartStrong3Years,
                                (Select Sum(Amount) From AccountTransactions 
                                    Where AccountTransactions.ChildGuid = Children.ChildrenGuid 
                                    and AccountTransactions.YearWeek between @StartYW and @EndYW
                                    and AccountTransactions.YearWeek <> @YearWeek
                                    and AccountTransactions.EntryType = 17)  as YTD 
                                 From AccountSummary Right Join Children on AccountSummary.ChildGuid = Children.ChildrenGuid  
                                 Where YearWeek = @YearWeek and (StartStrong = 1 or StartStrong3Years = 1 ) and Visible = 1 
                                 Order By Children.Surname, Children.Firstname "

        Dim dt As New DataTable
        dt.TableName = "table_Allocation"

        Using cnn As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using da As New MySqlDataAdapter(sSQL, cnn)
                da.SelectCommand.Parameters.AddWithValue("@WeeklyMaximum", WeeklyMaximum)
                da.SelectCommand.Parameters.AddWithValue("@WeeklyMaximum3Years", WeeklyMaximum3Years)
                da.SelectCommand.Parameters.AddWithValue("@StartYW", StartYW)
                da.SelectCommand.Parameters.AddWithValue("@EndYW", EndYW)
                da.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)

                da.Fill(dt)
                ' ListCounter numbers the rows 1, 2, 3 in surname order; Processed starts empty
                ' and is set by Process.
                dt.Columns.Add("ListCounter")
                dt.Columns.Add("Processed", GetType(Boolean))

                '-- Check if the child has already got Start Strong payment
                '-- If the fortenight amount is grater than the yearly max then process only the differance
                Dim Counter = 0
                For Each dr In dt.Rows
                    Counter += 1
                    dr("ListCounter") = Counter
                    ' Yearly cap: with a yearly maximum of 4000, a YTD of 3950 and an Amount of
                    ' 100, the total of 4050 exceeds the cap, so Amount becomes 50.
                    If BoolCheck(dr("StartStrong")) Then
                        If DecCheck(dr("YTD")) + DecCheck(dr("Amount")) > YearlyMaximum Then  '-- Exceeds Max
                            dr("Amount") = YearlyMaximum - DecCheck(dr("YTD"))
                        End If
                    End If

                    ' For 3-year-olds, Amount is replaced by the 3-year weekly figure and capped
                    ' by the 3-year yearly maximum. A child flagged for both programs ends up with
                    ' this result because this block runs second.
                    If BoolCheck(dr("StartStrong3Years")) Then
                        dr("Amount") = DecCheck(dr("Amount3Years"))
                        If DecCheck(dr("YTD")) + DecCheck(dr("Amount3Years")) > YearlyMaximum3Years Then  '-- Exceeds Max
                            dr("Amount") = YearlyMaximum3Years - DecCheck(dr("YTD"))
                        End If
                    End If
                Next

            End Using
        End Using

        gridexSSAllocation.DataSource = Nothing
        gridexSSAllocation.DataSource = dt
        lblGatheringData.Visible = False

    End Sub

    Private Sub butProcess_Click(sender As Object, e As EventArgs) Handles butProcess.Click
        '-----------------------------------------------------
        '-- Creates the Start Strong transactions for the children in the grid
        '--  then refreshes the account summary of each family
        '-----------------------------------------------------

        lblUpdateComplete.Visible = False

        Dim YearWeek As String = txtWeekNo.Text
        If clsYearWeekDates.ValidateYearWeek(YearWeek) = False Then
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            Exit Sub
        End If

        ' Gives the NSW_SS classification the state funding type, then reads a classification Guid
        ' by that type; each new transaction stores it as its EntryGuid. When none is found, a new
        ' NSW_SS classification is inserted below.
        gblDBConnector.ExecuteNonQuery("Update Classifications Set TypeID = " & TypeOfClassification.StateFunding & "  Where Code = 'NSW_SS' ")
        Dim ClassificationsGuid As Object
        ClassificationsGuid = gblDBConnector.GetSQLValue("Select ClassificationsGuid From Classifications Where TypeID = " & TypeOfClassification.StateFunding)


        ' Families that had type 17 transactions for the week are captured before the delete.
        ' Their summaries are then refreshed at the end even when none of their children are
        ' processed again.
        Dim dtDeletedFamilies As New DataTable
        Using da As New MySqlDataAdapter("Select Distinct FamilyGuid From AccountTransactions Where YearWeek = @YearWeek and EntryType = 17", gblDBConnector.GetConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
            da.Fill(dtDeletedFamilies)
        End Using
        ' Removes the week's state funding transactions so that processing writes fresh ones
        ' rather than adding to them.
        gblDBConnector.ExecuteNonQuery($"Delete From AccountTransactions Where YearWeek = '{YearWeek}'  and EntryType = " & EntryTypes.StateFunding)

        If IsNothing(ClassificationsGuid) Then
            '-- Insert the Classifications
            Dim newID As Guid = Guid.NewGuid()
            ClassificationsGuid = newID.ToString
            gblDBConnector.ExecuteNonQuery($"Insert Into Classifications (Code, Name, ClassificationsGuid, TypeID, Visible) Values ('NSW_SS', 'NSW Start Strong', '{ClassificationsGuid}', " & TypeOfClassification.StateFunding & " , True)")
        End If

        lblProcessing.Visible = True

        Dim ds As New DataSet
        Dim dt As New DataTable
        dt.TableName = "table_Trans"

        Using cnn As New MySqlConnection(gblDBConnector.GetConnectionString)

            ' Loads every transaction of the week after the delete; the adapter and command
            ' builder then insert or update through this table.
            Using da As New MySqlDataAdapter("Select *  From AccountTransactions Where YearWeek = @YearWeek ", cnn)
                da.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
                Using cb As New MySqlCommandBuilder(da)
                    da.Fill(dt)
                    ds.Tables.Add(dt)

                    For Each TheRow As GridEXRow In gridexSSAllocation.GetRows

                        Dim ChildGuid As String = TheRow.Cells("ChildrenGuid").Value.ToString
                        ' A child is processed only when something is due and the allocated amount
                        ' does not exceed it; for example, a due of 80 with an Amount of 100 is
                        ' skipped.
                        If TheRow.Cells("AmountDue").Value >= TheRow.Cells("Amount").Value And TheRow.Cells("AmountDue").Value > 0 Then
                            ' The week's funding rows were already deleted, so a match here comes
                            ' from a row added earlier in this loop for the same child; otherwise
                            ' a new transaction row is built.
                            Dim DTRow As DataRow = dt.Select($"ChildGuid =   '{ChildGuid}'  and YearWeek =  '{YearWeek}'   and EntryType = " & EntryTypes.StateFunding).FirstOrDefault      '--  Update data table
                            If IsNothing(DTRow) Then
                                '-- Insert the Start Strong transaction
                                DTRow = dt.NewRow
                                DTRow("ModifiedOn") = Today.ToString("yyyy-MM-dd")
                                DTRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                                DTRow("CentreGuid") = clsCentreDetails.CentreGUID.ToString
                                DTRow("ChildGuid") = TheRow.Cells("ChildrenGuid").Value
                                DTRow("FamilyGuid") = TheRow.Cells("FamilyGuid").Value
                                DTRow("YearWeek") = YearWeek
                                DTRow("EntryGuid") = ClassificationsGuid
                                DTRow("EntryType") = EntryTypes.StateFunding
                                DTRow("Amount") = TheRow.Cells("Amount").Value
                                DTRow("Description") = "NSW Start Strong"
                                DTRow("TransDate") = TransDate

                                dt.Rows.Add(DTRow)

                                TheRow.BeginEdit()
                                TheRow.Cells("Processed").Value = TriState.True
                                TheRow.EndEdit()
                            Else
                                DTRow.Item("Amount") = TheRow.Cells("Amount").Value
                                TheRow.BeginEdit()
                                TheRow.Cells("Processed").Value = TriState.True
                                TheRow.EndEdit()
                            End If

                            lblProcessing.Text = TheRow.Cells("ChildsFullName").Value
                            ' Saving inside the loop sends only this child's pending change, so
                            ' the summary refresh that follows sees the new transaction. The
                            ' refresh runs once per processed child, so a family with two funded
                            ' children is refreshed twice.
                            da.Update(ds, "table_Trans")

                            '-- Update Account Summary
                            RefreshAccountSummaryTable(YearWeek, Guid.Parse(TheRow.Cells("FamilyGuid").Value))
                            Application.DoEvents()
                        End If
                        ' Keeps the UI responsive and lets the child-name label repaint between
                        ' rows, including skipped ones.
                        Application.DoEvents()

                    Next
                End Using
            End Using
        End Using

        '-- Refresh the families whose earlier transactions for the week were removed
        For Each drFamily As DataRow In dtDeletedFamilies.Rows
            ' Families already refreshed in the loop are refreshed again here if they also had
            ' transactions before the delete.
            RefreshAccountSummaryTable(YearWeek, Guid.Parse(drFamily("FamilyGuid").ToString))
        Next

        lblProcessing.Visible = False
        lblUpdateComplete.Visible = True

    End Sub

    ''' <summary>
    ''' Settings are looked up by a four-digit year built from the week box, so week 2415 gives
    ''' 2024, and only the first matching row is read. The four fields are shared with
    ''' butRefresh_Click and are rounded to two places.
    ''' </summary>
    Private Sub SetMaximumAmounts()
        '-- Gets the weekly and yearly maximums for the year of the week number
        '----------------------------------
        '--- Get the Settings   
        '---------------------------------------
        Dim theYear As String = "20" & Mid(txtWeekNo.Text, 1, 2)
        Dim dt As DataTable = gblDBConnector.GetDataTable($"Select WeeklyAmountPerChild, AnnualAmountPerChild, WeeklyAmountPerChild3YearOlds, AnnualAmountPerChild3YearOlds  From NSWStartStrongSettings Where Year = '{theYear}'")
        If Not IsNothing(dt) Then
            If dt.Rows.Count <> 0 Then
                WeeklyMaximum = Math.Round(DecCheck(dt.Rows(0)("WeeklyAmountPerChild")), 2)
                YearlyMaximum = Math.Round(DecCheck(dt.Rows(0)("AnnualAmountPerChild")), 2)
                WeeklyMaximum3Years = Math.Round(DecCheck(dt.Rows(0)("WeeklyAmountPerChild3YearOlds")), 2)
                YearlyMaximum3Years = Math.Round(DecCheck(dt.Rows(0)("AnnualAmountPerChild3YearOlds")), 2)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Lists each child and week that has more than one type 17 transaction, showing the week and
    ''' the child's name, with Deleted appended for children who are not visible; it only reports
    ''' and changes no data.
    ''' </summary>
    Private Sub ValidateSSAmounts()
        ' Checks Account Transaction to see if you have more than one Start Strong in a Week
        '-- Fix it by deleting one of them, Whoever processes it, processes it twice
        '-- I didn't make it too hard, there is no easy way to bulk delete the duplicate transactions
        Dim sSQL As String = " SELECT Childguid, YearWeek, Count(*) as Counter FROM AccountTransactions where EntryType = 17 GROUP By ChildGuid, YearWeek HAVING Counter > 1 "
        Dim dt = gblDBConnector.GetDataTable(sSQL)
        Dim Display As String = ""
        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                Display &= vbLf & dr("YearWeek") & "   " & gblDBConnector.GetSQLValue($"Select Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName), if(Visible = 0,'Deleted','') )) as ChildsFullName From Children Where ChildrenGuid = '{dr("ChildGuid")}'")
            Next
            MsgBox(Display, MsgBoxStyle.OkOnly, "Duplicate Found")
        Else
            MsgBox("Start Strong Check Complete", MsgBoxStyle.OkOnly, "No Errors Found")
        End If

    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message waits until more than three characters are typed, so a partly typed
            ' four-digit week is not flagged; the date label is cleared for any invalid text.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        ' Shows the date that GetMondayDateFromYW returns for a valid start week.
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        ' Same validation as the start week; for a valid week, the label shows the last day of
        ' that week rather than its first.
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If

        '-- Adds 6 to the start date to get the end date
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))

    End Sub

End Class
