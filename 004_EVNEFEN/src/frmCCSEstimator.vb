' Estimates childcare subsidy and parent fees three ways: from a grid of chosen sessions, from a
' quick quote of hours and fees, and as a worked fortnightly kindy funding breakdown that shows
' its formulas. Load fills the activity bands, sets the school-age default from the centre type,
' lists the financial years from clsCCSCalculator.CCSHourlyRateCaps, shows the hourly cap for the
' age group and binds the session list to the grid. Changing the activity band, the school-age box
' or the year refreshes the cap text and re-runs CalculateCCS and QuickCalc, which read the cap
' back from txtGovHourlyRateCap. Handlers share IsSchoolAge, HoursOfActivity, objHourlyRate and
' financialYear, while CalculateQKFS runs only from its own buttons.
Imports Microsoft.VisualBasic.Logging
Imports System.Drawing.Printing
Imports Janus.Windows.GridEX
Imports System.Math

Public Class frmCCSEstimator

    ''' <summary>
    ''' Figures shared between handlers. HoursOfActivity stays 0 until an activity band is picked,
    ''' so the capped hours used by both calculators are 0 until then.
    ''' </summary>
    Dim FamilyPercentage As Decimal
    Dim FamilyIncome As Decimal
    Dim IsSchoolAge As Boolean
    Dim CostPerday As Decimal
    Dim HoursOfActivity As Integer
    Dim GovHourlyRateCap As Decimal

    Private dt As DataTable
    Private ds As New DataSet

    Dim NonSchoolAgeCap As Decimal = 0
    Dim SchoolAgeCap As Decimal = 0
    ''' <summary>
    ''' These hold the selected year's cap record and its key, and load, the year and checkbox
    ''' handlers, and CalculateQKFS all read them. The record is used late-bound through its
    ''' SchoolAgeCap and NonSchoolAgeCap members.
    ''' </summary>
    Dim objHourlyRate As Object = Nothing
    Dim financialYear As Object = ""

    Private Sub frmCCSEstimator_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Purpose:                       Quick Fee Estimator
        'Called From:                  Menu -  Reports / CCS Quick Quote

        'QKFS Use Case

        If UCase(clsCentreDetails.State) <> "QLD" Then
            ' Centres outside QLD lose the first tab page.
            TabControlCalculators.TabPages.RemoveAt(0)
            ' The page left in its place is not shown by itself under Mono.
            TabControlCalculators.SelectedTab.Show()
        End If

        ' This is read from the designer's text before any year is loaded, and CalculateCCS reads
        ' the box again on every run.
        GovHourlyRateCap = DecCheck(txtGovHourlyRateCap.Text)

        'Set the combobox values
        cboHoursOfActivity.Items.Add("0    hours to   8 hours")
        cboHoursOfActivity.Items.Add("8+   hours to 16 hours")
        cboHoursOfActivity.Items.Add("16+ hours to 48 hours")
        cboHoursOfActivity.Items.Add("More than 48 hours")

        ' Every centre type other than LongDayCare starts as school age.
        IsSchoolAge = True
        If clsCentreDetails.CentreType = TypeOfCentre.LongDayCare Then
            IsSchoolAge = False
        End If

        ' objHourlyRate is still Nothing here, so if this raises CheckedChanged, that handler
        ' skips its recalculation.
        chkSchoolAge.Checked = IsSchoolAge

        'Hourly Rate Caps
        For Each objRateCap As KeyValuePair(Of String, AdminCCSHourlyRateCap) In clsCCSCalculator.CCSHourlyRateCaps.Reverse
            ' The collection is listed in reverse order, so index 0 is its last entry.
            cmbFinancialYear.Items.Add(objRateCap.Key.ToString())
        Next
        If cmbFinancialYear.Items.Count > 0 Then
            ' Setting the index raises SelectedIndexChanged, so that handler loads the caps and
            ' recalculates while the grid is still empty.
            cmbFinancialYear.SelectedIndex = 0
            financialYear = cmbFinancialYear.Text
        Else
            ' With no years listed, the cap shows 0 and the fixed default key below is used for
            ' the lookup.
            txtGovHourlyRateCap.Text = 0
        End If
        If financialYear = "" Then
            financialYear = "2023-2024"
        End If
        objHourlyRate = clsCCSCalculator.CCSHourlyRateCaps(financialYear)

        'Gov hourly rate cap for the age group
        Dim objHours

        ' Picks the school-age or non-school-age cap from the record, matching the checkbox.
        objHours = If(IsSchoolAge = True, objHourlyRate.SchoolAgeCap, objHourlyRate.NonSchoolAgeCap)

        txtGovHourlyRateCap.Text = objHours


        'Setup for Gridex Display
        dt = Vars.gblDBConnector.GetDataTable("Select Sessions.SessionsGuid as SessionsGuid, Sessions.Name as SessName," +
                                        "Classifications.Name as ClassName, concat_ws(' ',Classifications.Code,' -', Sessions.Name) As SessionDescription, Hours, Start,Finish,Cost " +
        "from Sessions,Classifications  " +
        "where Classifications.ClassificationsGUID = Sessions.ClassGuid and Classifications.TypeID = " +
                                              CStr(TypeOfClassification.ClassType) + " and Sessions.Visible = True " +
                                              " Order By Classifications.Name, Sessions.Name ")
        ' CellValueChanged looks the table up by this name, and the drop-down binds to it.
        dt.TableName = ("Sessions")
        dt.PrimaryKey = New DataColumn() {dt.Columns("SessionsGuid")}
        ' This adds a display column of the form "class - session" that feeds the drop-down and
        ' the value list.
        dt.Columns.Add("SessionName", GetType(String))
        For Each dr As DataRow In dt.Rows
            dr("SessionName") = dr("ClassName") & " - " & dr("SessName")
        Next
        ' Marks the filled SessionName values as unchanged so the table starts with no pending
        ' edits.
        dt.AcceptChanges()

        ds.Tables.Add(dt)

        GridEXDisplay.DropDowns("DropDownSessions").SetDataBinding(ds, dt.TableName)
        GridEXDisplay.DropDowns("DropDownSessions").AutoSizeColumns()
        ' The session column took its list from DropDownSessions in the designer's layout, which is
        ' lost: the sessions are its list here.
        GridEXDisplay.RootTable.Columns("EntryGuid").ValueList.PopulateValueList(dt.DefaultView, "SessionsGuid", "SessionName")

        ' Starts the grid with one empty entry ready for a session pick.
        GridEXDisplay.AddItem()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        GridEXDisplay.AddItem()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim objRow As GridEXRow

        objRow = GridEXDisplay.CurrentRow
        ' Only a current row with a non-negative index is deleted.
        If objRow IsNot Nothing AndAlso objRow.RowIndex > -1 Then
            objRow.Delete()
        End If
    End Sub

    Private Sub btnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click
        GridEXDisplay.ClearItems()
    End Sub

    Private Sub GridEXDisplay_CellValueChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles GridEXDisplay.CellValueChanged

        Dim row As GridEXRow
        Dim dRow As DataRow
        Dim dRowCollection As DataRow()
        Dim key As String

        ' Only a session pick fills the row. It copies the session's name, hours and cost from the
        ' Sessions table by GUID, then recalculates every row.
        If e.Column.Key = "EntryGuid" Then

            row = GridEXDisplay.GetRow
            key = GridEXDisplay.GetValue(e.Column)
            dRowCollection = ds.Tables("Sessions").Select("SessionsGuid  ='" & key & "'")
            ' An unmatched key leaves the row's values as they were, but the grid is still
            ' recalculated.
            If dRowCollection.Length > 0 Then
                dRow = dRowCollection(0)
                GridEXDisplay.SetValue(GridEXDisplay.RootTable.Columns("SessionName"), dRow("SessionName"))
                GridEXDisplay.SetValue(GridEXDisplay.RootTable.Columns("SessionHours"), dRow("Hours"))
                GridEXDisplay.SetValue(GridEXDisplay.RootTable.Columns("Amount"), dRow("Cost"))
            End If
            CalculateCCS()
        End If

    End Sub

    Private Sub cboHoursOfActivity_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboHoursOfActivity.SelectedValueChanged

        ' Maps each band to its fortnightly hour limit: 24, 36, 72 or 100. An index of -1 leaves
        ' the previous limit in place.
        Select Case cboHoursOfActivity.SelectedIndex
            Case 0
                lblMaxCCSHours.Text = "24  hours per fortnight"
                HoursOfActivity = 24
            Case 1
                lblMaxCCSHours.Text = "36  hours per fortnight"
                HoursOfActivity = 36
            Case 2
                lblMaxCCSHours.Text = "72  hours per fortnight"
                HoursOfActivity = 72
            Case 3
                lblMaxCCSHours.Text = "100 hours per fortnight"
                HoursOfActivity = 100
        End Select

        CalculateCCS()
        QuickCalc()

    End Sub

    Private Sub chkSchoolAge_CheckedChanged(sender As Object, e As EventArgs) Handles chkSchoolAge.CheckedChanged

        Dim schoolAgeChecked As Boolean

        schoolAgeChecked = chkSchoolAge.Checked
        IsSchoolAge = schoolAgeChecked

        ' This guard keeps the handler from running while the form is loading, before any cap
        ' record has been chosen.
        If IsNothing(objHourlyRate) = False Then
            ' The cap text and the totals are refreshed here. The IsSchoolAge field is updated
            ' above, so CalculateQKFS uses the current checkbox state.
            GovHourlyRateCap = If(schoolAgeChecked = True, objHourlyRate.SchoolAgeCap, objHourlyRate.NonSchoolAgeCap)
            txtGovHourlyRateCap.Text = GovHourlyRateCap
            CalculateCCS()
            QuickCalc()
        End If

    End Sub

    ''' <summary>
    ''' Fills each grid row with running totals of cost, relief, withholding and parent fee.
    ''' </summary>
    Private Sub CalculateCCS()

        Dim totHours As Decimal = 0
        Dim totCost As Decimal = 0
        Dim hourlyRate As Decimal
        Dim hoursGT As Decimal
        Dim CCS As Decimal
        Dim ParentFee As Decimal
        Dim WithHolding As Decimal


        FamilyPercentage = DecCheck(txtFamilyPercentage.Text)
        GovHourlyRateCap = DecCheck(txtGovHourlyRateCap.Text)

        '--------------------------------------------------------------------------------------
        'Loop through each session/entry
        ' Calc the hourly rate per session - $ = ($x of activity/y hrs)
        ' track the total number of hrs & total cost
        ' calc the rate for the various Max of  hrs of free care (24 25-36 37-72-100
        ' loop back through to re-calc the CCS for each of the sessions 
        '
        Dim row As Janus.Windows.GridEX.GridEXRow
        ' The first pass gives the whole booking's hourly rate. For example, rows of 10 h at $100
        ' and 10 h at $120 give 20 h and $220, so the rate is $11 an hour.
        For Each row In GridEXDisplay.GetRows()
            totHours += row.Cells("SessionHours").Value
            totCost += row.Cells("Amount").Value
        Next row
        ''
        'Get the Hourly Rate for the total amount of activity
        ''
        If totHours > 0 And totCost > 0 Then
            Dim hoursRate As Decimal
            hoursRate = totCost / totHours
            ' The rate used is the lower of the centre's rate and the government cap. With $11
            ' against a $13 cap, $11 is used.
            If hoursRate < GovHourlyRateCap Then
                hourlyRate = hoursRate
            Else
                hourlyRate = GovHourlyRateCap
            End If
            txtCentreHoulyRate.Text = Format(hourlyRate, "$#0.000")
            '
            ' Get the hours capped by the hours of activity (24,36,72,100)
            '
            hoursGT = If(totHours < HoursOfActivity, totHours, HoursOfActivity)
            '
            ' Get the totals for the current hours of activity.
            '
            totHours = 0
            totCost = 0

            For Each row In GridEXDisplay.GetRows()
                totHours += row.Cells("SessionHours").Value
                totCost += row.Cells("Amount").Value
                '
                ' Loop through each entry to calc the CCS amount
                ' 
                CCS = clsCCSCalculator.GetCCSAmount(FamilyPercentage, hourlyRate, hoursGT, totHours, totCost, totHours, 1)

                ' A fixed 5% of the relief is withheld. On $80 of relief, $4 is withheld and the
                ' parent pays the running cost less $76.
                WithHolding = CCS * 0.05             'withholding amount
                ParentFee = totCost - (CCS - WithHolding)
                '
                ' Update the grid with the values
                '
                row.BeginEdit()

                row.Cells("TotalCost").Value = totCost
                row.Cells("FeeRelief").Value = CCS
                row.Cells("WithHolding").Value = WithHolding
                row.Cells("ParentFee").Value = ParentFee

                row.EndEdit()

            Next row
        End If
    End Sub

    ''' <summary>
    ''' Changing the family percentage refreshes only the quick quote, and the grid picks up the new
    ''' value on its next recalculation.
    ''' </summary>
    Private Sub txtFamilyPercentage_TextChanged(sender As Object, e As EventArgs) Handles txtFamilyPercentage.TextChanged
        QuickCalc()
    End Sub

    Private Sub txtQuickQuoteHours_TextChanged(sender As Object, e As EventArgs) Handles txtQuickQuoteHours.TextChanged
        QuickCalc()

    End Sub

    Private Sub txtQuickQuoteFees_TextChanged(sender As Object, e As EventArgs) Handles txtQuickQuoteFees.TextChanged
        QuickCalc()
    End Sub

    ''' <summary>
    ''' A one-line quote from the hours and fee boxes. It uses the cap text directly as the hourly
    ''' rate, without comparing it with the fee divided by hours.
    ''' </summary>
    Private Sub QuickCalc()

        Dim QuickQuotePercent As Decimal
        Dim QuickQuotePercentGovHourlyRateCap As Decimal
        Dim QuickQuoteHours As Decimal
        Dim QuickQuoteHoursGT As Decimal
        Dim QuickQuoteFees As Decimal
        Dim QuickQuoteCCS As Decimal
        Dim QuickQuoteParentFee As Double
        Dim QuickQuoteWithHolding As Double
        Dim QuickQuoteWithHoldingPercentage As Decimal

        'Get Quick Quote Parameters
        QuickQuotePercent = DecCheck(txtFamilyPercentage.Text)
        QuickQuotePercentGovHourlyRateCap = DecCheck(txtGovHourlyRateCap.Text)
        QuickQuoteHours = DecCheck(txtQuickQuoteHours.Text)
        QuickQuoteFees = DecCheck(txtQuickQuoteFees.Text)
        QuickQuoteHoursGT = DecCheck(lblMaxCCSHours.Text)
        '
        ' Get the hours capped by the hours of activity (24,36,72,100)
        '
        QuickQuoteHoursGT = If(QuickQuoteHours < HoursOfActivity, QuickQuoteHours, HoursOfActivity)
        QuickQuoteCCS = clsCCSCalculator.GetCCSAmount(QuickQuotePercent, QuickQuotePercentGovHourlyRateCap, QuickQuoteHoursGT, QuickQuoteHours, QuickQuoteFees, QuickQuoteHours, 1)
        QuickQuoteWithHolding = QuickQuoteCCS * 0.05             'withholding amount
        QuickQuoteParentFee = QuickQuoteFees - QuickQuoteCCS

        txtQuickQuoteCCRAmount.Text = Format(QuickQuoteCCS, "#0.00")
        txtQuickQuoteWithHoldingAmount.Text = Format(QuickQuoteWithHolding, "#0.00")
        ' Parent fee is the fee less relief after withholding. A $100 fee with $80 relief gives
        ' 100 - (80 - 4) = $24.
        txtQuickQuoteParentFee.Text = Format(QuickQuoteFees - CDbl(QuickQuoteCCS - QuickQuoteWithHolding), "#0.00")

    End Sub

    Private Sub cmbFinancialYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFinancialYear.SelectedIndexChanged
        'Hourly Rate Caps
        Dim objHoursOfCare

        ' The checkbox is re-read so the cap matches the current age group even if this runs
        ' before CheckedChanged.
        IsSchoolAge = chkSchoolAge.Checked
        If cmbFinancialYear.Items.Count > 0 Then
            financialYear = cmbFinancialYear.Text
        Else
            txtGovHourlyRateCap.Text = 0
        End If
        objHourlyRate = clsCCSCalculator.CCSHourlyRateCaps(financialYear)


        'Gov hourly rate cap for the age group
        objHoursOfCare = If(IsSchoolAge = True, objHourlyRate.SchoolAgeCap, objHourlyRate.NonSchoolAgeCap)

        txtGovHourlyRateCap.Text = objHoursOfCare
        CalculateCCS()
        QuickCalc()
    End Sub

    Private Sub butCalculateQKFS_Click(sender As Object, e As EventArgs) Handles butCalculateQKFS.Click
        CalculateQKFS()
    End Sub

    Private Sub butDisplayQKFSEstimate_Click(sender As Object, e As EventArgs) Handles butDisplayQKFSEstimate.Click
        grpQKFS.Visible = True
    End Sub

