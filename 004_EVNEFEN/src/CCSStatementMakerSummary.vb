' Builds the weekly transaction summary rows for family statements. For each requested family it
' loads the guardian's name, address and BPay reference, then for each visible child reads that
' child's account transactions grouped by week and entry type within the week range. Each child
' gets an optional opening-balance row followed by one row per week, all added to the
' dtTransactionSummary table in ReportData. Per-week totals live in local accumulators that are
' written out as a row when the week changes and once more after the last transaction, and the
' running balance carries across a child's weeks and restarts for the next child.
Option Strict Off

Imports MySql.Data.MySqlClient

Public Class CCSStatementMakerSummary
    Inherits CCSFamilyStatementBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Fills dtTransactionSummary for the given families and week range; startWeek and endWeek are
    ''' year-week strings compared as text in the query, and progressUpdate, when given, is called
    ''' once per family before that family's queries run.
    ''' </summary>
    Public Overrides Sub GetFamilyDataReport _
      (FamilyIds As Dictionary(Of Guid, String),
       startWeek As String, endWeek As String, Optional progressUpdate As Action(Of String, Integer) = Nothing)

        'a row of data in the DataTable from the query would be repeated for each week of fees  
        'we will build a data table row of data for a statement for each week and add it to the a table of data to pass it on
        Dim GuardiansName As String = "",
           GuardiansAddress1 As String = "",
           GuardiansAddress2 As String = "",
           ChildsName As String = "",
           BPayRef As String = ""
        Dim ChildsAbsences As Integer = 0
        Dim ChildsBond As Decimal = 0
        Dim WeekEnding As String = ""
        Dim Hours As Decimal = 0
        Dim AmountPaid As Decimal = 0
        Dim Fees As Decimal = 0
        Dim FeeRelief As Decimal = 0
        Dim Surcharges As Decimal = 0
        Dim AmountDue As Decimal = 0
        Dim RunningBalance As Decimal = 0
        Dim ReceiptNumber As String = ""
        Dim TPFees As Decimal = 0
        Dim FmlyStateFnding As Decimal = 0
        Dim DateToCalculateFrom_CCS As Date
        Dim qryFamilies As String = ""
        ' Families are counted from 1, so the callback gets a 1-based position, e.g. the third
        ' dictionary entry reports 3 together with that entry's Value text.
        Dim ProgressCount As Integer = 0
        For Each FmlyId In FamilyIds

            ProgressCount = ProgressCount + 1

            If progressUpdate IsNot Nothing Then
                progressUpdate.Invoke($"Generating report for {FmlyId.Value}", ProgressCount)
            End If

            ' The RIGHT JOIN keeps the family row even when its suburb GUID matches no
            ' classification; Suburb, State and PostCode then come back as DBNull and the
            ' interpolations below turn them into empty text.
            qryFamilies =
             " SELECT Families.FamilyGUID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, " &
             " Families.GuardiansStreet, Families.GuardiansSuburbGuid, " &
             "Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2 as PostCode, " &
             " Families.BPayReferenceNumber " &
             " FROM Classifications Right JOIN Families On Classifications.ClassificationsGUID = Families.GuardiansSuburbGuid " &
             " WHERE Families.FamilyGuid = '" & FmlyId.Key.ToString & "' "
            ' Rows(0) is taken without checking the count, so a family GUID with no Families row
            ' throws here and stops the whole report.
            Dim drFamilyData As DataRow = gblDBConnector.GetDataTable(qryFamilies).Rows(0)

            'shift the family data into local variables for more efficient transferring to in-memory table
            GuardiansName = $"{drFamilyData.Item("GuardiansSurname")}" & " " & $"{drFamilyData.Item("GuardiansFirstName")}"
            GuardiansAddress1 = $"{drFamilyData.Item("GuardiansStreet")}"
            GuardiansAddress2 = $"{drFamilyData.Item("Suburb")}" & "  " &
                 $"{drFamilyData.Item("State")}" & "  " &
                 $"{drFamilyData.Item("PostCode")}"
            BPayRef = $"{drFamilyData.Item("BPayReferenceNumber")}"
            ' The centre's BPay prefix comes from the first row of dtCentreDetails; when it is
            ' non-empty it goes in front with a space, e.g. prefix 12 and reference 345 give "12
            ' 345".
            If $"{ReportData.dtCentreDetails.Rows(0).Item("BPayCustomerPrefix")}" > "" Then
                BPayRef = $"{ReportData.dtCentreDetails.Rows(0).Item("BPayCustomerPrefix")}" & " " & BPayRef
            End If

            'get the children for the family and build rows for each child
            qryFamilies = " SELECT distinct Children.ChildrenGUID, Children.Surname, " &
                      "Children.FirstName, Children.Visible, Children.FamilyGuid " &
                      " From Children " &
                      "  WHERE Children.Visible = True And " &
                      " FamilyGuid = '" & FmlyId.Key.ToString & "'"
            ' Only children flagged Visible are read; a family with none adds no rows at all, not
            ' even an opening row.
            Dim dsChildren As DataTable = gblDBConnector.GetDataTable(qryFamilies)
            For Each dRowChild As DataRow In dsChildren.Rows
                Dim ChildGuid = dRowChild.Item("ChildrenGUID")
                ChildsName = dRowChild.Item("Surname") & " " & dRowChild.Item("FirstName")
                ' Year-to-date absences come from the child's enrolment record where
                ' IsInactiveInKm is False, passed through NumCheck before use.
                ChildsAbsences = NumCheck(gblDBConnector.GetSQLValue(
                            "Select AbsenceCount From CCSEnrolments " &
                            "Where ChildGuid = '" & ChildGuid & "' and IsInactiveInKm  = False "))
                ' Bond and opening amount are reset for each child so an earlier child's values
                ' never carry over; the bond is only looked up when ShowBond is True.
                ChildsBond = 0.0
                Dim OpeningAmount As Decimal = 0.0#
                If ShowBond = True Then
                    ChildsBond = CalcBond(Guid.Parse(ChildGuid))
                End If

                ' Returns one row per child, week and entry type. Type 4 amounts go only to
                ' SumOfFeeRelief and are zeroed out of SumOfAmount, while type 17 amounts are also
                ' summed into SumOfStateFunding. A row whose EntryType equals the Fees code is
                ' kept only when FeeGenerated is true, because 20 is added before the comparison.
                ' The range is applied in HAVING on the YearWeek text, with a null bound treated
                ' as an empty string, and ORDER BY YearWeek makes each week's rows arrive
                ' together, which the week-change logic below relies on.
                qryFamilies =
                 " SELECT AccountTransactions.ChildGUID, AccountTransactions.YearWeek, AccountTransactions.EntryType, " &
                 " Sum(IF(EntryType = 4, 0, AccountTransactions.Amount))           AS SumOfAmount, " &
                 " Sum(IF(EntryType = 4, AccountTransactions.Amount, 0))           AS SumOfFeeRelief, " &
                 " Sum(IF(EntryType = 17, AccountTransactions.Amount, 0))           AS SumOfStateFunding, " &
                 " Sum(AccountTransactions.ThirdPartyAmount) AS SumOfThirdPartyAmount, " &
                 " Sum(AccountTransactions.ExcursionCost)    AS SumOfExcursionCost, " &
                 " Sum(AccountTransactions.SessionHours)     As SumOfHours " &
                 " From AccountTransactions " &
                 " Where ChildGuid = '" & ChildGuid & "' " &
                 " AND IF(FeeGenerated = True, 20, 0)+ EntryType  <> " & modPublicVars.EntryTypes.Fees &
                 " GROUP BY AccountTransactions.ChildGUID, AccountTransactions.YearWeek, AccountTransactions.EntryType " &
                 " HAVING AccountTransactions.YearWeek  Between '" & MySqlHelper.EscapeString(If(startWeek, "")) & "' And '" & MySqlHelper.EscapeString(If(endWeek, "")) & "'" &
                 " ORDER BY AccountTransactions.YearWeek"

                Dim dsFees As DataTable = gblDBConnector.GetDataTable(qryFamilies)

                ' The opening amount is calculated as at the day before the date
                ' GetMondayDateFromYW returns for startWeek.
                DateToCalculateFrom_CCS = clsYearWeekDates.GetMondayDateFromYW(startWeek).ToShortDateString
                OpeningAmount = Calc_OB_CCS(Guid.Parse(ChildGuid), DateToCalculateFrom_CCS.AddDays(-1))

                ' An opening row is written only when the child has transactions in the range or a
                ' non-zero opening amount; since RunningBalance is zero for a new child, both
                ' AmountDue and RunningBalance equal the opening amount, and "Opening" takes the
                ' place of a week-ending date.
                If dsFees.Rows.Count > 0 OrElse OpeningAmount <> 0 Then
                    RunningBalance = RunningBalance + OpeningAmount
                    WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(startWeek)).ToShortDateString

                    Dim dRow As DataRow = ReportData.Tables("dtTransactionSummary").NewRow
                    dRow.Item("GuardiansName") = GuardiansName
                    dRow.Item("GuardiansAddress1") = GuardiansAddress1
                    dRow.Item("GuardiansAddress2") = GuardiansAddress2
                    dRow.Item("ChildsName") = ChildsName
                    dRow.Item("WeekEnding") = "Opening"
                    dRow.Item("Hours") = 0
                    dRow.Item("Fees") = 0
                    dRow.Item("FeeRelief") = 0
                    dRow.Item("ThirdPartyAmount") = 0
                    dRow.Item("Surcharges") = 0
                    dRow.Item("AmountDue") = RunningBalance
                    dRow.Item("AmountPaid") = 0
                    dRow.Item("StateFundingAmount") = 0
                    dRow.Item("Receipt") = ""
                    dRow.Item("RunningBalance") = RunningBalance
                    dRow.Item("BPayReferenceNumber") = BPayRef
                    ReportData.Tables("dtTransactionSummary").Rows.Add(dRow)
                End If
                'walk the weeks and add a row in for each week of fees
                Dim DebitType As Long
                ' WeekFound records whether any transaction row was read and decides whether the
                ' final week is written after the loop; LastWeek holds the week being accumulated
                ' and stays empty until the first row.
                Dim WeekFound As Boolean = False
                Dim LastWeek As String = ""
                For Each dRowFees As DataRow In dsFees.Rows
                    WeekFound = True
                    ' Computed from LastWeek before it is updated, so it is the Monday of the week
                    ' about to be written plus six days, e.g. a week starting on the 3rd ends on
                    ' the 9th.
                    WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(LastWeek)).ToShortDateString
                    'need to check the previous week was entered and write the row for the previous week
                    '(we are reading on the last transaction for the week and the readir has reached the next week)
                    If LastWeek <> dRowFees.Item("YearWeek") And LastWeek > "" Then
                        ' Reached only when the incoming row belongs to a different week than the
                        ' one accumulated, so the first row never writes anything; any third-party
                        ' amount marks the receipt as "Other".
                        If TPFees > 0 Then
                            ReceiptNumber = "Other"
                        End If
                        ' AmountPaid already includes TPFees from the Fees case, so it exceeds
                        ' TPFees only when the family paid something itself; then the family's
                        ' first receipt for that week replaces "Other", e.g. TPFees 30 with
                        ' AmountPaid 50 looks up a receipt, while 30 with 30 keeps "Other".
                        If AmountPaid > TPFees Then
                            ReceiptNumber = gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where " _
                         & "FamilyGuid = '" & FmlyId.Key.ToString & "' and YearWeek = '" & LastWeek & "' " _
                        & " LIMIT 1")
                        End If

                        Dim dRow2 As DataRow = ReportData.Tables("dtTransactionSummary").NewRow
                        ' Amount due is fees minus fee relief plus surcharges, and the balance
                        ' moves by that less payments and state funding; e.g. fees 100, relief 60
                        ' and surcharges 5 give 45, and paying 40 with no state funding adds 5 to
                        ' the running balance.
                        AmountDue = Fees - FeeRelief + Surcharges
                        RunningBalance = RunningBalance + (AmountDue - (AmountPaid + FmlyStateFnding))
                        dRow2.Item("GuardiansName") = GuardiansName
                        dRow2.Item("GuardiansAddress1") = GuardiansAddress1
                        dRow2.Item("GuardiansAddress2") = GuardiansAddress2
                        dRow2.Item("BPayReferenceNumber") = BPayRef
                        dRow2.Item("ChildsName") = ChildsName
                        dRow2.Item("ChildsAbsences") = "YTD Absences :" & ChildsAbsences.ToString
                        dRow2.Item("ChildsBond") = If(ShowBond = True,
                                                  "Bond Held: " & ChildsBond.ToString("C2"), "")
                        dRow2.Item("WeekEnding") = WeekEnding
                        dRow2.Item("Hours") = Hours
                        dRow2.Item("Fees") = Fees
                        dRow2.Item("FeeRelief") = FeeRelief
                        dRow2.Item("Surcharges") = Surcharges
                        dRow2.Item("AmountDue") = AmountDue
                        dRow2.Item("AmountPaid") = AmountPaid
                        dRow2.Item("ThirdPartyAmount") = TPFees
                        dRow2.Item("Receipt") = ReceiptNumber
                        dRow2.Item("RunningBalance") = RunningBalance
                        ReportData.Tables("dtTransactionSummary").Rows.Add(dRow2)
                        ' Week accumulators are cleared after the row is added so the next week
                        ' starts from zero; RunningBalance is not cleared and carries into the
                        ' next week.
                        Hours = 0
                        Fees = 0
                        FeeRelief = 0
                        TPFees = 0
                        Surcharges = 0
                        AmountDue = 0
                        AmountPaid = 0
                        FmlyStateFnding = 0
                        ReceiptNumber = ""
                    End If

                    ' The current row is applied only after any write-out above, so it counts
                    ' toward its own week rather than the one just written.
                    DebitType = NumCheck(dRowFees.Item("EntryType"))
                    LastWeek = dRowFees.Item("YearWeek")
                    ' Because the query groups by entry type, each type appears at most once per
                    ' week for a child, so assigning and adding give the same week total; entry
                    ' types not listed here are ignored.
                    Select Case DebitType
                        Case EntryTypes.Payment
                            AmountPaid = AmountPaid + DecCheck(dRowFees.Item("SumOfAmount"))
                            ' The week's receipt number is looked up as soon as a payment row is
                            ' seen; the check before the row is written may still replace it.
                            ReceiptNumber = gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where " _
                         & "FamilyGuid = '" & FmlyId.Key.ToString & "' and YearWeek = '" & LastWeek & "' " _
                        & "LIMIT 1")
                        Case EntryTypes.PaymentRefund
                            AmountPaid = AmountPaid - DecCheck(dRowFees.Item("SumOfAmount"))
                        Case EntryTypes.Fees
                            Hours = DecCheck(dRowFees.Item("SumOfHours"))
                            Fees = DecCheck(dRowFees.Item("SumOfAmount")) + DecCheck(dRowFees.Item("SumOfExcursionCost"))
                            TPFees = DecCheck(dRowFees.Item("SumOfThirdPartyAmount"))
                            ' Third-party amounts are counted as paid, so they lower the running
                            ' balance like a family payment.
                            AmountPaid = AmountPaid + TPFees
                        Case EntryTypes.CCB
                            FeeRelief = DecCheck(dRowFees.Item("SumOfFeeRelief"))
                        Case EntryTypes.Surcharge
                            Surcharges = Surcharges + DecCheck(dRowFees.Item("SumOfAmount"))
                        Case EntryTypes.SurchargeRefund
                            Surcharges = Surcharges - DecCheck(dRowFees.Item("SumOfAmount"))
                        Case EntryTypes.StateFunding
                            FmlyStateFnding = DecCheck(dRowFees.Item("SumOfStateFunding"))
                    End Select
                Next
                'after a loop read the last week wasn't added
                WeekEnding = DateAdd(DateInterval.Day, 6, clsYearWeekDates.GetMondayDateFromYW(LastWeek)).ToShortDateString
                'need to check the previous week was entered and write the row for the previous week
                '(we are reading on the last transaction for the week and the readir has reached the next week)
                If WeekFound = True Then
                    ' Rows are only written inside the loop when a new week starts, so the last
                    ' week read is written here, using the same receipt rule and balance formula.
                    If TPFees > 0 Then
                        ReceiptNumber = "Other"
                    End If
                    If AmountPaid > TPFees Then
                        ReceiptNumber = gblDBConnector.GetSQLValue("Select ReceiptNo from Receipt Where " _
                         & "FamilyGuid = '" & FmlyId.Key.ToString & "' and YearWeek = '" & LastWeek & "' " _
                        & "LIMIT 1")
                    End If
                    AmountDue = Fees - FeeRelief + Surcharges
                    RunningBalance = RunningBalance + (AmountDue - (AmountPaid + FmlyStateFnding))
                    Dim dRow2 As DataRow = ReportData.Tables("dtTransactionSummary").NewRow
                    dRow2.Item("GuardiansName") = GuardiansName
                    dRow2.Item("GuardiansAddress1") = GuardiansAddress1
                    dRow2.Item("GuardiansAddress2") = GuardiansAddress2
                    dRow2.Item("BPayReferenceNumber") = BPayRef
                    dRow2.Item("ChildsName") = ChildsName
                    dRow2.Item("ChildsAbsences") = "YTD Absences :" & ChildsAbsences.ToString
                    dRow2.Item("ChildsBond") = If(ShowBond = True,
                            "Bond Held: " & ChildsBond.ToString("C2"), "")
                    dRow2.Item("WeekEnding") = WeekEnding
                    dRow2.Item("Hours") = Hours
                    dRow2.Item("Fees") = Fees
                    dRow2.Item("FeeRelief") = FeeRelief
                    dRow2.Item("Surcharges") = Surcharges
                    dRow2.Item("ThirdPartyAmount") = TPFees
                    dRow2.Item("AmountDue") = AmountDue
                    dRow2.Item("AmountPaid") = AmountPaid
                    dRow2.Item("Receipt") = ReceiptNumber
                    dRow2.Item("StateFundingAmount") = FmlyStateFnding
                    dRow2.Item("RunningBalance") = RunningBalance
                    ReportData.Tables("dtTransactionSummary").Rows.Add(dRow2)
                End If
                'clear the amounts before the next child
                RunningBalance = 0.0
                AmountDue = 0.0
                AmountPaid = 0.0
                Hours = 0
                Fees = 0
                FeeRelief = 0
                TPFees = 0
                Surcharges = 0
                AmountDue = 0
                AmountPaid = 0
                ReceiptNumber = ""
                FmlyStateFnding = 0
            Next
        Next
    End Sub


End Class
