' Builds enrolment advance payment reports in Crystal Reports for all rows, one year-week, one
' clearing number or one child, and OSHC centres can narrow them to one care-type approval ID.
' Each print routine fills a fresh dsCCMSPayments table through the table adapter on a
' gblConnectionString connection. It runs the rows through processPaymentsTable, sets the report's
' formula fields and opens frmReportsViewer. The radio handlers enable the matching input and load
' the clearing-number and child lists on first use, caching them in dsPay and dsChildren. Button1
' instead runs PrintAll2, which builds its rows with its own per-enrolment queries into
' dsPaymentsForReport.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmCCMSEnrolmentAdv
    ''' <summary>
    ''' Cached clearing-number list; it stays Nothing until the first successful load, and a failed
    ''' load sets it back to Nothing so the next check of the radio retries.
    ''' </summary>
    Dim dsPay As DataSet
    ''' <summary>
    ''' Cached child list with the same load-once, reset-on-failure rule as dsPay.
    ''' </summary>
    Dim dsChildren As DataSet

    ''' <summary>
    ''' Kept for the form's lifetime; PrintAll2 clears its tables and adds a newly built one on
    ''' every run.
    ''' </summary>
    Dim dsPaymentsForReport As New dsCCMSPayments

    ''' <summary>
    ''' Handles txtYearWeek despite its name. The message appears only past three characters, so a
    ''' week still being typed blanks the label without popping a box at each keystroke.
    ''' </summary>
    Private Sub txtWeekNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYearWeek.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = False Then

            If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblDates.Text = ""
            Exit Sub

        End If
        ' Shows the Monday of the week through Monday plus six days; the report routines copy this
        ' label into their WeekNumber formula.
        lblDates.Text = DateCheck(GetMondayDateFromYW(txtYearWeek.Text)) & " - " & DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)))
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        lblDates.Text = ""
        ' The care-type choice applies only to OSHC centres, and only approval IDs that are not
        ' blank get an entry.
        cmbTypeOfCare.Visible = clsCentreDetails.CentreType = TypeOfCentre.OSHC
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible

        If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then
            cmbTypeOfCare.Items.Add("Before")
        End If
        If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then
            cmbTypeOfCare.Items.Add("After")
        End If
        If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then
            cmbTypeOfCare.Items.Add("Vacational")
        End If

    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click

        ' The All checkbox takes priority over every radio and approval choice.
        If chkAll.Checked Then
            PrintAll()
            Exit Sub
        End If

        Dim vApprovalId As String = ""
        Dim vForText As String = "All"
        ' Any combo text other than Before, After or Vacational matches no case, so vApprovalId
        ' stays empty and the report is unfiltered and labelled All.
        If clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso cmbTypeOfCare.Text <> "All" Then
            Select Case cmbTypeOfCare.Text
                Case "Before"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC
                    vForText = "Before School Care"
                Case "After"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC
                    vForText = "After School Care"
                Case "Vacational"
                    vApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC
                    vForText = "Vacational Care"

            End Select
        End If
        ' Radios are tested in the order week, clearing number, child; if none is checked the
        ' click does nothing.
        If rdoWeekNumber.Checked Then
            PrintByWeekNumber(vApprovalId, vForText)
            Exit Sub

        End If

        If rdoClearingNumber.Checked Then
            ' The clearing-number report takes no approval filter.
            PrintByClearingNumber()
            Exit Sub

        End If

        If rdoChild.Checked Then
            PrintByChild(vApprovalId, vForText)
            Exit Sub

        End If


    End Sub

    ''' <summary>
    ''' Expects txtYearWeek to hold a week that ValidateYearWeek accepts; the range is recomputed
    ''' from it as Monday to Monday plus six days.
    ''' </summary>
    Private Sub PrintByWeekNumber(ByVal vApprovalId As String, ByVal vForText As String)

        Dim dsPayments As New dsCCMSPayments()
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter
            ta.Connection = sqlConn
            ' An empty approval ID selects the unfiltered adapter query; otherwise the query adds
            ' the approval ID as a fourth argument.
            If vApprovalId = "" Then
                ta.FillEnrolAdvByWeek(dsPayments.CCMSPayments, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)), DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text))))
            Else
                ta.FillEnrolAdvByWeekByApproval(dsPayments.CCMSPayments, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)), DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text))), vApprovalId)

            End If
        End Using

        ' Runs after the Using block has closed the connection, since the rows are already in
        ' memory.
        processPaymentsTable(dsPayments.CCMSPayments)

        Dim cryRpt As New crtCCMSPaymentsByWeek
        cryRpt.SetDataSource(dsPayments)
        ' Crystal formula strings are wrapped in single quotes, so apostrophes in the centre name
        ' are doubled to stay inside the literal.
        cryRpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        cryRpt.DataDefinition.FormulaFields("WeekNumber").Text = "'" + txtYearWeek.Text + "   (" + lblDates.Text + ")'"
        cryRpt.DataDefinition.FormulaFields("TypeOfCare").Text = "'" + vForText + "'"

        Dim frm As New frmReportsViewer(cryRpt, "CCMS Payments By Week")
        frm.Show()


    End Sub
    ''' <summary>
    ''' Fills every enrolment advance row with no date or approval filter and uses the by-week
    ''' layout with an empty TypeOfCare.
    ''' </summary>
    Private Sub PrintAll()

        Dim dsPayments As New dsCCMSPayments()
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter
            ta.Connection = sqlConn
            ta.FillEnrolAdv(dsPayments.CCMSPayments)
        End Using
        processPaymentsTable(dsPayments.CCMSPayments)
        Dim cryRpt As New crtCCMSPaymentsByWeek
        cryRpt.SetDataSource(dsPayments)
        cryRpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        cryRpt.DataDefinition.FormulaFields("WeekNumber").Text = "'For Week Number:  " + txtYearWeek.Text + "   (" + lblDates.Text + ")'"
        cryRpt.DataDefinition.FormulaFields("TypeOfCare").Text = "''"

        Dim frm As New frmReportsViewer(cryRpt, "CCMS Enrolment Advance")
        frm.Show()

    End Sub

    ''' <summary>
    ''' Builds the report in two steps. The first query totals GSTExclusiveAmount per enrolment,
    ''' approval and child for the two enrolment advance remittance descriptions. The second fetches
    ''' the payment rows for each enrolment that remains.
    ''' </summary>
    Private Sub PrintAll2()
        Dim dsPayments As New dsCCMSPayments()

        Dim sql As String = ""

        Dim DemoSQL As String = ""

        ' HAVING keeps only positive totals: amounts of 500 and -500 sum to 0 and drop the
        ' enrolment, while 500 and -300 give 200 and keep it.
        sql = " SELECT Sum(CCMSPayments.GSTExclusiveAmount) AS SumOfGSTExclusiveAmount, CCMSPayments.EnrolmentID, CCMSPayments.CCBApprovalId, Children.Surname " &
            " FROM (CCMSEnrolments INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID) INNER JOIN CCMSPayments ON CCMSEnrolments.FaCSIAEnrolmentID = CCMSPayments.EnrolmentID " &
            " WHERE (((CCMSPayments.RemittanceDescription)='Enrolment advance acquittal' Or (CCMSPayments.RemittanceDescription)='Enrolment advance payment')) " &
            " GROUP BY CCMSPayments.EnrolmentID, CCMSPayments.CCBApprovalId, Children.Surname, Children.Firstname " &
            " HAVING (((Sum(CCMSPayments.GSTExclusiveAmount))>0)) " &
            " ORDER BY Children.Surname, Children.Firstname "

        ' {0} takes the escaped enrolment ID. The LEFT JOINs keep a payment with no matching
        ' enrolment or child, and concat_ws then skips the null name parts.
        DemoSQL = " SELECT  concat_ws(' ',Children.Surname, Children.FirstName) AS ChildFullName, CCMSPayments.ID, CCMSPayments.ChgDate, CCMSPayments.ChgUser, CCMSPayments.TypeOfError, CCMSPayments.TransactionID, CCMSPayments.ReturnCode, CCMSPayments.ReturnError, CCMSPayments.ReturnMessage, CCMSPayments.LastPage, CCMSPayments.PaymentLineItemID, CCMSPayments.ClearingNumber, CCMSPayments.PayeeID, CCMSPayments.CCBApprovalId, CCMSPayments.DatePaid, CCMSPayments.FinancialYear, CCMSPayments.InvoiceNumber, CCMSPayments.OrganisationInvoiceNumber, CCMSPayments.PaymentType, CCMSPayments.RemittanceDescription, CCMSPayments.ProcessingDate, CCMSPayments.GSTExclusiveAmount, CCMSPayments.PaymentOrRefund, CCMSPayments.OffsetIndicator, CCMSPayments.EnrolmentID, Children.ID AS ChildID, Children.FamilyID " &
            " FROM (CCMSPayments LEFT JOIN CCMSEnrolments ON CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) LEFT JOIN Children ON CCMSEnrolments.ChildID = Children.ID " &
            " WHERE (((CCMSPayments.PaymentType)='CCB Enrolment Advance') AND ((CCMSPayments.PaymentOrRefund)='Payment') AND ((CCMSPayments.EnrolmentID)= '{0}' ))  "

        Dim resultCrossTab As DataTable = Vars.gblDBConnector.GetDataTable(sql)

        'Now need a new table that has similar structure to dsPayments table - as we are not going to use a copy of dsPayments 
        Dim destDataTable As New dsCCMSPayments.CCMSPaymentsDataTable

        ' Issues one detail query per summary row.
        For Each srcDR As DataRow In resultCrossTab.Rows
            Dim enrolmentID As Object = srcDR.Item("EnrolmentID")
            Dim demoDetailsDataTable As DataTable = Vars.gblDBConnector.GetDataTable(String.Format(DemoSQL, EscapeSqlText(enrolmentID)))
            ' Enrolments with no matching Payment row add nothing; when several match, only the
            ' first returned row is used, and the query sets no order.
            If demoDetailsDataTable.Rows.Count > 0 Then
                Dim demoDetailsDataRow As DataRow = demoDetailsDataTable.Rows(0)
                Dim destDR As DataRow = destDataTable.NewRow()
                'Set the structure
                destDR.Item("ChildFullName") = demoDetailsDataRow.Item("ChildFullName")
                destDR.Item("DatePaid") = demoDetailsDataRow.Item("DatePaid")
                destDR.Item("PaymentType") = demoDetailsDataRow.Item("PaymentType")
                destDR.Item("RemittanceDescription") = demoDetailsDataRow.Item("RemittanceDescription")
                destDR.Item("ClearingNumber") = demoDetailsDataRow.Item("ClearingNumber")
                ' Prefixes the payment type as processPaymentsTable does, but takes the approval
                ' ID from the summary row.
                If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                    If srcDR.Item("CCBApprovalId") = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                        destDR.Item("PaymentType") = "BSC - " & demoDetailsDataRow.Item("PaymentType")
                    ElseIf srcDR.Item("CCBApprovalId") = clsCentreDetails.ServiceCCBApprovalIDASC Then
                        destDR.Item("PaymentType") = "ASC - " & demoDetailsDataRow.Item("PaymentType")
                    ElseIf srcDR.Item("CCBApprovalId") = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                        destDR.Item("PaymentType") = "VAC - " & demoDetailsDataRow.Item("PaymentType")
                    End If
                End If

                ' Copies the single payment row's amount, not the positive total from the first
                ' query.
                destDR.Item("PaymentAmt") = demoDetailsDataRow.Item("GSTExclusiveAmount")

                destDataTable.Rows.Add(destDR)
            End If

        Next


        ' destDataTable is the typed payments table type, so the report sees the same schema it
        ' gets from the other routines.
        dsPaymentsForReport.Tables.Clear()
        dsPaymentsForReport.Tables.Add(destDataTable)

        Dim cryRpt As New crtCCMSPaymentsByWeek
        cryRpt.SetDataSource(dsPaymentsForReport)
        cryRpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        cryRpt.DataDefinition.FormulaFields("WeekNumber").Text = "'All Enrolment Advance Payments - by Date Created'"
        cryRpt.DataDefinition.FormulaFields("TypeOfCare").Text = "'All '"

        Dim frm As New frmReportsViewer(cryRpt, "CCMS Enrolment Advance")
        frm.Show()
    End Sub
    ''' <summary>
    ''' Uses the combo's displayed clearing number as the filter and as the report heading.
    ''' </summary>
    Private Sub PrintByClearingNumber()

        Dim dsPayments As New dsCCMSPayments()
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter
            ta.Connection = sqlConn
            ta.FillEnrolAdvByClearingNumber(dsPayments.CCMSPayments, cmbClearingNumbers.Text)
        End Using

        processPaymentsTable(dsPayments.CCMSPayments)

        Dim cryRpt As New crtCCMSPaymentsByClearing
        cryRpt.SetDataSource(dsPayments)
        cryRpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
        cryRpt.DataDefinition.FormulaFields("ClearingNumber").Text = "'" + cmbClearingNumbers.Text + "'"
        Dim frm As New frmReportsViewer(cryRpt, "CCMS Payments By Clearing Number")
        frm.Show()


    End Sub
    ''' <summary>
    ''' MinValue and MaxValue make the date arguments cover every date, so the child and the
    ''' optional approval ID are the only filters.
    ''' </summary>
    Private Sub PrintByChild(ByVal vApprovalId As String, ByVal vForText As String)

        Dim dsPayments As New dsCCMSPayments()
        Dim vDate1 As Date = Date.MinValue
        Dim vDate2 As Date = Date.MaxValue
        Using sqlConn As New MySqlConnection(gblConnectionString)
            Dim ta As New dsCCMSPaymentsTableAdapters.CCMSPaymentsTableAdapter
            ta.Connection = sqlConn
            If vApprovalId = "" Then
                ' SelectedValue is the child ID set by ValueMember in rdoChild_CheckedChanged, so
                ' the child list must have loaded.
                ta.FillEnrolAdvByChildID(dsPayments.CCMSPayments, cmbChild.SelectedValue, vDate1, vDate2)
            Else
                ta.FillEnrolAdvByChildIDByApproval(dsPayments.CCMSPayments, cmbChild.SelectedValue, vDate1, vDate2, vApprovalId)

            End If
        End Using


        processPaymentsTable(dsPayments.CCMSPayments)

        Dim cryRpt As New crtCCMSPaymentsByChild
        cryRpt.SetDataSource(dsPayments)
        cryRpt.DataDefinition.FormulaFields("CenterName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"

        ' The by-child report gets an empty WeekNumber heading.
        Dim vWeekNumberText = ""

        cryRpt.DataDefinition.FormulaFields("WeekNumber").Text = "'" + vWeekNumberText + "'"
        cryRpt.DataDefinition.FormulaFields("TypeOfCare").Text = "'" + vForText + "'"


        ' Doubles apostrophes in the child name for the same reason as the centre name.
        cryRpt.DataDefinition.FormulaFields("ChildName").Text = "'" + cmbChild.Text.Replace("'", "''") + "'"

        Dim frm As New frmReportsViewer(cryRpt, "CCMS Payments By Child")
        frm.Show()


    End Sub

    ''' <summary>
    ''' Adjusts each row in place in three ways. For OSHC centres it prefixes PaymentType with the
    ''' matching care type and leaves it unchanged if no approval ID matches. It derives WeekNumber
    ''' from WeekEnding, or sets it empty when WeekEnding is null. It puts the amount in the payment
    ''' or refund column. Each print routine fills a new dataset, so rows pass through once; a
    ''' second pass would add a second prefix.
    ''' </summary>
    Private Sub processPaymentsTable(ByVal payDataTable As dsCCMSPayments.CCMSPaymentsDataTable)
        For Each row As dsCCMSPayments.CCMSPaymentsRow In payDataTable
            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                If row.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC Then
                    row.PaymentType = "BSC - " & row.PaymentType
                ElseIf row.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC Then
                    row.PaymentType = "ASC - " & row.PaymentType
                ElseIf row.CCBApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC Then
                    row.PaymentType = "VAC - " & row.PaymentType
                End If
            End If

            If Not (row.IsWeekEndingNull) Then
                row.WeekNumber = clsYearWeekDates.GetYWFromDate(row.WeekEnding)
            Else
                row.WeekNumber = ""

            End If

            ' The case-insensitive match sends only PAYMENT to PaymentAmt; a Refund row of 120
            ' sets RefundAmt to 120 and leaves PaymentAmt untouched.
            If UCase(row.PaymentOrRefund) = "PAYMENT" Then
                row.PaymentAmt = row.GSTExclusiveAmount
            Else
                row.RefundAmt = row.GSTExclusiveAmount
            End If
        Next

    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when the radio is checked and when it is cleared, so the enabled
    ''' inputs and care-type visibility are updated in both directions.
    ''' </summary>
    Private Sub rdoClearingNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoClearingNumber.CheckedChanged
        toggleBoxes()
        cmbTypeOfCare.Visible = (clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso (Not (rdoClearingNumber.Checked)))
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible
        If rdoClearingNumber.Checked Then


            If IsNothing(dsPay) Then
                Dim connectionString As String
                connectionString = gblConnectionString
                Try
                    ' Distinct pairs of DatePaid and ClearingNumber, newest first, so a clearing
                    ' number paid on two dates is listed twice.
                    Dim sqlSelect As String = " SELECT distinct DatePaid, CCMSPayments.ClearingNumber FROM CCMSPayments where ClearingNumber is not null and ClearingNumber <> '' Order By  DatePaid desc, ClearingNumber desc"
                    Using cmbSQLAdapter As New MySqlDataAdapter(sqlSelect, New MySqlConnection(connectionString))

                        dsPay = New DataSet("ClearingNumber")
                        Dim dtCmb As New DataTable("ClearingNumbers")

                        dsPay.Tables.Add(dtCmb)
                        ' Fill opens the connection for the fill and closes it afterwards.
                        cmbSQLAdapter.Fill(dsPay, "ClearingNumbers")
                    End Using
                    cmbClearingNumbers.DataSource = dsPay.Tables("ClearingNumbers")
                    cmbClearingNumbers.DisplayMember = "ClearingNumber"
                Catch ex As Exception
                    dsPay = Nothing
                    MsgBox(ex.Message, vbOKOnly, "Error Reading From Payments Table")
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each row of a copy of the table, reads the summed CCB Enrolment Advance amount of that
    ''' row's enrolment into balanceAmount.
    ''' </summary>
    Private Sub RemoveZeroBalances(ByVal payDataTable As dsCCMSPayments.CCMSPaymentsDataTable)

        Dim dt As DataTable = payDataTable.CopyToDataTable
        For Each row As DataRow In dt.Rows
            Dim EnrolmentId As String = row.Item("EnrolmentID")
            ' HAVING filters on the grouped columns, so the sum covers only that enrolment's
            ' advance rows.
            Dim sql As String = "SELECT Sum(CCMSPayments.GSTExclusiveAmount) AS SumOfGSTExclusiveAmount " &
               " FROM CCMSPayments " &
               " GROUP BY CCMSPayments.EnrolmentID, CCMSPayments.PaymentType " &
               " HAVING CCMSPayments.EnrolmentID = '" & EscapeSqlText(row.Item("EnrolmentID")) & "' And CCMSPayments.PaymentType = 'CCB Enrolment Advance'"

            Dim balanceAmount As Decimal = Vars.gblDBConnector.GetSQLValue(sql)


        Next
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted MySQL string; for
    ''' example it's becomes it''s and a\b becomes a\\b.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Enables only the input that belongs to the checked radio.
    ''' </summary>
    Private Sub toggleBoxes()
        txtYearWeek.Enabled = rdoWeekNumber.Checked
        cmbClearingNumbers.Enabled = rdoClearingNumber.Checked
        cmbChild.Enabled = rdoChild.Checked
    End Sub

    Private Sub rdoChild_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoChild.CheckedChanged
        toggleBoxes()
        ' Applies the same visibility rule as the clearing-number handler, so whichever radio
        ' event fires last gives the same result.
        cmbTypeOfCare.Visible = (clsCentreDetails.CentreType = TypeOfCentre.OSHC AndAlso (Not (rdoClearingNumber.Checked)))
        lblTypeOfCare.Visible = cmbTypeOfCare.Visible

        If rdoChild.Checked Then

            If IsNothing(dsChildren) Then
                Dim connectionString As String
                connectionString = gblConnectionString
                Try
                    ' Lists only children marked Visible, sorted by surname then first name; ID
                    ' becomes the combo value passed to the by-child queries.
                    Dim sqlSelect As String = " SELECT ID,  concat_ws(' ',Children.Surname, Children.FirstName) as ChildFullName  FROM Children Where  Visible = True Order By  Surname, FirstName"
                    Using cmbSQLAdapter As New MySqlDataAdapter(sqlSelect, New MySqlConnection(connectionString))

                        dsChildren = New DataSet("Children")
                        Dim dtCmb As New DataTable("ChildrenTable")

                        dsChildren.Tables.Add(dtCmb)
                        cmbSQLAdapter.Fill(dsChildren, "ChildrenTable")
                    End Using
                    cmbChild.DataSource = dsChildren.Tables("ChildrenTable")
                    cmbChild.DisplayMember = "ChildFullName"
                    cmbChild.ValueMember = "ID"
                Catch ex As Exception
                    dsChildren = Nothing
                    MsgBox(ex.Message, vbOKOnly, "Error Reading From Children Table")
                End Try
            End If


        End If

    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' Disables the selection group while All is checked, matching btnReport's early PrintAll
        ' branch.
        GroupBox1.Enabled = Not (chkAll.Checked)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Runs PrintAll2 regardless of the radio, checkbox and care-type settings.
        PrintAll2()
    End Sub
End Class
