' Builds a per-child grid of weekly entry-type-17 transaction amounts and keeps the week-range
' date labels in step with the two week-number text boxes. RefreshDataGrid reads two grouped query
' results over the same BetweenRange filter. It folds each child's weekly amounts into one row
' with 14 week slots and a total, and fills the matching preschool-hour columns from the second
' result. Rows whose total is not positive are dropped. The table is then bound to GridEX1, and
' the red-box message and allocate button are shown exactly when some matched preschool-hour
' figure is zero. One TextChanged handler serves both week boxes, turning a four-character week
' code into a Monday date for the start label, or that Monday plus six days for the end label.
Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    Private Sub RefreshDataGrid()
        ' The schema is fixed: a row counter and a name, then 14 amount slots and ChildTotal, then
        ' 14 matching _PSH hour slots and ChildGuid. Week columns are cyclic slots chosen in the
        ' Select Case below, not absolute week numbers.
        Dim dtb As New DataTable
        dtb.Columns.Add("RowCounter", GetType(Integer))
        dtb.Columns.Add("ChildsFullName", GetType(String))
        dtb.Columns.Add("Week1", GetType(Decimal))
        dtb.Columns.Add("Week2", GetType(Decimal))
        dtb.Columns.Add("Week3", GetType(Decimal))
        dtb.Columns.Add("Week4", GetType(Decimal))
        dtb.Columns.Add("Week5", GetType(Decimal))
        dtb.Columns.Add("Week6", GetType(Decimal))
        dtb.Columns.Add("Week7", GetType(Decimal))
        dtb.Columns.Add("Week8", GetType(Decimal))
        dtb.Columns.Add("Week9", GetType(Decimal))
        dtb.Columns.Add("Week10", GetType(Decimal))
        dtb.Columns.Add("Week11", GetType(Decimal))
        dtb.Columns.Add("Week12", GetType(Decimal))
        dtb.Columns.Add("Week13", GetType(Decimal))
        dtb.Columns.Add("Week14", GetType(Decimal))
        dtb.Columns.Add("ChildTotal", GetType(Decimal))
        dtb.Columns.Add("Week1_PSH", GetType(Decimal))
        dtb.Columns.Add("Week2_PSH", GetType(Decimal))
        dtb.Columns.Add("Week3_PSH", GetType(Decimal))
        dtb.Columns.Add("Week4_PSH", GetType(Decimal))
        dtb.Columns.Add("Week5_PSH", GetType(Decimal))
        dtb.Columns.Add("Week6_PSH", GetType(Decimal))
        dtb.Columns.Add("Week7_PSH", GetType(Decimal))
        dtb.Columns.Add("Week8_PSH", GetType(Decimal))
        dtb.Columns.Add("Week9_PSH", GetType(Decimal))
        dtb.Columns.Add("Week10_PSH", GetType(Decimal))
        dtb.Columns.Add("Week11_PSH", GetType(Decimal))
        dtb.Columns.Add("Week12_PSH", GetType(Decimal))
        dtb.Columns.Add("Week13_PSH", GetType(Decimal))
        dtb.Columns.Add("Week14_PSH", GetType(Decimal))
        dtb.Columns.Add("ChildGuid", GetType(String))

        ' ChildGuid and ChildsFullName hold the key of the row being built. Because they start
        ' blank, the first data row always counts as a change of child.
        Dim ChildGuid As String = ""
        Dim ChildsFullName As String = ""
        Dim ChildTotal As Decimal = 0
        Dim dbrow As DataRow
        ' This counter goes up for every row started, including rows later dropped for a
        ' non-positive total, so RowCounter values in the grid can skip numbers.
        Dim NewRowCtr As Integer = 0
        Dim DTBPresLookUp As DataTable

        'Data Routines
        Dim DTBlook As DataTable = gblDBConnector.GetDataTable(String.Format("SELECT Children.ChildrenGuid, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, YearWeek, Sum(Amount) as Amount " & _
                "                From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid " & _
                "where EntryType = 17 and {0} " & _
                "group by ChildrenGuid, ChildsFullName, YearWeek " & _
                "Order By Children.Surname, Children.Firstname, Children.ChildrenGuid", BetweenRange))

        ' The amount query above sums Amount per child guid, name and YearWeek, sorted so each
        ' child's weeks arrive together. This one sums PreSchoolHours of entry-type-2 transactions
        ' per full name and YearWeek. It has no guid, so hours are matched by name, and children
        ' with identical names share them.
        DTBPresLookUp = gblDBConnector.GetDataTable(String.Format("SELECT Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, YearWeek, Sum(PreSchoolHours) as PreSchoolHours " & _
         "From AccountTransactions inner Join Children on AccountTransactions.ChildGuid = Children.ChildrenGuid " & _
         "where EntryType = 2 and {0} group by ChildsFullName, YearWeek", BetweenRange))

        ' This is one flag for the whole grid. It turns true once any matched PSH is zero, and a
        ' week with no hours row never sets it.
        Dim AtleastOneChildHasEmptyPSH As Boolean = False
        Dim PSH As Decimal = 0
        Dim IsRedBox As Boolean = False

        ' The loop relies on the sort order: a child's row is complete as soon as the name or guid
        ' changes.
        For Each row In DTBlook.Rows
            ' Put all the Child Transactions on the one row
            If ChildsFullName <> row.Item("ChildsFullName") OrElse ChildGuid <> row.Item("ChildrenGuid").ToString Then
                ' This is false only on the first data row, before any dbrow exists. Otherwise the
                ' previous child's row is finalised here.
                If ChildsFullName > "" Then 'New record has a different Child name but it is not the first one.
                    'Write completed dbrow to DataTable
                    dbrow("ChildTotal") = ChildTotal
                    ' A child whose amounts sum to zero or less is left out of the grid. In that
                    ' case the delete removes every EntryType 17 transaction with Amount 0 in the
                    ' table, for all children, not just this one.
                    If ChildTotal > 0 Then
                        ChildTotal = 0
                        dtb.Rows.Add(dbrow) 'Add Completed to last Record
                    Else
                        gblDBConnector.ExecuteNonQuery(" Delete FROM AccountTransactions where EntryType = 17 And Amount = 0")
                        ChildTotal = 0
                    End If
                End If
                'Initialise New ChildsFullName Row
                dbrow = dtb.NewRow()
                ' The row gets its counter when it is created, not when it is added.
                NewRowCtr += 1
                dbrow("RowCounter") = NewRowCtr
            End If
            ' These are rewritten on every data row, but within one child the values are the same,
            ' so the result is unchanged.
            ChildGuid = row.Item("ChildrenGuid")
            ChildsFullName = row.Item("ChildsFullName")
            dbrow("ChildsFullName") = ChildsFullName
            dbrow("ChildGuid") = ChildGuid

            ' Dont forget to put this amount in Position
            Dim APos As Integer = CInt(Mid(row.Item("YearWeek"), 3, 2)) ' Hack until I break the nut of passing a row value to a calculated field

            ' APos is characters 3 and 4 of YearWeek. Weeks fold onto 13 slots, slot = ((week - 1)
            ' Mod 13) + 1. For example, week 15 gives 14 Mod 13 + 1 = 2, so Week2, and week 40
            ' gives Week1. If the range covers two weeks landing in one slot, the one processed
            ' later overwrites the cell.
            Select Case APos
                Case 1, 14, 27, 40
                    dbrow("Week1") = DecCheck(row.Item("Amount"))
                    ' The lookup finds the hours for the same week and name. Single quotes in the
                    ' name are doubled so the DataTable filter expression stays valid. Only the
                    ' first match is used. With no match, the _PSH cell stays DBNull.
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week1_PSH") = PSH
                        ' Or-ing with the previous value means the flag, once true, stays true for
                        ' the rest of the loop.
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                ' This case and the ones below repeat the Week1 pattern, each for its own slot and
                ' its own _PSH column.
                Case 2, 15, 28, 41
                    dbrow("Week2") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week2_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 3, 16, 29, 42
                    dbrow("Week3") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week3_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 4, 17, 30, 43
                    dbrow("Week4") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week4_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 5, 18, 31, 44
                    dbrow("Week5") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week5_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 6, 19, 32, 45
                    dbrow("Week6") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week6_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 7, 20, 33, 46
                    dbrow("Week7") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week7_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 8, 21, 34, 47
                    dbrow("Week8") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week8_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0

                        Exit For
                    Next
                Case 9, 22, 35, 48
                    dbrow("Week9") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week9_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 10, 23, 36, 49
                    dbrow("Week10") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week10_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 11, 24, 37, 50
                    dbrow("Week11") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week11_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 12, 25, 38, 51
                    dbrow("Week12") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week12_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                Case 13, 26, 39, 52
                    dbrow("Week13") = DecCheck(row.Item("Amount"))
                    For Each Arow As DataRow In DTBPresLookUp.Select(String.Format("YearWeek = '{0}' and ChildsFullName = '{1}' ", row.Item("YearWeek"), row.item("ChildsFullName").ToString.Replace("'", "''")))
                        PSH = DecCheck(Arow("PreSchoolHours"))
                        dbrow("Week13_PSH") = PSH
                        AtleastOneChildHasEmptyPSH = AtleastOneChildHasEmptyPSH Or PSH = 0
                        Exit For
                    Next
                ' Week 53 gets its own slot but no hours lookup, so Week14_PSH stays empty and
                ' never raises the flag.
                Case 53
                    dbrow("Week14") = DecCheck(row.Item("Amount"))
                ' Week values of 0 or above 53 store nothing in the row, but their amount still
                ' reaches ChildTotal below.
                Case Else
            End Select

            ' Every fetched amount is added here. ChildTotal can therefore exceed the visible
            ' cells when a slot was overwritten or the week fell into Case Else.
            ChildTotal += DecCheck(row.Item("Amount"))
        Next
        ' In a single-line If, both colon-separated statements depend on the condition. An empty
        ' result leaves ChildTotal at 0, so the never-created dbrow is not touched. A final child
        ' with a non-positive total is dropped without the delete run above.
        If ChildTotal > 0 Then dbrow("ChildTotal") = ChildTotal : dtb.Rows.Add(dbrow) ' write the last one
        ' Assigning a new table replaces whatever the grid showed before.
        GridEX1.DataSource = dtb
        ' The button and message share the flag, so they appear and hide together.
        lblRedBoxMessage.Visible = AtleastOneChildHasEmptyPSH
        butAllocatePSHours.Visible = AtleastOneChildHasEmptyPSH
    End Sub

    ''' <summary>
    ''' One handler serves both week boxes and tells them apart by the sender's Name. Both the Text
    ''' and Name members are reached through late binding on the Object sender.
    ''' </summary>
    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeekNo.TextChanged, txtToWeekNo.TextChanged
        Dim sWeekText As String = (sender.Text).ToString
        ' Only a four-character entry is interpreted; anything else clears the matching label.
        If sWeekText.Trim.Length = 4 Then
            If sender.name = "txtFromWeekNo" Then
                ' This is a string comparison. With four digits on both sides it follows numeric
                ' order, so "2212" is rejected. The rejection exits without clearing lblFromDate,
                ' so the old date stays.
                If sWeekText < "2301" Then MsgBox("I dont think so! - Start Week must be greater than 2301") : Exit Sub
            End If
            ' Both bounds are exclusive string comparisons: "0801" and "3152" themselves, or
            ' anything outside them, leave the label unchanged.
            If sWeekText > "0801" And sWeekText < "3152" Then
                Select Case sender.name
                    Case "txtFromWeekNo"
                        ' The start label shows the Monday of the entered week.
                        lblFromDate.Text = modDateRoutines.GetMondayDateFromYW(sWeekText)
                    Case "txtToWeekNo"
                        ' The end label shows that week's Monday plus six days, so the range
                        ' covers the whole entered week.
                        lblToDate.Text = DateAdd(DateInterval.Day, 6, modDateRoutines.GetMondayDateFromYW(sWeekText))
                End Select
            End If
        Else
            ' This runs while the user is still typing or has cleared the box, so a partial entry
            ' never leaves a stale date showing.
            Select Case sender.name
                Case "txtFromWeekNo"
                    lblFromDate.Text = ""
                Case "txtToWeekNo"
                    lblToDate.Text = ""
            End Select
        End If
    End Sub

End Class
