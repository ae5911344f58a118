' Spreads a table of booked pre-school hours over a fixed grid of thirteen weeks by five weekdays,
' held in a QKFSChildDetailsFields.EnroledHours object. Each row supplies a week number, taken
' from characters 3 and 4 of its YearWeek value. The week number is folded into one of thirteen
' slots, so weeks 1, 14, 27 and 40 share slot 1. The weekday of the row's TransDate then picks the
' Mon to Fri field within that slot. Rows are read in table order, and a later row for the same
' slot and weekday replaces the value an earlier one wrote.
Imports System.Data.OleDb
Imports VALLANOR.CCS.Client
Imports DordaNia.Services
Imports DordaNia.Reports
Partial Public Class frmQKFSSetup
    Inherits Form

    ''' <summary>
    ''' Builds one EnroledHours result from every row of the table, converting each row's
    ''' PreSchoolHours through DecCheck and storing it as a two-decimal string. The grid has room
    ''' for only thirteen weeks. If the table spans more than one thirteen-week run, weeks that fold
    ''' onto the same slot overwrite each other, and the last row read wins. An empty table returns
    ''' the new object with no fields assigned.
    ''' </summary>
    Function AllocateEnrolmentHours(ByVal datatablePreSchoolBookedHours As DataTable) As QKFSChildDetailsFields.EnroledHours
        ' Every field this method does not reach keeps whatever value the EnroledHours constructor
        ' gave it. That covers weekend days, week 53, and slots or days with no row.
        Dim enroledHours = New QKFSChildDetailsFields.EnroledHours
        ' Declaring row As Object makes row.Item and row(...) late-bound calls, resolved at run
        ' time against each DataRow. A misspelt column name therefore fails only when the loop
        ' runs.
        For Each row As Object In datatablePreSchoolBookedHours.Rows
            ' Mid counts from 1, so this takes the third and fourth characters. For example, a
            ' YearWeek whose characters 3 and 4 are "29" gives week 29. If those characters are
            ' not numeric, or the value is too short to reach them, CInt throws and the whole
            ' allocation stops.
            Select Case CInt(Mid(row.Item("YearWeek"), 3, 2)) 'this is the Financial year week start from Week1 End Week52 Or 53 someyetas
                ' Each case lists one week and the weeks 13, 26 and 39 after it, so slot = ((week
                ' - 1) Mod 13) + 1. For week 40 that is (39 Mod 13) + 1 = 0 + 1 = slot 1, matching
                ' this case.
                Case 1, 14, 27, 40 'What day of the week is this row
                    ' WeekdayAbbreviation gives the English names "Mon" to "Fri" whatever the
                    ' culture. Saturday and Sunday rows match no case, so their hours are dropped.
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            ' "N2" always gives two decimal places and uses the current culture's
                            ' group and decimal separators. A value of 3.5 becomes "3.50", and
                            ' 1234.5 becomes "1,234.50" under an English culture.
                            enroledHours.childEnrolmentWeek1Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek1Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek1Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek1Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek1Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 2 takes weeks 2, 15, 28 and 41; for week 41 the formula gives (40 Mod 13) +
                ' 1 = 1 + 1 = 2.
                Case 2, 15, 28, 41 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek2Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek2Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek2Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek2Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek2Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 3 takes weeks 3, 16, 29 and 42; for week 29 the formula gives (28 Mod 13) +
                ' 1 = 3.
                Case 3, 16, 29, 42 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek3Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek3Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek3Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek3Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek3Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 4 takes weeks 4, 17, 30 and 43. As in every slot, only Mon to Fri are
                ' filled.
                Case 4, 17, 30, 43 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek4Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek4Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek4Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek4Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek4Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 5 takes weeks 5, 18, 31 and 44.
                Case 5, 18, 31, 44 'What day of the week Is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek5Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek5Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek5Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek5Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek5Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 6 takes weeks 6, 19, 32 and 45.
                Case 6, 19, 32, 45 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek6Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek6Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek6Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek6Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek6Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 7 takes weeks 7, 20, 33 and 46.
                Case 7, 20, 33, 46 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek7Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek7Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek7Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek7Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek7Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 8 takes weeks 8, 21, 34 and 47.
                Case 8, 21, 34, 47 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek8Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek8Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek8Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek8Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek8Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 9 takes weeks 9, 22, 35 and 48.
                Case 9, 22, 35, 48 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek9Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek9Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek9Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek9Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek9Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 10 takes weeks 10, 23, 36 and 49.
                Case 10, 23, 36, 49 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek10Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek10Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek10Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek10Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek10Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 11 takes weeks 11, 24, 37 and 50.
                Case 11, 24, 37, 50 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek11Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek11Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek11Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek11Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek11Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 12 takes weeks 12, 25, 38 and 51.
                Case 12, 25, 38, 51 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek12Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek12Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek12Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek12Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek12Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Slot 13 is the last in the grid and takes weeks 13, 26, 39 and 52; for week 52
                ' the formula gives (51 Mod 13) + 1 = 0 + 1... so the slot lists are fixed here
                ' rather than computed, and each value must appear in exactly one case.
                Case 13, 26, 39, 52 'What day of the week is this row
                    Select Case WeekdayAbbreviation(row("TransDate"))
                        Case "Mon"
                            enroledHours.childEnrolmentWeek13Mon = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Tue"
                            enroledHours.childEnrolmentWeek13Tue = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Wed"
                            enroledHours.childEnrolmentWeek13Wed = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Thu"
                            enroledHours.childEnrolmentWeek13Thu = Format(DecCheck(row("PreSchoolHours")), "N2")
                        Case "Fri"
                            enroledHours.childEnrolmentWeek13Fri = Format(DecCheck(row("PreSchoolHours")), "N2")
                    End Select
                ' Week 53 matches this case but assigns nothing, so its hours never reach the
                ' result. Any week number of 0 or above 53 matches no case at all, since there is
                ' no Case Else, and is passed over in the same way.
                Case 53


            End Select
        Next
        ' The object is returned after the last row. Its fields hold the final value written for
        ' each slot and weekday, and the caller receives strings, not numbers.
        Return enroledHours
    End Function
End Class
