' Lets staff review, for one chosen year-week, each visible child's claimed CCB percentage from
' processed attendance against the estimated percentage and hours stored on the child, copy the
' claimed values across and save them. Load puts the week before the centre's current week in the
' week box and builds the columns of dtGridDataTable. Refresh fills that table from an attendance
' query, an enrolment query and a child list, then binds it to GridEX1. The per-row button or
' Update All copies claimed values into EstimatedCCB and EstMaxHours, and Save writes the grid's
' two estimate columns back into the Children table through a MySQL data adapter. FormattingRow
' highlights rows whose estimate disagrees with a claimed percentage.
Imports Janus.Windows.GridEX, MySql.Data.MySqlClient

Public Class frmGlobalCCBPercentageUpdate
    ''' <summary>
    ''' Built once in Load and cleared, not recreated, by each Refresh; GridEX1 is bound to it, so
    ''' changes Update All makes to its rows show in the grid.
    ''' </summary>
    Dim dtGridDataTable As DataTable = New DataTable  ' information for gridview to work off of


    Private Sub frmGlobalCCBPercentageUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Steps back one week from the centre's current year-week; assigning Text here also raises
        ' txtStartYW_TextChanged, so the label is worked out there as well as below.
        txtStartYW.Text = clsYearWeekDates.AddToYearWeek(clsCentreDetails.CentreYearWeek, -1)

        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblDateDisplay.Text = ""
        Else
            ' The label spans the date GetMondayDateFromYW returns through the date six days after
            ' it, one seven-day week.
            lblDateDisplay.Text = CStr(DateCheck(GetMondayDateFromYW(txtStartYW.Text))) & " - " & CStr(DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text))))
        End If

        ' These column names are the keys used by the grid cells, FormattingRow, the button
        ' handlers and Save; 1Child, 2Children and 3Children hold the attendance CCB percentage in
        ' whichever column matches the claimed multiple-child count.
        dtGridDataTable.Columns.Add("ChildID", GetType(Long))
        dtGridDataTable.Columns.Add("Child", GetType(String))
        dtGridDataTable.Columns.Add("GovMaxHours", GetType(Decimal))
        dtGridDataTable.Columns.Add("EstimatedCCB", GetType(Decimal))
        dtGridDataTable.Columns.Add("EstMaxHours", GetType(Decimal))
        dtGridDataTable.Columns.Add("1Child", GetType(Decimal))
        dtGridDataTable.Columns.Add("2Children", GetType(Decimal))
        dtGridDataTable.Columns.Add("3Children", GetType(Decimal))
        dtGridDataTable.Columns.Add("EnrolmentCCB", GetType(Decimal))
        dtGridDataTable.Columns.Add("Attended", GetType(String))
        dtGridDataTable.Columns.Add("CCBPaymentStatus", GetType(String))
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message is held back until more than three characters are typed, so a partial
            ' entry such as "20" just clears the label; any longer invalid text shows the box on
            ' every keystroke.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblDateDisplay.Text = ""
        Else
            lblDateDisplay.Text = CStr(DateCheck(GetMondayDateFromYW(txtStartYW.Text))) & " - " & CStr(DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text))))
        End If
    End Sub

    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        ' An invalid week does nothing, and the grid keeps whatever it showed before.
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = True Then
            Dim startDate As Date = GetMondayDateFromYW(txtStartYW.Text)
            ' Attendance rows whose WeekEnding falls anywhere from the start date through six days
            ' later belong to the chosen week.
            Dim endDate As Date = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtStartYW.Text)))
            ' Only processed attendance of visible children counts; ordering by surname then first
            ' name keeps each child's rows together for the single-pass loop below.
            Dim sql As String = " SELECT CCMSAttendance.WeekEnding, CCMSAttendance.CCBPercentage, CCMSAttendance.CCBSchoolChild, CCMSAttendance.ClaimedMultipleChildCount, CCMSAttendance.CCBPaymentStatus, " & _
                                " Surname & ' ' & Firstname AS Child, Children.ID as ChildID, Children.EstimatedCCBPercentage, Children.NominatedCCBHours " & _
                                " FROM (CCMSEnrolments INNER JOIN CCMSAttendance ON CCMSEnrolments.FaCSIAEnrolmentID = CCMSAttendance.FaCSIAEnrolmentID) INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " & _
                                " WHERE CCMSAttendance.WeekEnding between " & SqlDate(startDate) & " and " & SqlDate(endDate) & " and Children.Visible = True and CCMSAttendance.AttendanceStatus = 'Processed' " & _
                                " Order By Children.Surname, Children.FirstName "
            Dim dtAttendanceDataTable As DataTable = Vars.gblDBConnector.GetDataTable(sql)

            ' Formal enrolments only, ordered by StartDate within each child; the lookups below
            ' take the first row Select returns for a child.
            sql = " SELECT Children.ID as ChildID, Children.Surname, Children.FirstName, " & _
                  " CCMSEnrolments.StartDate, CCMSEnrolments.EndDate, CCMSEnrolments.CCBEligibleHours, CCMSEnrolments.CCRMethod, CCMSEnrolments.Type, CCMSEnrolments.Status, CCMSEnrolments.CCBPercentage As EnrolmentCCB " & _
                  " FROM CCMSEnrolments INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " & _
                  " WHERE  CCMSEnrolments.Type = 'Formal' " & _
                  " and Children.Visible = True " & _
                  " Order By Children.Surname, Children.FirstName, CCMSEnrolments.StartDate "
            Dim dtEnrolmentTable As DataTable = Vars.gblDBConnector.GetDataTable(sql)

            Dim drLookup As DataRow()
            Dim drGridDataTable As DataRow

            ' curChild starts at 0, so the first attendance row opens a new grid row unless its
            ' ChildID is 0.
            Dim curChild As Long = 0
            Dim prevEstimate As Decimal = 0
            Dim prevMaxHours As Decimal = 0
            ' Clearing rather than recreating keeps the columns added in Load.
            dtGridDataTable.Clear()

            For Each dr As DataRow In dtAttendanceDataTable.Rows
                ' Only the first attendance row for a child builds a grid row; later rows for the
                ' same child in the week are skipped, so their percentages never appear.
                If curChild <> NumCheck(dr("ChildID")) Then
                    ' Here for the first time with this child.
                    curChild = NumCheck(dr("ChildID"))
                    drGridDataTable = dtGridDataTable.NewRow

                    prevEstimate = DecCheck(dr("EstimatedCCBPercentage"))
                    prevMaxHours = DecCheck(dr("NominatedCCBHours"))
                    drGridDataTable("ChildID") = dr("ChildID")
                    drGridDataTable("Child") = dr("Child")
                    drGridDataTable("Attended") = "Y"
                    drGridDataTable("CCBPaymentStatus") = dr("CCBPaymentStatus")
                    ' Zero estimates and hours are stored as DBNull so the grid shows them blank.
                    If prevEstimate = 0 Then
                        drGridDataTable("EstimatedCCB") = DBNull.Value
                    Else
                        drGridDataTable("EstimatedCCB") = prevEstimate
                    End If
                    If prevMaxHours = 0 Then
                        drGridDataTable("EstMaxHours") = DBNull.Value
                    Else
                        drGridDataTable("EstMaxHours") = prevMaxHours
                    End If

                    ' The claimed count picks the column: 1 goes to 1Child, 2 to 2Children, and
                    ' any other value, including 0 or 4, to 3Children; a percentage that is not
                    ' positive leaves the column blank.
                    Select Case NumCheck(dr("ClaimedMultipleChildCount"))
                        Case 1
                            If DecCheck(dr("CCBPercentage")) > 0 Then
                                drGridDataTable("1Child") = DecCheck(dr("CCBPercentage"))
                            End If
                        Case 2
                            If DecCheck(dr("CCBPercentage")) > 0 Then
                                drGridDataTable("2Children") = Format(dr("CCBPercentage"), "N2")
                            End If
                        Case Else
                            If DecCheck(dr("CCBPercentage")) > 0 Then
                                drGridDataTable("3Children") = Format(dr("CCBPercentage"), "N2")
                            End If
                    End Select
                    ' Only the first formal enrolment found for the child is used.
                    drLookup = dtEnrolmentTable.Select("ChildID = " & curChild)
                    If drLookup.Length > 0 Then
                        If Not IsDBNull(drLookup(0)("CCBEligibleHours")) Then
                            ' CCBEligibleHours must be exactly six characters, and its first three
                            ' are parsed as the government maximum, e.g. "045120" gives 45. Any
                            ' other length blanks both GovMaxHours and EnrolmentCCB.
                            If drLookup(0)("CCBEligibleHours").ToString.Length = 6 Then
                                drGridDataTable("GovMaxHours") = DecCheck(Mid(drLookup(0)("CCBEligibleHours"), 1, 3))
                                If drGridDataTable("GovMaxHours") = 0 Then
                                    drGridDataTable("GovMaxHours") = DBNull.Value
                                End If

                                ' EnrolmentCCB is filled only when the hours value has the
                                ' six-character form; zero becomes blank.
                                drGridDataTable("EnrolmentCCB") = DecCheck(drLookup(0)("EnrolmentCCB"))
                                If drGridDataTable("EnrolmentCCB") = 0 Then
                                    drGridDataTable("EnrolmentCCB") = DBNull.Value
                                End If
                            Else
                                drGridDataTable("GovMaxHours") = DBNull.Value
                                drGridDataTable("EnrolmentCCB") = DBNull.Value
                            End If
                        End If
                    End If
                    dtGridDataTable.Rows.Add(drGridDataTable)
                End If
            Next

            Dim dtChildTable As DataTable


            ' This query has no ordering, so children without attendance follow all attending ones
            ' in whatever order it returns them.
            dtChildTable = Vars.gblDBConnector.GetDataTable("Select Surname & ' ' & Firstname AS Child, Children.ID as ChildID, Children.EstimatedCCBPercentage, Children.NominatedCCBHours " &
                                                       " From Children Where Visible = True")

            For Each dr As DataRow In dtChildTable.Rows
                ' A child with no processed attendance in the week gets a row marked Attended N
                ' and no claimed percentages, so there is nothing in its claim columns to copy
                ' into the estimate.
                If dtAttendanceDataTable.Select("ChildID = " & dr("ChildID")).Length = 0 Then
                    drGridDataTable = dtGridDataTable.NewRow
                    prevEstimate = DecCheck(dr("EstimatedCCBPercentage"))
                    prevMaxHours = DecCheck(dr("NominatedCCBHours"))
                    drGridDataTable("ChildID") = dr("ChildID")
                    drGridDataTable("Child") = dr("Child")
                    drGridDataTable("Attended") = "N"  ' displayed in gray
                    If prevEstimate = 0 Then
                        drGridDataTable("EstimatedCCB") = DBNull.Value
                    Else
                        drGridDataTable("EstimatedCCB") = prevEstimate
                    End If
                    If prevMaxHours = 0 Then
                        drGridDataTable("EstMaxHours") = DBNull.Value
                    Else
                        drGridDataTable("EstMaxHours") = prevMaxHours
                    End If
                    drLookup = dtEnrolmentTable.Select("ChildID = " & dr("ChildID"))
                    If drLookup.Length > 0 Then
                        If Not IsDBNull(drLookup(0)("CCBEligibleHours")) Then
                            ' Same six-character rule as above, but other lengths leave both
                            ' columns at the new row's default instead of setting them explicitly.
                            If drLookup(0)("CCBEligibleHours").ToString.Length = 6 Then
                                drGridDataTable("GovMaxHours") = DecCheck(Mid(drLookup(0)("CCBEligibleHours"), 1, 3))
                                If drGridDataTable("GovMaxHours") = 0 Then
                                    drGridDataTable("GovMaxHours") = DBNull.Value
                                End If

                                drGridDataTable("EnrolmentCCB") = DecCheck(drLookup(0)("EnrolmentCCB"))
                                If drGridDataTable("EnrolmentCCB") = 0 Then
                                    drGridDataTable("EnrolmentCCB") = DBNull.Value
                                End If
                            End If
                        End If
                    End If
                    dtGridDataTable.Rows.Add(drGridDataTable)
                End If
            Next
            ' Update All becomes available only after a Refresh has filled the table.
            butUpdateAll.Visible = True
            GridEX1.DataSource = dtGridDataTable

        End If
    End Sub

    ''' <summary>
    ''' ButtonColumn is the grid's per-row button; a click copies claims for the current row only
    ''' and shows Save.
    ''' </summary>
    Private Sub GridEX1_ColumnButtonClick(sender As Object, e As ColumnActionEventArgs) Handles GridEX1.ColumnButtonClick
        If e.Column.Key = "ButtonColumn" Then
            butSave.Visible = True
            butUpdateAll.Visible = True
            Dim gr As GridEXRow = GridEX1.GetRow

            ' Precedence is 1Child, then 2Children, then 3Children: the first positive percentage
            ' becomes the estimate and is written to both the grid cell and the dtGridDataTable
            ' row found by ChildID.
            If NumCheck(gr.Cells("1Child").Value) > 0 Then
                gr.Cells("EstimatedCCB").Value = gr.Cells("1Child").Value
                dtGridDataTable.Select("ChildID = " & gr.Cells("ChildID").Value)(0)("EstimatedCCB") = gr.Cells("1Child").Value
            Else
                If NumCheck(gr.Cells("2Children").Value) > 0 Then
                    gr.Cells("EstimatedCCB").Value = gr.Cells("2Children").Value
                    dtGridDataTable.Select("ChildID = " & gr.Cells("ChildID").Value)(0)("EstimatedCCB") = gr.Cells("2Children").Value
                Else
                    If NumCheck(gr.Cells("3Children").Value) > 0 Then
                        gr.Cells("EstimatedCCB").Value = gr.Cells("3Children").Value
                        dtGridDataTable.Select("ChildID = " & gr.Cells("ChildID").Value)(0)("EstimatedCCB") = gr.Cells("3Children").Value
                    Else
                        ' With no positive claim only the grid cell is blanked.
                        gr.Cells("EstimatedCCB").Value = DBNull.Value
                    End If
                End If
            End If

            ' The hours estimate takes the government maximum, and zero becomes DBNull so it shows
            ' blank.
            gr.Cells("EstMaxHours").Value = DecCheck(gr.Cells("GovMaxHours").Value)

            If DecCheck(gr.Cells("EstMaxHours").Value) = 0 Then
                gr.Cells("EstMaxHours").Value = DBNull.Value
                dtGridDataTable.Select("ChildID = " & gr.Cells("ChildID").Value)(0)("EstMaxHours") = gr.Cells("EstMaxHours").Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Values come from the bound grid rows, so estimates set by the row button or by Update All
    ''' both reach the database.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim myRows As DataRow()

        Dim lngChildID As Long
        Dim gr As GridEXRow

        Using myConnection As New MySqlConnection(gblConnectionString)
            ' Loads every child's ID and the two estimate columns; MySqlCommandBuilder builds the
            ' UPDATE from this select, using ID to identify each row.
            Using da As New MySqlDataAdapter("Select ID, EstimatedCCBPercentage, NominatedCCBHours  from Children ", myConnection)
                Dim cb As New MySqlCommandBuilder(da)
                Using childrenDataSet = New DataSet("tblChildren") ' Create a new DataSet object.
                    Try
                        myConnection.Open()
                        da.Fill(childrenDataSet, "tblChildren")
                        Try
                            ' DoEvents lets the form repaint before the row loop runs.
                            Application.DoEvents()
                            For Each gr In GridEX1.GetRows
                                lngChildID = CLng(gr.Cells("ChildID").Value)
                                ' Grid rows whose ChildID has no match in Children are skipped.
                                myRows = childrenDataSet.Tables("tblChildren").Select("ID = " & lngChildID)
                                If myRows.Length > 0 Then
                                    myRows(0)("EstimatedCCBPercentage") = DecCheck(gr.Cells("EstimatedCCB").Value)
                                    myRows(0)("NominatedCCBHours") = DecCheck(gr.Cells("EstMaxHours").Value)
                                End If
                            Next
                        Catch autorunError As Exception
                            MsgBox(autorunError.Message, MsgBoxStyle.OkOnly, "Transferring Values")
                        End Try
                    Catch ex As Exception
                        ' A failure opening or filling only shows a message, and execution still
                        ' goes on to the save block below.
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Opening Childrens Table")
                    End Try
                    Try
                        ' GetChanges returns only the modified rows, or Nothing when none changed,
                        ' so unchanged children are not sent.
                        Dim ds2 As DataSet = childrenDataSet.GetChanges
                        If ds2 IsNot Nothing Then
                            da.Update(ds2, "tblChildren")
                            ds2.Dispose()
                        End If
                        ' AcceptChanges marks the in-memory rows unchanged once the update has
                        ' gone through.
                        childrenDataSet.Tables("tblChildren").AcceptChanges()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Saving Changes")
                        ' Returning here skips hiding Save, leaving it visible so the user can try
                        ' again.
                        Return
                    End Try
                End Using
            End Using
        End Using
        butSave.Visible = False
    End Sub

    ''' <summary>
    ''' Applies the same 1Child, 2Children, 3Children precedence as the row button, but to every row
    ''' of the table; a row with no positive claim gets 0 rather than DBNull, and hours fall back to
    ''' 0. Nothing reaches the database until Save is clicked.
    ''' </summary>
    Private Sub butUpdateAll_Click(sender As Object, e As EventArgs) Handles butUpdateAll.Click
        butSave.Visible = True
        Dim dr As DataRow
        For Each dr In dtGridDataTable.Rows
            If DecCheck(dr("1Child")) > 0 Then
                dr("EstimatedCCB") = DecCheck(dr("1Child"))
            Else
                If DecCheck(dr("2Children")) > 0 Then
                    dr("EstimatedCCB") = DecCheck(dr("2Children"))
                Else
                    If DecCheck(dr("3Children")) > 0 Then
                        dr("EstimatedCCB") = DecCheck(dr("3Children"))
                    Else
                        dr("EstimatedCCB") = 0
                    End If
                End If
            End If
            dr("EstMaxHours") = DecCheck(dr("GovMaxHours"))
            If DecCheck(dr("EstMaxHours")) = 0 Then
                dr("EstMaxHours") = 0
            End If
        Next
    End Sub


    Private Sub GridEX1_FormattingRow(sender As Object, e As RowLoadEventArgs) Handles GridEX1.FormattingRow
        ' A row turns yellow when any positive claimed percentage differs from its estimate, e.g.
        ' 1Child 50 with EstimatedCCB 45; once the estimate is 50 the row stays unstyled. The
        ' RowStyle check means only the first mismatch creates the style.
        Dim EstPercent As Decimal = DecCheck(e.Row.Cells("EstimatedCCB").Value)
        If DecCheck(e.Row.Cells("1Child").Value) > 0 AndAlso EstPercent <> e.Row.Cells("1Child").Value Then
            If e.Row.RowStyle Is Nothing Then
                e.Row.RowStyle = New GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.Yellow
            End If
        End If
        If DecCheck(e.Row.Cells("2Children").Value) > 0 AndAlso EstPercent <> e.Row.Cells("2Children").Value Then
            If e.Row.RowStyle Is Nothing Then
                e.Row.RowStyle = New GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.Yellow
            End If
        End If
        If DecCheck(e.Row.Cells("3Children").Value) > 0 AndAlso EstPercent <> e.Row.Cells("3Children").Value Then
            If e.Row.RowStyle Is Nothing Then
                e.Row.RowStyle = New GridEXFormatStyle
                e.Row.RowStyle.BackColor = Color.Yellow
            End If
        End If
        ' For children without attendance only the Attended cell is shaded gray, not the whole
        ' row.
        If e.Row.Cells("Attended").Value = "N" Then
            Dim fs As New GridEXFormatStyle
            fs.BackColor = Color.LightGray
            e.Row.Cells("Attended").FormatStyle = fs
        End If
    End Sub

End Class
