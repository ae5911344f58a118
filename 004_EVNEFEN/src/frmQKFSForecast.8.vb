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
            If drSessionCostandHours.item("YearWeek") > prevYearWeek AndAlso drSessionCostandHours.item("YearWeek") > WeeksCycle(1) Then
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

End Class
