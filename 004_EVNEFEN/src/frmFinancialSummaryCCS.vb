' Lets the user pick a range of year-week codes, shows the Monday and Sunday dates for it, and
' prints weekly account totals for that range through a Crystal Reports viewer. On load, both
' fields default to the week before the centre's current week. The text-change handlers check each
' entry and refresh its date label. The print handler checks both entries again and queries totals
' grouped by week. It turns each returned week into a report row, unless its main totals are all
' zero, and passes the dataset to the viewer as a modal dialog.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient

Public Class frmFinancialSummaryCCS


    ''' <summary>
    ''' StartWeek and EndWeek are set only in the print handler, from the text boxes, and are
    ''' compared there as strings.
    ''' </summary>
    Private StartWeek As String
    Private EndWeek As String


    Private Sub frmFinancialSummaryCCS_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtStartYW.Text = GetPreviousYW(clsCentreDetails.CentreYearWeek)
        txtEndYW.Text = txtStartYW.Text
        lblStartDate.Text = GetMondayDateFromYW(txtStartYW.Text)
        ' The end label is the Monday plus six days, which is the Sunday that closes the same
        ' week.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(txtStartYW.Text))
    End Sub

    Private Sub txtStartYW_TextChanged(sender As Object, e As EventArgs) Handles txtStartYW.TextChanged
        ' This runs on every edit, including partial input. An invalid value clears the date label
        ' and, once four characters are typed, shows a message.
        If Not clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) Then
            If txtStartYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblStartDate.Text = ""
            Exit Sub
        End If
        lblStartDate.Text = DateCheck(GetMondayDateFromYW(txtStartYW.Text))
    End Sub

    Private Sub txtEndYW_TextChanged(sender As Object, e As EventArgs) Handles txtEndYW.TextChanged
        If Not clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) Then
            If txtEndYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            lblEndDate.Text = ""
            Exit Sub
        End If
        ' The end label shows the Sunday of the end week, matching how the load handler sets it.
        lblEndDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtEndYW.Text)))
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        StartWeek = txtStartYW.Text
        EndWeek = txtEndYW.Text
        If clsYearWeekDates.ValidateYearWeek(txtEndYW.Text) = False Then
            MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            Exit Sub
        End If
        If clsYearWeekDates.ValidateYearWeek(txtStartYW.Text) = False Then
            MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            Exit Sub
        End If
        ' These are text comparisons, not numeric ones. With codes of equal length, "1910" >
        ' "1905" is true, so that range is refused. A start code that sorts below "1827" is also
        ' refused.
        If (StartWeek > EndWeek) Or (StartWeek < "1827") Then

            MsgBox("Year Week Number", vbOKOnly, "Really?")
            Exit Sub
        End If

        Dim StartWeekNumber As Integer = NumCheck(txtStartYW.Text)
        Dim EndWeekNumber As Integer = NumCheck(txtEndYW.Text)
        Dim CurrentWeekNumber As Integer = 0
        ProgressBar1.Visible = True
        ' The maximum is the numeric difference of the codes. For example, 1905 to 1910 gives 5,
        ' which allows six passes with values 0 through 5.
        ProgressBar1.Maximum = EndWeekNumber - StartWeekNumber
        ProgressBar1.Value = 0
        Dim WeekCount As Integer = 0
        ProgressBar1.Visible = True
        lblProgress.Visible = True
        Dim dsEndOfWeek As New dsCCSFinancialReports

        dsEndOfWeek.dtCentreDetails.Clear()
        Vars.gblDBConnector.FillDataTable(dsEndOfWeek.dtCentreDetails, "select * from CentreDetails")  ' gets current centre details
        Dim dsAccountSummary As New dsCCSFinancialReports
        Dim rsEndOfWeek As IDataReader
        Dim R As dsCCSFinancialReports.dtEndOfWeekReportRow

        Dim cn As IDbConnection = Vars.gblDBConnector.GetDBConnection()
        ' The query sums each AccountSummary column per YearWeek, with the bounds written in as
        ' quoted text.
        Dim SQL As String = " SELECT  AccountSummary.YearWeek, " _
                     & " Sum(AccountSummary.WeeklyFee)          AS SumOfWeeklyFee, " _
                     & " Sum(AccountSummary.CCSAmount)          AS SumOfCCSAmount, " _
                     & " Sum(AccountSummary.SurchargesCCSYes)   AS SumOfSurchargesCCSYes, " _
                     & " Sum(AccountSummary.SurchargesCCSNo)    AS SumOfSurchargesCCSNo, " _
                     & " Sum(AccountSummary.CreditsCCSYes)      AS SumOfCreditsCCSYes, " _
                     & " Sum(AccountSummary.CreditsCCSNo)       AS SumOfCreditsCCSNo, " _
                     & " Sum(AccountSummary.ExcursionsCCSYes)   AS SumOfExcursionsCCSYes, " _
                     & " Sum(AccountSummary.ExcursionsCCSNo)    AS SumOfExcursionsCCSNo, " _
                     & " Sum(AccountSummary.AmountPaid)         AS SumOfAmountPaid, " _
                     & " Sum(AccountSummary.RefundGiven)        AS SumOfRefundGiven, " _
                     & " Sum(AccountSummary.ThirdPartyAmount)   AS SumOfThirdPartyAmount, " _
                     & " Sum(AccountSummary.StateFundingAmount) AS SumOfStateFundingAmount, " _
                     & " Sum(AccountSummary.AmountDue)          AS SumOfAmountDue " _
                     & " FROM AccountSummary " _
                     & " Where AccountSummary.YearWeek Between '" & Trim(Str(StartWeekNumber)) & "' and '" & Trim(Str(EndWeekNumber)) _
                     & "' GROUP BY  AccountSummary.YearWeek "

        Application.DoEvents()
        rsEndOfWeek = Vars.gblDBConnector.GetDataReader(SQL, cn)
        ' One reader row is read per pass, so rows are taken in reader order and are not matched
        ' to CurrentWeekNumber. After EndWeekNumber - StartWeekNumber + 1 passes the loop ends,
        ' even if rows remain.
        Do While StartWeekNumber <= EndWeekNumber
            CurrentWeekNumber = StartWeekNumber
            lblProgress.Text = Str(CurrentWeekNumber)
            If rsEndOfWeek.Read() Then

                ' The value is assigned before WeekCount is incremented, so it never exceeds the
                ' maximum set above.
                ProgressBar1.Value = WeekCount
                WeekCount += 1
                R = dsEndOfWeek.dtEndOfWeekReport.NewRow
                R.YearWeek = rsEndOfWeek("YearWeek")
                R.Fees = DecCheck(rsEndOfWeek("SumOfWeeklyFee"))
                ' Surcharges are net of credits. For example, surcharges of 10 and 5 with credits
                ' of 3 and 2 give 10.
                R.Surcharges = (DecCheck(rsEndOfWeek("SumOfSurchargesCCSNo")) + DecCheck(rsEndOfWeek("SumOfSurchargesCCSYes"))) - DecCheck(rsEndOfWeek("SumOfCreditsCCSNo")) - DecCheck(rsEndOfWeek("SumOfCreditsCCSYes"))
                R.Excursions = (DecCheck(rsEndOfWeek("SumOfExcursionsCCSNo")) + DecCheck(rsEndOfWeek("SumOfExcursionsCCSYes")))
                R.FeeRelief = DecCheck(rsEndOfWeek("SumOfCCSAmount"))
                R.ThirdParty = DecCheck(rsEndOfWeek("SumOfThirdPartyAmount"))
                R.StateFunding = DecCheck(rsEndOfWeek("SumOfStateFundingAmount"))
                ' Payments are the amount paid less refunds given.
                R.Payments = DecCheck(rsEndOfWeek("SumOfAmountPaid")) - DecCheck(rsEndOfWeek("SumOfRefundGiven"))


                ' A week is dropped when fees, fee relief, surcharges and payments are all zero,
                ' even if its excursions, third-party or state funding amounts are not.
                If R.Fees = 0 And R.FeeRelief = 0 And R.Surcharges = 0 And R.Payments = 0 Then
                Else
                    dsEndOfWeek.dtEndOfWeekReport.AdddtEndOfWeekReportRow(R)
                End If
            End If
            StartWeekNumber += 1
        Loop
        ProgressBar1.Visible = False

        Dim objRpt As New crtCCSFinancialSummary
        ' The same dataset carries the centre details and the week rows into the report.
        objRpt.SetDataSource(dsEndOfWeek)
        Dim RptViewer As New frmReportsViewer(objRpt, "Summary By Week")
        RptViewer.ShowDialog()

    End Sub


End Class
