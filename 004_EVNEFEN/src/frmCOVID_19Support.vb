' Builds a week-by-week comparison of fee charges against summed P060 payments and job keeper
' allowance amounts, shows it in the grid, saves edited allowance amounts and prints the
' comparison. The Display button runs LoadData, which fills the grid and also stores the same
' table in dsBCP. Print reads dsBCP, so it shows whatever the last Display produced, or an empty
' DataSet if Display has not been run. Save works from the grid rows, so only weeks shown by the
' last Display are written.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmCOVID_19Support

  ''' <summary>
  ''' Shared between LoadData, which fills it, and butPrint_Click, which passes it to the report.
  ''' </summary>
  Dim dsBCP As New DataSet

  Private Sub frmCOVID_19Support_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    txtStartYearWeek.Text = "2014"
    txtEndingYearWeek.Text = clsCentreDetails.CentreYearWeek.ToString
    txtServiceCRN.Text = clsCentreDetails.CCSServiceID
    txtProviderCRN.Text = clsCentreDetails.CCSProviderId
  End Sub

  Private Sub LoadData()

    Dim tblBCPPaymentVsFees As New dsCOVID19.BCPPaymentVsFeesDataTable

    grdBCP.DataSource = Nothing

    Dim strStartYearWeek = txtStartYearWeek.Text
    Dim strEndingYearWeek = txtEndingYearWeek.Text

    If Not isYWValid(strStartYearWeek) OrElse Not isYWValid(strEndingYearWeek) Then
      MsgBox("Really!", vbOKOnly, "Invalid Week Number")
      Return
    End If

    ' Grouping on YearWeek, EntryType and FeeGenerated, then keeping only the fee-generated Fees
    ' rows, leaves one row per week. The Between compares the week values as quoted strings.
    Dim strSQL As String = "  SELECT   AccountTransactions.YearWeek, " _
                         & "Sum(AccountTransactions.Amount) AS CentreFees, " _
                         & "AccountTransactions.FeeGenerated, " _
                         & "           Sum(AccountTransactions.SessionHours) AS HoursCharged " _
                         & "   FROM     AccountTransactions  " _
                         & " GROUP BY AccountTransactions.YearWeek, AccountTransactions.EntryType, AccountTransactions.FeeGenerated " _
                         & String.Format(" HAVING   AccountTransactions.YearWeek  Between '{0}' And '{1}' ", strStartYearWeek, strEndingYearWeek) _
                         & "  And AccountTransactions.EntryType = " & EntryTypes.Fees _
                         & "  And FeeGenerated = True "
    Dim tblCentreFees = gblDBConnector.GetDataTable(strSQL)

    Dim dtStartDate = clsYearWeekDates.GetMondayDateFromYW(strStartYearWeek)
    Dim dtEndDate = clsYearWeekDates.GetMondayDateFromYW(strEndingYearWeek)

    '-------------------------------------------------------------------------------------------------------
    Dim tblBCPPayments As DataTable
    ' Payments are not limited to the chosen range. Only weeks that appear in the fee rows are
    ' looked up later.
    Dim strPaymentYWSQL As String = " SELECT   CCSPayments.ClearingDocumentDate, " _
                                  & "Sum(CCSPayments.Amount) As BCPPayment " _
                                  & " FROM     CCSPayments " _
                                  & " Group By CCSPayments.ClearingDocumentDate, CCSPayments.SubTransactionCode " _
                                  & " Having   CCSPayments.SubTransactionCode = 'P060'"
    tblBCPPayments = gblDBConnector.GetDataTable(strPaymentYWSQL)
    ' Rows with a null clearing date keep DBNull here, so they never match a week lookup.
    tblBCPPayments.Columns.Add("YearWeek", GetType(Decimal))

    For Each r As DataRow In tblBCPPayments.Rows
      If Not IsDBNull(r.Item("ClearingDocumentDate")) Then
        r.Item("YearWeek") = clsYearWeekDates.GetYWFromDate(r.Item("ClearingDocumentDate"))
      End If
    Next

    '-------------------------------------------------------------------------------------------------------

    Dim tblJobKeeperAllowance As DataTable = gblDBConnector.GetDataTable("SELECT YearWeek, Amount FROM JobKeeperAllowance ")
    ' Each fee week produces one output row. A week that has payments but no fees does not appear.
    For Each rCentreFees As DataRow In tblCentreFees.Rows

      Dim strYearWeek As Object = rCentreFees.Item("YearWeek")
      Dim decCentreFees As Decimal = rCentreFees.Item("CentreFees")

      'Find the amount the BCP has paid
      Dim decBCPPayment As Decimal = 0
      ' When several clearing dates fall in the same week, their payments are added together.
      Dim rsBCP = tblBCPPayments.Select(String.Format("YearWeek = '{0}'", rCentreFees.Item("YearWeek")))
      For Each rBCPPayment As DataRow In rsBCP
        decBCPPayment += CDec(rBCPPayment.Item("BCPPayment"))
      Next

      'See if we have a jobkeeper allowance
      Dim decJobKeeper As Decimal = 0
      ' Only the first matching allowance row is used, and a week with no saved allowance gets 0.
      Dim rsJK = tblJobKeeperAllowance.Select(String.Format("YearWeek = '{0}'", rCentreFees.Item("YearWeek")))
      If rsJK.Length > 0 Then
        decJobKeeper = rsJK(0).Item("Amount")
      End If

      Dim decHoursCharged As Decimal = rCentreFees.Item("HoursCharged")
      ' For example, a payment of 1000 plus an allowance of 500 against fees of 1200 gives an
      ' offset of 300. A negative value means fees exceed the funding.
      Dim decOffset As Decimal = decBCPPayment + decJobKeeper - decCentreFees
      '-------------------------------------------------------------------------------------------------------
      Dim rBCP = tblBCPPaymentVsFees.NewRow
      rBCP.Item("YearWeek") = strYearWeek
      rBCP.Item("CentreFees") = decCentreFees
      rBCP.Item("BCPPayment") = decBCPPayment
      rBCP.Item("JobKeeperAllowance") = decJobKeeper
      rBCP.Item("Offset") = decOffset
      rBCP.Item("HoursCharged") = decHoursCharged

      'Get Number Of Children
      Dim tblChildGUIDs As DataTable = gblDBConnector.GetDataTable(" SELECT DISTINCT AccountTransactions.ChildGUID FROM AccountTransactions " _
                                     & String.Format(" Where   AccountTransactions.YearWeek  = '{0}' And ", strYearWeek) _
                                     & " AccountTransactions.EntryType = " & EntryTypes.Fees & " And FeeGenerated = True ")

      ' Counts the distinct children charged fees that week. This runs one query per output week.
      rBCP.Item("NoOfChildren") = tblChildGUIDs?.Rows.Count
      tblBCPPaymentVsFees.Rows.Add(rBCP)

    Next
    ' DataSet.Tables.Add throws if a table with the same name is already present, so earlier
    ' results are removed first.
    If dsBCP.Tables.Contains("BCPPaymentVsFees") Then dsBCP.Tables.Clear()
    dsBCP.Tables.Add(tblBCPPaymentVsFees)

    grdBCP.DataSource = tblBCPPaymentVsFees

  End Sub

  Private Sub butDisplay_Click(sender As Object, e As EventArgs) Handles butDisplay.Click
    LoadData()
  End Sub

  Private Function isYWValid(strYearWeek As String) As Boolean
    ' Requires exactly four characters, all of them digits.
    Return strYearWeek.Length = 4 AndAlso strYearWeek.All(AddressOf Char.IsDigit)
  End Function

  Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
    Dim tblSavedJK = gblDBConnector.GetDataTable("Select * From JobKeeperAllowance")
    For Each rBCPItem As Janus.Windows.GridEX.GridEXRow In grdBCP.GetRows
      Dim strYearWeek = rBCPItem.Cells("YearWeek").Value.ToString
      Dim objJK As Object = rBCPItem.Cells("JobKeeperAllowance").Value

      ' Invariant culture keeps the decimal separator as "." inside the SQL text, whatever the
      ' machine's regional settings.
      Dim strJK As String = Convert.ToDecimal(objJK).ToString(System.Globalization.CultureInfo.InvariantCulture)
      Dim strYearWeekSQL As String = strYearWeek.Replace("'", "''")

      Dim rSaved = tblSavedJK.Select(String.Format("YearWeek = '{0}'", strYearWeekSQL))
      ' Exactly one saved row for the week leads to an update. Zero rows, or more than one, lead
      ' to an insert.
      If rSaved.Length = 1 Then ' Saved
        gblDBConnector.ExecuteNonQuery(String.Format("Update JobKeeperAllowance Set Amount = {0} Where YearWeek = '{1}'", strJK, strYearWeekSQL))
      Else
        gblDBConnector.ExecuteNonQuery(String.Format("Insert Into JobKeeperAllowance (YearWeek, Amount) Values ('{0}', {1}) ", strYearWeekSQL, strJK))
      End If
    Next
  End Sub

  Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
    Dim cRP As ReportDocument = New crtCOVID_19Support
    cRP.SetDataSource(dsBCP)
    ' Formula text must be a quoted string constant, so the value is wrapped in single quotes and
    ' any apostrophes in the centre name are doubled.
    cRP.DataDefinition.FormulaFields("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"
    cRP.DataDefinition.FormulaFields("ProviderCRN").Text = "'" + clsCentreDetails.CCSProviderId + "'"
    cRP.DataDefinition.FormulaFields("ServiceCRN").Text = "'" + clsCentreDetails.CCSServiceID + "'"
    ' The viewer is modal, so it is disposed only after the user closes it.
    Dim rptViewer As New frmReportsViewer(cRP, "BCP")
    rptViewer.ShowDialog()
    rptViewer.Dispose()
  End Sub
End Class
