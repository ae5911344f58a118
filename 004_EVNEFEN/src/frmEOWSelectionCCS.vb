' Builds an end-of-week account report for children over a chosen range of year-week codes and
' shows it in a report viewer. On load, the start and end boxes both get the week before the
' centre's current week, and a combo box of accounting flags is filled from the List table.
' Changing either week box re-validates it and refreshes the date label beside it. The print
' button first builds the child list from the filters. For each child it reads an opening balance
' and summed account figures, derives a closing balance, and adds the row to a typed dataset
' unless a balance filter excludes it. That dataset is then bound to one of two Crystal layouts.
Imports VALLANOR.CCS.Client.Services.Interfaces
Imports DordaNia.Services

Public Class frmEOWSelectionCCS

    Private StartWeek As String
    Private EndWeek As String
    Private AccountingFlagGuid As String
    ''' <summary>
    ''' Runs on every keystroke, so the label is cleared while the code is incomplete or invalid.
    ''' </summary>
    Private Sub txtStartYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            ' The message is held back for short input, so it does not pop up while the user is
            ' still typing the first digits.
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        lblStartDate.Text = DateCheck(GetMondayDateFromYW(txtStartYW.Text))
    End Sub

    ''' <summary>
    ''' Mirrors the start-week handler, but the end label shows the last day of the week rather than
    ''' its Monday.
    ''' </summary>
    Private Sub txtEndYW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndYW.TextChanged
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        ' The end date is six days after that week's Monday, so the range takes in the whole final
        ' week.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    Private FormIsLoading = False
    Private Sub frmEOWSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Both week fields default to the week before the centre's current week, which is raised
        ' to at least "1827".
        StartWeek = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        ' Year-week codes are compared as strings here, so the ordering only holds while both
        ' values have the same number of digits.
        If StartWeek < "1827" Then
            StartWeek = "1827"
        End If
        EndWeek = StartWeek
        txtStartYW.Text = StartWeek
        txtEndYW.Text = EndWeek
        lblStartDate.Text = GetMondayDateFromYW(StartWeek)
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(EndWeek))
        'Load Accounts Flags
        Try
            FormIsLoading = True
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select ID, Name, ListGuid From List Where Type = 5 ")
            ' With no accounting flags in the list, the filter controls are hidden and printing
            ' runs without a flag filter.
            If dt.Rows.Count = 0 Then
                cmbAccountFlag.Visible = False
                lblFilter.Visible = False
            Else
                ' A blank row is inserted at index 0, so the combo opens on an empty choice. Its
                ' ListGuid is DBNull, which becomes an empty string at the SelectedValue read in
                ' the print handler and so means no flag filter.
                Dim dr As DataRow = dt.NewRow
                dt.Rows.InsertAt(dr, 0)
                cmbAccountFlag.DataSource = dt
                cmbAccountFlag.DisplayMember = "Name"
                cmbAccountFlag.ValueMember = "ListGuid"

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim ThisChildGuid As String
        StartWeek = txtStartYW.Text
        EndWeek = txtEndYW.Text
        Dim Padding As String = "***"
        Dim FilterString As String = ""
        AccountingFlagGuid = ""
        ' Both codes must pass validation; otherwise control falls through to the error message at
        ' the end of the method.
        If clsYearWeekDates.ValidateYearWeek(StartWeek) = True AndAlso clsYearWeekDates.ValidateYearWeek(EndWeek) = True Then
            ' Rejects a reversed range or a start before "1827", using the same string comparison
            ' as on load.
            If StartWeek > EndWeek Or StartWeek < "1827" Then
                MsgBox("Year Week Number", MsgBoxStyle.OkOnly, "Really?")
                Exit Sub
            End If
            ProgressBar1.Visible = True


            ' Interpolation turns Nothing or DBNull into an empty string, so an unbound or blank
            ' selection yields "".
            AccountingFlagGuid = $"{cmbAccountFlag.SelectedValue}"

            If chkShowDeletedChildren.Checked = False Then
                ' Unless deleted children are wanted, only rows marked visible are selected.
                ' GetBool supplies the database's literal for True.
                FilterString = " Where Visible = " & gblDBConnector.GetBool(True)
                ' Any non-empty flag GUID narrows the child list further. The filter is joined
                ' with "and" here, or starts its own "Where" in the other branch.
                If AccountingFlagGuid > "" Then
                    FilterString = FilterString & " and AccountingFlagGuid = '" & AccountingFlagGuid & "'"
                End If
            Else
                If AccountingFlagGuid > "" Then
                    FilterString = FilterString & " Where AccountingFlagGuid = '" & AccountingFlagGuid & "'"
                End If
            End If
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select ChildrenGuid,SurName,FirstName, Visible from Children  " & FilterString _
                                                                & " order by Surname,Firstname")
            ' The progress bar counts one step per child row.
            ProgressBar1.Maximum = dt.Rows.Count
            ProgressBar1.Value = 0
            Dim FullDS As New dsCCSFinancialReports
            Dim dr As DataRow

            FullDS.dtCentreDetails.Clear()
            ' The centre name is loaded into the dataset's centre table so the report can show it.
            gblDBConnector.FillDataTable(FullDS.dtCentreDetails, "select Name as CentreName from CentreDetails")

            Dim ExcludeZeros As Boolean = chkExcludeZeroBalance.Checked

            Dim DBConnection As IDbConnection = gblDBConnector.GetDBConnection()
            Try
                DBConnection.Open()
                For Each dr In dt.Rows
                    Dim drReport As dsCCSFinancialReports.dtEndOfWeekReportRow


                    ProgressBar1.Increment(1)
                    ThisChildGuid = dr("ChildrenGuid").ToString
                    clsYearWeekDates.AddToYearWeek(StartWeek, -1)
                    ' Gives the child's balance from all weeks before the start week: amount due,
                    ' minus payments and state funding, plus refunds.
                    Dim OpeningBalance As Decimal = DecCheck(gblDBConnector.GetSQLValue("Select SUM(AmountDue -  (AmountPaid + StateFundingAmount) + RefundGiven) As Balance From AccountSummary Where ChildGuid = '" & ThisChildGuid.ToString & "' and YearWeek < '" & StartWeek & "'"))
                    Dim ChildsName As String = UCase(dr("Surname").ToString) & " " & dr("Firstname").ToString
                    ' Children no longer visible are marked with the "***" prefix, which only
                    ' appears when deleted children are included.
                    If BoolCheck(dr("Visible")) = False Then ChildsName = Padding & ChildsName
                    lblProgress.Text = ChildsName
                    ' Lets the form repaint the progress label and bar during this long loop on
                    ' the UI thread.
                    Application.DoEvents()

                    Dim SQLFromString = " SELECT  AccountSummary.ChildGUID," & _
                            "  Sum(AccountSummary.WeeklyFee)          AS SumOfWeeklyFee," & _
                            "  Sum(AccountSummary.CCSAmount)          AS SumOfCCSAmount," & _
                            "  Sum(AccountSummary.SurchargesCCSYes)   AS SumOfSurchargesCCSYes," & _
                            "  Sum(AccountSummary.SurchargesCCSNo)    AS SumOfSurchargesCCSNo," & _
                            "  Sum(AccountSummary.CreditsCCSYes)      AS SumOfCreditsCCSYes," & _
                            "  Sum(AccountSummary.CreditsCCSNo)       AS SumOfCreditsCCSNo," & _
                            "  Sum(AccountSummary.ExcursionsCCSYes)   AS SumOfExcursionsCCSYes," & _
                            "  Sum(AccountSummary.ExcursionsCCSNo)    AS SumOfExcursionsCCSNo," & _
                            "  Sum(AccountSummary.AmountPaid)         AS SumOfAmountPaid," & _
                            "  Sum(AccountSummary.StateFundingAmount) AS SumOfStateFundingAmount," & _
                            "  Sum(AccountSummary.RefundGiven)        AS SumOfRefundGiven," & _
                            "  Sum(AccountSummary.ThirdPartyAmount)   AS SumOfThirdPartyAmount," & _
                            "  Sum(AccountSummary.AmountDue)          AS SumOfAmountDue" & _
                            "  FROM AccountSummary " & _
                            " Where AccountSummary.YearWeek Between '" & StartWeek & "' and '" & EndWeek & "'" & _
                            "  AND AccountSummary.ChildGUID = '" & ThisChildGuid & "'" & _
                            "  GROUP BY  AccountSummary.ChildGUID "
                    Debug.Print(SQLFromString)

                    Dim dtReptValues = gblDBConnector.GetDataTable(SQLFromString)
                    Dim ClosingBalance As Decimal = 0
                    ' Grouping by the child gives at most one row. No row means the child had no
                    ' account entries in the range.
                    If dtReptValues.Rows.Count > 0 Then
                        Dim drReportValues As DataRow = dtReptValues.Rows(0)

                        drReport = FullDS.dtEndOfWeekReport.NewRow
                        drReport("ChildsName") = ChildsName
                        drReport("OpeningBalance") = OpeningBalance
                        drReport("FeeRelief") = DecCheck(drReportValues("SumOfCCSAmount"))
                        drReport("Fees") = DecCheck(drReportValues("SumOfWeeklyFee"))
                        drReport("Surcharges") = DecCheck(drReportValues("SumOfSurchargesCCSNo")) + DecCheck(drReportValues("SumOfSurchargesCCSYes")) - _
                                              DecCheck(drReportValues("SumOfCreditsCCSNo")) - DecCheck(drReportValues("SumOfCreditsCCSYes"))
                        drReport("Excursions") = DecCheck(drReportValues("SumOfExcursionsCCSYes")) + DecCheck(drReportValues("SumOfExcursionsCCSNo"))
                        drReport("Surcharges") = DecCheck(drReportValues("SumOfSurchargesCCSYes")) + DecCheck(drReportValues("SumOfSurchargesCCSNo"))
                        drReport("Surcharges") = drReport("Surcharges") - (DecCheck(drReportValues("SumOfCreditsCCSYes")) + DecCheck(drReportValues("SumOfCreditsCCSNo")))
                        ' Payments are net of refunds, and AmountDue is net of state funding, so
                        ' the closing balance below follows the same sum as the opening balance.
                        drReport("Payments") = DecCheck(drReportValues("SumOfAmountPaid")) - DecCheck(drReportValues("SumOfRefundGiven"))
                        drReport("FeeRelief") = DecCheck(drReportValues("SumOfCCSAmount"))
                        drReport("ThirdParty") = DecCheck(drReportValues("SumOfThirdPartyAmount"))
                        drReport("StateFunding") = DecCheck(drReportValues("SumOfStateFundingAmount"))
                        drReport("AmountDue") = DecCheck(drReportValues("SumOfAmountDue")) - DecCheck(drReportValues("SumOfStateFundingAmount"))
                    Else
                        ' A child with no activity still gets a row carrying the opening balance,
                        ' with zero payments and amount due.
                        drReport = FullDS.dtEndOfWeekReport.NewRow
                        drReport("ChildsName") = ChildsName
                        drReport("OpeningBalance") = OpeningBalance
                        drReport("Payments") = 0
                        drReport("AmountDue") = 0
                    End If

                    ' For example, an opening balance of 100, AmountDue of 50 and Payments of 30
                    ' give a closing balance of 120.
                    ClosingBalance = OpeningBalance + drReport("AmountDue") - drReport("Payments")
                    Dim DoInsert As Boolean = True
                    ' The two check boxes drop children in credit or with a zero closing balance.
                    ' Rows are only added to the report table when neither applies.
                    If chkExcludeCredit.Checked AndAlso ClosingBalance < 0 Then
                        DoInsert = False
                    End If
                    If chkExcludeZeroBalance.Checked AndAlso ClosingBalance = 0 Then
                        DoInsert = False
                    End If
                    If DoInsert = True Then FullDS.dtEndOfWeekReport.Rows.Add(drReport)
                Next
            Catch ex As Exception
                ' An error stops the loop, but the rows already added are still printed, because
                ' execution continues after the Try block.
                MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            Finally
                ' The connection is closed whether or not the loop failed.
                DBConnection.Close()
            End Try
            ProgressBar1.Visible = False

            Dim cr As CrystalDecisions.CrystalReports.Engine.ReportDocument

            Dim centreSettings = CentreSettingsManager.GetAll(False)
            ' The smaller layout is used only when both third-party payments and state funding
            ' display are off. Both settings are read because And does not short-circuit.
            If centreSettings.GetOrDefault("EnableThirdPartyPayments", False) = False _
                And centreSettings.GetOrDefault("DisplayStateFunding", False) = False Then
                cr = New crtCCSEndOfWeekReportSmall
            Else
                cr = New crtCCSEndOfWeekReport
            End If

            cr.SetDataSource(FullDS)
            ' Formula text is wrapped in single quotes so Crystal treats it as a string literal.
            cr.DataDefinition.FormulaFields("FromWeek").Text = "'From: " & StartWeek & "  " & lblStartDate.Text & "'"
            cr.DataDefinition.FormulaFields("ToWeek").Text = "'To:     " & EndWeek & "   " & lblEndDate.Text & "'"
            ' Apostrophes are removed from the centre name so it cannot end the quoted literal
            ' early.
            cr.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
            Dim FormRpTView As New frmReportsViewer(cr, "End of Week")
            FormRpTView.ShowDialog()


            Exit Sub
        End If
        ' Reached only when either week code fails validation.
        MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
    End Sub
End Class
