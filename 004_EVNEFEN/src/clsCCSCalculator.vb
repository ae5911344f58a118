' Estimates subsidy fee relief for a child's sessions and records it, along with state funding, as
' AccountTransactions rows. GetWeeksCycle pairs each year-week into a fortnight.
' SetChildEntitlementForWeek supplies the percentage, hour limit and withholding, GetMaxHourlyRate
' reads the yearly cap from the shared CCSHourlyRateCaps, and CalculateFeeReliefForTheseHours
' gives each session's amount. CalculateFeeRelief saves each session's estimate, then keeps each
' week's estimated relief row (EntryType 4) in step and returns both weeks' amounts.
' AddRecordToNotEstimateFeeRelief swaps estimated rows for a fixed zero row before recalculating,
' so that week is then left alone. CalcQKFS and CalcNSWStartStrong add one week's state-funding
' rows.
Option Explicit On
Imports CCSServiceProxy
Imports MySql.Data.MySqlClient
Imports System.Globalization
Imports System.Threading.Thread
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Diagnostics
Imports System.ComponentModel
Imports EVNEFEN.clsGridFunctions
Imports System.Data.OleDb
Public Class clsCCSCalculator
  ''' <summary>
  ''' Shared across the process and keyed by the financial-year period string that
  ''' DateTimeUtils.GetFinancialYearPeriodString gives for a week's Monday. GetMaxHourlyRate is its
  ''' reader here. A period with no entry yields a cap of zero, which makes any relief computed from
  ''' that cap zero.
  ''' </summary>
  Public Shared CCSHourlyRateCaps As New Dictionary(Of String, AdminCCSHourlyRateCap)

  ''' <summary>
  ''' Returns the subsidy for one week of a fortnight. It returns zero unless the percentage, cap,
  ''' hour limit, fortnight hours and fortnight cost are all positive; the week's own hours are not
  ''' checked. The rate used is the lower of the fortnight's average cost per hour and the cap. When
  ''' the fortnight's hours fit within the limit, every hour of the week counts; otherwise the
  ''' week's hours are cut back as below. WeekCycleNumber 1 means the first week of the pair and any
  ''' other value means the second, matching the 1 or 0 that GetRemainingEligible_Hours passes back.
  ''' </summary>
  Public Shared Function GetCCSAmount(FamilyPercentage As Decimal, MaxHourlyRate As Decimal, MaxHoursAllowed As Decimal,
                                        FortnighlyHours As Decimal, FortnightlyCost As Decimal,
                                        HoursForSelectedWeek As Decimal, WeekCycleNumber As Integer) As Decimal

    Dim CCSAmount As Decimal = 0
    Dim CCSHoursForSelectedWeek As Decimal = 0

    Dim effectiveHourlyRate As Decimal

    If FamilyPercentage > 0 AndAlso MaxHourlyRate > 0 AndAlso MaxHoursAllowed > 0 AndAlso FortnighlyHours > 0 AndAlso FortnightlyCost > 0 Then

      ' Example: a fortnight cost of 500 over 50 hours averages 10 an hour, so a cap of 12 gives
      ' 10 while a cap of 8 gives 8.
      effectiveHourlyRate = If((FortnightlyCost / FortnighlyHours) < MaxHourlyRate, FortnightlyCost / FortnighlyHours, MaxHourlyRate)

      ' Over the limit, the amount is built from CCSHoursForSelectedWeek, which starts at zero and
      ' is raised only by the branches below.
      If FortnighlyHours > MaxHoursAllowed Then
        ' In the first week of the pair, hours beyond the limit in this week alone are cut down to
        ' the limit.
        If WeekCycleNumber = 1 Then
          ' --- FN not complete say 1 or 3.5 hours and needs another week to make up 
          If HoursForSelectedWeek > MaxHoursAllowed Then
            CCSHoursForSelectedWeek = MaxHoursAllowed
          End If
        Else
          ' --- WEEK two applies
          If FortnighlyHours > MaxHoursAllowed Then
            Dim hrsFortnighly, hrsPrevWk As Decimal
            hrsFortnighly = FortnighlyHours
            ' In week two, the allowance left is the maximum minus the hours already used in week
            ' one. For example, 60 fortnight hours with 30 this week and a maximum of 50 gives 30
            ' hours in the previous week and 20 CCS hours now. Week one alone over the maximum
            ' leaves none.
            hrsPrevWk = hrsFortnighly - HoursForSelectedWeek
            CCSHoursForSelectedWeek = Math.Max(0D, MaxHoursAllowed - hrsPrevWk)

            ' When the selected week holds all of the fortnight's hours, the previous week is zero
            ' or negative and the subtraction reaches or passes the limit, so it is held at the
            ' limit. For example, 60 fortnight hours all in this week with a limit of 50 gives 50.
            If (MaxHoursAllowed <= CCSHoursForSelectedWeek) Then
              CCSHoursForSelectedWeek = MaxHoursAllowed
            End If
          End If
        End If

        ' The percentage is a whole number such as 85, so it is divided by 100. For example, 85%
        ' of 20 allowed hours at 10 an hour gives 170.
        CCSAmount = ((FamilyPercentage / 100) * CCSHoursForSelectedWeek) * effectiveHourlyRate

      Else
        ' Within the limit, all of this week's hours count. For example, 85% of 30 hours at an
        ' effective 10 an hour gives 255.
        CCSAmount = ((FamilyPercentage / 100) * HoursForSelectedWeek) * effectiveHourlyRate
      End If
    End If

    ' Zero when the opening guard fails.
    Return CCSAmount
  End Function

  ''' <summary>
  ''' Returns the Weeks (On Cycle fortnighly) that 'yearWeek' parameter belongs.
  ''' Each cycle contains two weeks (a fortnight). These are identified as First and Second week.
  ''' </summary>
  ''' <param name="yearWeek"></param>
  ''' <returns></returns>
  Public Shared Function GetWeeksCycle(yearWeek As String) As List(Of String)
    Dim mDate As Date
    ' The Monday of the given year-week fixes the week number below.
    mDate = clsYearWeekDates.GetMondayDateFromYW(yearWeek)

    Dim weekOfYear As Integer

    Dim cultInfo As CultureInfo = CultureInfo.GetCultureInfo("en-AU")
    ' With the FirstDay rule and Monday as the first day, week 1 runs from 1 January up to the
    ' first Monday after it, so the count restarts every January.
    weekOfYear = cultInfo.Calendar.GetWeekOfYear(mDate, CalendarWeekRule.FirstDay, DayOfWeek.Monday)
    ' Year-week codes lying between "2353" and "2852" in string order have their week number
    ' lowered by one. This swaps which week of that span counts as the first of a pair.
    If yearWeek >= "2353" And yearWeek <= "2852" Then
      weekOfYear -= 1
    End If

    ' Odd week numbers start a pair and even ones end it. For example, week 7 gives [this week,
    ' next week] and week 8 gives [previous week, this week]. The list always holds two entries,
    ' earliest first, and callers rely on index 0 being the first week and index 1 the second.
    Dim CycleNumber As Integer = (weekOfYear) Mod 2
    Dim returnedWeeks As New List(Of String)

    If CycleNumber = 1 Then
      returnedWeeks.Add(yearWeek)
      returnedWeeks.Add(clsYearWeekDates.AddToYearWeek(yearWeek, 1))
    Else
      returnedWeeks.Add(clsYearWeekDates.AddToYearWeek(yearWeek, -1))
      returnedWeeks.Add(yearWeek)
    End If

    Return returnedWeeks
  End Function

  ''' <summary>
  '''  MUITL-CYCLE RULES APPLY : BUT ARE NOT IMPLEMENTED ***
  ''' </summary>
  ''' <param name="FortnightlyHours"></param>
  ''' <param name="FortnightlyFees"></param>
  ''' <param name="strYearWeek"></param>
  ''' <param name="ChildGUID"></param>
  ''' <param name="WeekCycleNumber"></param>
  ''' <returns></returns>
  Public Shared Function GetRemainingEligible_Hours(
  ByRef FortnightlyHours As Decimal,
  ByRef FortnightlyFees As Decimal,
  strYearWeek As String,
       ChildGUID As String,
  ByRef WeekCycleNumber As Integer) As Boolean

    ' Sums hours and fees over the child's current fortnight and passes them back through the
    ' ByRef arguments, together with the week's position in the pair. intPeriodTasksToRun starts
    ' at 1 and the Select Case only ever sets it to 1, so it is 1 for every input.
    Dim intPeriodTasksToRun As Integer = 1

    Select Case (strYearWeek)
      Case Is < "1927" ' --- CCS MULTI-CYCLE NOT ACTIVE
        intPeriodTasksToRun = 1
    End Select


    ' The year-week code is read as a number, so its parity is that of its last digit: "2415"
    ' gives 1 and "2416" gives 0. This parity is worked out apart from the calendar-based pairing
    ' in GetWeeksCycle.
    Dim WeekCycle As Integer = CInt(strYearWeek) Mod 2
    ' With intPeriodTasksToRun always 1, nothing is added, so WeekCycle is 1 for odd codes and 0
    ' for even ones.
    WeekCycle = WeekCycle + If(intPeriodTasksToRun = 1, 0, 1)

    Dim FromPrevWeek As String
    Dim toCycleWeek As String

    ' A week with cycle 1 sums only its own week. A week with cycle 0 sums from the previous week
    ' through this one, so "2416" covers "2415" to "2416".
    If WeekCycle = 1 Then
      FromPrevWeek = strYearWeek
      toCycleWeek = strYearWeek
    Else
      FromPrevWeek = clsYearWeekDates.AddToYearWeek(strYearWeek, -1)
      toCycleWeek = strYearWeek
    End If

    '******************************
    ' --- count hours AND fees 
    '******************************
    Dim dr_SumOfHoursAndFees As DataRow
    ' Sums the fee-generated session rows (EntryType 2) in the range. An aggregate query yields
    ' one row even when nothing matches. Its sums are then DBNull, which interpolate to an empty
    ' string, so TryParse fails and sets the output to zero.
    dr_SumOfHoursAndFees = gblDBConnector.GetDataTable(
                             " Select Sum(SessionHours) as SumOfHours, Sum(Amount) as SumOfAmount " &
                             "From AccountTransactions  " &
                             "Where YearWeek Between " &
                             "'" & FromPrevWeek & "' and '" & toCycleWeek & "' and" &
                             " EntryType = 2 and" &
                             " ChildGuid = '" & ChildGUID & "' and" &
                             " FeeGenerated = -1") _
                            .Select().FirstOrDefault()

    ' TryParse always assigns its ByRef target, so whatever values the caller passed in are
    ' replaced.
    Decimal.TryParse($"{dr_SumOfHoursAndFees.Item("SumOfHours")}", FortnightlyHours)
    Decimal.TryParse($"{dr_SumOfHoursAndFees.Item("SumOfAmount")}", FortnightlyFees)

    '******************************
    ' --- count surcharges 
    '******************************
    Dim SumOfSurcharges As Decimal
    Dim dr_SumOfSurcharges = gblDBConnector.GetDataTable(
                             " Select Sum(Amount) as SumOfSurcharges " &
                             "From AccountTransactions  " &
                             "Where YearWeek Between " &
                             "'" & FromPrevWeek & "' and '" & toCycleWeek & "' and" &
                             " EntryType = 6 and" &
                             " ChildGuid = '" & ChildGUID & "' and" &
                             " EligibleForFeeRelief = -1") _
                            .Select().FirstOrDefault()
    Decimal.TryParse($"{dr_SumOfSurcharges.Item("SumOfSurcharges")}", SumOfSurcharges)
    ' Surcharges eligible for relief (EntryType 6) over the same week range are added, so
    ' FortnightlyFees is sessions plus surcharges.
    FortnightlyFees = FortnightlyFees + SumOfSurcharges

    ' --- set number of FN CYCLE WEEK IS IT ?? ODD/EVEN
    WeekCycleNumber = WeekCycle

    ' Always True; the results travel through the ByRef arguments.
    Return True

  End Function

  ''' <summary>
  ''' Fills the three ByRef outputs for a child and week. When both weeks of the fortnight have a
  ''' summary marked PaymentReceived, the values come from the entitlement recorded for EnrolmentID
  ''' on mMondayDate; otherwise they come from the child's current settings. A null withholding
  ''' becomes 5 in both queries, and a null percentage or hours become 0 in the recorded-entitlement
  ''' query.
  ''' </summary>
  Public Shared Sub SetChildEntitlementForWeek(childGuid As String, targetYearWeek As String, ByRef estimatedPercentage As Decimal,
                                               ByRef estimatedHours As Decimal, ByRef withholdingPercentage As Decimal,
                                               EnrolmentID As String, mMondayDate As DateTime)
    Dim cycleWeeks As List(Of String) = GetWeeksCycle(targetYearWeek)

    ' The count must be exactly 2, one per week. Any other count, including more than two summary
    ' rows, falls back to the child's current settings.
    If DecCheck(gblDBConnector.GetSQLValue($"Select Count(*) From AccountSummary Where CCSAttendancesStatus = 'PaymentReceived' And ChildGuid = '{childGuid}' And YearWeek In ('{String.Join("','", cycleWeeks)}')")) = 2 Then
      ' Week is paid, fetch entitlement at that time
      Dim drEntit As DataRow = gblDBConnector.GetDataTable($"Select IF(CCSPercentage is null, 0, CCSPercentage) as FamilyPercentage, IF(CcsTotalHoursPerFortnight is null, 0, CcsTotalHoursPerFortnight) as FamilyMaximumHours, IF(CcsWithholdingPercentage is null, 5, CcsWithholdingPercentage) as FamilyWithholdingPercentage From CCSEntitlements Where EnrolmentID = '{EnrolmentID}' And DateOfEntitlement = {SqlDate(mMondayDate)} ").AsEnumerable().FirstOrDefault()

      ' A missing entitlement row leaves drEntit as Nothing, and the null-conditional index then
      ' hands Nothing to DecCheck rather than throwing.
      estimatedPercentage = DecCheck(drEntit?("FamilyPercentage"))
      estimatedHours = DecCheck(drEntit?("FamilyMaximumHours"))
      withholdingPercentage = DecCheck(drEntit?("FamilyWithholdingPercentage"))
    Else


      ' --- Get the Current Child CCS entitlement setup
      Dim drChildDetails As DataRow = gblDBConnector.GetDataTable($"Select ChildEstimatedHours, ChildEstimatedPercentage, IF(ChildEntitlementWithholdingPercentage is null, 5, ChildEntitlementWithholdingPercentage) as ChildEntitlementWithholdingPercentage From Children Where Visible = True And ChildrenGuid = '{childGuid}'").AsEnumerable().FirstOrDefault()

      ' --- Set the CCS entitlement percentage and hours
      estimatedPercentage = DecCheck(drChildDetails?("ChildEstimatedPercentage"))
      estimatedHours = DecCheck(drChildDetails?("ChildEstimatedHours"))
      withholdingPercentage = DecCheck(drChildDetails?("ChildEntitlementWithholdingPercentage"))
    End If
  End Sub

  ''' <summary>
  ''' Returns the school-age or non-school-age cap for the financial-year period that holds the
  ''' week's Monday.
  ''' </summary>
  Public Shared Function GetMaxHourlyRate(ByVal yearWeek As String, ByVal isSchoolAge As Boolean) As Decimal
    Dim mMondayDate As DateTime = clsYearWeekDates.GetMondayDateFromYW(yearWeek)
    Dim finPeriod As String = DateTimeUtils.GetFinancialYearPeriodString(mMondayDate)

    ' Return Nothing in a Decimal function returns 0, so a period missing from CCSHourlyRateCaps
    ' gives a cap of zero.
    If Not CCSHourlyRateCaps.ContainsKey(finPeriod) Then Return Nothing

    Dim rate As AdminCCSHourlyRateCap = CCSHourlyRateCaps(finPeriod)

    If isSchoolAge Then Return rate.SchoolAgeCap
    Return rate.NonSchoolAgeCap
  End Function

  ''' <summary>
  ''' Recalculates estimated relief for both weeks of the fortnight that holds targetYearWeek and
  ''' saves it in two passes: first each session's CCSAmountEstimated, then the weekly relief rows
  ''' (EntryType 4). It returns an empty list, writing nothing, when estimation is off for the
  ''' centre, the child is not found, or the entitlement has zero hours or zero percentage.
  ''' Otherwise it returns two results in fortnight order.
  ''' </summary>
  Public Shared Function CalculateFeeRelief(ByVal childGuid As String, ByVal targetYearWeek As String) As List(Of FeeReliefCalculationResult)
    Dim estimatedPercentage, estimatedHours, withholdingPercentage As Decimal

    ' This centre-wide switch is checked before any query runs.
    If (Not clsCentreDetails.EstimateCCS) Then
      Return New List(Of FeeReliefCalculationResult)
    End If

    '******************************
    ' SETUP VARIABLES
    '******************************
    estimatedPercentage = 0
    ' SetChildEntitlementForWeek then picks between the recorded and the current entitlement,
    ' depending on whether both weeks of the fortnight are paid.
    estimatedHours = 0

    ' --- Get the Child's current CCS entitlement
    '*******************************************
    SetChildEntitlementForWeek(childGuid, targetYearWeek, estimatedPercentage, estimatedHours, withholdingPercentage, "", Date.Today)
    '*******************************************
    Dim drChildDetails As DataRow = gblDBConnector.GetDataTable($"Select FamilyGuid, IsEligibleForPreSchoolHours, DoNotEstimateFeeRelief, IsSchoolAge From Children Where Visible = True And ChildrenGuid = '{childGuid}'").AsEnumerable().FirstOrDefault()
    ' A child that is not visible or not found ends the calculation before anything is written.
    If drChildDetails Is Nothing Then Return New List(Of FeeReliefCalculationResult)

    ' --- Has CCS estimation been disabled ?
    If (estimatedHours = 0) Or (estimatedPercentage = 0) Then Return New List(Of FeeReliefCalculationResult)

    ' --- Get the child's family details
    Dim familyGuid As String = $"{drChildDetails("FamilyGuid")}"
    Dim isEligibleForPreSchoolHours As Boolean = BoolCheck(drChildDetails("IsEligibleForPreSchoolHours"))
    ' The column is stored inverted: DoNotEstimateFeeRelief true means every session below gets no
    ' estimate.
    Dim doEstimateFeeRelief As Boolean = Not BoolCheck(drChildDetails("DoNotEstimateFeeRelief"))
    Dim isSchoolAge As Boolean = BoolCheck(drChildDetails("IsSchoolAge"))

    ' --- FORCE to SchoolAge if CentreType = Long Day Care (1)
    If 1 = clsCentreDetails.CentreType Then
      ' CentreType 1 makes GetMaxHourlyRate return SchoolAgeCap, whatever IsSchoolAge holds.
      isSchoolAge = True
    End If

    ' --- Determine the maximum hourly rate the Federal Govt will cover *according to the year week parameter
    Dim MaxGovHourlyRate As Decimal = GetMaxHourlyRate(targetYearWeek, isSchoolAge)

    '******************************
    ' --- GET YEARWEEK(s) REQUIRED
    '******************************
    Dim relevantYearWeeks As List(Of String) = GetWeeksCycle(targetYearWeek)

    ' --- Get the total PreSchollHours (if any) prior to having processed any outstanding Entitlement percentage changes. 
    ' --- This query will apply for all four (4) scenarios & will survive any adjustments made to the working dataTable and ultimately the underlying database (AccountTransactions)
    '***********************************************************************************************************
    Dim strSelect As String =
      $"Select t.Id, t.AccountTransactionsGuid, t.YearWeek, t.TransDate
                                       ,t.SessionHours 
                                       ,t.Amount 
                                       ,IF(t.ThirdPartyAmount Is Null, 0, t.ThirdPartyAmount) as TotalThirdPartyAmount
                                       ,IF(t.AdditionalFeeAmount Is Null, 0, t.AdditionalFeeAmount) as TotalAdditionalFeeAmount                                       
                                       ,t.PreSchoolHours as TotalPreSchoolHours
                                       ,t.CCSAmountEstimated
                                       ,(Select IF(t.ExcursionCost is null, 0, t.ExcursionCost) as ExcursionCost
                                            From Classifications as c
                                            Where c.CCSEligible = True And c.ClassificationsGuid = t.ExcursionGuid) as TotalExcursionAmount
                                From AccountTransactions as t
                                Where t.ChildGuid = '{childGuid}'
                                  And t.YearWeek In ('{String.Join("','", relevantYearWeeks)}')
                                  And t.EntryType = 2 
                                  And t.FeeGenerated = True
                                Order By t.YearWeek, t.TransDate"
    '***********************************************************************************************************


    Using sqlConnection As New MySqlConnection(gblConnectionString)
      ' The adapter's UPDATE is generated from the session query above, so only that query's
      ' columns can be written back; here only CCSAmountEstimated changes. Fill and Update open
      ' and close the connection themselves.
      Using da As New MySqlDataAdapter(strSelect, sqlConnection)
        ' OverwriteChanges makes the generated statements match rows by key alone, so a change
        ' made elsewhere since the fill is overwritten. Creating the builder attaches it to the
        ' adapter, which is all Update needs.
        Dim cb As New MySqlCommandBuilder(da) With {.ConflictOption = ConflictOption.OverwriteChanges}
        Dim ds As New DataSet()

        da.Fill(ds, "GeneratedTransactions")
        Dim tableGeneratedTransactions As DataTable = ds.Tables("GeneratedTransactions")

        ' --- if PreSchoolHours > 0 then Child is PreSchool aged
        If isEligibleForPreSchoolHours Then
          ' Sums PreSchoolHours across both weeks' sessions; the sum is DBNull when there are no
          ' sessions or all values are null. CalcQKFS is one place that writes this column.
          Dim numPreSchoolHours = DecCheck(ds.Tables("GeneratedTransactions").Compute("SUM(TotalPreSchoolHours)", Nothing))
          If numPreSchoolHours > 0 Then
            ' For example, an entitlement of 24 hours becomes 36, while 50 stays 50.
            estimatedHours = Math.Max(estimatedHours, 36)   ' --- PreSchool children can claim upto 36 hours for CCS
          End If
        End If

        Dim currentSessionFeeRelief As Decimal = 0 ' --- relief for current session
        Dim currentSessionHours As Decimal = 0 ' --- total hours for the current session
        Dim currentSessionAmount As Decimal = 0 '--- total fee for a particular session
        Dim sessionHourlyRate As Decimal = 0 ' --- the *effective hourly rate for a session (as opposed to current hourly rate or child hourly rate)
        Dim remainingHours = estimatedHours
        Dim totalFRThisWeek As Decimal = 0 '--- All the FR for this week
        Dim totalFRNextWeek As Decimal = 0 '--- All the FR for next week (We need this for PreSchoolHours SK is processed in other week)

        ' Sessions arrive ordered by week and then date. Each needs a non-zero SessionHours,
        ' because the hourly rate divides by it and Decimal division by zero throws.
        For Each row In ds.Tables("GeneratedTransactions").Rows
          currentSessionHours = CDec(row("SessionHours"))
          currentSessionAmount = CDec(row("Amount"))

          ' For example, a 10-hour session costing 110 gives 11 an hour.
          sessionHourlyRate = currentSessionAmount / currentSessionHours

          ' currentSessionFeeRelief is set only here, and the flag is fixed for the whole loop. So
          ' when estimation is off for the child, every session gets 0 and the existing weekly
          ' rows are overwritten with 0.
          If doEstimateFeeRelief Then
            currentSessionFeeRelief = CalculateFeeReliefForTheseHours(estimatedPercentage, withholdingPercentage, currentSessionHours, sessionHourlyRate, MaxGovHourlyRate)
          End If

          ' --- Assign limit to one session's fee reduction
          currentSessionFeeRelief = Math.Min(currentSessionFeeRelief, currentSessionAmount)
          remainingHours -= currentSessionHours

          ' Stored on the row in memory; da.Update below writes it to the session's transaction.
          row("CCSAmountEstimated") = currentSessionFeeRelief

          ' relevantYearWeeks(0) is the first week of the pair from GetWeeksCycle, which is
          ' targetYearWeek only when the target starts the pair. So totalFRThisWeek holds the
          ' first week's relief and totalFRNextWeek the second's.
          If row("YearWeek") = relevantYearWeeks(0) Then
            ' --- If yearweek for transaction matches the function's year week parameter, change the totalFeeRelief value
            totalFRThisWeek += currentSessionFeeRelief
          Else
            ' --- Otherwise, it's from the subsequent week, call it a week carry over
            totalFRNextWeek += currentSessionFeeRelief
          End If
        Next

        ' Sends the changed CCSAmountEstimated values; AcceptChanges then marks the rows
        ' unchanged.
        da.Update(ds, "GeneratedTransactions")
        ds.Tables("GeneratedTransactions").AcceptChanges()

        '***************************************************

        ' --- UPDATE THE CCS REBATE ENTRIES
        '***************************************************
        Dim updateSelect As String =
          $"Select ID, Amount, IsEstimatedFeeRelief, YearWeek,
                                          CCSAmountEstimated, AccountTransactionsGuid, ChildGuid, FamilyGuid, EntryType, CentreGuid,
                                          Description, TransDate, Comments
                                   From   AccountTransactions
                                   Where  EntryType = 4 
                                          And YearWeek In ('{String.Join("','", relevantYearWeeks)}') 
                                          And ChildGuid = '{childGuid}'"

        ' Loads every relief row (EntryType 4) of both weeks, estimated or not, so the checks
        ' below can see payment rows and "do not estimate" rows.
        Using daCCS As New MySqlDataAdapter(updateSelect, sqlConnection)
          Dim cbCCS As New MySqlCommandBuilder(daCCS) With {.ConflictOption = ConflictOption.OverwriteChanges}
          Dim dsCCS As New DataSet()

          daCCS.Fill(dsCCS, "CCSTransactions")
          Dim tableTargetCCSTransactions As DataTable = dsCCS.Tables("CCSTransactions")
          Dim rowCurrentWeekCCSTransaction() As DataRow

          '***************************************************
          ' --- CURRENT WEEK CCS REBATE
          rowCurrentWeekCCSTransaction = tableTargetCCSTransactions.Select($"YearWeek = '{relevantYearWeeks(0)}'")
          ' With no existing row, a rebate row is added only when there is relief to record. With
          ' one row, it is overwritten even with zero. With more than one, the first is
          ' overwritten and the second deleted, and any further rows are left as they are.
          ' A week holding a CCS payment or a "do not estimate" entry keeps it as it is: only estimates are recalculated.
          If Not rowCurrentWeekCCSTransaction.Any(Function(r) Not BoolCheck(r("IsEstimatedFeeRelief"))) Then
          Select Case rowCurrentWeekCCSTransaction.Count
            Case 0
              If totalFRThisWeek > 0 Then
                ' New rows get the week, child, family and centre, and are flagged as estimated so
                ' that later runs may overwrite them.
                Dim rowCCSTransaction As DataRow = tableTargetCCSTransactions.NewRow
                rowCCSTransaction("YearWeek") = relevantYearWeeks(0)
                rowCCSTransaction("ChildGuid") = childGuid
                rowCCSTransaction("FamilyGuid") = familyGuid
                rowCCSTransaction("EntryType") = 4 ' --- Administration Fee
                rowCCSTransaction("CentreGuid") = clsCentreDetails.CentreGUID
                rowCCSTransaction("Description") = " ** Estimated Fee Relief"
                rowCCSTransaction("IsEstimatedFeeRelief") = True
                ' Dated six days after the week's Monday, the Sunday that ends that week.
                rowCCSTransaction("TransDate") = clsYearWeekDates.GetMondayDateFromYW(relevantYearWeeks(0)).AddDays(6)
                rowCCSTransaction("Amount") = totalFRThisWeek
                tableTargetCCSTransactions.Rows.Add(rowCCSTransaction)
              End If
            Case 1
              rowCurrentWeekCCSTransaction(0)("Amount") = totalFRThisWeek
            Case Else
              rowCurrentWeekCCSTransaction(0)("Amount") = totalFRThisWeek
              ' Delete only marks the row; the DELETE is sent by daCCS.Update below.
              rowCurrentWeekCCSTransaction(1).Delete()
          End Select
          End If
          '***************************************************

          '***************************************************
          ' --- NEXT WEEK CCS REBATE
          Dim rowNextWeekCCSTransaction() As DataRow = tableTargetCCSTransactions.Select($"YearWeek = '{relevantYearWeeks(1)}'")
          ' The second week follows the same rules as the first, using relevantYearWeeks(1) and
          ' totalFRNextWeek.
          If Not rowNextWeekCCSTransaction.Any(Function(r) Not BoolCheck(r("IsEstimatedFeeRelief"))) Then
          Select Case rowNextWeekCCSTransaction.Count
            Case 0
              If totalFRNextWeek > 0 Then
                Dim rowCCSTransaction As DataRow = tableTargetCCSTransactions.NewRow
                rowCCSTransaction("YearWeek") = relevantYearWeeks(1)
                rowCCSTransaction("ChildGuid") = childGuid
                rowCCSTransaction("FamilyGuid") = familyGuid
                rowCCSTransaction("EntryType") = 4 ' --- Administration Fee
                rowCCSTransaction("CentreGuid") = clsCentreDetails.CentreGUID
                rowCCSTransaction("Description") = " ** Estimated Fee Relief"
                rowCCSTransaction("IsEstimatedFeeRelief") = True
                rowCCSTransaction("TransDate") = clsYearWeekDates.GetMondayDateFromYW(relevantYearWeeks(1)).AddDays(6)
                rowCCSTransaction("Amount") = totalFRNextWeek
                tableTargetCCSTransactions.Rows.Add(rowCCSTransaction)
              End If
            Case 1
              rowNextWeekCCSTransaction(0)("Amount") = totalFRNextWeek
            Case Else
              rowNextWeekCCSTransaction(0)("Amount") = totalFRNextWeek
              rowNextWeekCCSTransaction(1).Delete()
          End Select
          End If
          '***************************************************

          daCCS.Update(dsCCS, "CCSTransactions")
          ' After Update has sent the inserts, updates and deletes, AcceptChanges drops the
          ' deleted rows from the table, so the lookups below see only the rows that remain.
          tableTargetCCSTransactions.AcceptChanges()

          '***************************************************
          ' --- RETURN DATA PERTAINING TO THE SELECTED 'YEARWEEK'
          '***************************************************
          Return relevantYearWeeks.Select(Function(yearWeek)
                                            ' Each week's result takes the Amount of the first row
                                            ' found for that week. That row may be a payment or
                                            ' "do not estimate" row left untouched above. A week
                                            ' with no row gives DecCheck a Nothing.
                                            Dim rowWeekCCSTransaction As DataRow = tableTargetCCSTransactions.Select($"YearWeek = '{yearWeek}'").FirstOrDefault
                                            Dim res As New FeeReliefCalculationResult
                                            res.YearWeek = yearWeek
                                            res.ChildGuid = childGuid
                                            res.FamilyGuid = familyGuid
                                            res.Amount = DecCheck(rowWeekCCSTransaction?("Amount"))
                                            Return res
                                          End Function).ToList()
        End Using

      End Using
    End Using
  End Function

  ''' <summary>
  ''' Computes the same weekly relief rows but splits the entitlement hours across the fortnight.
  ''' Hours are spent on the first week's sessions before the second's. Each session's relief uses
  ''' its full cost, including additional, excursion and third-party amounts, and each week's relief
  ''' is truncated to cents. The centre switch is checked week by week, and a week failing it has
  ''' its estimated row deleted rather than ending the call.
  ''' </summary>
  Public Shared Function CalculateFeeRelief_Old(ByVal childGuid As String, ByVal targetYearWeek As String) As List(Of FeeReliefCalculationResult)
    Dim estimatedPercentage, estimatedHours, withholdingPercentage As Decimal

    '******************************
    ' SETUP VARIABLES
    '******************************
    estimatedPercentage = 0
    estimatedHours = 0

    ' --- Get the Child's current CCS entitlement
    '*******************************************
    SetChildEntitlementForWeek(childGuid, targetYearWeek, estimatedPercentage, estimatedHours, withholdingPercentage, "", Date.Today)
    '*******************************************
    Dim drChildDetails As DataRow = gblDBConnector.GetDataTable($"Select FamilyGuid, IsEligibleForPreSchoolHours, DoNotEstimateFeeRelief, IsSchoolAge From Children Where Visible = True And ChildrenGuid = '{childGuid}'").AsEnumerable().FirstOrDefault()
    If drChildDetails Is Nothing Then Return New List(Of FeeReliefCalculationResult)

    ' --- Get the child's family details
    Dim familyGuid As String = $"{drChildDetails("FamilyGuid")}"
    Dim isEligibleForPreSchoolHours As Boolean = BoolCheck(drChildDetails("IsEligibleForPreSchoolHours"))
    Dim doEstimateFeeRelief As Boolean = Not BoolCheck(drChildDetails("DoNotEstimateFeeRelief"))
    Dim isSchoolAge As Boolean = BoolCheck(drChildDetails("IsSchoolAge"))

    ' --- FORCE to SchoolAge if CentreType = Long Day Care (1)
    If 1 = clsCentreDetails.CentreType Then
      isSchoolAge = True
    End If

    ' --- Determine the maximum hourly rate the Federal Govt will cover *according to the year week parameter
    Dim MaxGovHourlyRate As Decimal = GetMaxHourlyRate(targetYearWeek, isSchoolAge)

    '******************************
    ' --- GET YEARWEEK(s) REQUIRED
    '******************************
    Dim relevantYearWeeks As List(Of String) = GetWeeksCycle(targetYearWeek)

    ' --- Get the total PreSchollHours (if any) prior to having processed any outstanding Entitlement percentage changes. 
    ' --- This query will apply for all four (4) scenarios & will survive any adjustments made to the working dataTable and ultimately the underlying database (AccountTransactions)
    '***********************************************************************************************************
    Dim strSelect As String =
      $"Select t.Id, t.AccountTransactionsGuid, t.YearWeek, t.TransDate
                                       ,t.SessionHours as TotalHours
                                       ,t.Amount as TotalSessionAmount
                                       ,IF(t.ThirdPartyAmount Is Null, 0, t.ThirdPartyAmount) as TotalThirdPartyAmount
                                       ,IF(t.AdditionalFeeAmount Is Null, 0, t.AdditionalFeeAmount) as TotalAdditionalFeeAmount                                       
                                       ,t.PreSchoolHours as TotalPreSchoolHours
                                       ,t.CCSAmountEstimated
                                       ,(Select IF(t.ExcursionCost is null, 0, t.ExcursionCost) as ExcursionCost
                                            From Classifications as c
                                            Where c.CCSEligible = True And c.ClassificationsGuid = t.ExcursionGuid) as TotalExcursionAmount
                                From AccountTransactions as t
                                Where t.ChildGuid = '{childGuid}'
                                  And t.YearWeek In ('{String.Join("','", relevantYearWeeks)}')
                                  And t.EntryType = 2 
                                  And t.FeeGenerated = True
                                Order By t.YearWeek, t.TransDate"
    '***********************************************************************************************************
    Dim sessionsToFeeRelief As DataTable = gblDBConnector.GetDataTable(strSelect)

    ' --- if PreSchoolHours > 0 then Child is PreSchool aged
    If isEligibleForPreSchoolHours Then
      Dim numPreSchoolHours = DecCheck(sessionsToFeeRelief.Compute("SUM(TotalPreSchoolHours)", Nothing))
      If numPreSchoolHours > 0 Then
        estimatedHours = Math.Max(estimatedHours, 36)   ' --- PreSchool children can claim upto 36 hours for CCS
      End If
    End If

    '************************************************
    ' --- CONNECT TO THE ACCOUNTS TRANSACTIONS TABLE
    '************************************************
    Dim strSelectTransactionsTable As String =
      $"Select ID, Amount, IsEstimatedFeeRelief, YearWeek,
                                    CCSAmountEstimated, AccountTransactionsGuid, ChildGuid, FamilyGuid, EntryType, CentreGuid,
                                    Description, TransDate, Comments
                                    From AccountTransactions
                                    Where EntryType = 4 
                                        And YearWeek In ('{String.Join("','", relevantYearWeeks)}') 
                                        And ChildGuid = '{childGuid}'"

    Using sqlConnection As New MySqlConnection(gblConnectionString)
      ' This adapter works on the relief rows (EntryType 4) of both weeks; the session rows stay
      ' in the separate sessionsToFeeRelief table.
      Using da As New MySqlDataAdapter(strSelectTransactionsTable, sqlConnection)
        Dim cb As New MySqlCommandBuilder(da) With {.ConflictOption = ConflictOption.OverwriteChanges}
        Dim ds As New DataSet()
        Dim accountsTransactionsTable As DataTable

        da.Fill(ds, "AccountTransactions")
        accountsTransactionsTable = ds.Tables(0)

        ' Estimated relief rows start at zero, so any that the loop below does not revisit are
        ' saved as zero. An example is a second row in a week whose first row is not an estimate.
        For Each row As DataRow In accountsTransactionsTable.Rows
          ' --- CLEAR ANY PREVIOUS RESULTS IF REQUIRED
          If BoolCheck(row("IsEstimatedFeeRelief")) Then
            row("Amount") = 0
          End If
        Next

        ' The hour budget for the whole fortnight starts at the entitlement hours and is used up
        ' by the first week before the second.
        Dim relevantHoursToBeReduced As Decimal
        relevantHoursToBeReduced = estimatedHours

        ' --- ITERATE THROUGH THE PRIOR WEEKS FIRST & THEN THE REQUESTED WEEK ([0] or last element in 'relevantYearWeeks')
        For Each element As String In relevantYearWeeks
          ' relevantRows holds the week's sessions with hours above zero;
          ' rowAccountTransactionsView is the first relief row of that week, if there is one.
          Dim relevantRows() As DataRow
          Dim rowAccountTransactionsView As DataRow

          ' --- GRAB SESSIONS TO REDUCE IN FEE RELIEF ("WEEK")
          relevantRows = sessionsToFeeRelief.Select($"YearWeek = '{element}' And TotalHours > 0")

          ' --- Get the table row for the specific week in the target entitlement cycle
          rowAccountTransactionsView = accountsTransactionsTable.Select($"YearWeek = '{element}'").FirstOrDefault

          ' --- IF 'IsEstimatedFeeRelief' = False THEN CALCULATE THE REDUCED FEE AMOUNT AS PER NORMAL SUBTRACTION PROCESS
          If (Not rowAccountTransactionsView Is Nothing) AndAlso (Not BoolCheck(rowAccountTransactionsView("IsEstimatedFeeRelief"))) Then
            ' A week whose first relief row is not an estimate keeps that row as it is, but its
            ' session hours, capped at the entitlement, still come out of the budget. For example,
            ' 50 entitlement hours and 30 hours in a paid first week leave 20 for the second week.
            relevantHoursToBeReduced -= Math.Min(relevantRows.Sum(Function(row) DecCheck(row("TotalHours"))), estimatedHours)
            Continue For
          End If

          '--- NO HOURS TO FEERELIEF *OR* RELEVANT SYSTEM/CENTRE ENTITLEMENT SCHEME DEEMED OFFLINE (Percentage = 0) *OR* RELEVANT FAMILY DOESN'T USE RELEVANT SCHEME *THEN* DELETE
          If (relevantRows.Count = 0) OrElse (Not clsCentreDetails.EstimateCCS) OrElse (Not doEstimateFeeRelief) Then
            If (Not rowAccountTransactionsView Is Nothing) AndAlso (BoolCheck(rowAccountTransactionsView("IsEstimatedFeeRelief"))) Then
              rowAccountTransactionsView.Delete()
            End If
            ' A week skipped here leaves the budget unchanged.
            Continue For
          End If

          ' --- SOME HOURS EXIST SO APPLY STANDARD FEERELIEF ESTIMATION RULES
          Dim feeRelief As Decimal = 0
          Dim relevantHoursFeeRelieved As Decimal = 0
          For Each chRow In relevantRows
            ' --- grab sessions to reduce 
            Dim FullSessionRegularHoursToFeeRelief As Decimal = Math.Min(DecCheck(chRow("TotalHours")), relevantHoursToBeReduced)
            ' Each session is relieved for the smaller of its hours and the remaining budget, so
            ' 10 hours against a budget of 4 gives 4. Once the budget is spent, the week's later
            ' sessions are skipped and keep the CCSAmountEstimated they were loaded with.
            If FullSessionRegularHoursToFeeRelief <= 0 Then Exit For

            Dim FullSessionAdditionalHoursAmount As Decimal = DecCheck(chRow("TotalAdditionalFeeAmount"))
            Dim FullSessionExcursionAmount As Decimal = DecCheck(chRow("TotalExcursionAmount"))
            Dim FullSessionThirdPartyAmount As Decimal = DecCheck(chRow("TotalThirdPartyAmount"))
            ' The session total is the fee plus additional fees plus the eligible excursion cost
            ' minus the third-party amount, for example 100 + 10 + 0 − 5 = 105.
            Dim sessionHourlyRateTotal As Decimal = DecCheck(chRow("TotalSessionAmount")) + FullSessionAdditionalHoursAmount + FullSessionExcursionAmount - FullSessionThirdPartyAmount
            ' The rate divides the total by the relieved hours, not by the session's hours,
            ' rounded to 5 places. For example, 105 over 10 relieved hours is 10.5, but over 5
            ' relieved hours it is 21.
            Dim sessionTotalHourlyRate As Decimal = Math.Round(sessionHourlyRateTotal / FullSessionRegularHoursToFeeRelief, 5)
            ' Worked example with a cap of 12, rate 10.5, 85% and 5% withholding over 10 hours:
            ' 10.5 × 0.85 = 8.925, × 10 = 89.25, × 0.95 = 84.7875. Each step is rounded to 5
            ' places.
            Dim sessionCCSRebate As Decimal = Math.Round(Math.Round(Math.Round(Math.Min(MaxGovHourlyRate, sessionTotalHourlyRate) * (estimatedPercentage / 100), 5) * FullSessionRegularHoursToFeeRelief, 5) * (1 - (withholdingPercentage / 100)), 5)
            ' Relief is never more than the session total.
            sessionCCSRebate = If(sessionCCSRebate > sessionHourlyRateTotal, sessionHourlyRateTotal, sessionCCSRebate)

            ' Written to the session row in sessionsToFeeRelief, which is saved through
            ' DatabaseUtils.UpdateTableData after the loop.
            chRow("CCSAmountEstimated") = sessionCCSRebate
            feeRelief += sessionCCSRebate
            relevantHoursFeeRelieved += FullSessionRegularHoursToFeeRelief
            ' What is left of the budget carries over to later sessions and into the second week.
            relevantHoursToBeReduced -= FullSessionRegularHoursToFeeRelief
          Next

          ' Truncates rather than rounds to cents, so 84.7875 becomes 84.78.
          feeRelief = Math.Truncate(feeRelief * 100) / 100

          ' A week with sessions but no relief row gets a new estimated row with its own GUID,
          ' dated six days after the week's Monday.
          If rowAccountTransactionsView Is Nothing Then
            rowAccountTransactionsView = accountsTransactionsTable.NewRow
            rowAccountTransactionsView("AccountTransactionsGuid") = Guid.NewGuid.ToString
            rowAccountTransactionsView("YearWeek") = element
            rowAccountTransactionsView("ChildGuid") = childGuid
            rowAccountTransactionsView("FamilyGuid") = familyGuid
            rowAccountTransactionsView("EntryType") = 4 ' --- Administration Fee
            rowAccountTransactionsView("CentreGuid") = clsCentreDetails.CentreGUID
            rowAccountTransactionsView("Description") = " ** Estimated Fee Relief"
            rowAccountTransactionsView("IsEstimatedFeeRelief") = True
            rowAccountTransactionsView("TransDate") = clsYearWeekDates.GetMondayDateFromYW(element).AddDays(6)

            accountsTransactionsTable.Rows.Add(rowAccountTransactionsView)
          End If

          ' Amount and Description are set on new and existing rows alike. A week whose sessions
          ' found no budget left gets 0.
          rowAccountTransactionsView("Amount") = feeRelief
          rowAccountTransactionsView("Description") = " ** Estimated Fee Relief"
          ' Comments records the hours relieved this week, the budget left, the percentage, the
          ' entitlement hours and the week, cut to the first 50 characters by Mid.
          rowAccountTransactionsView("Comments") = Mid($"HrEstm{relevantHoursFeeRelieved} WkHr{relevantHoursToBeReduced} C%{estimatedPercentage} CHr{estimatedHours} W{element}", 1, 50)

        Next

        ' Sends the zeroed, updated, inserted and deleted relief rows in one call.
        da.Update(ds, "AccountTransactions")
        accountsTransactionsTable.AcceptChanges()

        ' Get all the Fee Relief values from the Feerelief Entry Type and write them again in the database
        ' This is to detect only one entry of feerelief for week
        sessionsToFeeRelief.Columns.Remove("TotalHours")
        ' Removing the aliased working columns leaves Id, AccountTransactionsGuid, YearWeek,
        ' TransDate and CCSAmountEstimated. The table handed to DatabaseUtils.UpdateTableData then
        ' names only AccountTransactions columns.
        sessionsToFeeRelief.Columns.Remove("TotalSessionAmount")
        sessionsToFeeRelief.Columns.Remove("TotalThirdPartyAmount")
        sessionsToFeeRelief.Columns.Remove("TotalAdditionalFeeAmount")
        sessionsToFeeRelief.Columns.Remove("TotalPreSchoolHours")
        sessionsToFeeRelief.Columns.Remove("TotalExcursionAmount")

        DatabaseUtils.UpdateTableData(sessionsToFeeRelief, "AccountTransactions", Nothing)

        '*************************************************
        ' RETURN DATA PERTAINING TO THE SELECTED 'YEARWEEK'
        '*************************************************
        Return relevantYearWeeks.Select(Function(yearWeek)
                                          ' Same result shape as CalculateFeeRelief: two entries
                                          ' in fortnight order.
                                          Dim rowAccountTransactionsView As DataRow = accountsTransactionsTable.Select($"YearWeek = '{yearWeek}'").FirstOrDefault
                                          Dim res As New FeeReliefCalculationResult
                                          res.YearWeek = yearWeek
                                          res.ChildGuid = childGuid
                                          res.FamilyGuid = familyGuid
                                          res.Amount = DecCheck(rowAccountTransactionsView?("Amount"))
                                          Return res
                                        End Function).ToList()

      End Using
    End Using
  End Function


  ''' <summary>
  ''' Replaces each estimated relief row for a week two weeks or more back with a "do not estimate"
  ''' row. The cut-off is the year-week holding today minus 14 days, compared as a string, so that
  ''' week and every earlier code are included.
  ''' </summary>
  Public Shared Sub DeleteOldEstimatedTransactions()
    ' --- get all estimated fee reliefs
    Dim currentDay As Date = Date.Today
    Dim weekLimit = clsYearWeekDates.GetYWFromDate(currentDay.AddDays(-14))
    Dim rows As DataTable = gblDBConnector.GetDataTable($"Select ChildGuid, FamilyGuid, YearWeek From AccountTransactions
                                            Where EntryType = 4
                                              And IsEstimatedFeeRelief = true
                                              And YearWeek <= '{weekLimit}'")

    For Each row As DataRow In rows.Rows
      Dim childGuid As String = $"{row("ChildGuid")}"
      Dim familyGuid As String = $"{row("FamilyGuid")}"
      Dim yearWeek As String = $"{row("YearWeek")}"
      ' Each row triggers a full recalculation and account summary for that child and week, with a
      ' description that carries today's date.
      AddRecordToNotEstimateFeeRelief(childGuid, familyGuid, yearWeek, $"(Auto Generated) No payments received til date ({Date.Today:dd/MM/yy}).", True)
    Next
  End Sub

  ''' <summary>
  ''' Marks a child's week so that its relief is no longer estimated. All of the week's estimated
  ''' relief rows are deleted and a single zero-amount row with IsEstimatedFeeRelief False is added,
  ''' in one save. Because CalculateFeeRelief leaves alone a week holding a non-estimated relief
  ''' row, the recalculation that follows keeps this zero row. The save must come before the
  ''' recalculation for that to hold.
  ''' </summary>
  Public Shared Sub AddRecordToNotEstimateFeeRelief(childGuid As String, familyGuid As String, yearWeek As String, description As String, Optional shouldSummariseAccount As Boolean = True)
    ' Select * gives NewRow below the full set of columns; the deleted rows and the new row go to
    ' the database together through DatabaseUtils.UpdateTableData.
    Dim accountTransactionView As DataTable = gblDBConnector.GetDataTable($"Select * From AccountTransactions Where EntryType = 4 And ChildGuid = '{childGuid}' And YearWeek = '{yearWeek}' And IsEstimatedFeeRelief = True")
    For Each adminRow As DataRow In accountTransactionView.Rows
      ' --- Remove all existing estimated fee reliefs
      adminRow.Delete()
    Next

    Dim newAdminRow As DataRow
    newAdminRow = accountTransactionView.NewRow
    newAdminRow("AccountTransactionsGuid") = Guid.NewGuid.ToString
    newAdminRow("YearWeek") = yearWeek
    newAdminRow("ChildGuid") = childGuid
    newAdminRow("FamilyGuid") = familyGuid
    newAdminRow("EntryType") = 4
    newAdminRow("CentreGuid") = clsCentreDetails.CentreGUID
    ' Dated six days after the week's Monday, like the estimated rows it replaces.
    newAdminRow("TransDate") = clsYearWeekDates.GetMondayDateFromYW(yearWeek).AddDays(6)
    newAdminRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
    newAdminRow("ModifiedOn") = Date.Now
    ' IsEstimatedFeeRelief False is what makes CalculateFeeRelief and CalculateFeeRelief_Old leave
    ' this week's relief row as it is.
    newAdminRow("IsEstimatedFeeRelief") = False
    newAdminRow("Description") = description
    newAdminRow("Amount") = 0D
    newAdminRow("GeneralReference") = "(Do Not Estimate Fee Relief)"
    accountTransactionView.Rows.Add(newAdminRow)
    DatabaseUtils.UpdateTableData(accountTransactionView, "AccountTransactions", Nothing)

    ' Recalculation comes first and the summary second, so the summary sees the recalculated
    ' relief rows.
    If shouldSummariseAccount Then
      CalculateFeeRelief(childGuid, yearWeek)
      Dim generator As New AccountFeeGenerator()
      generator.SummariseAccount(childGuid, familyGuid, yearWeek)
    End If
  End Sub

  ' --- Calculates fee relief amount for the given hours
  Public Shared Function CalculateFeeReliefForTheseHours(estimatedPercentage As Decimal, withholdingPercentage As Decimal, sessionHours As Decimal, SessionHourlyRate As Decimal, maxGovHourlyRate As Decimal) As Decimal
    ' Relief for a block of hours: the lower of the cap and the rate times the percentage, rounded
    ' to cents, times the hours, then less the withholding. Math.Round uses banker's rounding.
    ' Worked example: a rate of 11.123456 becomes 11.1235; with a cap of 12 and 85% this is
    ' 9.454975, rounded to 9.45; over 10 hours it is 94.5; with 5% withholding it is 89.775. A cap
    ' of zero gives zero.
    SessionHourlyRate = Math.Round(SessionHourlyRate, 4)
    Dim sessionCCSRebate As Decimal = Math.Round(Math.Round(Math.Round(Math.Min(maxGovHourlyRate, SessionHourlyRate) * (estimatedPercentage / 100), 2) * sessionHours, 4) * (1 - (withholdingPercentage / 100)), 4)
    Return sessionCCSRebate
  End Function

  ' Calculate QKFS charges. This code is taken from Late booking methods

  Public Shared Function CalcQKFS(ChildGUID As String, strYearWeek As String, FamilyGUID As String) As Boolean
    ' Adds state-funding rows described as 'QLD Free Kindy' for a child's sessions in one week.
    ' This needs a program enrolment for that quarter, a program running on at least two weekdays
    ' that week, and the week's sessions reaching 15 program hours. Each processed session gets an
    ' inserted row priced by frmQKFSForecast.CalculateQKFS, and up to the first three also get
    ' PreSchoolHours, which CalculateFeeRelief reads later. Returns True once any session is
    ' processed; returns False otherwise, or when an insert fails.
    Dim blnQKFSApplyForThisWeek As Boolean = False

    ' For example, "2415" gives year "2024" and week 15, which falls in period "2". Weeks 1–13,
    ' 14–26, 27–39 and 40–53 map to periods 1 to 4, and any other week leaves period "1".
    Dim strEnrolmentYear As String = "20" & Mid(strYearWeek, 1, 2)
    Dim strEnrolmentPeriod As String = "1"
    Select Case Int(Mid(strYearWeek, 3))
      Case 1 To 13 : strEnrolmentPeriod = "1"
      Case 14 To 26 : strEnrolmentPeriod = "2"
      Case 27 To 39 : strEnrolmentPeriod = "3"
      Case 40 To 53 : strEnrolmentPeriod = "4"
    End Select

    Dim strSQLQKFSEnrolmentInner As String
    Dim dtQKFSEnrolmentInner As DataTable
    Dim QKFSProgramInnerGuid
    Dim strSQLQKFSDetail As String
    Dim dtQKFSDetail As DataTable
    Dim intTimesAttending As Integer

    strSQLQKFSEnrolmentInner = " Select * From QKFSProgramEnrolments Where ChildrenGuid  ='" & ChildGUID & "' " &
                               " and Year = '" & strEnrolmentYear & "' and Period = " & strEnrolmentPeriod & " "
    dtQKFSEnrolmentInner = gblDBConnector.GetDataTable(strSQLQKFSEnrolmentInner)

    ' With no enrolment row for that year and period, the function returns False and writes
    ' nothing.
    If dtQKFSEnrolmentInner.Rows.Count <> 0 Then
      ' Only the first enrolment row is used.
      QKFSProgramInnerGuid = dtQKFSEnrolmentInner.Rows(0)("QKFSProgramGuid")
      strSQLQKFSDetail = " Select * From QKFSProgramDays Inner Join QKFSPrograms on QKFSProgramDays.QKFSProgramGuid = QKFSPrograms.QKFSProgramsGuid " &
                         " Where QKFSProgramGuid = '" & QKFSProgramInnerGuid & "' and YearWeek = '" & strYearWeek & "' "
      dtQKFSDetail = gblDBConnector.GetDataTable(strSQLQKFSDetail)
      intTimesAttending = 0
      ' Counts the weekday flags on the first program-day row. A conversion error shows a message
      ' box and keeps the count reached so far.
      If dtQKFSDetail.Rows.Count > 0 Then
        With dtQKFSDetail.Rows(0)
          Try
            intTimesAttending = intTimesAttending + If(CBool(.Item("Monday")), 1, 0)
            intTimesAttending = intTimesAttending + If(CBool(.Item("Tuesday")), 1, 0)
            intTimesAttending = intTimesAttending + If(CBool(.Item("Wednesday")), 1, 0)
            intTimesAttending = intTimesAttending + If(CBool(.Item("Thursday")), 1, 0)
            intTimesAttending = intTimesAttending + If(CBool(.Item("Friday")), 1, 0)
          Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
          End Try
        End With

        ' One weekday or fewer returns False.
        If intTimesAttending > 1 Then
          ' --- Attends at least two times per week

          With dtQKFSDetail.Rows(0)
            ' The program's start, finish and hours come from the first program-day row and are
            ' passed to every session below.
            Dim sessionStartTime = .Item("ProgramStartTime")
            Dim sessionEndTime = .Item("ProgramFinishTime")
            Dim sessionHours = .Item("programHours")

            Dim HoursAlreadyPresentThisWeek As Decimal = 0
            Dim HoursAvailable As Decimal = 0
            Dim weeksCycle = GetWeeksCycle(strYearWeek)
            Dim listWeeksCycle = String.Join(" - ", weeksCycle)


            ' String.Join gives "AAAA - BBBB", so characters 1–4 are the first week and 8–11 the
            ' second; "2415 - 2416" gives '2415' and '2416'. This relies on four-character week
            ' codes.
            Dim strWithCombined As String = " '" & Mid(listWeeksCycle, 1, 4) & "' and '" & Mid(listWeeksCycle, 8, 4) & "' "
            ' Whether strYearWeek is the first week of its pair decides below whether this week's
            ' hours are taken off the available hours.
            Dim strCurrentCycleWeek As String = Mid(listWeeksCycle, 1, 4)
            ' --- GRAB  ATTENDANCE RECORDS ALREADY THIS WEEK FISRT
            Dim dt_AttendanceThisWeek = gblDBConnector.GetDataTable(
                  $"Select * 
                    From     AccountTransactions 
                    Where    ChildGuid = '{ChildGUID}' 
                        and YearWeek = '{strYearWeek}' 
                        and EntryType = 2 
                        and FeeGenerated = True 
                    Order By TransDate ")

            ' The session count times the program's hours must reach 15, for example 3 sessions of
            ' a 5-hour program; below that the function returns False.
            If (CDec(dt_AttendanceThisWeek.Rows.Count) * sessionHours) >= 15 Then
              ' --- WEEKLY CAP REACHED OR EXCEED
              ' WHAT FREE KINDY HOURS HAVE ALREADY BEEN EXCEEDED

              ' --- COMPUTE HOURS FOR ENTIRE CYCLE(FORTNIGHT)
              '*******************************************************************
              Dim HoursAlreadyScheduled As Decimal = gblDBConnector.GetSQLValue(
                      $"Select  Sum(SessionHours) 
                          From      AccountTransactions 
                          Where     ChildGuid = '{ChildGUID}' 
                                and EntryType = 2 
                                and YearWeek Between {strWithCombined} 
                                and FeeGenerated = True ")
              '*******************************************************************

              If (strCurrentCycleWeek = strYearWeek) Then
                ' --- WEEKLY HOURS ARE FIXED 15 hours for KINDY FREE
                HoursAvailable = HoursAlreadyScheduled

              Else
                ' --- ACCUMULATE ALREADY GRABBED HOURS THIS WEEK 
                HoursAlreadyPresentThisWeek = gblDBConnector.GetSQLValue(
                              $" Select Sum(SessionHours) 
                                  From AccountTransactions 
                                  Where ChildGuid = '{ChildGUID}' and EntryType = 2 and YearWeek = '{strYearWeek}' and FeeGenerated = True ")

                ' --- CALCULATING UNUSED MENTORED FREE KINDY ENTITLEMENT 
                HoursAvailable = HoursAlreadyScheduled - HoursAlreadyPresentThisWeek
              End If

              Dim QKFSClassificationscode As Object
              ' The GUID of the classification coded 'QKFS-Free' is stored as EntryGuid on each
              ' inserted row.
              QKFSClassificationscode = gblDBConnector.GetSQLValue("Select ClassificationsGuid From Classifications Where Code = 'QKFS-Free'")

              ' Uses the non-school-age cap for this week.
              Dim CCSRateApplicableMax As Decimal = GetMaxHourlyRate(strYearWeek, False)
              ' Takes the latest enrolment by arrangement start date and then occurrence number,
              ' excluding rows where IsInactiveInKm is true. The child must have one, as Rows(0)
              ' is read without a check.
              Dim dr_HighlyMentored = gblDBConnector.GetDataTable(
                    $"Select  * From Children 
                          Inner Join CCSEnrolments on Children.ChildrenGuid = CCSEnrolments.childGuid
                          WHERE Children.ChildrenGuid = '{ChildGUID}' and IsInactiveInKm is not True
                          Order by arrangementStartDate desc, CCSEnrolments.OccurrenceNumber desc
                          LIMIT 1")

              Dim numMaxHoursApplied = Math.Round(DecCheck(dr_HighlyMentored.Rows(0)!EntitlementMaximumHours), 2)
              Dim numEntitlementPercent = Math.Round(DecCheck(dr_HighlyMentored.Rows(0)!EntitlementPercentage), 2)
              ' Withholding is rounded to a whole percentage; the percentage and hours are rounded
              ' to two places.
              Dim numChildEntitlementPercentageWithholding As Decimal = Math.Round(DecCheck(dr_HighlyMentored.Rows(0)!EntitlementWithholding), 0)
              Dim strChildArrangementType As String = dbNullCheck(dr_HighlyMentored.Rows(0)!arrangementType)
              Dim strEnrolmentID As String = dbNullCheck(dr_HighlyMentored.Rows(0)!EnrolmentID)
              Dim strChildLastFirstName As String = dbNullCheck(dr_HighlyMentored.Rows(0)!Surname) & ", " &
                                       dbNullCheck(dr_HighlyMentored.Rows(0)!Firstname)

              ' --- Calculate how many HOURS remain/avalaible for the current week
              HoursAvailable = numMaxHoursApplied - HoursAlreadyPresentThisWeek

              ' Before the loop, HoursAvailable is the entitlement's maximum hours, less this
              ' week's session hours when strYearWeek is the second week of its pair; the values
              ' assigned to it earlier are replaced. For example, 36 maximum hours and 15 hours
              ' booked in a second week leave 21.
              Dim hrsProcessed As Decimal = 0
              Dim strProcessedConc As String = ""
              Dim strProcessedConc1 As String = ""
              Dim strProcessedConc2 As String = ""
              ' Sessions are taken in date order until the processed total reaches 15. That total
              ' counts program hours per session, not the session's actual hours, so with a 5-hour
              ' program at most three sessions are processed. The first three session GUIDs are
              ' kept for the PreSchoolHours update after the loop.
              For Each dr In dt_AttendanceThisWeek.Rows

                ' --- GET WEEKLY HOURS CAP **LIMIT**
                If hrsProcessed >= 15 Then Exit For

                If strProcessedConc = "" Then
                  strProcessedConc = dr("AccountTransactionsGuid")
                ElseIf strProcessedConc1 = "" Then
                  strProcessedConc1 = dr("AccountTransactionsGuid")
                ElseIf strProcessedConc2 = "" Then
                  strProcessedConc2 = dr("AccountTransactionsGuid")
                End If

                Dim dblCCSAmountForSession As Decimal = 0

                Dim num As Decimal
                ' The session's funding amount comes from frmQKFSForecast.CalculateQKFS. It is
                ' given the session's times, fee and hours, the program's times and hours, the
                ' cap, the entitlement values and the hours still available.
                num = My.Forms.frmQKFSForecast.CalculateQKFS(strYearWeek,
                                                     dr.item("TransDate"),
                                                     ChildGUID.ToString,
                                                     dr.item("SessionTimeIN"), dr.item("SessionTimeOut"),
                                                     dr.item("Amount"), dr.item("SessionHours"),
                                                     sessionStartTime,
                                                     sessionEndTime,
                                                     sessionHours,
                                                     CCSRateApplicableMax,
                                                     numEntitlementPercent,
                                                     numChildEntitlementPercentageWithholding,
                                                     HoursAvailable,
                                                     strEnrolmentID,
                                                     strChildArrangementType,
                                                     dblCCSAmountForSession)
                ' Available hours drop by the session's actual hours, so the next call receives
                ' what remains.
                HoursAvailable -= DecCheck(dr.item("SessionHours"))
                hrsProcessed += sessionHours

                ' Errors here, such as a failed connection open, are caught without a message and
                ' the loop carries on.
                Try
                  Using cn As New MySqlConnection(gblConnectionString)
                    cn.Open()
                    Dim cmd As New MySqlCommand()
                    cmd.Connection = cn

                    ' The row is dated one minute after the session, so it falls just after that
                    ' session in date order.
                    Dim datenew As DateTime = DateAdd(DateInterval.Minute, 1, dr.item("TransDate"))

                    ' The insert is built column by column through MakeSql into the {0} and {1}
                    ' placeholders, then passed through CleanSql before it runs. EntryType is
                    ' EntryTypes.StateFunding and Amount is the value returned above.
                    Dim strSQLBase As String = "Insert into AccountTransactions ({0}) values({1})"
                    MakeSql(strSQLBase, "ModifiedOn", "'" & Today.ToString("yyyy-MM-dd") & "'", , True)
                    MakeSql(strSQLBase, "ModifiedBy", "'" & clsCentreDetails.KMLoginFullName.Replace("'", "''") & "'")
                    MakeSql(strSQLBase, "FamilyGuid", "'" & FamilyGUID.ToString() & "'")
                    MakeSql(strSQLBase, "ChildGuid", "'" & ChildGUID.ToString() & "'")
                    MakeSql(strSQLBase, "CentreGuid", "'" & $"{clsCentreDetails.CentreGUID}" & "'")
                    MakeSql(strSQLBase, "YearWeek", "'" & strYearWeek & "'")
                    MakeSql(strSQLBase, "EntryType", CStr(EntryTypes.StateFunding))
                    MakeSql(strSQLBase, "EntryGuid", "'" & QKFSClassificationscode & "'")
                    MakeSql(strSQLBase, "Amount", CStr(num))
                    MakeSql(strSQLBase, "Description", "'QLD Free Kindy'")
                    MakeSql(strSQLBase, "TransDate", "'" & datenew.ToString("yyyy-MM-dd HH:mm") & "'")

                    CleanSql(strSQLBase)

                    ' An insert error shows a message and returns False at once. Rows already
                    ' inserted for earlier sessions stay, and the PreSchoolHours updates after the
                    ' loop are not made.
                    Try
                      cmd.CommandText = strSQLBase
                      cmd.ExecuteNonQuery()
                      Application.DoEvents()
                    Catch ex As Exception
                      MsgBox("Transactions Table Not Updated" & vbCrLf & ex.Message,
                          MsgBoxStyle.OkOnly, "Error Ref-QKFS")
                      Return False
                    End Try
                  End Using

                Catch ex As Exception
                End Try

                ' Set after every session that gets this far.
                blnQKFSApplyForThisWeek = True

              Next

              Application.DoEvents()
              ' Each recorded session gets PreSchoolHours equal to the program's hours and the
              ' indicator 'Inhouse'. The test relies on a non-empty GUID comparing greater than
              ' "". CalculateFeeRelief raises the hour limit to 36 once these hours sum above
              ' zero.
              If (strProcessedConc > "") Then
                gblDBConnector.ExecuteNonQuery(
                  $"Update AccountTransactions Set PreSchoolHours = {sessionHours}, PreSchoolIndicator = 'Inhouse' where AccountTransactionsGuid = '{strProcessedConc}' ")
              End If
              If (strProcessedConc1 > "") Then
                gblDBConnector.ExecuteNonQuery(
                  $"Update AccountTransactions Set PreSchoolHours = {sessionHours}, PreSchoolIndicator = 'Inhouse' where AccountTransactionsGuid = '{strProcessedConc1}' ")
              End If
              If strProcessedConc2 > "" Then
                gblDBConnector.ExecuteNonQuery(
                    $"Update AccountTransactions Set PreSchoolHours = {sessionHours}, PreSchoolIndicator = 'Inhouse' where AccountTransactionsGuid = '{strProcessedConc2}' ")
              End If
            End If

          End With
        End If
      End If
    End If

    ' --- Successful
    Return blnQKFSApplyForThisWeek

  End Function

  ' Calculate NSW Start Stong. This code is taken from Late booking methods
  Public Shared Function CalcNSWStartStrong(ChildGUID As String, strYearWeek As String, FamilyGUID As String) As Boolean
    ' Writes one child's state-funding row for a week, described "NSW Start Strong". The amount is
    ' the week's AmountDue, limited to the weekly amount and then to what the annual amount leaves
    ' after this year's earlier EntryType 17 rows. The 3-year-old settings replace the standard
    ' ones when that flag is set. An existing state-funding row among the week's fee-generated
    ' transactions is updated; otherwise one is added.
    Dim dblWeekyProgAmount As Decimal = 0
    Dim dblAnnualProgAmount As Decimal = 0
    Dim dblWeeklyProgAmount3yo As Decimal = 0
    Dim dblAnnualProgAmount3yo As Decimal = 0
    Dim dblAmountAllocated As Decimal = 0

    ' The first classification of the state-funding type is used as EntryGuid on a new row.
    Dim StartStrongCodeGuid = gblDBConnector.GetSQLValue("Select ClassificationsGuid From Classifications Where TypeID = " & CStr(TypeOfClassification.StateFunding))

    Dim strStartStrongYear As String = "20" & Mid(strYearWeek, 1, 2)

    Dim dtStartStrong As DataTable

    dtStartStrong =
      gblDBConnector.GetDataTable($"Select WeeklyAmountPerChild, AnnualAmountPerChild, WeeklyAmountPerChild3YearOlds, AnnualAmountPerChild3YearOlds 
                                   From NSWStartStrongSettings 
                                   Where Year = '{strStartStrongYear}'")

    ' Without settings for that year, all four amounts stay 0 and every limit below is 0.
    If Not IsNothing(dtStartStrong) AndAlso dtStartStrong.Rows.Count <> 0 Then
      dblWeekyProgAmount = Math.Round(DecCheck(dtStartStrong.Rows(0)("WeeklyAmountPerChild")), 2)
      dblAnnualProgAmount = Math.Round(DecCheck(dtStartStrong.Rows(0)("AnnualAmountPerChild")), 2)
      dblWeeklyProgAmount3yo = Math.Round(DecCheck(dtStartStrong.Rows(0)("WeeklyAmountPerChild3YearOlds")), 2)
      dblAnnualProgAmount3yo = Math.Round(DecCheck(dtStartStrong.Rows(0)("AnnualAmountPerChild3YearOlds")), 2)
    End If

    Dim MondayDate As Date = DateCheck(modDateRoutines.GetMondayDateFromYW(strYearWeek))
    ' Six days after the week's Monday.
    Dim FridayDate As Date = DateAdd(DateInterval.Day, 6, MondayDate)

    ' The year-to-date range covers week codes "01" to "52" of the same year, compared as strings.
    Dim FirstCalWeek As String = Mid(strYearWeek, 1, 2) & "01"
    Dim LastCalWeek As String = Mid(strYearWeek, 1, 2) & "52"

    ' The weekly cap is applied in SQL as the lesser of AmountDue and the weekly amount,
    ' separately for the standard and 3-year-old amounts. YTD sums this year's EntryType 17 rows.
    ' The YearWeek filter means a child is returned only with a row for that week.
    Dim strCalcSelect =
        $"Select if(AmountDue > {dblWeekyProgAmount},{dblWeekyProgAmount},AmountDue) as Amount, 
                              if(AmountDue > {dblWeeklyProgAmount3yo},{dblWeeklyProgAmount3yo},AmountDue) as Amount3Years,
                                 Children.ChildrenGuid, Children.FamilyGuid, Trim(concat_ws(' ',Trim(Children.Surname), Trim(Children.FirstName))) as ChildsFullName, 
                                 DOB, AmountDue, StartStrong, StartStrong3Years,
                                (Select Sum(Amount) From AccountTransactions 
                                    Where AccountTransactions.ChildGuid = Children.ChildrenGuid 
                                    and AccountTransactions.YearWeek between '{FirstCalWeek}' and '{LastCalWeek}'
                                    and AccountTransactions.EntryType = 17)  as YTD 
                                 From AccountSummary Right Join Children on AccountSummary.ChildGuid = Children.ChildrenGuid  
                                 Where YearWeek = '{strYearWeek}' and (StartStrong = 1 or StartStrong3Years = 1 ) and Visible = 1 
                                        And Children.ChildrenGuid = '{ChildGUID}'
                                 Order By Children.Surname, Children.Firstname "


    Dim dtAllocation As New DataTable
    dtAllocation.TableName = "table_Allocation"
    Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
      Using da As New MySqlDataAdapter(strCalcSelect, cn)
        da.Fill(dtAllocation)

        ' Add two columns to temporary list
        dtAllocation.Columns.Add("ListCounter")
        dtAllocation.Columns.Add("Processed", GetType(Boolean))

        Dim intCt As Integer = 0
        ' Add one by one
        For Each drAll In dtAllocation.Rows
          intCt = intCt + 1
          drAll("ListCounter") = intCt

          ' When YTD plus this week's amount would pass the annual amount, only the remainder is
          ' given. For example, annual 4000, YTD 3900 and a weekly 150 give 100.
          If BoolCheck(drAll("StartStrong")) Then
            If DecCheck(drAll("YTD")) + DecCheck(drAll("Amount")) > dblAnnualProgAmount Then
              drAll("Amount") = dblAnnualProgAmount - DecCheck(drAll("YTD"))
            End If
          End If
          ' A child flagged for 3-year-olds switches to the 3-year-old weekly amount and annual
          ' limit. Because this runs second, it overrides the standard result when both flags are
          ' set.
          If BoolCheck(drAll("StartStrong3Years")) Then
            drAll("Amount") = DecCheck(drAll("Amount3Years"))
            If DecCheck(drAll("YTD")) + DecCheck(drAll("Amount3Years")) > dblAnnualProgAmount3yo Then
              drAll("Amount") = dblAnnualProgAmount3yo - DecCheck(drAll("YTD"))
            End If
          End If

          ' The allocated amount is that of the last row read, and it stays 0 when the query
          ' returns no rows.
          dblAmountAllocated = drAll("Amount")
        Next
      End Using
    End Using

    Dim ds = New DataSet()
    Dim dtTrans = New DataTable()
    dtTrans.TableName = "table_Trans"

    Using cn As New MySqlConnection(gblDBConnector.GetConnectionString)
      ' Loads the child's fee-generated transactions for the week; the command builder supplies
      ' the INSERT and UPDATE that da.Update uses.
      Using da As New MySqlDataAdapter(
                $"Select *  From AccountTransactions Where YearWeek = '{strYearWeek}' and ChildGuid = '{ChildGUID}' and AccountTransactions.FeeGenerated = 1 ", cn)
        Using cbTrans As New MySqlCommandBuilder(da)

          da.Fill(dtTrans)
          ds.Tables.Add(dtTrans)

          ' Only the rows loaded above, all with FeeGenerated = 1, are searched for an existing
          ' state-funding row.
          Dim drTrans As DataRow = dtTrans.Select _
                                     ("ChildGuid =   '" & ChildGUID & "' " &
                                        " and YearWeek =  '" & strYearWeek & "' " &
                                        "  and EntryType = " & EntryTypes.StateFunding) _
                                     .FirstOrDefault()
          Dim drCurrentTrans As DataRow
          ' With no such row, a new one is added, dated six days after Monday; otherwise only its
          ' Amount changes.
          If IsNothing(drTrans) Then
            drCurrentTrans = dtTrans.NewRow
            drCurrentTrans("ModifiedOn") = Today.ToString("yyyy-MM-dd")
            drCurrentTrans("ModifiedBy") = clsCentreDetails.KMLoginFullName
            drCurrentTrans("CentreGuid") = clsCentreDetails.CentreGUID.ToString()
            drCurrentTrans("ChildGuid") = ChildGUID
            drCurrentTrans("FamilyGuid") = FamilyGUID
            drCurrentTrans("YearWeek") = strYearWeek
            drCurrentTrans("EntryGuid") = StartStrongCodeGuid
            drCurrentTrans("EntryType") = EntryTypes.StateFunding
            drCurrentTrans("Amount") = dblAmountAllocated
            drCurrentTrans("Description") = "NSW Start Strong"
            drCurrentTrans("TransDate") = FridayDate
            dtTrans.Rows.Add(drCurrentTrans)

          Else
            drCurrentTrans = drTrans
            drCurrentTrans("Amount") = dblAmountAllocated
          End If

          ' Sends the insert or update to the database.
          da.Update(ds, "table_Trans")
        End Using
      End Using
    End Using
  End Function

End Class
