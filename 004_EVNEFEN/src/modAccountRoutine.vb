''' <summary>
''' Works out a child's opening balance for a billing week and the key of the week before a given
''' one. GetPreviousYW steps back one week through the Monday date.
''' CalculateOpeningBalanceFromSummary sums CCBSummary rows up to the week key it is given, and the
''' centre type decides which due columns are added.
''' </summary>
Module modAccountRoutine

    Function GetPreviousYW(YW As String) As String
        Dim dtm, dtm1 As Date

        dtm = GetMondayDateFromYW(YW)

        ' Taking seven days off the Monday lands on the previous week's Monday, so year boundaries
        ' come from date arithmetic rather than from editing the key.
        dtm1 = dtm.AddDays(-7)

        GetPreviousYW = clsYearWeekDates.GetYWFromDate(dtm1)

    End Function
    Function CalculateOpeningBalanceFromTransaction(ChildID As Integer, PreviousYW As String) As Decimal
        Return 0
    End Function

    Function CalculateOpeningBalanceFromSummary(ChildID As Integer, PreviousYW As String) As Decimal
        Dim LastClosing, AmountDue, AmountPaid, RefundGiven, BalanceDue As Decimal
        ' Single quotes in the week key are doubled before it goes into the filter; ChildID is an
        ' integer, so it is inserted unquoted.
        Dim sql = " YearWeek Between  '0027'  and '" & Replace(PreviousYW, "'", "''") & "'" & " and ChildID = " & ChildID

        LastClosing = 0

        ' Centre types outside the listed cases leave BalanceDue at zero.
        Select Case clsCentreDetails.CentreType
            Case 0, 2, 3, 4 'Centre, Family, BacSession, AfterSchool,HomeDayCare
            AmountDue = DecCheck(GetData("Sum(AmountDue)", "CCBSummary", sql))
            AmountPaid = DecCheck(GetData("Sum(AmountPaid)", "CCBSummary", sql))
            RefundGiven = DecCheck(GetData("Sum(RefundGiven)", "CCBSummary", sql))

                ' For example, 120 due, 10 refunded and 100 paid gives 30.
                BalanceDue = LastClosing + AmountDue + RefundGiven - AmountPaid

            Case 1 ' For preschool as different age groups have diferent fee structure and u can't aggregate the two (babies+/under 2) together
            AmountDue = 0
            If clsCentreDetails.ProgramConverted > "" Then
                    AmountDue += DecCheck(GetData("Sum(AmountDueBSC)", "CCBSummary", sql))
                    AmountDue += DecCheck(GetData("Sum(AmountDueASC)", "CCBSummary", sql))
            Else
                    AmountDue += DecCheck(GetData("Sum(AmountDueBefore)", "CCBSummary", sql))
                    AmountDue += DecCheck(GetData("Sum(AmountDueAfter)", "CCBSummary", sql))
            End If
            AmountDue += DecCheck(GetData("Sum(AmountDueVac)", "CCBSummary", sql))
            AmountPaid = DecCheck(GetData("Sum(AmountPaid)", "CCBSummary", sql))
            RefundGiven = DecCheck(GetData("Sum(RefundGiven)", "CCBSummary", sql))

                BalanceDue = LastClosing + AmountDue + RefundGiven - AmountPaid
        End Select

        ' Rounds to cents.
        Return Math.Round(BalanceDue, 2)

    End Function


End Module
