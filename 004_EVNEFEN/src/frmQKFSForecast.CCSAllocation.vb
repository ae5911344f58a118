Imports EVNEFEN.Enums
Imports TALVAVAN.CCMS.BusinessObjects.Messages
Imports TALVAVAN.CCMS.BusinessObjects.Enums
Imports TALVAVAN.CCMS.BusinessObjects
Imports TALVAVAN.CCMS.Common.Logging
Imports TALVAVAN.CCMS.Common.Results
Imports DordaNia.Services
Imports EVNEFEN.EnrolmentFormEnrolmentTypeMatch

Partial Public Class frmQKFSForecast
    Inherits System.Windows.Forms.Form

    Private Sub AllocateRemainingCCSEligibleHours(ByRef dtSessionCostandHours As DataTable, dtChildCCSEnrolmentDetails As DataTable)

        ' Only the first enrolment row is read, and an empty table throws here.
        Dim EntitlementMaximumHours = Math.Round(DecCheck(dtChildCCSEnrolmentDetails.Rows(0)("EntitlementMaximumHours")), 2)

        'Start with a full quota - whether Fortnight, Month or Quarterly
        Dim RemainingCCSEligibleHours As Decimal = EntitlementMaximumHours
        Dim SessionHours As Decimal = 0.0
        Dim RemainingCCSEligibleHoursForThisSession As Decimal = 0.0


        Dim WeeksCycle As List(Of String) = New List(Of String)
        WeeksCycle.Add("2352") 'This Fortnight with the current Week at Start
        WeeksCycle.Add("2401") 'Next Fortnight with the current Week at Start
        Dim prevYearWeek = "" 'TO make sure we re-initialise RemainingCCSEligibleHours at the start of the new cycle

        ' Rows must already be in week order, because the allowance only refills when YearWeek
        ' moves past the current cycle's second week.
        For Each drSessionCostandHours In dtSessionCostandHours.Rows
            'Reset RemainingCCSEligibleHours for every new week cycle
            If prevYearWeek = "" OrElse (drSessionCostandHours.item("YearWeek") > prevYearWeek AndAlso drSessionCostandHours.item("YearWeek") > WeeksCycle(1)) Then
                'Setup the new cycle
                WeeksCycle = clsCCSCalculator.GetWeeksCycle(drSessionCostandHours.item("YearWeek"))
                RemainingCCSEligibleHours = EntitlementMaximumHours
            End If

            SessionHours = Math.Round(DecCheck(drSessionCostandHours.item("SessionHours")), 2)
            ' Takes the smaller of the session's hours and what is left, so the balance stops at
            ' zero. With an entitlement of 10 and sessions of 6, 6 and 6, the rows record 10, 4
            ' and 0.
            RemainingCCSEligibleHoursForThisSession = If(SessionHours < RemainingCCSEligibleHours, SessionHours, RemainingCCSEligibleHours)
            ' Stored before this session's hours are deducted.
            drSessionCostandHours.item("RemainingCCSEligibleHours") = RemainingCCSEligibleHours
            RemainingCCSEligibleHours = RemainingCCSEligibleHours - RemainingCCSEligibleHoursForThisSession
            prevYearWeek = drSessionCostandHours.item("YearWeek")
        Next

    End Sub

    ''' <summary>
    ''' Works out each booked session of the child with CalculateQKFS (which also stores it as the
    ''' forecast transaction) and files the CCS percent, withholding, CCS covered hours, session fee
    ''' and free kindy amount into the 13-week Mon-Fri slots, the way AllocateEnrolmentHours files
    ''' hours. The CCS figures come from the child's latest enrolment, and each day's program hours
    ''' from the program's delivery hours for that slot.
    ''' </summary>
    Private Function AllocateCGSD(dtSessionCostandHours As DataTable, childGuid As String, program As ProgramsFields,
                                  programStartTime As Date, programFinishTime As Date, maxHourlyRate As Decimal) As ChildDetailsFields.Child_CGSD
        Dim enrolments As New DataTable
        Using adapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From CCSEnrolments Where childGuid = @ChildGuid Order By OccurrenceNumber Desc LIMIT 1", gblConnectionString)
            adapter.SelectCommand.Parameters.AddWithValue("@ChildGuid", childGuid)
            adapter.Fill(enrolments)
        End Using
        Dim enrolment As DataRow = enrolments.Rows(0)
        Dim ccsPercent = Math.Round(DecCheck(enrolment("EntitlementPercentage")), 2)
        Dim withholdingPercent As Decimal = Math.Round(DecCheck(enrolment("EntitlementWithholding")), 0)

        Dim cgsd As New ChildDetailsFields.Child_CGSD
        For Each dr As DataRow In dtSessionCostandHours.Rows
            Dim dayName As String = CDate(dr("Transdate")).ToString("ddd", Globalization.CultureInfo.InvariantCulture)
            If dayName = "Sat" OrElse dayName = "Sun" Then Continue For
            ' Week N goes to slot ((N - 1) Mod 13) + 1, as in AllocateEnrolmentHours.
            Dim slot = $"Week{((CInt(Mid(dr("YearWeek"), 3, 2)) - 1) Mod 13) + 1}{dayName}"
            Dim kindyFundingHours As Decimal
            Dim freeKindy = CalculateQKFS(dr("YearWeek"), dr("Transdate"), childGuid, dr("SessionStartTime"), dr("SessionFinishTime"),
                                          DecCheck(dr("SessionCost")), DecCheck(dr("SessionHours")), programStartTime, programFinishTime,
                                          DecCheck(CallByName(program, "programDeliveryHours" & slot, CallType.Get)), maxHourlyRate,
                                          ccsPercent, withholdingPercent, DecCheck(dr("RemainingCCSEligibleHours")),
                                          dbNullCheck(enrolment("arrangementType")), dbNullCheck(enrolment("EnrolmentID")), kindyFundingHours)
            CallByName(cgsd, "childCcsPercent" & slot, CallType.Let, ccsPercent)
            CallByName(cgsd, "childWithholdingPercent" & slot, CallType.Let, withholdingPercent)
            CallByName(cgsd, "childCcsHoursCovered" & slot, CallType.Let, kindyFundingHours)
            CallByName(cgsd, "childTotalFee" & slot, CallType.Let, DecCheck(dr("SessionCost")))
            CallByName(cgsd, "childCcmsCalcFreeKindy" & slot, CallType.Let, freeKindy)
        Next
        Return cgsd
    End Function

End Class
