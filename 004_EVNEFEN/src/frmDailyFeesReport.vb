' Lets the user choose a week range or a date range, then queries fee transactions for that range
' and shows them in a Crystal report. Toggling either radio button runs sortOrderChanged, which
' relabels the two text boxes and fills them with a default range. butPrintReport_Click builds one
' WHERE clause from three string fragments and fills dsDailyFees through the global connector. It
' then passes the dataset to the week report or the date report and shows that report modally.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmDailyFeesReport
    ''' <summary>
    ''' Bound to both radio buttons, so it runs for the one being unchecked as well as the one being
    ''' checked. Because sortOrderChanged reads the current state, repeated calls set the same
    ''' values.
    ''' </summary>
    Private Sub rdoWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rdoOrderByWeek.CheckedChanged, rdoOrderByDate.CheckedChanged
        sortOrderChanged()
    End Sub

    Private Sub sortOrderChanged()
        ''==============================================================================================================
        If rdoOrderByWeek.Checked Then
            lblStart.Text = "Start Week"
            lblEnd.Text = "End Week"
            ' Both boxes start on the single year-week that GetPreviousYW returns for the centre's
            ' current year-week, which gives a one-week range.
            txtStart.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
            txtEnd.Text = txtStart.Text
            Return
        End If

        ''==============================================================================================================
        If rdoOrderByDate.Checked Then
            lblStart.Text = "Start Date"
            lblEnd.Text = "End Date"

            ' DayOfWeek counts Sunday as 0, so Sunday needs its own case to reach the Monday six
            ' days back.
            If Today.DayOfWeek = DayOfWeek.Sunday Then
                txtStart.Text = Today.AddDays(-6)
            Else
                ' Subtracting DayOfWeek - 1 days lands on Monday; on a Wednesday (3), that is
                ' Today minus 2.
                txtStart.Text = Today.AddDays((Today.DayOfWeek - 1) * -1)
            End If

            If Today.DayOfWeek = DayOfWeek.Sunday Then
                txtEnd.Text = Today
            Else
                ' Adding 7 - DayOfWeek reaches the coming Sunday; a Wednesday gives Today plus 4,
                ' so the default range is the Monday-to-Sunday week that holds today.
                txtEnd.Text = Today.AddDays(7 - Today.DayOfWeek)
            End If
            Return
        End If
    End Sub

    Private Sub butPrintReport_Click(sender As Object, e As EventArgs) Handles butPrintReport.Click
        ''==============================================================================================================
        Dim str As String
        Dim ds As New dsDailyFees
        ' Every query starts its WHERE clause with this condition, which is why each of the other
        ' fragments begins with And.
        Dim payType As String = "  EntryType = 2 "
        Dim additionalFields As String = ""
        Dim selectionString As String = ""
        '=================================================================================================================
        ' Find out which checkboxes are checked
        '=================================================================================================================

        If chkExcursionFees.Checked Then
            additionalFields = " And AccountTransactions.ExcursionCost > 0 "
        End If
        If chkAdditionalFees.Checked Then
            additionalFields = " And AccountTransactions.AdditionalFeeAmount > 0 "
        End If
        ' Checked last so that, when both boxes are ticked, it overwrites either single filter
        ' with an OR of the two.
        If chkExcursionFees.Checked And chkAdditionalFees.Checked Then
            additionalFields = " And (AccountTransactions.ExcursionCost > 0  OR AccountTransactions.AdditionalFeeAmount > 0) "
        End If

        '=================================================================================================================
        ' PRINT REPORT BY WEEK 
        ''==============================================================================================================

        If rdoOrderByWeek.Checked Then
            ' Both ends are validated before any SQL is built; an invalid value shows a message
            ' and no query runs.
            If clsYearWeekDates.ValidYearWeek(txtStart.Text) And clsYearWeekDates.ValidYearWeek(txtEnd.Text) Then
                selectionString = " and YearWeek Between '" & Trim(txtStart.Text) & "' and '" & Trim(txtEnd.Text) & "'"
            Else
                MsgBox("Invalid Week Number", , "Try Again")
                Return
            End If

            str = " SELECT AccountTransactions.TransDate, concat_ws(' ',Surname, Firstname) AS ChildsName, AccountTransactions.YearWeek, " &
                "AccountTransactions.Amount as SessionFee, AccountTransactions.ExcursionCost as ExcursionFee, Classifications.Name as ExcursionName, " &
                "AccountTransactions.AdditionalFeeAmount as AdditionalFee, Classifications_1.Name as AdditionName  FROM   ((Children INNER JOIN AccountTransactions ON Children.ChildrenGUID = AccountTransactions.ChildGUID) LEFT JOIN Classifications ON AccountTransactions.ExcursionGuid = Classifications.ClassificationsGUID) LEFT JOIN Classifications AS Classifications_1 ON AccountTransactions.AdditionalFeeGuid = Classifications_1.ClassificationsGUID  WHERE  " &
                payType & additionalFields & selectionString &
                " ORDER  BY AccountTransactions.TransDate, Surname, Firstname "

            Vars.gblDBConnector.FillDataTable(ds.dtDailyFees, str)
            Dim report As New crtDailyFeesByYearWeek
            ' The centre name becomes a quoted formula string literal, with each single quote
            ' doubled so a name containing an apostrophe stays one literal.
            report.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
            report.SetDataSource(ds)
            Dim viewer As New frmReportsViewer(report, "Daily Fees Report")
            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user has
            ' finished with the report.
            viewer.ShowDialog()
            viewer.Dispose()
            Return
        End If

        '=================================================================================================================
        ' PRINT REPORT BY DATE 
        ''==============================================================================================================

        If IsDate(txtStart.Text) And IsDate(txtEnd.Text) Then
            ' Reached whenever the week option is unchecked. Both boxes must parse as dates, and
            ' each passes through DateCheck and SqlDate before going into the Between clause,
            ' which includes both ends.
            selectionString = " and Transdate Between " & SqlDate(DateCheck(txtStart.Text)) & " and " & SqlDate(DateCheck(txtEnd.Text))
        Else
            MsgBox("Invalid Date ", , "Try Again")
            Return
        End If

        str = " SELECT AccountTransactions.TransDate, concat_ws(' ',Surname, Firstname) AS ChildsName, AccountTransactions.YearWeek, " &
            "AccountTransactions.Amount as SessionFee, AccountTransactions.ExcursionCost as ExcursionFee, Classifications.Name as ExcursionName, " &
            "AccountTransactions.AdditionalFeeAmount as AdditionalFee, Classifications_1.Name as AdditionName  FROM   ((Children INNER JOIN AccountTransactions ON Children.ChildrenGUID = AccountTransactions.ChildGUID) LEFT JOIN Classifications ON AccountTransactions.ExcursionGuid = Classifications.ClassificationsGUID) LEFT JOIN Classifications AS Classifications_1 ON AccountTransactions.AdditionalFeeGuid = Classifications_1.ClassificationsGUID  WHERE  " &
            payType & additionalFields & selectionString &
            " ORDER  BY AccountTransactions.TransDate, Surname, Firstname "

        ' The query is the same as in the week path except for the selectionString range, and it
        ' feeds the date-based report.
        Vars.gblDBConnector.FillDataTable(ds.dtDailyFees, str)
        Dim report1 As New crtDailyFeesByDate
        report1.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        report1.SetDataSource(ds)
        Dim viewer1 As New frmReportsViewer(report1, "Daily Fees Report")
        viewer1.ShowDialog()
        viewer1.Dispose()
    End Sub

End Class
