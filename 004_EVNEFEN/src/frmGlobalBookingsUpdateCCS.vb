' Lets staff turn each child's weekly bookings template into bookings over a range of year weeks,
' and delete fee entries not yet marked as generated for such a range. On load, LoadGrid runs on a
' worker. It fills a list of visible children with per-day template hours and a BookingsDisplay
' table of template sessions, then binds the children grid through Invoke. Clicking a child
' filters bs1 over that table into grdDays. The Update button hands the selected children and the
' week range to BookingManager on a worker, reports through UpdateProgressStatus, marks each row's
' Comments and then becomes a Close button, while the Remove button deletes straight from
' AccountTransactions without using the selection.
Imports System.Windows.Threading

Public Class frmGlobalBookingsUpdateCCS
    Private ds As DataSet
    Private dtListOfChildren As DataTable
    Private dtBookings As DataTable
    Private TransactionFields As String
    Private SelectedWeekNo As String
    Private dsBookingsDataSet As New DataSet
    ''' <summary>
    ''' Holds only the BookingsDisplay table that bs1 reads by name; LoadGrid replaces that table on
    ''' each run.
    ''' </summary>
    Private dsGridData As New DataSet
    Private dtBookingsDisplay As New DataTable
    Private dtSessionsDisplay As New DataTable
    Private dtTemplate As New DataTable
    ''' <summary>
    ''' Created by LoadGrid over dsGridData's BookingsDisplay and filtered per child on a grid
    ''' click; it stays Nothing until LoadGrid gets past its day loop.
    ''' </summary>
    Private bs1 As BindingSource
    Private bs2 As BindingSource

    Private Sub frmGlobalBookingsUpdateCCS_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' LoadGrid and UpdateProgressStatus run on a worker and reach the controls through the
        ' form's Invoke (Mono's WPF Dispatcher does not run with the WinForms message loop).
        ' The designer leaves pnMain disabled with a wait cursor. It is only enabled once LoadGrid
        ' has returned, which includes the early exit on a bad DayOfWeekNo.
        Dim obj = Task.Run(Sub()
                                LoadGrid()
                                Me.Invoke(New MethodInvoker(Sub()
                                                        pnMain.Enabled = True
                                                        UseWaitCursor = False
                                                    End Sub))
                            End Sub)


    End Sub

    ''' <summary>
    ''' Builds both tables from the database and binds the children grid. If any template row has a
    ''' DayOfWeekNo below 1, it stops before the table is added to dsGridData, before bs1 is made
    ''' and before the grid is bound.
    ''' </summary>
    Private Sub LoadGrid()
        'Repeat Displays are dataset and Tables are used for dynamic display and hours calculation
        dtListOfChildren = gblDBConnector.GetDataTable("Select concat_ws(' ',Children.Surname, Children.FirstName) AS ChildsFullName, ChildrenGuid as ChildGuid From Children Where Visible = True Order by Surname, Firstname ")
        ' Add extra columns
        dtListOfChildren.Columns.Add("MonHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("TueHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("WedHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("ThuHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("FriHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("SatHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("SunHours", GetType(System.Decimal))
        dtListOfChildren.Columns.Add("Comments", GetType(String))


        If dsGridData.Relations.Contains("ChildSession") = True Then
            dsGridData.Relations.Remove("ChildSession")
        End If
        ' Dropping a BookingsDisplay table left by an earlier run lets the new one be added under
        ' the same name, which a DataSet would otherwise reject as a duplicate.
        If dsGridData.Tables.Contains("BookingsDisplay") = True Then
            dsGridData.Tables.Remove("BookingsDisplay")
        End If
        If dsGridData.Tables.Contains("SessionsDisplay") = True Then
            dsGridData.Tables.Remove("SessionsDisplay")
        End If

        dtBookingsDisplay = gblDBConnector.GetDataTable(" SELECT Children.Surname, Children.FirstName, " &
                    " Classifications.Code as ClassCode, Classifications.Name AS ClassName, " &
                    " BookingsTemplate.DayOfWeekNo, BookingsTemplate.ChildGuid,BookingsTemplate.TypeOfCare, BookingsTemplate.SessionType, BookingsTemplate.KFundingScheme, BookingsTemplate.SessionGuid, BookingsTemplate.PreSchoolHours, BookingsTemplate.PreSchoolIndicator, " &
                    " Sessions.Name AS SessName, Sessions.Hours, Sessions.Cost, Sessions.Start, Sessions.Finish " &
                    " FROM ((BookingsTemplate INNER JOIN Sessions ON BookingsTemplate.SessionGuid = Sessions.SessionsGuid) INNER JOIN Classifications ON Sessions.ClassGUID = Classifications.ClassificationsGuid) INNER JOIN Children ON BookingsTemplate.ChildGuid = Children.ChildrenGuid " &
                    " Where Children.Visible = True " &
                    " ORDER BY Children.Surname, Children.FirstName, BookingsTemplate.DayOfWeekNo ")
        ' The name must match the data member given to bs1 below.
        dtBookingsDisplay.TableName = "BookingsDisplay"
        dtBookingsDisplay.Columns.Add("DisplayDay", GetType(System.String))

        'Convert Day into text
        For Each row As DataRow In dtBookingsDisplay.Rows()
            Try
                If NumCheck(row("DayOfWeekNo")) < 1 Then
                    MsgBox("Please check the Bookings Template for " & vbLf & row("Surname") & "  " & row("FirstName") & vbLf & "Before trying again")
                    Exit Sub
                End If
                ' With Monday as the first day, 1 gives the short name for Monday and 7 the one
                ' for Sunday, so DayOfWeekNo 3 shows the abbreviated Wednesday. A value above 7
                ' makes WeekdayName throw; the catch shows the message and the loop goes on,
                ' leaving that row's DisplayDay empty.
                row("DisplayDay") = WeekdayName(CInt(row("DayOfWeekNo")), True, FirstDayOfWeek.Monday)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Application.DoEvents()
        Next

        dsGridData.Tables.Add(dtBookingsDisplay)


        For Each row As DataRow In dtListOfChildren.Rows
            'Add Hours calculations
            Dim ChildGuid As Guid
            Dim wkDate As Date
            ' A value that doesn't parse leaves ChildGuid as Guid.Empty, which matches no template
            ' rows.
            Guid.TryParse(row("ChildGuid").ToString, ChildGuid)


            wkDate = clsYearWeekDates.GetMondayDateFromYW(clsCentreDetails.CentreYearWeek)
            ' Compute sums Hours over this child's template rows for the day and returns DBNull
            ' when there are none, so a child booked only on Monday for sessions of 3 and 2.5
            ' hours gets MonHours 5.5 and empty Tue to Fri.
            row("MonHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 1 and ChildGuid = '" & ChildGuid.ToString & "'")
            wkDate = wkDate.AddDays(1.0)
            row("TueHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 2 and ChildGuid = '" & ChildGuid.ToString & "'")
            wkDate = wkDate.AddDays(1.0)
            row("WedHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 3 and ChildGuid = '" & ChildGuid.ToString & "'")
            wkDate = wkDate.AddDays(1.0)
            row("ThuHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 4 and ChildGuid = '" & ChildGuid.ToString & "'")
            wkDate = wkDate.AddDays(1.0)
            row("FriHours") = dtBookingsDisplay.Compute("Sum(Hours)", "DayOfWeekNo = 5 and ChildGuid = '" & ChildGuid.ToString & "'")
            ' Writes back the Guid's standard string form, the same text used in the Compute
            ' filters above.
            row("ChildGuid") = ChildGuid.ToString
            row("Comments") = ""
        Next


        bs1 = New BindingSource(dsGridData, "BookingsDisplay")

        Me.Invoke(New MethodInvoker(Sub()
                                ' LoadGrid runs on a worker, so binding the grid has to go through
                                ' the form's Invoke.
                                grdChildren.DataSource = dtListOfChildren
                            End Sub))

    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        ' Selection is always cleared first, so the Deselect All path needs no loop of its own;
        ' the button text is the only record of which state the toggle is in.
        grdChildren.SelectedItems.Clear()
        If butSelectAll.Text = "Select All" Then
            For Each grdRow As Janus.Windows.GridEX.GridEXRow In grdChildren.GetDataRows
                grdRow.GridEX.SelectedItems.Add(grdRow.Position)
            Next
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If

        Application.DoEvents()
    End Sub


    Private Sub GenerateBookingsFromTemplate()
        Dim bmrManager As New BookingManager
        ' This runs on a worker through Task.Run, so the boxes and the grid are reached through the
        ' form's Invoke.
        Dim fromYearWeek As String = Nothing, toYearWeek As String = Nothing
        Dim selectedItems As Janus.Windows.GridEX.GridEXSelectedItem() = Nothing
        Me.Invoke(New MethodInvoker(Sub()
                                fromYearWeek = txtFromWeek.Text.Trim
                                toYearWeek = txtToWeek.Text.Trim
                                ' Read in one Invoke and copied to an array, so the loop below
                                ' works on the selection as it stood at the start and is
                                ' unaffected by later clicks.
                                selectedItems = grdChildren.SelectedItems.Cast(Of Janus.Windows.GridEX.GridEXSelectedItem).ToArray()
                            End Sub))

        ' Validate year weeks
        If Not clsYearWeekDates.ValidateYearWeek({fromYearWeek, toYearWeek}) Then
            MessageBox.Show("Invalid year weeks.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim yearWeeks = New List(Of String)
        Dim yearWeek = fromYearWeek

        ' Build a list of year weeks
        Do
            yearWeeks.Add(yearWeek)
            yearWeek = clsYearWeekDates.AddToYearWeek(yearWeek, 1)
        Loop While yearWeek <= toYearWeek

        ' Generate Bookings
        For Each selChild As Janus.Windows.GridEX.GridEXSelectedItem In selectedItems
            ' Only record rows are processed; other selected rows are skipped and do not advance
            ' the progress bar, so it can stop short of the maximum set in butUpdate_Click.
            If selChild.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim objgrdRow = CType(selChild.GetRow.DataRow, DataRowView)
                Dim ChildGuid = $"{objgrdRow("ChildGuid")}"
                Dim ChildsFullName = $"{objgrdRow("ChildsFullName")}"

                ' Update status log
                UpdateProgressStatus($"Processing the child: {ChildsFullName}", True)

                ' Generate Bookings
                bmrManager.GenerateBookingsFromTemplate(ChildGuid, yearWeeks.ToArray)

                ' Update the grid
                Me.Invoke(New MethodInvoker(Sub() objgrdRow("Comments") = "Updated"))
            End If
        Next
    End Sub


    ''' <summary>
    ''' Invoke waits for the UI thread, so each status update is shown before the worker moves on to
    ''' the next child.
    ''' </summary>
    Private Sub UpdateProgressStatus(message As String, Optional incrementProgress As Boolean = False)
        ' Sometimes this method is not performed on the UI thread.
        ' To prevent the exceptions, Invoke() is used.
        Me.Invoke(New MethodInvoker(Sub()
                                ' Set status message label
                                Me.lblProcessing.Text = message

                                ' Increment progress bar
                                If incrementProgress Then
                                    ProgressBar1.Increment(1)
                                End If
                            End Sub))
    End Sub


    Private Sub txtFromWeek_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeek.TextChanged
        If txtFromWeek.Text.Length = 4 Then
            ' A four-character string compare: 1801 is rejected and 1901 accepted. Clearing the
            ' text raises this handler again, where the zero length skips every check.
            If txtFromWeek.Text < "1827" Then
                MsgBox($"Week can't be lower than {"1827"}")
                txtFromWeek.Text = ""
            End If
            lblFromDate.Text = modDateRoutines.GetMondayDateFromYW(txtFromWeek.Text)

        End If
    End Sub

    Private Sub txtToWeek_TextChanged(sender As Object, e As EventArgs) Handles txtToWeek.TextChanged
        If txtToWeek.Text.Length = 4 Then
            ' Shows the Sunday that ends the to week: its Monday date plus six days.
            lblToDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(modDateRoutines.GetMondayDateFromYW(txtToWeek.Text)))
        End If
    End Sub

    Private Sub grdChildren_Click(sender As Object, e As EventArgs) Handles grdChildren.Click
        Dim grdRow As Janus.Windows.GridEX.GridEXRow = grdChildren.GetRow
        ' Shows only the clicked child's template sessions in grdDays. The grid is bound only after
        ' LoadGrid has created bs1, so a click with no current row, as after its early exit, does
        ' nothing.
        If grdRow Is Nothing Then Exit Sub
        bs1.Filter = "ChildGuid = '" & grdRow.Cells("ChildGuid").Value & "'"
        grdDays.DataSource = bs1
    End Sub

    Private Async Sub butUpdate_Click(sender As Object, e As EventArgs) Handles butUpdate.Click
        ' After one run the button reads Close, so a second click closes the form rather than
        ' generating again.
        If butUpdate.Text = "Close" Then
            Me.Close()
            Exit Sub
        End If

        Me.ProgressBar1.Visible = True
        Me.ProgressBar1.Minimum = 0
        ' One step per selected item; GenerateBookingsFromTemplate increments the bar once per
        ' record row.
        Me.ProgressBar1.Maximum = grdChildren.SelectedItems.Count
        Me.ProgressBar1.Value = 0
        lblProcessing.Text = ""
        lblProcessing.Visible = True
        pnMain.Enabled = False
        UseWaitCursor = True
        Application.DoEvents()

        Try
            ' An exception thrown on the worker surfaces at this Await, and the Finally runs back
            ' on the UI thread, so the panel and cursor are reset whether or not generation
            ' succeeded.
            Await Task.Run(Sub() GenerateBookingsFromTemplate())
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            lblProcessing.Text = "Update Complete"
            butUpdate.Enabled = True
            butUpdate.Text = "Close"
            pnMain.Enabled = True
            UseWaitCursor = False
        End Try

    End Sub

    Private Sub butRemove_Click(sender As Object, e As EventArgs) Handles butRemove.Click
        Dim fromYearWeek = txtFromWeek.Text.Trim
        Dim toYearWeek = txtToWeek.Text.Trim
        ' Besides the year-week validation, the digit check ensures that only digits reach the SQL
        ' text built below.
        If Not clsYearWeekDates.ValidateYearWeek({fromYearWeek, toYearWeek}) OrElse Not fromYearWeek.All(AddressOf Char.IsDigit) OrElse Not toYearWeek.All(AddressOf Char.IsDigit) Then
            MessageBox.Show("Invalid year weeks.", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("This will remove ALL Booking for selected weeks. ", "Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' Deletes across every child, not only the selected ones: all fee entries in the
                ' inclusive year-week range whose FeeGenerated is not set true.
                gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where (FeeGenerated IS NULL or FeeGenerated = FALSE) and YearWeek Between '" & fromYearWeek & "' and '" & toYearWeek & "' and EntryType = " & EntryTypes.Fees)
                MsgBox("Bookings Removed", , "Complete")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If

    End Sub


End Class
