' Turns a child's attendance and session rows into acquittal figures for this form.
' AllocateAttendanceHours reads the signed-in and signed-out time of each attendance row, works
' out the hours, and places them in a 13-week by Monday-to-Friday grid on a new attendance2024
' object, which it returns. AllocateRemainingCCSEligibleHours walks the caller's session table in
' row order. It writes into each row the eligible CCS hours still left, drawing down a budget that
' starts at the child's entitlement and is restored when YearWeek moves into a new week cycle. The
' two routines share no state; each works only on the tables passed to it.
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Net.Http ' for http calls 
Imports System.Security.AccessControl
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports VALLANOR.CCS.Client
Imports DordaNia.Services.CCMS
Imports DordaNia.Services.CCMS.CCSService
Imports DordaNia.Services.CCMS.QKFSAcquittal2024
Imports DordaNia.Services.Infrastructure
Imports Microsoft.Office.Interop.Access
Imports MTGCComboBoxAdv
Imports ServiceProxy.CCSServiceProxy
Imports System.IO.Compression

Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This function will get the individual components of child attendance and assign the actual hours into the respective week and day
    ''' </summary>
    ''' <param name="datatablePreSchoolBookedHours"></param>
    ''' <returns></returns>
    Public Function AllocateAttendanceHours(datatablePreSchoolBookedHours As DataTable) As QKFSChildDetailsFields_Acquittal2024.attendance2024
        ' Grid fields that no row sets keep their default values, so an empty table returns this
        ' object unchanged. When two rows map to the same week and day, the later row overwrites
        ' the earlier one.
        Dim attedancefieldsvalues As New QKFSChildDetailsFields_Acquittal2024.attendance2024
        ' Allocate the attendance in the correct week and day 
        Dim actualHours As Double
        ' The loop variable is an Object, so column access is late-bound. Each row must carry
        ' SignedTimeIn, SignedTimeOut, YearWeek and TransDate, or the lookup fails at run time.
        For Each row In datatablePreSchoolBookedHours.Rows
            Dim timeInformat As TimeSpan
            Dim timeOutformat As TimeSpan

            ' A DateTime value is formatted as 24-hour "HH:mm" (for example "08:30") and parsed
            ' back into a TimeSpan. If parsing fails, for instance on an empty or null value,
            ' TryParseExact leaves timeInformat at TimeSpan.Zero.
            TimeSpan.TryParseExact(String.Format("{0:HH:mm}", row.item("SignedTimeIn")), "%h':'%m", Nothing, timeInformat)

            ' Sign-out is parsed the same way and independently of sign-in, so either one can be
            ' zero on its own.
            TimeSpan.TryParseExact(String.Format("{0:HH:mm}", row.item("SignedTimeOut")), "%h':'%m", Nothing, timeOutformat)

            If timeInformat = TimeSpan.Zero Then
            End If
            If timeOutformat = TimeSpan.Zero Then
            End If
            ' Hours are worked out only when both times are present. Otherwise actualHours is
            ' zero for this row.
            actualHours = 0
            ' A real sign-in or sign-out at exactly 00:00 also equals TimeSpan.Zero, so such a row
            ' gets 0 hours just like a row with a missing time.
            If timeInformat <> TimeSpan.Zero AndAlso timeOutformat <> TimeSpan.Zero Then
                ' Format with "N2" rounds to two places and returns a string, which is converted
                ' back to Double on assignment. For example, 08:30 to 14:45 gives 6.25, and 08:00
                ' to 11:20 gives 3.33. If sign-out is earlier than sign-in, the stored value is
                ' negative.
                actualHours = Format((timeOutformat - timeInformat).TotalHours, "N2")
            End If

            ' Mid is 1-based and takes the third and fourth characters, so "2352" gives 52 and
            ' "2401" gives 1. CInt throws if those characters are missing or not a number.
            Dim weekNumber As Integer = CInt(Mid(row.Item("YearWeek"), 3, 2))

            ' Only 13 weeks of fields exist, so week numbers fold as ((w - 1) Mod 13) + 1. Weeks
            ' 1, 14, 27 and 40 all fill the Week1 fields, and week 52 fills Week13.
            Select Case weekNumber
                Case 1, 14, 27, 40
                    ' WeekdayAbbreviation gives the English short day names whatever the culture.
                    ' Saturday and Sunday fall to Case Else and are not recorded.
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek1Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek1Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek1Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek1Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek1Fri = actualHours
                        Case Else
                    End Select
                Case 2, 15, 28, 41
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek2Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek2Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek2Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek2Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek2Fri = actualHours
                        Case Else
                    End Select
                Case 3, 16, 29, 42
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek3Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek3Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek3Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek3Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek3Fri = actualHours
                        Case Else
                    End Select
                Case 4, 17, 30, 43
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek4Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek4Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek4Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek4Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek4Fri = actualHours
                        Case Else
                    End Select
                Case 5, 18, 31, 44
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek5Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek5Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek5Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek5Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek5Fri = actualHours
                        Case Else
                    End Select
                Case 6, 19, 32, 45
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek6Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek6Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek6Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek6Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek6Fri = actualHours
                        Case Else
                    End Select
                Case 7, 20, 33, 46
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek7Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek7Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek7Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek7Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek7Fri = actualHours
                        Case Else
                    End Select
                Case 8, 21, 34, 47
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek8Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek8Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek8Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek8Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek8Fri = actualHours
                        Case Else
                    End Select
                Case 9, 22, 35, 48
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek9Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek9Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek9Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek9Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek9Fri = actualHours
                        Case Else
                    End Select
                Case 10, 23, 36, 49
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek10Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek10Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek10Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek10Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek10Fri = actualHours
                        Case Else
                    End Select
                Case 11, 24, 37, 50
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek11Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek11Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek11Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek11Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek11Fri = actualHours
                        Case Else
                    End Select
                Case 12, 25, 38, 51
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek12Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek12Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek12Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek12Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek12Fri = actualHours
                        Case Else
                    End Select
                Case 13, 26, 39, 52
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            attedancefieldsvalues.childActualHoursWeek13Mon = actualHours
                        Case "Tue"
                            attedancefieldsvalues.childActualHoursWeek13Tue = actualHours
                        Case "Wed"
                            attedancefieldsvalues.childActualHoursWeek13Wed = actualHours
                        Case "Thu"
                            attedancefieldsvalues.childActualHoursWeek13Thu = actualHours
                        Case "Fri"
                            attedancefieldsvalues.childActualHoursWeek13Fri = actualHours
                        Case Else
                    End Select
                ' Weeks 14, 27 and 40 are already matched by the first Case, so only week 53
                ' reaches this branch, and it records nothing.
                Case 14, 27, 40, 53 ' should also catch 53 rows

                ' Week numbers of 0 or above 53 are skipped, leaving the grid untouched for that
                ' row.
                Case Else
            End Select
        Next

        ' The grid returned holds only Monday-to-Friday hours for weeks 1 to 52.
        Return attedancefieldsvalues
    End Function
    ''' <summary>
    ''' This function will use the new appoach to calculating the CCS eligible hours for acquittal 
    ''' there will be no need to change the way CCS eligible hours will be calculated
    ''' </summary>
    ''' <param name="dtSessionCostandHours"></param>
    ''' <param name="dtChildCCSEnrolmentDetails"></param>
    Private Sub AllocateRemainingCCSEligibleHours(ByRef dtSessionCostandHours As DataTable, dtChildCCSEnrolmentDetails As DataTable)

        ' Only the first enrolment row is read, so an empty enrolment table throws here. The
        ' entitlement is rounded to two places. Although the name says weekly, this value is the
        ' starting budget for the whole week cycle, and the budget is refilled from it at each
        ' reset.
        Dim MainChildMaxWeeklyEligibleCCSHours As Decimal = Math.Round(DecCheck(dtChildCCSEnrolmentDetails.Rows(0).Item("EntitlementMaximumHours")), 2)
        ' This is the running budget. Each row subtracts from it, and it is only put back to the
        ' full entitlement when a new cycle starts.
        Dim ChildMaxFortnightlyEligibleCCSHours As Decimal = MainChildMaxWeeklyEligibleCCSHours
        Dim childDailyUsedHours As Decimal = 0
        Dim childDailyCCSGovContributionAmount As Decimal = 0
        ' The list holds the YearWeek keys of the current cycle. The reset test below reads its
        ' second entry, so every list in use must hold at least two entries.
        Dim listOfAcquittalWeeks As New List(Of String)
        listOfAcquittalWeeks.Add("2352") ' The acquittal weeks
        listOfAcquittalWeeks.Add("2401") ' The acquittal weeks
        ' Process each day of attendance for a child and allocate the session hours and rates
        Dim previousYearWeek As String = ""
        ' Rows are handled in table order, and the budget carries from one row to the next. The
        ' rows must therefore be sorted by YearWeek for the remaining hours to fall into the right
        ' cycle.
        For Each row In dtSessionCostandHours.Rows
            ' A reset happens only when the week has moved forward and lies beyond the second week
            ' of the current cycle. Rows in 2352 or 2401 therefore share the first budget. A row
            ' in 2402 fetches a new cycle from clsCCSCalculator.GetWeeksCycle and restores the
            ' full entitlement.
            If row.item("YearWeek") > previousYearWeek AndAlso row.item("YearWeek") > listOfAcquittalWeeks(1) Then
                listOfAcquittalWeeks = clsCCSCalculator.GetWeeksCycle(row.item("YearWeek"))
                ChildMaxFortnightlyEligibleCCSHours = MainChildMaxWeeklyEligibleCCSHours
            End If
            ' Session hours are rounded to two places to match the rounded budget, so the
            ' subtraction below works on like values.
            childDailyUsedHours = Math.Round(DecCheck(row.item("SessionHours")), 2)
            ' Set the extra hours If there is the child has exausted the available hours
            childDailyCCSGovContributionAmount = If(childDailyUsedHours < ChildMaxFortnightlyEligibleCCSHours, childDailyUsedHours, ChildMaxFortnightlyEligibleCCSHours) ' accounts for hours when the child attends more hours that can be claimed

            ' Update the session remaining hours per the current row 
            row.Item("RemainingCCSEligibleHours") = ChildMaxFortnightlyEligibleCCSHours
            ' With an entitlement of 36 and four sessions of 10 hours in one cycle, the rows get
            ' 36, 26, 16 and 6. After the fourth row the budget is 0, so any later row in the same
            ' cycle records 0.
            ChildMaxFortnightlyEligibleCCSHours -= childDailyCCSGovContributionAmount
            ' set the current week 
            previousYearWeek = row.item("YearWeek")

        Next
    End Sub
    ''' <summary>
    ''' Runs on each Click of btnQueryForecastResult. The body holds no statements, so a click
    ''' changes nothing on the form.
    ''' </summary>
    Private Sub btnQueryForecastResult_Click(sender As Object, e As EventArgs) Handles btnQueryForecastResult.Click


    End Sub

End Class
