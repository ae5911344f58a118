' Builds and shows a state-funding report for a range of year-weeks, grouped either by child or by
' week. The print handler queries the funding transactions, then walks the ordered rows and folds
' consecutive rows with the same ReportBy value into one summary row with three totals. The
' summary table feeds a Crystal report, whose header formulas are filled from the form before the
' viewer opens modally. A separate button runs the amount validation.
Imports CrystalDecisions.CrystalReports.Engine
Imports EVNEFEN.KIDVars

Partial Public Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        ' Report object bound below to the summary table, not to the raw query rows.
        Dim rptStateFunding As ReportDocument = New crtStateFunding
        ' Stays empty, so the {2} slot in both queries adds no extra filter.
        Dim strOrderBy As String = ""

        Dim strSQLRep As String
        ' Both queries return the same columns; only the ReportBy value and sort order differ. The
        ' sort is what the grouping loop depends on, since it only spots a change between
        ' consecutive rows.
        If rbPrintByChild.Checked Then
            strSQLRep = String.Format("SELECT   Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ReportBy, Name,  Amount as StateFundingAmount , Children.StartStrong, Children.StartStrong3Years
                       FROM     (AccountTransactions 
                       inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) 
                       inner Join Classifications on AccountTransactions.EntryGuid = Classifications.ClassificationsGuid                       
                       Where     AccountTransactions.YearWeek BETWEEN '{0}' 
                                 and '{1}' {2} and EntryType = 17 
                       Order By Children.Surname, Children.FirstName, YearWeek ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtStartYW.Text), MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtEndYW.Text), strOrderBy)

        ElseIf rbPrintByWeek.Checked Then
            strSQLRep = String.Format("SELECT   YearWeek as ReportBy, Name,  Amount as StateFundingAmount , Children.StartStrong, Children.StartStrong3Years
                       FROM     (AccountTransactions 
                       inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) 
                       inner Join Classifications on AccountTransactions.EntryGuid = Classifications.ClassificationsGuid                       
                       Where     AccountTransactions.YearWeek BETWEEN '{0}' 
                                 and '{1}' {2} and EntryType = 17 
                       Order By  YearWeek ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtStartYW.Text), MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtEndYW.Text), strOrderBy)

        Else
            ' Reached when neither option is selected; nothing is queried or shown.
            MsgBox("Please select by Child or Week", MsgBoxStyle.OkOnly, "Opps")
            Exit Sub
        End If
        Dim rptDS As DataSet = New DataSet
        Dim dtSS As DataTable = Vars.gblDBConnector.GetDataTable(strSQLRep)
        ' Names the raw table so it does not clash with the summary table in the same DataSet.
        dtSS.TableName = "dtStartStrong"
        rptDS.Tables.Add(dtSS)

        ' FundingAmount4 and FundingAmount5 are declared but never given values here.
        Dim dtStateFunding = New DataTable
        dtStateFunding.Columns.Add("ReportBy", GetType(String))
        dtStateFunding.Columns.Add("FundingAmount1", GetType(Decimal))
        dtStateFunding.Columns.Add("FundingAmount2", GetType(Decimal))
        dtStateFunding.Columns.Add("FundingAmount3", GetType(Decimal))
        dtStateFunding.Columns.Add("FundingAmount4", GetType(Decimal))
        dtStateFunding.Columns.Add("FundingAmount5", GetType(Decimal))

        Dim strReportBySubGroup1 As String = "" 'used to find when ReportBy changes to formulate a new row in the data source
        Dim strFundingHeading1 As String = "3+ Years"
        Dim strFundingHeading2 As String = "4+ Years"
        Dim strFundingHeading3 As String = "Previous"
        Dim strFundingHeading4 As String = ""
        Dim row3 As DataRow

        Dim StartStrongThreeYears As Decimal = 0.0
        Dim StartStrongFourYears As Decimal = 0.0
        Dim StartStrongPrevious As Decimal = 0.0
        ' Worked example: rows (A, 3 years, 100), (A, neither flag, 50), (B, 4 years, 200) give
        ' summary rows A = 100, 0, 50 and B = 0, 200, 0.
        For Each itm In dtSS.Rows

            ' When ReportBy changes, the totals gathered so far belong to the previous group, so
            ' they are written out before the new group starts.
            If Not itm("ReportBy").ToString = strReportBySubGroup1 Then
                'test to see if not the first row, then Add the last row of the data collected for the previous ReportBy
                If Not IsNothing(row3) AndAlso row3.RowState <> DataRowState.Added Then
                    row3("ReportBy") = strReportBySubGroup1
                    row3("FundingAmount1") = StartStrongThreeYears
                    row3("FundingAmount2") = StartStrongFourYears
                    row3("FundingAmount3") = StartStrongPrevious
                    dtStateFunding.Rows.Add(row3)
                    ' Totals are reset only after a group is written. Before the first change they
                    ' are still zero.
                    StartStrongThreeYears = 0
                    StartStrongFourYears = 0
                    StartStrongPrevious = 0
                End If
                'Change of ReportBy new row
                row3 = dtStateFunding.NewRow
                row3("ReportBy") = itm("ReportBy")
                strReportBySubGroup1 = itm("ReportBy")
            End If
            ' The flags are checked independently, so a row with both flags set adds its amount to
            ' both the 3+ and 4+ totals.
            If BoolCheck(itm("StartStrong3Years")) Then StartStrongThreeYears += DecCheck(itm("StateFundingAmount"))
            If BoolCheck(itm("StartStrong")) Then StartStrongFourYears += DecCheck(itm("StateFundingAmount"))
            ' Rows with neither flag set count as Previous funding.
            If Not BoolCheck(itm("StartStrong")) And Not BoolCheck(itm("StartStrong3Years")) Then StartStrongPrevious += DecCheck(itm("StateFundingAmount"))
            strReportBySubGroup1 = itm("ReportBy").ToString
        Next

        ' Add last line to table
        If Not IsNothing(row3) AndAlso row3.RowState <> DataRowState.Added Then
            row3 = dtStateFunding.NewRow
            row3("ReportBy") = strReportBySubGroup1
            row3("FundingAmount1") = StartStrongThreeYears
            row3("FundingAmount2") = StartStrongFourYears
            row3("FundingAmount3") = StartStrongPrevious
            dtStateFunding.Rows.Add(row3)
        End If

        rptDS.Tables.Add(dtStateFunding)

        rptStateFunding.SetDataSource(dtStateFunding)
        ' Each formula value is wrapped in single quotes so the report treats it as a string
        ' literal.
        rptStateFunding.DataDefinition.FormulaFields.Item("FromWeek").Text = "'From: " + txtStartYW.Text + "  " + lblStartDate.Text + "'"
        rptStateFunding.DataDefinition.FormulaFields.Item("ToWeek").Text = "'To:     " + txtEndYW.Text + "   " + lblEndDate.Text + "'"
        ' Apostrophes are stripped so the centre name cannot close the quoted literal early.
        rptStateFunding.DataDefinition.FormulaFields.Item("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "") + "'"
        rptStateFunding.DataDefinition.FormulaFields.Item("FundingHeading1").Text = "'" + strFundingHeading1.Replace("'", "") + "'"
        rptStateFunding.DataDefinition.FormulaFields.Item("FundingHeading2").Text = "'" + strFundingHeading2.Replace("'", "") + "'"
        rptStateFunding.DataDefinition.FormulaFields.Item("FundingHeading3").Text = "'" + strFundingHeading3.Replace("'", "") + "'"
        rptStateFunding.DataDefinition.FormulaFields.Item("FundingHeading4").Text = "'" + strFundingHeading4.Replace("'", "") + "'"

        Dim frmStateFunding As frmReportsViewer
        frmStateFunding = New frmReportsViewer(rptStateFunding, "State Funding Allocations")
        frmStateFunding.ShowDialog()

    End Sub

    ''' <summary>
    ''' Printing does not call this check, so it has to be run from its own button.
    ''' </summary>
    Private Sub butValidate_Click(sender As Object, e As EventArgs) Handles butValidate.Click
        ValidateSSAmounts()

    End Sub

End Class