#Region "CCS / QKFS Fortnightly Grant"

    ''' <summary>
    ''' Works the kindy breakdown step by step, rounding each step to 4 places and writing each
    ''' formula beside its result. If either the centre hours or the fee is not positive, nothing is
    ''' recalculated and the earlier results stay on screen.
    ''' </summary>
    Private Sub CalculateQKFS()

        Dim QKFSHours As Decimal
        Dim QKFSHourlyRate As Decimal
        Dim QKFSCost As Decimal
        Dim QKFSCentreHours As Decimal
        Dim QKFSCentreFee As Decimal
        Dim QKFSPercent As Decimal
        Dim QKFSGovHourlyRate As Object
        Dim QKFSCappedRate As Object
        Dim ParentFee As Object
        Dim CCSPerHour As Object
        Dim CCS As Object
        Dim WithHoldingPercentage As Decimal
        Dim WithHolding As Object

        'Set to true so that the formulas are also displayed
        butDisplayDetails.Visible = True

        'PreSchool (kindy) centres can display the QKFS estimate
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            butDisplayQKFSEstimate.Visible = True
        End If

        'Default value
        If cmbFinancialYear.SelectedIndex < 0 AndAlso cmbFinancialYear.Items.Count > 0 Then
            cmbFinancialYear.SelectedIndex = 0
        End If

        'Get the Centre Hourly Rate
        QKFSCentreHours = DecCheck(txtCentreHours.Text)
        QKFSCentreFee = DecCheck(txtCentreFee.Text)

        If QKFSCentreHours > 0 And QKFSCentreFee > 0 Then

            ' With the auto-fill values, $150 over 12 h gives $12.5 an hour, and 7.5 kindy hours
            ' cost 93.75.
            QKFSHourlyRate = Math.Round(QKFSCentreFee / QKFSCentreHours, 4)
            QKFSHours = DecCheck(txtQKFSHours.Text)
            QKFSCost = QKFSHourlyRate * QKFSHours

            txtCentreHourlyRate.Text = QKFSHourlyRate
            txtQKFSCost.Text = QKFSCost

            '
            ' Get the rate currently set for the year (Note: if it spans financial year this needs to change.)
            '
            'Hourly Rate Caps

            If cmbFinancialYear.Items.Count > 0 Then
                financialYear = cmbFinancialYear.Text
            Else
                txtGovMaxHourlyRate.Text = 0
            End If

            objHourlyRate = clsCCSCalculator.CCSHourlyRateCaps(financialYear)
            ' Uses the IsSchoolAge field, set at load and kept in step with the checkbox.
            QKFSGovHourlyRate = If(IsSchoolAge = True, objHourlyRate.SchoolAgeCap, objHourlyRate.NonSchoolAgeCap)

            'Is the hourlyrate less than the cap?
            QKFSCappedRate = If(QKFSHourlyRate < QKFSGovHourlyRate, QKFSHourlyRate, QKFSGovHourlyRate)

            txtGovMaxHourlyRate.Text = Math.Round(QKFSGovHourlyRate, 2)
            QKFSPercent = DecCheck(txtCCSPercentage.Text)
            WithHoldingPercentage = DecCheck(txtCCSWithholdingPercentage.Text)

            ' At 85%, 12.5 * 0.85 gives 10.625 of relief per hour.
            CCSPerHour = Math.Round((QKFSCappedRate * (QKFSPercent / 100)), 4)  'CCS per hour
            lblCCSPerHourFormula.Text = String.Format("= {0} * {1}%", QKFSCappedRate, QKFSPercent)
            txtCCSPerHour.Text = CCSPerHour

            'Deduct the Relief from the total cost
            ''This works for single session only 
            txtCentreFee2.Text = QKFSCentreFee
            'Hidden Formulas shown in blue display details

            'CCS Calcs
            CCS = Math.Round((QKFSCentreHours * CCSPerHour), 4)
            txtCCSAmount.Text = CCS
            lblCCSFormula.Text = String.Format("= {0}   *   {1}", QKFSCentreHours, CCSPerHour)


            'withholding amount
            WithHolding = Math.Round(CCS * (WithHoldingPercentage / 100), 4)
            txtWithHoldingAmount.Text = WithHolding
            lblWithHoldingFormula.Text = String.Format("= {0}   *   {1}%", CCS, WithHoldingPercentage)

            'Calc less withholding percentage
            Dim lessWithHolding As Object
            lessWithHolding = Math.Round(CCS - WithHolding, 4)
            txtCCSLessWithholding.Text = lessWithHolding
            lblCCSLessWithholdingFormula.Text = String.Format("= {0}   -   {1}", CCS, WithHolding)

            'Parent Gap Fee
            ParentFee = Math.Round(QKFSCentreFee - lessWithHolding, 4)
            txtParentGapFee.Text = ParentFee
            lblParentGapFeeFormula.Text = String.Format("= {0}   -   {1}", QKFSCentreFee, lessWithHolding)


            'CCS GRANT For the period, not including relief

            'Kindy Program Cost
            txtQKFSCost2.Text = QKFSCost

            'CCS - Service Program
            Dim QKFSCCS As Object
            ' Relief for the kindy hours alone is 7.5 * 10.625 = 79.6875. Withholding is then
            ' 3.9844, which leaves 75.7031 allocated.
            QKFSCCS = Math.Round(QKFSHours * CCSPerHour, 4)
            txtQKFSCCS.Text = QKFSCCS
            lblQKFSCCSFormula.Text = String.Format(" = {0}  *  {1}", QKFSHours, CCSPerHour)

            ' QKFS CCS Withholding
            Dim QKFSCCSWithholding As Object

            QKFSCCSWithholding = Math.Round(QKFSCCS * (WithHoldingPercentage / 100), 4)

            'lblQKFSWithHolding
            txtQKFSWithHolding.Text = QKFSCCSWithholding
            lblQKFSLessWithholding.Text = String.Format("= {0}   *   {1}%", QKFSCCS, WithHoldingPercentage)

            'CCS $ (Allocated)
            Dim QKFSCCSWithholdingTotal As Object
            QKFSCCSWithholdingTotal = Math.Round(QKFSCCS - QKFSCCSWithholding, 4)

            'lblQKFSCCSTotal
            txtQKFSCCSTotal.Text = QKFSCCSWithholdingTotal
            lblQKFSCCSTotalFormula.Text = String.Format("= {0}  -  {1}", QKFSCCS, QKFSCCSWithholding)

            ''Final Answer 
            Dim QKFSFunding As Object
            ' Funding is the program cost less the allocated relief: 93.75 - 75.7031 = 18.0469.
            QKFSFunding = Math.Round(QKFSCost - QKFSCCSWithholdingTotal, 4)
            txtQKFSFunding.Text = QKFSFunding
            lblQKFSFundingForumal.Text = String.Format("= {0}  -  {1}", QKFSCost, QKFSCCSWithholdingTotal)


            ' The final gap is the session gap fee less the funding. In the example, 28.875 -
            ' 18.0469 = 10.8281, worked out late-bound as Object.
            txtParentGapFee2.Text = ParentFee - QKFSFunding

        End If

    End Sub

    Private Sub butAutoFill_Click(sender As Object, e As EventArgs) Handles butAutoFill.Click

        ' The button hides after one use and fills the worksheet example, so the figures traced
        ' through CalculateQKFS show on screen.
        butAutoFill.Visible = False

        'Worksheet example for CCS
        txtCentreFee.Text = 150
        txtCentreHours.Text = 12
        txtCCSWithholdingPercentage.Text = 5
        txtCCSPercentage.Text = 85
        txtQKFSHours.Text = 7.5
        CalculateQKFS()

    End Sub

    ''' <summary>
    ''' Shows the intermediate results and formula labels that CalculateQKFS has already filled in.
    ''' </summary>
    Private Sub butDisplayDetails_Click(sender As Object, e As EventArgs) Handles butDisplayDetails.Click
        lblCCSPerHour.Visible = True
        txtCCSPerHour.Visible = True
        lblCCSPerHourFormula.Visible = True

        lblCCSAmount.Visible = True
        txtCCSAmount.Visible = True
        lblCCSFormula.Visible = True

        lblWithholding.Visible = True
        txtWithHoldingAmount.Visible = True
        lblWithHoldingFormula.Visible = True

        lblParentGapFeeFormula.Visible = True

        lblQKFSCost2.Visible = True
        txtQKFSCost2.Visible = True

        lblQKFSCCS.Visible = True
        txtQKFSCCS.Visible = True
        lblQKFSCCSFormula.Visible = True

        lblQKFSWithHolding.Visible = True
        txtQKFSWithHolding.Visible = True
        lblQKFSLessWithholding.Visible = True

        lblQKFSCCSTotal.Visible = True
        txtQKFSCCSTotal.Visible = True
        lblQKFSCCSTotalFormula.Visible = True

        lblQKFSFundingForumal.Visible = True

    End Sub

#End Region

End Class
