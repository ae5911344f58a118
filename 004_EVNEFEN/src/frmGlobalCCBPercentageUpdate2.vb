''' <summary>
''' Lists every visible child for a chosen year-week beside the CCB percentage claimed on that
''' week's processed attendance, the enrolment's government hours and percentage, and the child's
''' stored estimates, then lets the user copy the claimed figures into the estimates and write them
''' back to the Children table. Load sets the week to the one before the centre's current week and
''' builds the columns of the shared dtGridDataTable. butRefresh fills that table and binds it to
''' GridEX1, so it must run before the row button, Update All or Save can act on anything. The row
''' button and Update All change estimates and reveal Save, which reads the grid rows and pushes
''' changed values through a MySQL command builder. FormattingRow highlights rows whose estimate
''' differs from a claimed percentage and greys the Attended cell for absent children.
''' </summary>
Public Class frmGlobalCCBPercentageUpdate2

    ''' <summary>
    ''' Shared by every handler below; its columns are added once in Load, and Refresh only clears
    ''' its rows, so the column set never doubles.
    ''' </summary>
    Dim dtGridDataTable As New DataTable

    '********************************************************************************************
    '* Procedure:    frmGlobalCCBPercentageUpdate_Load2
    '*********************************************************************************************
    Private Sub frmGlobalCCBPercentageUpdate_Load2(sender As Object, e As EventArgs) Handles Me.Load

        ' Defaults to the week before the centre's current year-week, so the form opens on the
        ' last completed week.
        txtStartYW.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -1)
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblDateDisplay.Text = ""
        Else
            ' Shows the Monday of the week and the date six days later, giving a Monday-to-Sunday
            ' range for the entered week.
            lblDateDisplay.Text = modLibrary.DateCheck(GetMondayDateFromYW(txtStartYW.Text)) & " - " & DateAdd(DateInterval.Day, 6, modLibrary.DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
        End If

        ' These column names are the keys that Refresh, the row button, Update All and
        ' FormattingRow read. 1Child, 2Children and 3Children hold the week's claimed percentage,
        ' split by the claimed multiple-child count.
        dtGridDataTable.Columns.Add("ChildID", GetType(System.Int64))
        dtGridDataTable.Columns.Add("Child", GetType(System.String))
        dtGridDataTable.Columns.Add("GovMaxHours", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("EstimatedCCB", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("EstMaxHours", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("1Child", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("2Children", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("3Children", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("EnrolmentCCB", GetType(System.Decimal))
        dtGridDataTable.Columns.Add("Attended", GetType(System.String))
        dtGridDataTable.Columns.Add("CCBPaymentStatus", GetType(System.String))

    End Sub


    '********************************************************************************************
    '* Procedure:	txtStartYW_TextChanged
    '*********************************************************************************************
    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        ' This runs on every keystroke; a partly typed week number only clears the label.
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            ' A text of four or more characters that still fails validation raises the message
            ' again on each further keystroke.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", , "Year Week Number")
            lblDateDisplay.Text = ""
        Else
            lblDateDisplay.Text = modLibrary.DateCheck(GetMondayDateFromYW(txtStartYW.Text)) & " - " & DateAdd(DateInterval.Day, 6, modLibrary.DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
        End If

    End Sub

    '********************************************************************************************
    '* Procedure:	butRefresh_Click
    '*********************************************************************************************
    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click

        ' An invalid week does nothing here, so the grid keeps whatever an earlier refresh loaded.
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            Dim StartDate As Date, EndDate As Date
            StartDate = GetMondayDateFromYW(txtStartYW.Text)
            ' EndDate is six days after the Monday, so the BETWEEN below covers Monday to Sunday
            ' inclusive.
            EndDate = DateAdd(DateInterval.Day, 6, modLibrary.DateCheck(GetMondayDateFromYW(txtStartYW.Text)))

            Dim strSQL As String

            ' Only processed attendance of visible children is read, with the dates inlined
            ' through SqlDate. Ordering by name keeps all of one child's records next to each
            ' other, and the loop below relies on that to take one record per child.
            strSQL = " SELECT CCMSAttendance.WeekEnding, CCMSAttendance.CCBPercentage, CCMSAttendance.CCBSchoolChild, CCMSAttendance.ClaimedMultipleChildCount, " &
                    "CCMSAttendance.CCBPaymentStatus, " &
                    " Surname & ' ' & Firstname AS Child, Children.ID as ChildID, Children.EstimatedCCBPercentage, Children.NominatedCCBHours " &
                    " FROM (CCMSEnrolments INNER JOIN CCMSAttendance ON CCMSEnrolments.FaCSIAEnrolmentID = CCMSAttendance.FaCSIAEnrolmentID) " &
                    "INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " &
                    " WHERE CCMSAttendance.WeekEnding between " & modLibrary.SqlDate(StartDate) & " and " & modLibrary.SqlDate(EndDate) &
                    " and Children.Visible = True and CCMSAttendance.AttendanceStatus = 'Processed' " &
                    " Order By Children.Surname, Children.FirstName "

            Dim dtAttendanceDataTable As DataTable = Vars.gblDBConnector.GetDataTable(strSQL)

            ' Takes every Formal enrolment of visible children regardless of dates, ordered by
            ' start date, so element 0 of a Select on ChildID is that child's earliest-starting
            ' enrolment.
            strSQL = " SELECT Children.ID as ChildID, Children.Surname, Children.FirstName,  CCMSEnrolments.StartDate, CCMSEnrolments.EndDate, CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.CCRMethod, " &
                    "CCMSEnrolments.Type, CCMSEnrolments.Status, CCMSEnrolments.CCBPercentage As EnrolmentCCB " &
                    " FROM CCMSEnrolments INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " &
                    " WHERE  CCMSEnrolments.Type = 'Formal' " &
                    " and Children.Visible = True " &
                    " Order By Children.Surname, Children.FirstName, CCMSEnrolments.StartDate "

            Dim dtEnrolmentDataTable As DataTable = Vars.gblDBConnector.GetDataTable(strSQL)
            Dim drEnrolmentRecords As DataRow()

            Dim drDataRow As DataRow

            ' Holds the last child seen in the attendance rows; starting at 0 makes the first row
            ' always open a new grid row.
            Dim childID As Long = 0
            Dim estimatedCCB, estimatedMaxHours As Decimal

            estimatedCCB = 0
            estimatedMaxHours = 0

            ' Clear drops the rows but keeps the columns, so a repeated refresh replaces the grid
            ' contents instead of appending.
            dtGridDataTable.Clear()

            For Each drRow As DataRow In dtAttendanceDataTable.Rows
                ' Only the first attendance record of each child makes a grid row; later records
                ' for the same child in the week are skipped.
                If childID <> NumCheck(drRow.Item("ChildID")) Then
                    childID = NumCheck(drRow.Item("ChildID"))
                    'create new row for datatable and display
                    drDataRow = dtGridDataTable.NewRow
                    estimatedCCB = DecCheck(drRow.Item("EstimatedCCBPercentage"))
                    estimatedMaxHours = DecCheck(drRow.Item("NominatedCCBHours"))

                    drDataRow.Item("ChildID") = drRow.Item("ChildID")
                    drDataRow.Item("Child") = drRow.Item("Child")
                    drDataRow.Item("Attended") = "Y"
                    drDataRow.Item("CCBPaymentStatus") = drRow.Item("CCBPaymentStatus")

                    ' A zero estimate is stored as DBNull so the grid shows a blank; zero and
                    ' missing therefore look the same to the user.
                    If estimatedCCB = 0 Then
                        drDataRow.Item("EstimatedCCB") = DBNull.Value
                    Else
                        drDataRow.Item("EstimatedCCB") = estimatedCCB
                    End If

                    If estimatedMaxHours = 0 Then
                        drDataRow.Item("EstMaxHours") = DBNull.Value
                    Else
                        drDataRow.Item("EstMaxHours") = estimatedMaxHours
                    End If

                    ' The claimed count picks the column: 1 goes to 1Child, 2 to 2Children, and
                    ' any other value to 3Children. For example, a percentage of 85 with a count
                    ' of 2 lands in 2Children. A percentage of zero or less leaves all three
                    ' columns empty.
                    Select Case NumCheck(drRow.Item("ClaimedMultipleChildCount"))
                        Case 1  '1 child
                            If DecCheck(drRow.Item("CCBPercentage")) > 0 Then
                                drDataRow.Item("1Child") = DecCheck(drRow.Item("CCBPercentage"))
                            End If
                        Case 2  '2 children
                            If DecCheck(drRow.Item("CCBPercentage")) > 0 Then
                                drDataRow.Item("2Children") = Format(drRow.Item("CCBPercentage"), "N2")
                            End If
                        Case Else  '3 children
                            If DecCheck(drRow.Item("CCBPercentage")) > 0 Then
                                drDataRow.Item("3Children") = Format(drRow.Item("CCBPercentage"), "N2")
                            End If
                    End Select

                    'enrolment CCB information
                    drEnrolmentRecords = dtEnrolmentDataTable.Select("ChildID = " & childID)
                    ' Uses the earliest-starting Formal enrolment; a child with none keeps
                    ' GovMaxHours and EnrolmentCCB empty.
                    If drEnrolmentRecords.Length > 0 Then
                        If Not IsDBNull(drEnrolmentRecords(0).Item("CCBEligibleHours")) Then
                            ' Only a six-character CCBEligibleHours is used, and its first three
                            ' characters become the government hours; for example, "040xyz" gives
                            ' 40. Any other length blanks both enrolment columns, including
                            ' EnrolmentCCB, which does not depend on that field.
                            If drEnrolmentRecords(0).Item("CCBEligibleHours").ToString.Length = 6 Then
                                drDataRow.Item("GovMaxHours") = DecCheck(Mid(drEnrolmentRecords(0).Item("CCBEligibleHours"), 1, 3))
                                ' A zero result is turned back to DBNull, matching the
                                ' blank-for-zero rule used for the estimates.
                                If drDataRow.Item("GovMaxHours") = 0 Then drDataRow.Item("GovMaxHours") = DBNull.Value

                                drDataRow.Item("EnrolmentCCB") = DecCheck(drEnrolmentRecords(0).Item("EnrolmentCCB"))
                                If drDataRow.Item("EnrolmentCCB") = 0 Then drDataRow.Item("EnrolmentCCB") = DBNull.Value
                            Else
                                drDataRow.Item("GovMaxHours") = DBNull.Value
                                drDataRow.Item("EnrolmentCCB") = DBNull.Value
                            End If
                        End If
                    End If
                    dtGridDataTable.Rows.Add(drDataRow)
                End If

            Next drRow

            'Look at any children attended in previous week
            Dim dtChildrenDataTable As DataTable = Vars.gblDBConnector.GetDataTable("Select Surname & ' ' & Firstname AS Child, Children.ID as ChildID, Children.EstimatedCCBPercentage, Children.NominatedCCBHours " &
                                                                                         " From Children Where Visible = True ")
            ' This second pass adds visible children with no processed attendance in the week,
            ' marked "N", with their stored estimates. Their percentage columns and payment status
            ' stay empty.
            For Each drRow As DataRow In dtChildrenDataTable.Rows
                'look for children that have not yet been added
                Dim dr As DataRow()
                ' Skips any child with at least one processed attendance row in the week, because
                ' the first pass already added those children.
                dr = dtAttendanceDataTable.Select("ChildID = " & drRow.Item("ChildID"))
                If dr.Length = 0 Then
                    'create new row for datatable and display
                    drDataRow = dtGridDataTable.NewRow
                    estimatedCCB = DecCheck(drRow.Item("EstimatedCCBPercentage"))
                    estimatedMaxHours = DecCheck(drRow.Item("NominatedCCBHours"))

                    drDataRow.Item("ChildID") = drRow.Item("ChildID")
                    drDataRow.Item("Child") = drRow.Item("Child")
                    drDataRow.Item("Attended") = "N"
                    If estimatedCCB = 0 Then
                        drDataRow.Item("EstimatedCCB") = DBNull.Value
                    Else
                        drDataRow.Item("EstimatedCCB") = estimatedCCB
                    End If
                    If estimatedMaxHours = 0 Then
                        drDataRow.Item("EstMaxHours") = DBNull.Value
                    Else
                        drDataRow.Item("EstMaxHours") = estimatedMaxHours
                    End If

                    'enrolment CCB information
                    drEnrolmentRecords = dtEnrolmentDataTable.Select("ChildID = " & drRow.Item("ChildID"))
                    If drEnrolmentRecords.Length > 0 Then
                        If Not IsDBNull(drEnrolmentRecords(0).Item("CCBEligibleHours")) Then
                            ' Same six-character rule as the first pass; here a wrong length
                            ' leaves both columns at the new row's empty values.
                            If drEnrolmentRecords(0).Item("CCBEligibleHours").ToString.Length = 6 Then
                                drDataRow.Item("GovMaxHours") = DecCheck(Mid(drEnrolmentRecords(0).Item("CCBEligibleHours"), 1, 3))
                                If drDataRow.Item("GovMaxHours") = 0 Then drDataRow.Item("GovMaxHours") = DBNull.Value

                                drDataRow.Item("EnrolmentCCB") = DecCheck(drEnrolmentRecords(0).Item("EnrolmentCCB"))
                                If drDataRow.Item("EnrolmentCCB") = 0 Then drDataRow.Item("EnrolmentCCB") = DBNull.Value
                            End If
                        End If
                    End If

                    dtGridDataTable.Rows.Add(drDataRow)
                End If
            Next drRow

            ' Save stays hidden until the row button or Update All changes something.
            butUpdateAll.Visible = True

            ' Binding the shared table lets edits made through dtGridDataTable show in the grid.
            GridEX1.DataSource = dtGridDataTable


        End If

    End Sub

    '********************************************************************************************
    '* Procedure:	GridEX1_ColumnButtonClick
    '*********************************************************************************************
    Private Sub GridEX1_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GridEX1.ColumnButtonClick

        ' Only the button column acts. It copies the first positive claimed percentage, checked in
        ' the order 1Child, 2Children, 3Children, into the estimate on both the grid cell and the
        ' backing table row found by ChildID.
        If e.Column.Key = "ButtonColumn" Then
            butSave.Visible = True
            butUpdateAll.Visible = True
            ' GetRow returns the grid's current row, which is the row whose button was pressed.
            Dim gridRow As Janus.Windows.GridEX.GridEXRow = GridEX1.GetRow
            If NumCheck(gridRow.Cells.Item("1Child").Value) > 0 Then
                gridRow.Cells.Item("EstimatedCCB").Value = gridRow.Cells.Item("1Child").Value
                'update datatable
                dtGridDataTable.Select("ChildID = " & gridRow.Cells.Item("ChildID").Value)(0).Item("EstimatedCCB") = gridRow.Cells.Item("1Child").Value
            ElseIf NumCheck(gridRow.Cells.Item("2Children").Value) > 0 Then
                gridRow.Cells.Item("EstimatedCCB").Value = gridRow.Cells.Item("2Children").Value
                'update datatable
                dtGridDataTable.Select("ChildID = " & gridRow.Cells.Item("ChildID").Value)(0).Item("EstimatedCCB") = gridRow.Cells.Item("2Children").Value
            ElseIf NumCheck(gridRow.Cells.Item("3Children").Value) > 0 Then
                gridRow.Cells.Item("EstimatedCCB").Value = gridRow.Cells.Item("3Children").Value
                'update datatable
                dtGridDataTable.Select("ChildID = " & gridRow.Cells.Item("ChildID").Value)(0).Item("EstimatedCCB") = gridRow.Cells.Item("3Children").Value
            Else
                ' With no positive percentage, only the grid cell is blanked; the backing table
                ' row keeps its value.
                gridRow.Cells.Item("EstimatedCCB").Value = DBNull.Value
            End If
            ' Copies the government hours into the estimated hours on the grid cell. The backing
            ' table row is written here only when the result is zero, which is stored as DBNull.
            gridRow.Cells.Item("EstMaxHours").Value = DecCheck(gridRow.Cells.Item("GovMaxHours").Value)
            If DecCheck(gridRow.Cells.Item("EstMaxHours").Value) = 0 Then
                gridRow.Cells.Item("EstMaxHours").Value = DBNull.Value
                dtGridDataTable.Select("ChildID = " & gridRow.Cells.Item("ChildID").Value)(0).Item("EstMaxHours") = gridRow.Cells.Item("EstMaxHours").Value
            End If
        End If

    End Sub

    '********************************************************************************************
    '* Procedure:    butSave_Click
    '*********************************************************************************************

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        Dim enrollID As Long
        Dim sqlSelect As String

        Dim rowsAffected As Integer
        Dim drChildsRow As DataRow()

        ' Each Using disposes its object when the block ends, even on the early Return after a
        ' failed update.
        Dim cnDatabaseConnection As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

        Using (cnDatabaseConnection)

            ' Loads ID and both estimate columns for all children, not just visible ones. The
            ' command builder derives its UPDATE from this select and uses ID to find each row.
            Dim daDataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select ID, EstimatedCCBPercentage, NominatedCCBHours  from Children ", cnDatabaseConnection)

            Using (daDataAdapter)
                Dim myCommandBuilder As New MySql.Data.MySqlClient.MySqlCommandBuilder(daDataAdapter)
                Dim EnrolmentsDataSet As New DataSet("tblChildren")

                Using (EnrolmentsDataSet)
                    Try
                        cnDatabaseConnection.Open()
                        daDataAdapter.Fill(EnrolmentsDataSet, "tblChildren")

                        Try
                            System.Windows.Forms.Application.DoEvents()

                            ' Reads the values from the grid rows rather than dtGridDataTable, so
                            ' what is saved is what the grid holds.
                            For Each gridRow As Janus.Windows.GridEX.GridEXRow In GridEX1.GetRows

                                ' ChildID is matched against Children.ID; a grid row with no
                                ' matching child is passed over without a message.
                                enrollID = gridRow.Cells.Item("ChildID").Value
                                sqlSelect = "ID = " & enrollID
                                drChildsRow = EnrolmentsDataSet.Tables("tblChildren").Select(sqlSelect)
                                If drChildsRow.Length > 0 Then
                                    drChildsRow(0).Item("EstimatedCCBPercentage") = DecCheck(gridRow.Cells.Item("EstimatedCCB").Value)
                                    drChildsRow(0).Item("NominatedCCBHours") = DecCheck(gridRow.Cells.Item("EstMaxHours").Value)
                                End If
                            Next

                        Catch ex As Exception
                            MsgBox(ex.Message, , "Transferring Values")
                        End Try
                    Catch ex As Exception
                        MsgBox(ex.Message, , "Opening Childrens Table")
                    End Try

                    Try
                        ' GetChanges returns Nothing when no row was modified, and in that case
                        ' Update is skipped.
                        Dim changes As DataSet = EnrolmentsDataSet.GetChanges()
                        If Not IsNothing(changes) Then
                            rowsAffected = daDataAdapter.Update(changes, "tblChildren")
                            changes.Dispose()
                        End If

                        ' Marks the local copy as saved so a later GetChanges on it would not send
                        ' the same rows again.
                        EnrolmentsDataSet.Tables("tblChildren").AcceptChanges()
                    Catch ex As Exception
                        MsgBox(ex.Message, , "Saving Childrens Table")
                        Return
                    End Try

                End Using

            End Using

        End Using

        ' Save is hidden again after every attempt, unless writing the changes failed.
        butSave.Visible = False


    End Sub

    '********************************************************************************************
    '* Procedure:    butUpdateAll_Click
    '*********************************************************************************************

    Private Sub butUpdateAll_Click(sender As Object, e As EventArgs) Handles butUpdateAll.Click
        butSave.Visible = True
        ' Works on the backing table instead of the grid, changing every row at once; the grid
        ' shows the new values through its binding.
        For Each drDeleteRow As DataRow In dtGridDataTable.Rows
            'default to latest CCB available
            If DecCheck(drDeleteRow.Item("1Child")) > 0 Then
                drDeleteRow.Item("EstimatedCCB") = DecCheck(drDeleteRow.Item("1Child"))
            ElseIf DecCheck(drDeleteRow.Item("2Children")) > 0 Then
                drDeleteRow.Item("EstimatedCCB") = DecCheck(drDeleteRow.Item("2Children"))
            ElseIf DecCheck(drDeleteRow.Item("3Children")) > 0 Then
                drDeleteRow.Item("EstimatedCCB") = DecCheck(drDeleteRow.Item("3Children"))
            Else
                ' Unlike the row button, a row with no positive percentage gets 0 rather than
                ' DBNull. Save writes that zero into EstimatedCCBPercentage.
                drDeleteRow.Item("EstimatedCCB") = 0
            End If
            ' Zero or missing government hours become 0 here, where the row button would store
            ' DBNull.
            drDeleteRow.Item("EstMaxHours") = DecCheck(drDeleteRow.Item("GovMaxHours"))
            If DecCheck(drDeleteRow.Item("EstMaxHours")) = 0 Then
                drDeleteRow.Item("EstMaxHours") = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs as each row is formatted and recolours it from its cell values, so rows reflect the
    ''' latest estimates whenever they are formatted again.
    ''' </summary>
    Private Sub GridEX1_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow

        ' The estimate goes through DecCheck so a blank cell can be compared against the claimed
        ' percentages.
        Dim estimatedCCB As Decimal = DecCheck(e.Row.Cells.Item("EstimatedCCB").Value)

        ' A positive claimed percentage that differs from the estimate turns the row yellow. For
        ' example, a 1Child value of 85 with an estimate of 80 is highlighted, while 85 against 85
        ' is not. The style is only created when none exists, so a later check never replaces it.
        If DecCheck(e.Row.Cells.Item("1Child").Value) > 0 Then
            If estimatedCCB <> e.Row.Cells.Item("1Child").Value Then
                If e.Row.RowStyle Is Nothing Then
                    e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                    e.Row.RowStyle.BackColor = Color.Yellow
                End If
            End If
        End If

        If DecCheck(e.Row.Cells.Item("2Children").Value) > 0 Then
            If estimatedCCB <> e.Row.Cells.Item("2Children").Value Then
                If e.Row.RowStyle Is Nothing Then
                    e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                    e.Row.RowStyle.BackColor = Color.Yellow
                End If
            End If
        End If

        If DecCheck(e.Row.Cells.Item("3Children").Value) > 0 Then
            If estimatedCCB <> e.Row.Cells.Item("3Children").Value Then
                If e.Row.RowStyle Is Nothing Then
                    e.Row.RowStyle = New Janus.Windows.GridEX.GridEXFormatStyle
                    e.Row.RowStyle.BackColor = Color.Yellow
                End If
            End If
        End If

        ' Children added by the second refresh pass carry "N"; only their Attended cell is greyed,
        ' leaving the rest of the row's style as set above.
        If e.Row.Cells.Item("Attended").Value = "N" Then
            Dim formatStyle As New Janus.Windows.GridEX.GridEXFormatStyle
            formatStyle.BackColor = Color.LightGray
            e.Row.Cells.Item("Attended").FormatStyle = formatStyle
        End If

    End Sub

End Class
