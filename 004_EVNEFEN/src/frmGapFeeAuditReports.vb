' Builds two audit views over a range of four-character year-week codes: a count of session
' transactions per child and CCS enrolment, and a week-by-week fees and payments ledger for each
' child, grouped by family. The week text boxes drive date labels showing the Monday of the From
' week and the Sunday of the To week, and the print handlers copy those labels into report titles.
' Each query button fills a table, binds it to the shared grid and shows only the print button
' that matches it. Each print button passes the dataset filled by its own query button to a
' Crystal report shown in a modal viewer.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports VALLANOR.CCS.Client.V1
Imports VALLANOR.CCS.Client.V1.InheritService

Public Class frmGapFeeAuditReports
    ''' <summary>
    ''' Set by each query handler to the name of the view now bound to the grid.
    ''' </summary>
    Dim DataDisplayedInGrid As Object = ""
    ''' <summary>
    ''' One table instance is reused across clicks; it is detached from ds and re-added each time
    ''' the enrolment query runs.
    ''' </summary>
    Dim dtEnrolmentsAndSessions As dsStateFunding.dtEnrolmentsAndSessionsDataTable = New dsStateFunding.dtEnrolmentsAndSessionsDataTable
    Dim ds As dsStateFunding = New dsStateFunding()
    Private mReportFormat As String
    ''' <summary>
    ''' Replaced with a new dataset on every family report run, so rows from an earlier run are not
    ''' carried over.
    ''' </summary>
    Private mReportData As dsFamilyStatements

    ''' <summary>
    ''' The To week is the centre's current year-week, but never earlier than 1831. The From week is
    ''' that value passed through AddToYW with -4. The comparison is a string comparison, which
    ''' orders codes correctly only because all of them have four digits; for example, "1825" &gt;
    ''' "1831" is false, so To becomes "1831".
    ''' </summary>
    Private Sub frmGapFeeAuditReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0

        Dim ToYW As String = If(clsCentreDetails.CentreYearWeek > "1831", clsCentreDetails.CentreYearWeek, "1831")
        Me.txtFromWeekNo.Text = clsYearWeekDates.AddToYW(ToYW, -4)
        Me.txtToWeekNo.Text = ToYW
    End Sub

    ''' <summary>
    ''' Covers the Monday of the From week through the Sunday (Monday plus six days) of the To week.
    ''' </summary>
    Private Function GetSelectedDateRange() As Tuple(Of Date, Date)
        Dim FromDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtFromWeekNo.Text)
        Dim ToDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtToWeekNo.Text).AddDays(6)
        Return Tuple.Create(FromDate, ToDate)
    End Function
    ''' <summary>
    ''' Handles both boxes through the late-bound sender. Text whose trimmed length is not four
    ''' clears that box's label. A four-character code is range-checked with string comparisons, so
    ''' "1826" in the From box shows the message and leaves its label unchanged.
    ''' </summary>
    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeekNo.TextChanged, txtToWeekNo.TextChanged
        Dim YW As String = sender.Text.ToString
        If YW.Trim.Length = 4 Then
            If sender.name = "txtFromWeekNo" AndAlso YW < "1827" Then '1827 is first week YW available for Access on CCS
                MsgBox("CCS Statements not available prior to 1827")
                Exit Sub
            End If
            If (YW > "0801") And (YW < "3152") Then

                Select Case sender.name
                    Case "txtFromWeekNo"
                        lblFromDate.Text = GetMondayDateFromYW(YW)

                    Case "txtToWeekNo"
                        ' The To label shows the last day of the week, six days after its Monday.
                        lblToDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(YW))

                End Select
            End If
        Else
            Select Case sender.name
                Case "txtFromWeekNo"
                    lblFromDate.Text = ""
                Case "txtToWeekNo"
                    lblToDate.Text = ""
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted SQL literal;
    ''' for example, O'Brien becomes O''Brien and a\b becomes a\\b. Nothing is returned as Nothing.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub butAccountAndSessions_Click(sender As Object, e As EventArgs) Handles butAccountAndSessions.Click
        ' Counts EntryType 2 transactions with BETWEEN, which includes both end weeks. Each
        ' transaction joins every CCS enrolment row of its child, so a child with two enrolments
        ' appears once per EnrolmentID, each row carrying the full count.
        Dim Sql As String = String.Format(" Select concat_ws(' ',Surname,Firstname) as Child, EnrolmentID, Children.CRN, Children.DOB, " _
                & " Count(*) as Sessions" & vbCrLf _
                & "                        From   (AccountTransactions INNER JOIN CCSEnrolments on AccountTransactions.ChildGuid = CCSEnrolments.childGuid )" & vbCrLf _
                & "                        Inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid" & vbCrLf _
                & "                        Where EntryType = 2 And AccountTransactions.YearWeek between  '{0}'  And '{1}'  " & vbCrLf _
                & "                        Group By EnrolmentID, CRN, DOB, Children.Surname, Children.Firstname " & vbCrLf _
                & "                        ORDER by Children.Surname, Children.Firstname ", SqlText(txtFromWeekNo.Text), SqlText(txtToWeekNo.Text))
        ' Adding a table to a DataSet that already holds one of the same name throws. Any table
        ' with this name, including this instance from an earlier click, is therefore removed
        ' first.
        If ds.Tables.Contains("dtEnrolmentsAndSessions") Then
            ds.Tables.Remove("dtEnrolmentsAndSessions")

        End If
        ' The name must match the one tested above so that the next click finds and removes this
        ' table again.
        Me.dtEnrolmentsAndSessions.TableName = "dtEnrolmentsAndSessions"
        gblDBConnector.FillDataTable(dtEnrolmentsAndSessions, Sql)
        ds.Tables.Add(dtEnrolmentsAndSessions)

        dgvDisplay.AutoSize = True
        dgvDisplay.DataSource = dtEnrolmentsAndSessions
        DataDisplayedInGrid = "AccountAndSessions"
        butPrintEnrolmentAndSessions.Visible = True
        butPrintFamilyGapFeesPayments.Visible = False

    End Sub

    ''' <summary>
    ''' ReportData must be assigned before GetFamilyDataReport runs, because that method writes into
    ''' it. The family label stays visible during the run so the loop can show progress, then it is
    ''' hidden.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles butFamilyGapFeesPayments.Click
        ReportData = New dsFamilyStatements()
        lblFamilyName.Visible = True
        GetFamilyDataReport()
        lblFamilyName.Visible = False
        dgvDisplay.AutoSize = True
        dgvDisplay.DataSource = ReportData.dtTransactionSummaryCCSAudit
        DataDisplayedInGrid = "FamilyGapFeesPayments"
        butPrintEnrolmentAndSessions.Visible = False
        butPrintFamilyGapFeesPayments.Visible = True
        lblLongReport.Visible = False
    End Sub

    Public Property ReportFormat As String
        Get
            Return Me.mReportFormat
        End Get
        Set(ByVal value As String)
            Me.mReportFormat = value
        End Set
    End Property
    Protected Property ReportData As dsFamilyStatements
        Get
            Return mReportData
        End Get
        Set(ByVal value As dsFamilyStatements)
            Me.mReportData = value
        End Set
    End Property

    ''' <summary>
    ''' Requires ReportData to be set. Setting EnforceConstraints to False turns off constraint
    ''' checking for the whole ReportData dataset, and it is not switched back on here, so the
    ''' transaction rows added later are unchecked too. The LEFT JOIN keeps the centre row even when
    ''' it has no matching suburb classification.
    ''' </summary>
    Protected Overridable Sub GetCentreDetailsData()

        Dim sSql As String

        sSql = "SELECT  CentreDetails.Name, concat_ws(' ','ABN:', CentreDetails.ABN) AS CentreABN, " _
                      & " concat_ws(' ',CentreDetails.Street, Classifications.Name, Classifications.Text1) AS Address, " _
                      & " concat_ws(' ','Phone:',      CentreDetails.Phone)     as CentrePhoneFaxDetails, " _
                      & " concat_ws(' ','Service ID:', CentreDetails.ServiceID) as CentreServiceID, " _
                      & " SignatoryName, SignatoryPosition, " _
                      & " StatementMessage, BPayBillerCode, BPayCustomerPrefix " _
                      & " FROM            (CentreDetails LEFT OUTER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid)"

        ReportData.dtCentreDetails.Clear()
        ReportData.EnforceConstraints = False
        gblDBConnector.FillDataTable(ReportData.dtCentreDetails, sSql)

    End Sub
    ''' <summary>
    ''' The totals are declared once and shared by every family and child. They are cleared after
    ''' each week row and again after each child, so each child's ledger starts from its own opening
    ''' balance.
    ''' </summary>
    Private Sub GetFamilyDataReport()
        Dim GuardiansName As String = ""
        Dim ChildsName As String = ""
        Dim WeekEnding As String = ""
        Dim Surcharges As Decimal = 0
        Dim Fees As Decimal = 0
        Dim AmountDue As Decimal = 0
        Dim AmountPaid As Decimal = 0
        Dim FeeRelief As Decimal = 0
        Dim Hours As Decimal = 0
        Dim AccountBalance As Decimal = 0
        Dim Receipt As String = ""
        Dim OB As Decimal = 0
        Dim ThirdPartyPayment As Decimal = 0
        Dim StateFunding As Decimal = 0
        Dim Sql As String = ""
        Dim WeekCount As Integer = 0
        ' Appended to the family query only when Sample View is ticked, limiting the report to the
        ' first five families by guardian name.
        Dim Limit As String = "Limit 5 "
        GetCentreDetailsData()

        ' Selects the families with at least one transaction in the week range. tfg always equals
        ' FamilyGUID because of the join, so DISTINCT yields one row per family.
        Sql = String.Format(
                       "SELECT DISTINCT   Families.FamilyGUID, GuardiansTitle, GuardiansFirstName, GuardiansSurname, AccountTransactions.familyGuid as tfg " & vbCrLf &
                       "                      From     Families Inner JOIN AccountTransactions on Families.FamilyGuid = AccountTransactions.FamilyGuid" & vbCrLf &
                       "                      Where    not isnull( Families.FamilyGUID) and YearWeek BETWEEN '{0}' and '{1}'" & vbCrLf &
                       "                      Order by GuardiansSurname, GuardiansFirstName" & vbCrLf &
                       "                      {2}", SqlText(txtFromWeekNo.Text), SqlText(txtToWeekNo.Text), If(Me.chkSampleView.Checked, Limit, ""))


        Dim dtFamily As DataTable = gblDBConnector.GetDataTable(Sql)
        For Each dr In dtFamily.Rows
            Dim FamilyGuid = dr.item("FamilyGuid")
            WeekCount += 1
            GuardiansName = String.Format("{0}", dr.Item("GuardiansSurname")) & " " & String.Format("{0}", dr.Item("GuardiansFirstName"))
            lblFamilyName.Text = GuardiansName
            ' Lets the progress label repaint while the long loop runs on the UI thread.
            Windows.Forms.Application.DoEvents()
            ' Every child of the family is selected, whatever its Visible flag.
            Sql = " SELECT distinct Children.ChildrenGUID, Children.Surname, Children.FirstName, Children.Visible, Children.FamilyGuid " &
            " From Children  " &
            " WHERE  FamilyGuid = '" & SqlText(FamilyGuid.ToString) & "'"

            Dim dtChildren As DataTable = gblDBConnector.GetDataTable(Sql)

            For Each cr As DataRow In dtChildren.Rows
                Dim ChildrenGuid = cr("ChildrenGUID")
                ChildsName = cr.Item("Surname") & " " & cr.Item("FirstName")
                OB = 0
                ' Produces one row per week and entry type. SumOfAmount leaves out EntryType 4
                ' amounts, which go to SumOfFeeRelief instead. EntryType 17 amounts are counted in
                ' both SumOfAmount and SumOfStateFunding. The FeeGenerated test drops a Fees row
                ' that is not fee-generated, because its sum equals EntryTypes.Fees; a generated
                ' one sums to Fees+20 and is kept. The loop below depends on the ORDER BY
                ' YearWeek.
                Sql = " SELECT AccountTransactions.ChildGUID," &
                      " AccountTransactions.YearWeek," &
                      " AccountTransactions.EntryType, " &
                      " Sum(IF(EntryType = 4, 0, AccountTransactions.Amount))           AS SumOfAmount, " &
                      " Sum(IF(EntryType = 4, AccountTransactions.Amount, 0))           AS SumOfFeeRelief, " &
                      " Sum(IF(EntryType = 17, AccountTransactions.Amount, 0))           AS SumOfStateFunding, " &
                      " Sum(AccountTransactions.ThirdPartyAmount) AS SumOfThirdPartyAmount, " &
                      " Sum(AccountTransactions.ExcursionCost)    AS SumOfExcursionCost, " &
                      " Sum(AccountTransactions.SessionHours)     As SumOfHours " &
                      " From AccountTransactions " &
                      " Where ChildGuid = '" & SqlText(ChildrenGuid.ToString) & "' " &
                      " AND IF(FeeGenerated = True, 20, 0)+ EntryType  <> " & modPublicVars.EntryTypes.Fees &
                      " GROUP BY AccountTransactions.ChildGUID, AccountTransactions.YearWeek, AccountTransactions.EntryType " &
                      " HAVING AccountTransactions.YearWeek  Between '" & SqlText(txtFromWeekNo.Text) & "' And '" & SqlText(txtToWeekNo.Text) & "'" &
                      " ORDER BY AccountTransactions.YearWeek, AccountTransactions.EntryType"

                Dim dtTrans As DataTable = gblDBConnector.GetDataTable(Sql)
                Dim NewWeek As Boolean
                Dim StartdtTransDate As Date
                ' Rounding through a short date string leaves only the date part of the From
                ' week's Monday.
                StartdtTransDate = CType(clsYearWeekDates.GetMondayDateFromYW(txtFromWeekNo.Text).ToShortDateString, Date)


                If dtTrans.Rows.Count > 0 Then
                    ' The opening balance is taken as of the Sunday before the From week.
                    ' AccountBalance is zero here, so it simply becomes that balance. Children
                    ' with no transactions in range get no rows at all, not even an opening row.
                    OB = Calc_OB_CCS(Guid.Parse(CStr(ChildrenGuid)), StartdtTransDate.AddDays(-1))
                    AccountBalance += OB
                    WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(txtFromWeekNo.Text)).ToShortDateString

                    ' The opening row fills only AmountDue and RunningBalance; the other amount
                    ' columns stay null.
                    Dim newr = ReportData.Tables("dtTransactionSummaryCCSAudit").NewRow
                    newr("GuardiansName") = GuardiansName
                    newr("ChildsName") = ChildsName
                    newr("WeekEnding") = "Opening"
                    newr("Hours") = System.DBNull.Value
                    newr("Fees") = System.DBNull.Value
                    newr("FeeRelief") = System.DBNull.Value
                    newr("ThirdPartyAmount") = System.DBNull.Value
                    newr("Surcharges") = System.DBNull.Value
                    newr("AmountDue") = Format(AccountBalance, "N2")
                    newr("AmountPaid") = System.DBNull.Value
                    newr("StateFunding") = System.DBNull.Value
                    newr("Receipt") = ""
                    newr("RunningBalance") = Format(AccountBalance, "N2")
                    ReportData.Tables("dtTransactionSummaryCCSAudit").Rows.Add(newr)
                End If

                Dim week As String = ""
                NewWeek = False
                For Each tr As DataRow In dtTrans.Rows
                    NewWeek = True
                    ' The week is still the previous one at this point, so the row closed below
                    ' gets its own Sunday as WeekEnding.
                    WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(week)).ToShortDateString

                    ' A change of YearWeek closes the previous week and writes its row, so all
                    ' rows of one week must arrive next to each other; the query orders by YearWeek.
                    ' The week > "" test stops a row being written before the first week has any
                    ' totals.
                    If week <> tr("YearWeek") And week > "" Then
                        ' A third-party amount labels the week "3rd Party". AmountPaid already
                        ' includes the third-party amount, so the label is replaced by a receipt
                        ' description only when the family paid something as well. For example,
                        ' third party 30 plus payment 50 gives 80 > 30, so the receipt is looked
                        ' up; third party 30 alone keeps the label.
                        If ThirdPartyPayment > 0 Then
                            Receipt = "3rd Party"
                        End If

                        If AmountPaid > ThirdPartyPayment Then
                            Receipt = CStr(gblDBConnector.GetSQLValue("Select Description from Receipt Where FamilyGuid = '" & SqlText(FamilyGuid.ToString) & "' and YearWeek = '" & SqlText(week) & "'  LIMIT 1"))
                        End If

                        Dim newr = ReportData.Tables("dtTransactionSummaryCCSAudit").NewRow
                        ' Example: opening balance 100, fees 300, relief 120 and surcharges 10
                        ' give AmountDue 190. With 50 paid and 40 state funding, the balance
                        ' becomes 100 + 190 - 90 = 200.
                        AmountDue = Fees - FeeRelief + Surcharges
                        AccountBalance = AccountBalance + (AmountDue - (AmountPaid + StateFunding))

                        newr("GuardiansName") = GuardiansName
                        newr("ChildsName") = ChildsName
                        newr("WeekEnding") = WeekEnding
                        newr("Hours") = Format(Hours, "N2")
                        newr("Fees") = Format(Fees, "N2")
                        newr("FeeRelief") = Format(FeeRelief, "N2")
                        newr("Surcharges") = Format(Surcharges, "N2")
                        newr("AmountDue") = Format(AmountDue, "N2")
                        newr("AmountPaid") = Format(AmountPaid, "N2")
                        newr("ThirdPartyAmount") = Format(ThirdPartyPayment, "N2")
                        newr("StateFunding") = Format(StateFunding, "N2")
                        newr("Receipt") = Receipt
                        newr("RunningBalance") = Format(AccountBalance, "N2")
                        ReportData.Tables("dtTransactionSummaryCCSAudit").Rows.Add(newr)
                        Hours = 0
                        Fees = 0
                        FeeRelief = 0
                        ThirdPartyPayment = 0
                        Surcharges = 0
                        AmountDue = 0
                        AmountPaid = 0
                        StateFunding = 0
                        Receipt = ""

                    End If
                    ' The closing check above must run before week moves on to this row's
                    ' YearWeek.
                    Dim ItemsToAddIndex As Long = NumCheck(tr("EntryType"))
                    week = tr("YearWeek")

                    ' Entry types not listed here are ignored. Fees, CCB and StateFunding are
                    ' assigned rather than added, because grouping gives at most one row per week
                    ' for each type. The third-party amount is counted as paid, so it lowers the
                    ' balance.
                    Select Case ItemsToAddIndex
                        Case modPublicVars.EntryTypes.Payment
                            AmountPaid = AmountPaid + DecCheck(tr("SumOfAmount"))
                            Receipt = CStr(gblDBConnector.GetSQLValue("Select Description from Receipt Where FamilyGuid = '" & SqlText(FamilyGuid.ToString) & "' and YearWeek = '" & SqlText(week) & "'  LIMIT 1"))
                            Continue For
                        Case modPublicVars.EntryTypes.PaymentRefund
                            AmountPaid = AmountPaid - DecCheck(tr("SumOfAmount"))
                            Continue For
                        Case modPublicVars.EntryTypes.Fees
                            Hours = DecCheck(tr("SumOfHours"))
                            Fees = DecCheck(tr("SumOfAmount")) + DecCheck(tr("SumOfExcursionCost"))
                            ThirdPartyPayment = DecCheck(tr("SumOfThirdPartyAmount"))
                            AmountPaid += ThirdPartyPayment
                            Continue For
                        Case modPublicVars.EntryTypes.CCB
                            ' SumOfFeeRelief sums only EntryType 4 amounts, so this value is
                            ' non-zero only when CCB rows carry that type.
                            FeeRelief = DecCheck(tr("SumOfFeeRelief"))
                            Continue For
                        Case modPublicVars.EntryTypes.Surcharge
                            Surcharges = Surcharges + DecCheck(tr("SumOfAmount"))
                            Continue For
                        Case modPublicVars.EntryTypes.SurchargeRefund
                            Surcharges = Surcharges - DecCheck(tr("SumOfAmount"))
                            Continue For
                        Case modPublicVars.EntryTypes.StateFunding
                            StateFunding = DecCheck(tr("SumOfStateFunding"))
                    End Select

                Next tr
                ' The last week in the data is never closed inside the loop, so it is written
                ' here. NewWeek is true only if the child had at least one transaction row.
                WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(week)).ToShortDateString
                If NewWeek Then
                    If ThirdPartyPayment > 0 Then
                        Receipt = "3rd Party"
                    End If

                    If AmountPaid > ThirdPartyPayment Then
                        Receipt = CStr(gblDBConnector.GetSQLValue("Select Description from Receipt Where FamilyGuid = '" & SqlText(FamilyGuid.ToString) & "' and YearWeek = '" & SqlText(week) & "' LIMIT 1"))
                    End If
                    AmountDue = Fees - FeeRelief + Surcharges
                    AccountBalance = AccountBalance + (AmountDue - (AmountPaid + StateFunding))
                    Dim newr = ReportData.Tables("dtTransactionSummaryCCSAudit").NewRow
                    newr("GuardiansName") = GuardiansName
                    newr("ChildsName") = ChildsName
                    newr("WeekEnding") = WeekEnding
                    newr("Hours") = Format(Hours, "N2")
                    newr("Fees") = Format(Fees, "N2")
                    newr("FeeRelief") = Format(FeeRelief, "N2")
                    newr("Surcharges") = Format(Surcharges, "N2")
                    newr("AmountDue") = Format(AmountDue, "N2")
                    newr("AmountPaid") = Format(AmountPaid, "N2")
                    newr("ThirdPartyAmount") = Format(ThirdPartyPayment, "N2")
                    newr("StateFunding") = Format(StateFunding, "N2")
                    newr("Receipt") = Receipt
                    newr("RunningBalance") = Format(AccountBalance, "N2")
                    ReportData.Tables("dtTransactionSummaryCCSAudit").Rows.Add(newr)
                End If
                ' Clearing the balance ensures the next child starts from its own opening balance,
                ' not from this child's running total.
                AccountBalance = 0
                AmountDue = 0
                AmountPaid = 0
                Hours = 0
                Fees = 0
                FeeRelief = 0
                ThirdPartyPayment = 0
                Surcharges = 0
                AmountDue = 0
                AmountPaid = 0
                Receipt = ""
                StateFunding = 0
            Next cr
        Next dr

        ' The caller hides this label straight after the run, so this text is replaced almost at
        ' once.
        Me.lblFamilyName.Text = "Process Complete"

    End Sub

    ''' <summary>
    ''' The formula text must be a single-quoted Crystal string, so quotes in the centre name are
    ''' doubled. The title dates come from the labels, not from the text boxes.
    ''' </summary>
    Private Sub butPrintEnrolmentAndSessions_Click(sender As Object, e As EventArgs) Handles butPrintEnrolmentAndSessions.Click

        Dim rd As New crtEnrolmentsAndSessions()
        rd.SetDataSource(ds)
        rd.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rd.DataDefinition.FormulaFields("ReportTitle").Text = String.Format("'Enrolments and Sessions From: {0}   To: {1}'", lblFromDate.Text, lblToDate.Text)
        Try
            Using viewer As New frmReportsViewer(rd, "Enrolments and Sessions Audit Report")
                viewer.ShowDialog()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prints whatever the last family report run put into ReportData, including the centre details
    ''' that GetCentreDetailsData loaded.
    ''' </summary>
    Private Sub butPrintFamilyGapFeesPayments_Click(sender As Object, e As EventArgs) Handles butPrintFamilyGapFeesPayments.Click

        Dim rd As New crtTransactionsSummaryAudit()
        rd.SetDataSource(ReportData)
        rd.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rd.DataDefinition.FormulaFields("ReportTitle").Text = String.Format("'Fees and Payments From: {0}   To: {1}'", lblFromDate.Text, lblToDate.Text)

        Try
            Using viewer As New frmReportsViewer(rd, "Fees and Payments Audit Report")
                viewer.ShowDialog()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' lblLongReport is visible only while a full, unlimited family report would run.
    ''' </summary>
    Private Sub chkSampleView_CheckedChanged(sender As Object, e As EventArgs) Handles chkSampleView.CheckedChanged
        lblLongReport.Visible = Not chkSampleView.Checked
    End Sub

End Class
