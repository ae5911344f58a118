' Turns a table of a child's booked pre-school sessions into one EnroledHours2024 record that
' holds hours for each weekday of thirteen week slots. AllocateEnrolmentHours reads each row's
' YearWeek to pick a slot and reads TransDate through WeekdayAbbreviation to pick the weekday. It
' then passes SessionHours through DecCheck, formats it to two decimals and stores it in the
' matching field. Weeks of the year fold onto the slots thirteen apart, so weeks 1, 14, 27 and 40
' share slot 1. The record is built fresh on each call, and nothing is kept on the form between
' calls.
#Region "Imports"

Imports VALLANOR.CCS.Client
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

#End Region

Partial Public Class frmQKFSAcquittal2024
    Inherits Form

#Region "Declarations"


#End Region

#Region "Functions"

    ''' <summary>
    ''' Builds the result in one pass over the rows. Each row can set at most one field, and a row
    ''' whose week number falls outside 1 to 52, or whose date falls on a weekend, sets nothing. A
    ''' field is overwritten rather than added to. So when the table holds rows for several weeks
    ''' that share a slot, or two rows for the same date, the row read last decides the value. An
    ''' empty table returns a record with no field set by this method.
    ''' </summary>
    Function AllocateEnrolmentHours(datatablePreSchoolBookedHours As DataTable) As QKFSChildDetailsFields_Acquittal2024.EnroledHours2024

        ' Fields that no row reaches keep whatever value a new EnroledHours2024 starts with, so
        ' the caller sees gaps for days with no booking.
        Dim enrolmentHours2024 As New QKFSChildDetailsFields_Acquittal2024.EnroledHours2024
        ' Reused across iterations; each week case assigns it before reading it, so a value from
        ' an earlier row never carries into a later one.
        Dim daySelected As String

        ' Rows are read in the order the DataTable holds them, which matters only for the
        ' overwrite rule; sorting the table before calling changes which row wins a shared slot.
        For Each drPreSchoolBookedHours In datatablePreSchoolBookedHours.Rows

            ' Takes the two characters starting at the third character of YearWeek as the week of
            ' the year; for example, "2415" yields "15", which lands in the slot 2 case. CInt
            ' throws if those characters are not numeric, including when YearWeek is shorter than
            ' three characters and Mid returns an empty string, so one bad row stops the whole
            ' allocation. The case lists map week w to slot ((w - 1) Mod 13) + 1; week 41 gives
            ' (40 Mod 13) + 1 = 2.
            Select Case CInt(Mid(drPreSchoolBookedHours.Item("YearWeek"), 3, 2))

                Case 1, 14, 27, 40
                    ' WeekdayAbbreviation gives the English short day name whatever the culture.
                    ' Saturday and Sunday rows never match and are ignored.
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    ' Each week case repeats this same day match, so a change to how a day is
                    ' stored must be made in all thirteen blocks to keep them in step.
                    Select Case daySelected
                        Case "Mon"
                            ' Format with "N2" rounds to two decimals and uses the current
                            ' culture's separators, so 7.5 is stored as "7.50" and the field holds
                            ' text rather than a number.
                            enrolmentHours2024.childEnrolmentWeek1Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek1Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek1Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek1Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek1Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Weeks 2, 15, 28 and 41 all write the Week2 fields, so in each day field only the
                ' last of them read survives.
                Case 2, 15, 28, 41
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek2Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek2Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek2Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek2Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek2Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Slot 3 is fed by weeks 3, 16, 29 and 42; for instance, a Wednesday row in week
                ' 29 sets childEnrolmentWeek3Wed.
                Case 3, 16, 29, 42
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek3Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek3Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek3Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek3Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek3Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 4, 17, 30, 43
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek4Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek4Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek4Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek4Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek4Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Slot 5 takes weeks 5, 18, 31 and 44, following the same pattern of adding
                ' thirteen to the slot number.
                Case 5, 18, 31, 44
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek5Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek5Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek5Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek5Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek5Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 6, 19, 32, 45
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek6Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek6Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek6Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek6Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek6Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 7, 20, 33, 46
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek7Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek7Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek7Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek7Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek7Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Slot 8 takes weeks 8, 21, 34 and 47; week 47 maps to (46 Mod 13) + 1 = 8.
                Case 8, 21, 34, 47
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek8Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek8Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek8Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek8Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek8Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 9, 22, 35, 48
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek9Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek9Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek9Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek9Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek9Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 10, 23, 36, 49
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek10Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek10Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek10Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek10Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek10Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Slot 11 takes weeks 11, 24, 37 and 50; a Friday row in week 50 sets
                ' childEnrolmentWeek11Fri.
                Case 11, 24, 37, 50
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek11Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek11Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek11Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek11Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek11Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                Case 12, 25, 38, 51
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek12Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek12Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek12Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek12Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek12Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Slot 13 closes each thirteen-week cycle and takes weeks 13, 26, 39 and 52; week
                ' 52 gives (51 Mod 13) + 1 = 13.
                Case 13, 26, 39, 52
                    daySelected = WeekdayAbbreviation(drPreSchoolBookedHours("TransDate"))
                    Select Case daySelected
                        Case "Mon"
                            enrolmentHours2024.childEnrolmentWeek13Mon = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Tue"
                            enrolmentHours2024.childEnrolmentWeek13Tue = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Wed"
                            enrolmentHours2024.childEnrolmentWeek13Wed = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Thu"
                            enrolmentHours2024.childEnrolmentWeek13Thu = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                        Case "Fri"
                            enrolmentHours2024.childEnrolmentWeek13Fri = Format(DecCheck(drPreSchoolBookedHours("SessionHours")), "N2")
                    End Select

                ' Week 53 is matched and left without action, so its hours are not stored
                ' anywhere. With no Case Else, any other number outside 1 to 53 is dropped the
                ' same way, without error.
                Case 53

            End Select

        Next

        ' Returned even when no row matched, so the caller cannot tell an empty table from one
        ' that held only weekend or out-of-range rows.
        Return enrolmentHours2024

    End Function

#End Region

End Class
