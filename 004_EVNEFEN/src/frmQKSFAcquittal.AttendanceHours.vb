' Spreads a table of daily attendance rows over a fixed grid of thirteen week slots, each with
' Monday to Friday fields, on an ActualHours object. The YearWeek column gives each row's week
' number, which is folded onto a slot so that weeks 1, 14, 27 and 40 share slot 1, weeks 2, 15, 28
' and 41 share slot 2, and so on up to weeks 13, 26, 39 and 52. TransDate chooses the weekday
' field inside the slot. AttendedHours, rounded to two decimal places, is the value stored. The
' method keeps no state between calls; each call builds and returns a new object.
Option Explicit On

Partial Public Class frmQKSFAcquittal
    Inherits Form

    ''' <summary>
    ''' Builds an ActualHours object from the rows of datatablePreSchoolBookedHours in one pass.
    ''' Every row must have YearWeek, TransDate and AttendedHours columns, or the lookup throws. An
    ''' empty table returns the object untouched, exactly as New created it. Rows are not checked
    ''' for being the same child or the same year, so a caller must pass only the rows that belong
    ''' on one grid.
    ''' </summary>
    Function AllocateActualHours(datatablePreSchoolBookedHours As DataTable) As QKFSChildDetailsFields_Acquittal.ActualHours

        ' A field is set only when a row maps to it. A slot with no matching row keeps its value
        ' from construction. When two rows map to the same slot and weekday, for example Monday of
        ' week 1 and Monday of week 14, the later row in table order overwrites the earlier one.
        Dim objactualHours As New QKFSChildDetailsFields_Acquittal.ActualHours
        Dim week As Integer
        Dim day As String

        ' Row is typed As Object, so Item and the default indexer below are resolved at run time
        ' by late binding. This compiles only while Option Strict is Off for the project.
        For Each row As Object In datatablePreSchoolBookedHours.Rows
            ' Mid is 1-based, so this takes the third and fourth characters of the YearWeek text.
            ' For a value such as "2414", Mid gives "14" and CInt gives 14. If the text is shorter
            ' than three characters or those characters are not digits, CInt throws and the whole
            ' method fails.
            week = CInt(Mid(CStr(row.Item("YearWeek")), 3, 2))
            ' The slot number works out as ((week - 1) Mod 13) + 1, spelled out here case by case.
            ' For week 40, (39 Mod 13) + 1 = 1, which is why 40 sits beside 1, 14 and 27. A week
            ' of 0 or above 53 matches no case, and its row is skipped.
            Select Case week
                Case 01, 14, 27, 40
                    ' WeekdayAbbreviation gives the English Mon to Fri labels below whatever the
                    ' culture. Saturday and Sunday rows match no case and are ignored.
                    day = WeekdayAbbreviation(row("TransDate"))
                    ' Only the five weekday labels have a branch. Any other value from
                    ' WeekdayAbbreviation drops the row without an error.
                    Select Case day
                        Case "Mon"
                            ' Format with "N2" turns the checked hours into text rounded to two
                            ' decimals, and CDec parses that text back into a Decimal. For
                            ' example, 3.456 becomes "3.46" and is stored as 3.46. Every
                            ' assignment in this method uses the same round trip.
                            objactualHours.childActualHoursWeek1Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek1Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek1Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek1Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek1Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 02, 15, 28, 41
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek2Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek2Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek2Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek2Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek2Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                ' Week 29 reaches this branch because (28 Mod 13) + 1 = 3.
                Case 03, 16, 29, 42
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek3Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek3Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek3Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek3Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek3Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 04, 17, 30, 43
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek4Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek4Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek4Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek4Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek4Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                ' The week numbers in each case list are exactly 13 apart. Adding or moving a slot
                ' means keeping that spacing in every branch, or some weeks will land in the wrong
                ' slot.
                Case 05, 18, 31, 44
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek5Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek5Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek5Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek5Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek5Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 06, 19, 32, 45
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek6Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek6Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek6Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek6Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek6Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 07, 20, 33, 46
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek7Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek7Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek7Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek7Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek7Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 08, 21, 34, 47
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek8Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek8Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek8Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek8Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek8Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 09, 22, 35, 48
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek9Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek9Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek9Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek9Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek9Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 10, 23, 36, 49
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek10Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek10Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek10Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek10Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek10Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 11, 24, 37, 50
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek11Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek11Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek11Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek11Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek11Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                Case 12, 25, 38, 51
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek12Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek12Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek12Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek12Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek12Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                ' Week 52 is the highest week number that fills a slot. (51 Mod 13) + 1 = 13, so
                ' it lands in the last slot with weeks 13, 26 and 39.
                Case 13, 26, 39, 52
                    day = WeekdayAbbreviation(row("TransDate"))
                    Select Case day
                        Case "Mon"
                            objactualHours.childActualHoursWeek13Mon = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Tue"
                            objactualHours.childActualHoursWeek13Tue = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Wed"
                            objactualHours.childActualHoursWeek13Wed = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Thu"
                            objactualHours.childActualHoursWeek13Thu = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                        Case "Fri"
                            objactualHours.childActualHoursWeek13Fri = CDec(Format(DecCheck(row("AttendedHours")), "N2"))
                    End Select
                ' Week 53 is matched on purpose but does nothing, so its rows are discarded and
                ' not folded onto slot 1.
                Case 53
            End Select
        Next row

        ' The returned object holds only the fields that some row reached. The caller cannot tell
        ' a slot that was never filled from one that held its construction value.
        Return objactualHours
    End Function

End Class
