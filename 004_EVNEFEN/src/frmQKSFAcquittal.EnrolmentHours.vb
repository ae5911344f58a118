' Spreads a table of daily preschool booking rows over a grid of thirteen week slots by five
' weekdays, and returns the grid as one EnroledHours object. A row's week number picks the slot by
' folding the year's weeks onto thirteen. Its transaction date picks the weekday, and its hours
' are written to that cell as a two-decimal string. The Ineligibility argument blanks a whole slot
' when that slot's flag is set. Each call builds a fresh result, and rows are read in table order,
' so a later row can overwrite an earlier one in the same cell.
Imports CCS_ServiceProxy
Imports CCS_ServiceProxy.CCS.DataContracts.V1.Acquittal
Imports CCS_ServiceProxy.CCS.DataContracts.V1.CCSDataContracts
Imports CCS_ServiceProxy.CCS.DataContracts.V1.Shared
Imports CCS_ServiceProxy.ServiceAlignment
Imports CCS_ServiceProxy.ServiceAlignment.QKFS
Imports EVNEFEN.DBUtils
Imports EVNEFEN.frmQKSFAcquittal
Imports EVNEFEN.QKFSChildDetailsFields_Acquittal
Imports EVNEFEN.QKFSClass
Imports DordaNia.Reports
Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each row's YearWeek, TransDate and PreSchoolHours columns, so the table must carry all
    ''' three; a missing column fails as soon as a row is read. Any cell that no row reaches stays
    ''' at the value New EnroledHours gave it, so an empty table returns the untouched new object.
    ''' Eligible is consulted only through its thirteen childIneligibleWk flags.
    ''' </summary>
    Public Function AllocateEnrolmentHours(datatablePreSchoolBookedHours As DataTable, Eligible As Ineligibility) As EnroledHours

        ' Created once per call and filled in place. Each assignment below replaces a single cell
        ' rather than adding to it, so a value set by one row can be replaced by any later row
        ' that maps to the same slot and weekday.
        Dim retunEnrolmentHours As New EnroledHours

        ' Rows are handled late-bound as Object, so the column lookups below are resolved at run
        ' time and not checked when compiling. Table order therefore matters: when two rows map to
        ' the same slot and weekday, the last one read wins.
        For Each PreSchoolYearWeekFortnight As Object In datatablePreSchoolBookedHours.Rows

            ' Takes the two characters starting at position three of YearWeek as the week number,
            ' so the week must occupy exactly those places. Characters that CInt cannot read as a
            ' number throw and abort the whole allocation. Weeks 1 to 52 fold onto slot ((week -
            ' 1) Mod 13) + 1; for example, week 30 gives (29 Mod 13) + 1 = 4 and lands in the
            ' fourth case. A number that matches no case, such as 0 or anything above 53, drops
            ' the row silently.
            Select Case CInt(Mid(PreSchoolYearWeekFortnight.Item("YearWeek"), 3, 2))
                ' Weeks 1, 14, 27 and 40 all share this slot, so hours from any of them land in
                ' the same Week1 cells.
                Case 1, 14, 27, 40 ' First Week
                    ' A set childIneligibleWk1 skips every row mapped to this slot, whatever its
                    ' weekday, and leaves all five Week1 cells at their initial values. The one
                    ' flag covers all four weeks listed in the case above.
                    If Not Eligible.childIneligibleWk1 Then
                        ' A date is abbreviated with the invariant culture, so the cases match
                        ' "Mon" to "Fri" whatever the current culture is. Saturday
                        ' and Sunday rows match no case and are always dropped.
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                ' Format with "N2" shows the value with two decimal places and the
                                ' current culture's separators. For example, 7.5 becomes "7.50",
                                ' and under an English culture 1234.5 becomes "1,234.50". The
                                ' stored text therefore depends on the culture the program runs
                                ' under, unlike the weekday match.
                                retunEnrolmentHours.childEnrolmentWeek1Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek1Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek1Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek1Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek1Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Second slot, taking weeks 2, 15, 28 and 41, which are each thirteen apart.
                Case 2, 15, 28, 41 ' second Week
                    ' Each slot tests only its own flag, so ineligibility in the first slot has no
                    ' effect on rows that land here.
                    If Not Eligible.childIneligibleWk2 Then
                        ' The weekday is looked up only after the slot is known and only when that
                        ' slot is eligible, so rows for ineligible slots never have their date
                        ' read.
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                ' Cells are overwritten, not summed. A Monday row for week 2
                                ' followed by one for week 15 leaves only the week-15 hours in
                                ' this cell.
                                retunEnrolmentHours.childEnrolmentWeek2Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek2Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek2Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek2Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek2Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Third slot, covering weeks 3, 16, 29 and 42, gated by childIneligibleWk3.
                Case 3, 16, 29, 42 ' third Week
                    If Not Eligible.childIneligibleWk3 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek3Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek3Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek3Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek3Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek3Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Fourth slot, covering weeks 4, 17, 30 and 43, gated by childIneligibleWk4 and
                ' writing the Week4 cells.
                Case 4, 17, 30, 43 ' Week
                    If Not Eligible.childIneligibleWk4 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek4Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek4Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek4Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek4Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek4Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Fifth slot, covering weeks 5, 18, 31 and 44, gated by childIneligibleWk5.
                Case 5, 18, 31, 44 ' Week
                    If Not Eligible.childIneligibleWk5 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek5Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek5Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek5Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek5Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek5Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Sixth slot, covering weeks 6, 19, 32 and 45, gated by childIneligibleWk6.
                Case 6, 19, 32, 45 ' Week
                    If Not Eligible.childIneligibleWk6 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek6Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek6Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek6Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek6Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek6Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Seventh slot, covering weeks 7, 20, 33 and 46, gated by childIneligibleWk7.
                Case 7, 20, 33, 46 ' Week
                    If Not Eligible.childIneligibleWk7 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek7Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek7Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek7Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek7Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek7Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Eighth slot, covering weeks 8, 21, 34 and 47, gated by childIneligibleWk8.
                Case 8, 21, 34, 47 ' Week
                    If Not Eligible.childIneligibleWk8 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek8Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek8Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek8Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek8Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek8Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Ninth slot, covering weeks 9, 22, 35 and 48, gated by childIneligibleWk9.
                Case 9, 22, 35, 48 ' Week
                    If Not Eligible.childIneligibleWk9 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek9Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek9Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek9Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek9Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek9Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Tenth slot, covering weeks 10, 23, 36 and 49, gated by childIneligibleWk10.
                Case 10, 23, 36, 49 ' Week
                    If Not Eligible.childIneligibleWk10 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek10Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek10Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek10Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek10Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek10Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Eleventh slot, covering weeks 11, 24, 37 and 50, gated by childIneligibleWk11.
                Case 11, 24, 37, 50 ' Week
                    If Not Eligible.childIneligibleWk11 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek11Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek11Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek11Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek11Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek11Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Twelfth slot, covering weeks 12, 25, 38 and 51, gated by childIneligibleWk12.
                Case 12, 25, 38, 51 ' Week
                    If Not Eligible.childIneligibleWk12 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek12Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek12Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek12Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek12Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek12Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Last slot, covering weeks 13, 26, 39 and 52; week 52 gives (51 Mod 13) + 1 = 13.
                ' It is gated by childIneligibleWk13.
                Case 13, 26, 39, 52 ' Week
                    If Not Eligible.childIneligibleWk13 Then
                        Select Case WeekdayAbbreviation(PreSchoolYearWeekFortnight("TransDate"))
                            Case "Mon"
                                retunEnrolmentHours.childEnrolmentWeek13Mon = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Tue"
                                retunEnrolmentHours.childEnrolmentWeek13Tue = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Wed"
                                retunEnrolmentHours.childEnrolmentWeek13Wed = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Thu"
                                retunEnrolmentHours.childEnrolmentWeek13Thu = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                            Case "Fri"
                                retunEnrolmentHours.childEnrolmentWeek13Fri = Format((DecCheck(PreSchoolYearWeekFortnight("PreSchoolHours"))), "N2")
                        End Select
                    End If
                ' Week 53 has an empty case, so its rows are read but write nothing to any slot.
                ' The outcome is the same as for an unmatched number; the case only makes the skip
                ' explicit.
                Case 53
            End Select
        Next

        ' Returns the filled object. Cells for ineligible slots, weekend dates, week 53 and slot
        ' days with no rows keep whatever New EnroledHours set them to.
        Return retunEnrolmentHours
    End Function

End Class
