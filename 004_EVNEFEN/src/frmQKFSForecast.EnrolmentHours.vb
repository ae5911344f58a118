' Folds a table of booked pre-school session hours into one EnroledHours object that is laid out
' as thirteen weeks of Monday-to-Friday slots. A week number is cut from each row's YearWeek text
' and mapped onto a slot week, so weeks 1, 14, 27 and 40 share slot 1 and weeks 13, 26, 39 and 52
' share slot 13. The row's TransDate then picks the weekday. The session hours pass through
' DecCheck and are stored as text with two decimal places. A new result object is created on each
' call and handed back to the caller.
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Janus.Windows.GridEX
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Models
Imports EVNEFEN.ChildDetailsFields
Imports EVNEFEN.ProviderDetailsFields
Imports EVNEFEN.StaffSearchFields

Partial Public Class frmQKFSForecast
    Inherits Form

#Region "Forecast Calculations"


#Region "By Datatable"

    ''' <summary>
    ''' Rows are read by the column names YearWeek, TransDate and SessionHours, so the table passed
    ''' in must have all three. Each slot holds the hours of one row only. When several rows land on
    ''' the same slot week and weekday, for example a Monday in week 3 and another in week 16, the
    ''' row that comes later in the table overwrites the earlier one instead of being added to it.
    ''' </summary>
    Function AllocateEnrolmentHours(datatablePreSchoolBookedHours As DataTable) As EnroledHours
        ' Any slot that no row reaches keeps whatever value the EnroledHours constructor gives it.
        Dim eh As New EnroledHours

        ' The loop variable has no declared type, and DataRowCollection enumerates as Object, so
        ' dr is an Object. Its Item and default indexer calls are therefore resolved at run time.
        For Each dr In datatablePreSchoolBookedHours.Rows
            ' The call takes two characters starting at the third, so YearWeek is read as a
            ' year-then-week code: "2415" gives "15", which is week 15. The text is converted to
            ' Integer implicitly. If those two characters are not a whole number, the conversion
            ' throws and the whole call fails.
            Dim weekNumber As Integer = Mid(dr.Item("YearWeek"), 3, 2)
            ' Each case maps a week to its slot as ((week - 1) Mod 13) + 1. For example, week 15
            ' gives (14 Mod 13) + 1 = 2, so it falls into the branch for 2, 15, 28 and 41. Week
            ' numbers that no case lists, such as 0 or anything above 53, match nothing and the
            ' row is skipped silently.
            Select Case weekNumber
                ' Slot 1 collects weeks 1, 14, 27 and 40. The weekday of TransDate then decides
                ' which of the five slot-1 fields is written.
                Case 1, 14, 27, 40
                    ' WeekdayAbbreviation gives the English short day names whatever the culture.
                    ' Saturday and Sunday rows match no case and are dropped, because only Mon–Fri
                    ' slots exist.
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            ' Format with "N2" rounds to two decimals and adds group separators
                            ' for the current culture. Under an English culture, 7.5 hours becomes
                            ' "7.50" and 1234.5 becomes "1,234.50".
                            eh.childEnrolmentWeek1Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek1Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek1Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek1Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek1Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 2 takes weeks 2, 15, 28 and 41. Its inner Select has the same shape as slot
                ' 1's but writes the Week2 fields.
                Case 2, 15, 28, 41
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek2Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek2Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek2Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek2Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek2Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                Case 3, 16, 29, 42
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek3Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek3Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek3Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek3Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek3Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 4 takes weeks 4, 17, 30 and 43. For example, week 30 gives (29 Mod 13) + 1
                ' = 4.
                Case 4, 17, 30, 43
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek4Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek4Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek4Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek4Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek4Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                Case 5, 18, 31, 44
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek5Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek5Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek5Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek5Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek5Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 6 takes weeks 6, 19, 32 and 45. For example, week 45 gives (44 Mod 13) + 1
                ' = 6.
                Case 6, 19, 32, 45
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek6Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek6Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek6Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek6Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek6Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                Case 7, 20, 33, 46
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek7Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek7Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek7Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek7Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek7Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 8 takes weeks 8, 21, 34 and 47. A Tuesday row in week 34 therefore writes
                ' childEnrolmentWeek8Tue.
                Case 8, 21, 34, 47
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek8Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek8Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek8Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek8Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek8Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                Case 9, 22, 35, 48
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek9Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek9Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek9Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek9Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek9Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 10 takes weeks 10, 23, 36 and 49. For example, week 49 gives (48 Mod 13) +
                ' 1 = 10.
                Case 10, 23, 36, 49
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek10Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek10Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek10Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek10Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek10Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                Case 11, 24, 37, 50
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek11Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek11Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek11Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek11Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek11Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 12 takes weeks 12, 25, 38 and 51. For example, week 51 gives (50 Mod 13) +
                ' 1 = 12.
                Case 12, 25, 38, 51
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek12Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek12Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek12Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek12Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek12Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Slot 13 takes the weeks that are multiples of 13: 13, 26, 39 and 52. The formula
                ' still gives 13 for them, because ((52 - 1) Mod 13) + 1 = 13.
                Case 13, 26, 39, 52
                    Select Case WeekdayAbbreviation(dr("TransDate"))
                        Case "Mon"
                            eh.childEnrolmentWeek13Mon = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Tue"
                            eh.childEnrolmentWeek13Tue = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Wed"
                            eh.childEnrolmentWeek13Wed = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Thu"
                            eh.childEnrolmentWeek13Thu = Format(DecCheck(dr("SessionHours")), "N2")
                        Case "Fri"
                            eh.childEnrolmentWeek13Fri = Format(DecCheck(dr("SessionHours")), "N2")
                    End Select

                ' Week 53 is matched by an empty branch, so its rows leave the result unchanged.
                ' These rows get the same treatment as any unlisted week, since a Select Case with
                ' no Case Else does nothing on a miss.
                Case 53

            End Select
        Next dr

        ' The populated object is returned. A table with no rows yields the object exactly as
        ' constructed.
        Return eh

    End Function

#End Region

#End Region

End Class
