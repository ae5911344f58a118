#Region " YearWeek Utilities Class "
''' <summary>
''' Codes are four characters, a two-digit year counted from 2000 and then a two-digit week. Week 01
''' starts on the first Monday of the year. GetYWFromDate works from the calendar, while
''' getYearWeekNumber works from the fixed tables below.
''' </summary>
Public Class clsYearWeekDates

    'Declare this group private variable. There is no real reason for hiding these values.
    Private Const iNumOfWeeksIn2007 As Integer = 53
    ''' <summary>
    ''' getYearWeekNumber uses these counts as the highest week a year may return. Each count must
    ''' agree with the gap between that year's start date and the next year's start date.
    ''' </summary>
    Private Const iNumOfWeeksIn2008 As Integer = 52
    Private Const iNumOfWeeksIn2009 As Integer = 52
    Private Const iNumOfWeeksIn2010 As Integer = 52
    Private Const iNumOfWeeksIn2011 As Integer = 52
    Private Const iNumOfWeeksIn2012 As Integer = 53
    Private Const iNumOfWeeksIn2013 As Integer = 52
    Private Const iNumOfWeeksIn2014 As Integer = 52
    Private Const iNumOfWeeksIn2015 As Integer = 52
    Private Const iNumOfWeeksIn2016 As Integer = 52
    Private Const iNumOfWeeksIn2017 As Integer = 52
    Private Const iNumOfWeeksIn2018 As Integer = 53
    Private Const iNumOfWeeksIn2019 As Integer = 52
    Private Const iNumOfWeeksIn2020 As Integer = 52
    Private Const iNumOfWeeksIn2021 As Integer = 52
    Private Const iNumOfWeeksIn2022 As Integer = 52
    Private Const iNumOfWeeksIn2023 As Integer = 52
    Private Const iNumOfWeeksIn2024 As Integer = 53
    Private Const iNumOfWeeksIn2025 As Integer = 52
    Private Const iNumOfWeeksIn2026 As Integer = 52
    Private Const iNumOfWeeksIn2027 As Integer = 52
    Private Const iNumOfWeeksIn2028 As Integer = 52
    Private Const iNumOfWeeksIn2029 As Integer = 53
    Private Const iNumOfWeeksIn2030 As Integer = 52
    Private Const iNumOfWeeksIn2031 As Integer = 52

    'Declare this group of constant dates for comparaison to see if a date is inbetween, and therefore which YearWeek it belongs to.
    'Each date is the first Monday of the year.
    Private Const dYear2007StartDate = #1/1/2007#
    ''' <summary>
    ''' getYearWeekNumber picks between a year's start date and the previous year's, so any two
    ''' neighbouring dates bound exactly one code year.
    ''' </summary>
    Private Const dYear2008StartDate = #1/7/2008#
    Private Const dYear2009StartDate = #1/5/2009#
    Private Const dYear2010StartDate = #1/4/2010#
    Private Const dYear2011StartDate = #1/3/2011#
    Private Const dYear2012StartDate = #1/2/2012#
    Private Const dYear2013StartDate = #1/7/2013#
    Private Const dYear2014StartDate = #1/6/2014#
    Private Const dYear2015StartDate = #1/5/2015#
    Private Const dYear2016StartDate = #1/4/2016#
    Private Const dYear2017StartDate = #1/2/2017#
    Private Const dYear2018StartDate = #1/1/2018#
    Private Const dYear2019StartDate = #1/7/2019#
    Private Const dYear2020StartDate = #1/6/2020#
    Private Const dYear2021StartDate = #1/4/2021#
    Private Const dYear2022StartDate = #1/3/2022#
    Private Const dYear2023StartDate = #1/2/2023#
    Private Const dYear2024StartDate = #1/1/2024#
    Private Const dYear2025StartDate = #1/6/2025#
    Private Const dYear2026StartDate = #1/5/2026#
    Private Const dYear2027StartDate = #1/4/2027#
    Private Const dYear2028StartDate = #1/3/2028#
    Private Const dYear2029StartDate = #1/1/2029#
    Private Const dYear2030StartDate = #1/7/2030#
    Private Const dYear2031StartDate = #1/6/2031#


	'*** Purpose = Get Monday date.  Function will accept a yearweek like '1001' and
	'* return the date of the monday of that yearweek ***
    Public Shared Function GetMondayDateFromYW(ByVal yw As String) As Date
        Try
            'work out year part of yearweek and convert to a date
            Dim yeardt As String
            Dim weekpart As String
            ' A string shorter than four characters, or Nothing, throws here, and the Catch below
            ' handles it.
            yeardt = yw.Substring(0, 2)
            weekpart = yw.Substring(2, 2)

            ' Val returns 0 for non-digits instead of throwing. For example, "1003" gives the
            ' first Monday of 2010 (4 Jan) plus 14 days, which is 18 Jan 2010.
            Return CDate(GetFirstMondayOfYear(2000 + Val(yeardt))).AddDays(7 * (Val(weekpart) - 1))

        Catch ex As Exception
            ' Nothing for a Date is Date.MinValue (1 Jan 0001), so callers get a date rather than
            ' a null.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the first Monday of the given year
    ''' </summary>
    ''' <param name="year"></param>
    ''' <returns></returns>
    Public Shared Function GetFirstMondayOfYear(ByVal year As Integer)
        'first day of the year
        Dim first As New Date(year, 1, 1)

        ' (8 - day) Mod 7 days forward. For 2010, 1 Jan is a Friday (5), so (7 - 5 + 1) Mod 7 = 3
        ' and the result is 4 Jan. A year starting on a Monday returns 1 Jan itself.
        Return first.AddDays((7 - CInt(first.DayOfWeek) + 1) Mod 7)
    End Function

    Public Shared Function GetSundayDateFromYW(ByVal yearWeek As String) As Date
        ' A bad code falls back to Date.MinValue, so this returns 7 Jan 0001.
        Return GetMondayDateFromYW(yearWeek).AddDays(6)
    End Function

    '*** Purpose = Add number of weeks to a yearweek
    Public Shared Function AddToYW(ByVal inYearWeek As String, ByVal inNoOfWeeks As Integer) As String
        Try
            Dim yeardt As String
            Dim weekpart As String
            Dim x As Date
            yeardt = inYearWeek.Substring(0, 2)
            weekpart = inYearWeek.Substring(2, 2)

            'work out first day of year (monday) and add 7 multiplied
            'by the week number

            x = GetMondayDateFromYW(inYearWeek)
            ' A negative count moves backwards. Going back from the MinValue fallback throws, and
            ' the Catch then returns "".
            x = x.AddDays((7 * inNoOfWeeks))

            'call getYearWeekNumber function to return the
            'yw for this date
            Return GetYWFromDate(x)

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Return the yearweek of the given date.
    ''' </summary>
    ''' <param name="inDt"></param>
    ''' <returns></returns>
    Public Shared Function GetYWFromDate(inDt As Date) As String
        Dim yearstart As New Date(inDt.Year, 1, 1)

        Dim result As String

        'First figure out the monday before inDt
        '(Sunday should be counted as part of the week before)
        Dim firstdayofweek As Date
        ' DayOfWeek numbers Sunday as 0, so a Sunday steps back 6 days to its own Monday. Any
        ' other day steps back DayOfWeek - 1 days.
        Select Case inDt.DayOfWeek
            Case 0
                firstdayofweek = inDt.AddDays(-6)
            Case Else
                firstdayofweek = inDt.AddDays(-1 * (inDt.DayOfWeek - 1))
        End Select

        Dim YWfirstdayofweek As Date
        YWfirstdayofweek = GetFirstMondayOfYear(inDt.Year)
        ' Example: Wed 6 Mar 2024 has Monday 4 Mar, and the first Monday of 2024 is 1 Jan. That is
        ' 63 days apart, (63 + 7) / 7 = 10, so the result is "2410".
        If firstdayofweek.Date >= YWfirstdayofweek.Date Then
            Dim workingdate As Integer
            ' Both dates are Mondays, so the gap is a multiple of 7 and the division is exact.
            workingdate = CInt((firstdayofweek.Date.Subtract(YWfirstdayofweek.Date).TotalDays + 7) / 7)
            ' The year part comes from the first Monday, not from inDt. This matters only in the
            ' Else branch below.
            result = String.Format("{0:00}{1:00}", YWfirstdayofweek.Year.ToString().Substring(2, 2), workingdate)
        Else
            ' Example: Fri 1 Jan 2010 has Monday 28 Dec 2009, which is before 4 Jan 2010. Counting
            ' from 5 Jan 2009 gives 357 days, (357 + 7) / 7 = 52, so the result is "0952".
            YWfirstdayofweek = GetFirstMondayOfYear(inDt.Year - 1)
            'the week started before the first monday of this year, so count
            'from the first monday of the previous year
            Dim workingdate As Integer = CInt((firstdayofweek.Date.Subtract(YWfirstdayofweek.Date).TotalDays + 7) / 7)
            result = String.Format("{0:00}{1:00}", YWfirstdayofweek.Year.ToString().Substring(2, 2), workingdate)
        End If

        Return result
    End Function



    Public Shared Function GetMondayDateFromDate(ByVal inDate As Date) As Date
        Dim dayOffset As Integer
        ' Unlike GetYWFromDate, a Sunday moves forward to the next day. Sun 10 Mar 2024 returns
        ' Mon 11 Mar 2024.
        Select Case Weekday(inDate, FirstDayOfWeek.Sunday)
            Case 1 : dayOffset = 1
            Case 2 : dayOffset = 0
            Case 3 : dayOffset = -1
            Case 4 : dayOffset = -2
            Case 5 : dayOffset = -3
            Case 6 : dayOffset = -4
            Case 7 : dayOffset = -5
        End Select
        Return DateAdd(DateInterval.Day, dayOffset, inDate)
    End Function

    '*** Purpose = given an inDate parameter, this function will work
    '*    out the year and week number of the year it falls in
    'i.e. given date 28/10/2004 the function will return 0443

    Public Shared Function getYearWeekNumber(ByVal inDate As Date, ByVal AddWeeks As Integer) As String

        Dim iYearWeekNo As Integer
        Dim dYearStartDate As Date

        'Select Case the year and extract the date of the start of that yearday and 
        'the number of weeks in that year and store these in variables.
        'Calculations will then be made based on these first determined variables.
        Select Case Year(DateAdd(DateInterval.Day, AddWeeks * 7, inDate))
            Case 2008
                ' Days in January before that year's first Monday count in the previous code year.
                ' For example, 3 Jan 2010 is measured from the 2009 start date.
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2008StartDate Then
                    dYearStartDate = dYear2008StartDate
                    iYearWeekNo = iNumOfWeeksIn2008
                Else
                    dYearStartDate = dYear2007StartDate
                    iYearWeekNo = iNumOfWeeksIn2007
                End If
            Case 2009
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2009StartDate Then
                    dYearStartDate = dYear2009StartDate
                    iYearWeekNo = iNumOfWeeksIn2009
                Else
                    dYearStartDate = dYear2008StartDate
                    iYearWeekNo = iNumOfWeeksIn2008
                End If
            Case 2010
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2010StartDate Then
                    dYearStartDate = dYear2010StartDate
                    iYearWeekNo = iNumOfWeeksIn2010
                Else
                    dYearStartDate = dYear2009StartDate
                    iYearWeekNo = iNumOfWeeksIn2009
                End If
            Case 2011
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2011StartDate Then
                    dYearStartDate = dYear2011StartDate
                    iYearWeekNo = iNumOfWeeksIn2011
                Else
                    dYearStartDate = dYear2010StartDate
                    iYearWeekNo = iNumOfWeeksIn2010
                End If
            Case 2012
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2012StartDate Then
                    dYearStartDate = dYear2012StartDate
                    iYearWeekNo = iNumOfWeeksIn2012
                Else
                    dYearStartDate = dYear2011StartDate
                    iYearWeekNo = iNumOfWeeksIn2011

                End If
            Case 2013
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2013StartDate Then
                    dYearStartDate = dYear2013StartDate
                    iYearWeekNo = iNumOfWeeksIn2013
                Else
                    dYearStartDate = dYear2012StartDate
                    iYearWeekNo = iNumOfWeeksIn2012
                End If
            Case 2014
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2014StartDate Then
                    dYearStartDate = dYear2014StartDate
                    iYearWeekNo = iNumOfWeeksIn2014
                Else
                    dYearStartDate = dYear2013StartDate
                    iYearWeekNo = iNumOfWeeksIn2013
                End If
            Case 2015
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2015StartDate Then
                    dYearStartDate = dYear2015StartDate
                    iYearWeekNo = iNumOfWeeksIn2015
                Else
                    dYearStartDate = dYear2014StartDate
                    iYearWeekNo = iNumOfWeeksIn2014
                End If
            Case 2016
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2016StartDate Then
                    dYearStartDate = dYear2016StartDate
                    iYearWeekNo = iNumOfWeeksIn2016
                Else
                    dYearStartDate = dYear2015StartDate
                    iYearWeekNo = iNumOfWeeksIn2015
                End If
            Case 2017
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2017StartDate Then
                    dYearStartDate = dYear2017StartDate
                    iYearWeekNo = iNumOfWeeksIn2017
                Else
                    dYearStartDate = dYear2016StartDate
                    iYearWeekNo = iNumOfWeeksIn2016
                End If
            Case 2018
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2018StartDate Then
                    dYearStartDate = dYear2018StartDate
                    iYearWeekNo = iNumOfWeeksIn2018
                Else
                    dYearStartDate = dYear2017StartDate
                    iYearWeekNo = iNumOfWeeksIn2017
                End If
            Case 2019
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2019StartDate Then
                    dYearStartDate = dYear2019StartDate
                    iYearWeekNo = iNumOfWeeksIn2019
                Else
                    dYearStartDate = dYear2018StartDate
                    iYearWeekNo = iNumOfWeeksIn2018
                End If
            Case 2020
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2020StartDate Then
                    dYearStartDate = dYear2020StartDate
                    iYearWeekNo = iNumOfWeeksIn2020
                Else
                    dYearStartDate = dYear2019StartDate
                    iYearWeekNo = iNumOfWeeksIn2019
                End If
            Case 2021
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2021StartDate Then
                    dYearStartDate = dYear2021StartDate
                    iYearWeekNo = iNumOfWeeksIn2021
                Else
                    dYearStartDate = dYear2020StartDate
                    iYearWeekNo = iNumOfWeeksIn2020
                End If
            Case 2022
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2022StartDate Then
                    dYearStartDate = dYear2022StartDate
                    iYearWeekNo = iNumOfWeeksIn2022
                Else
                    dYearStartDate = dYear2021StartDate
                    iYearWeekNo = iNumOfWeeksIn2021
                End If
            Case 2023
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2023StartDate Then
                    dYearStartDate = dYear2023StartDate
                    iYearWeekNo = iNumOfWeeksIn2023
                Else
                    dYearStartDate = dYear2022StartDate
                    iYearWeekNo = iNumOfWeeksIn2022
                End If
            Case 2024
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2024StartDate Then
                    dYearStartDate = dYear2024StartDate
                    iYearWeekNo = iNumOfWeeksIn2024
                Else
                    dYearStartDate = dYear2023StartDate
                    iYearWeekNo = iNumOfWeeksIn2023
                End If
            Case 2025
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2025StartDate Then
                    dYearStartDate = dYear2025StartDate
                    iYearWeekNo = iNumOfWeeksIn2025
                Else
                    dYearStartDate = dYear2024StartDate
                    iYearWeekNo = iNumOfWeeksIn2024
                End If
            Case 2026
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2026StartDate Then
                    dYearStartDate = dYear2026StartDate
                    iYearWeekNo = iNumOfWeeksIn2026
                Else
                    dYearStartDate = dYear2025StartDate
                    iYearWeekNo = iNumOfWeeksIn2025
                End If
            Case 2027
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2027StartDate Then
                    dYearStartDate = dYear2027StartDate
                    iYearWeekNo = iNumOfWeeksIn2027
                Else
                    dYearStartDate = dYear2026StartDate
                    iYearWeekNo = iNumOfWeeksIn2026
                End If
            Case 2028
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2028StartDate Then
                    dYearStartDate = dYear2028StartDate
                    iYearWeekNo = iNumOfWeeksIn2028
                Else
                    dYearStartDate = dYear2027StartDate
                    iYearWeekNo = iNumOfWeeksIn2027
                End If
            Case 2029
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2029StartDate Then
                    dYearStartDate = dYear2029StartDate
                    iYearWeekNo = iNumOfWeeksIn2029
                Else
                    dYearStartDate = dYear2028StartDate
                    iYearWeekNo = iNumOfWeeksIn2028
                End If
            ' Every year outside 2008 to 2029 lands here. A date before 2008 is earlier than the
            ' 2029 start date, so the loop below never runs and the result is "2900".
            Case Else ' default to beginning of 2030
                If DateAdd(DateInterval.Day, AddWeeks * 7, inDate) >= dYear2030StartDate Then
                    dYearStartDate = dYear2030StartDate
                    iYearWeekNo = iNumOfWeeksIn2030
                Else
                    dYearStartDate = dYear2029StartDate
                    iYearWeekNo = iNumOfWeeksIn2029
                End If
        End Select
        'Store the actual date of the start of the year in a variable which is not changed.
        'Calculations will then be made from this date not the changing date.
        Dim dWeekStartDate As Date
        dWeekStartDate = dYearStartDate

        'Format the value of the year into two digits for the yearweek storage
        Dim strYear As String
        ' The label follows the start date, so early-January dates carry the previous year's two
        ' digits.
        strYear = Format(dWeekStartDate, "yy")

        'Declare an integer variable and initialise to zero.
        Dim iWeekNo As Integer
        iWeekNo = 0

        'While the year start date is less than or equal to the date you are looking for
        'increment the start date of year by a week and 1 to the iWeekNo.
        While dWeekStartDate <= DateAdd(DateInterval.Day, AddWeeks * 7, inDate)
            dWeekStartDate = DateAdd(DateInterval.Day, 7, dWeekStartDate)
            iWeekNo = iWeekNo + 1
        End While

        'This is a bit of a cheat. If a week goes over the years, then just set tih week number to the
        'maximum the year affords in the case of a calculation returning something mad like 54
        If iWeekNo >= iYearWeekNo Then
            iWeekNo = iYearWeekNo
        End If

        'Store the actual yearweek number of the inDate passed to the function in string
        getYearWeekNumber = strYear & Format(iWeekNo, "00")

    End Function

    '*** Purpose = Validate either one yearweek or a list of yearweeks ***
    Public Shared Function ValidateYearWeek(ByVal ParamArray inYearWeek As String()) As Boolean

        ' A single String argument binds to the String overload rather than this ParamArray form.
        ' An empty list returns True.
        For Each yw In inYearWeek
            If Not ValidateYearWeek(yw) Then
                Return False
            End If
        Next

        Return True
    End Function

    '*** Purpose = allow a year week to be validated.  Will ensure the yearweek
    '* complies with the range given. ***
    Public Shared Function ValidateYearWeek(ByVal inYearWeek As String) As Boolean

        Dim flag As Boolean
        flag = True

        'check the length first
        If Len(inYearWeek) = 4 Then
            'check the number fits within the scope of these years and these years weeks
            If inYearWeek < "0750" Or inYearWeek > "3052" Then
                flag = False
            End If
        Else
            If Len(inYearWeek) > 4 Then
                flag = False
            End If
            ' Len(Nothing) is 0, so a null code is rejected.
            If Len(inYearWeek) < 4 Then
                flag = False
            End If
        End If

        'check that the week number doesn't go above 53
        If Len(inYearWeek) = 4 And Mid(inYearWeek, 3, 2) > "53" Then
            ' This rejects weeks 54 to 99. The range check above already rejects "3053".
            flag = False
        End If

        ValidateYearWeek = flag

    End Function

    ''' <summary>
    ''' These are the same checks as ValidateYearWeek, except the earliest code is "1827" and any
    ''' length other than four fails.
    ''' </summary>
    Public Shared Function ValidYearWeek(ByVal inYearWeek As String) As Boolean

        Dim flag As Boolean
        flag = True

        'check the length first
        If Len(inYearWeek) = 4 Then
            'check the number fits within the scope of these years and these years weeks
            If inYearWeek < "1827" Or inYearWeek > "3052" Then
                flag = False
            End If
        Else
            If Len(inYearWeek) > 4 Then
                flag = False
            End If
            If Len(inYearWeek) < 4 Then
                flag = False
            End If
        End If

        'check that the week number doesn't go above 53
        If Len(inYearWeek) = 4 And Mid(inYearWeek, 3, 2) > "53" Then
            flag = False
        End If

        ValidYearWeek = flag

    End Function

    '*** Purpose = Add number of weeks to a yearweek
    Public Shared Function AddToYearWeek(ByVal inYearWeek As String, ByVal inNoOfWeeks As Integer) As String

        'Convert inyearweek into a date based upon the year and number of the week.
        'Calculate the date which is inNoOfWeeks after inYearWeek and find the yearweek of
        'this new date.  Return this date as the one needed.
        Dim strNewDate As String
        ' This uses the table-based getYearWeekNumber, so results beyond early 2030 stop at
        ' "3052". AddToYW uses GetYWFromDate instead.
        strNewDate = getYearWeekNumber(GetMondayDateFromYW(inYearWeek), inNoOfWeeks)
        Return strNewDate

    End Function

    '*** Purpose = Work out how many weeks between two yearweeks.
    Public Shared Function CountNumberOfWeeks(ByVal FromYW As String, ByVal ToYW As String) As Integer
        Dim fromDate As Date
        Dim toDate As Date
        fromDate = GetMondayDateFromYW(FromYW)
        toDate = GetMondayDateFromYW(ToYW)
        ' Both dates are Mondays, so the day count divides exactly. For example, "2401" to "2410"
        ' is 63 / 7 = 9. The result is negative when ToYW is earlier. The FirstDayOfWeek and
        ' FirstWeekOfYear arguments do not affect a Day interval.
        Return CInt(DateDiff(DateInterval.Day, fromDate, toDate, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / 7)
    End Function

    '*** Purpose = Get Date from YW and Day of Week ***
    Public Shared Function GetDateFromYearWeekPlusDay(ByVal inYearWeek As String, ByVal inDayOfWeekNo As Long) As Date
        Dim d As Date
        d = GetMondayDateFromYW(inYearWeek)
        ' Days are numbered with Sunday as 1, so 2 is the Monday and 7 the Saturday. Day 1 gives
        ' the Sunday before that Monday. For example, "2410" with 4 gives Wed 6 Mar 2024.
        d = DateAdd(DateInterval.Day, inDayOfWeekNo - 2, d)
        Return d
    End Function

    '*** Purpose = Return Current YearWeek
    Public Shared Function GetCurrent() As String
        Return GetYWFromDate(Date.Today)
    End Function

    '*** Purpose = Get Start and End dates for yearweek range ***
    Public Shared Function GetStartEndDatesForYearWeek(ByVal inYearWeek As String, Optional ByVal dateFormatString As String = "dd/MM/yyyy", Optional ByVal includeWeekEnd As Boolean = False) As String

        If Not ValidateYearWeek(inYearWeek) Then
            Return ""
        End If

        Dim startDate = GetMondayDateFromYW(inYearWeek)
        ' The end is Friday, or Sunday when includeWeekEnd is set. For example, "2410" gives
        ' "04/03/2024 - 08/03/2024".
        Dim endDate = startDate.AddDays(If(includeWeekEnd, 6, 4))

        ' In .NET format strings, "/" is replaced by the current culture's date separator.
        Return String.Format("{0} - {1}", startDate.ToString(dateFormatString), endDate.ToString(dateFormatString))

    End Function

    Public Shared Function IsGreaterOrEqualsThan(ByVal yearWeek As String, ByVal theDate As Date) As Boolean
        ' This is a text comparison. It follows time order only because both codes are zero-padded
        ' year then week.
        Return yearWeek >= GetYWFromDate(theDate)
    End Function

    Public Shared Function IsLessOrEqualsThan(ByVal yearWeek As String, ByVal theDate As Date) As Boolean
        Return yearWeek <= GetYWFromDate(theDate)
    End Function

    ''' <summary>
    ''' Return the financialYear containing today's date as a yearweek
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetCurrentFiscalYearPeriodAsYearWeek() As String()
        Return GetFinancialYearPeriodAsYearWeek(Date.Today)
    End Function

    ''' <summary>
    ''' Returns the financialYear containing the give date as a yearweek
    ''' </summary>
    ''' <param name="theDate"></param>
    ''' <returns></returns>
    Public Shared Function GetFinancialYearPeriodAsYearWeek(ByVal theDate As Date) As String()
        Dim result(1) As String
        ' The string must be two integers joined by "-". Any other shape throws on the Parse or
        ' the index below.
        Dim fiscalYearPeriodStr = DateTimeUtils.GetFinancialYearPeriodString(theDate)
        Dim year1 = Integer.Parse(fiscalYearPeriodStr.Split(New Char() {"-"c})(0))
        Dim year2 = Integer.Parse(fiscalYearPeriodStr.Split(New Char() {"-"c})(1))

        ' The period starts with the week of the Monday that GetNextMondayFromDate gives for 1
        ' July of the first year.
        result(0) = GetYWFromDate(DateTimeUtils.GetNextMondayFromDate(New Date(year1, 7, 1)))
        ' The period ends with the week of the Monday that GetNextMondayFromDate gives for 23 June
        ' of the second year.
        result(1) = GetYWFromDate(DateTimeUtils.GetNextMondayFromDate(New Date(year2, 6, 23)))
        Return result
    End Function

    ''' <summary>
    ''' Returns first day of given financial vear as a yearweek
    ''' </summary>
    ''' <param name="financialYear"></param>
    ''' <returns></returns>
    Public Shared Function GetFirstYearWeekFromFinancialYear(ByVal financialYear As Integer) As String
        ' financialYear is used directly as the calendar year whose 1 July is taken.
        Return GetYWFromDate(DateTimeUtils.GetNextMondayFromDate(New Date(financialYear, 7, 1)))
    End Function

    Public Shared Function GetFirstYearWeekFromFinancialYear(ByVal financialYear As String) As String
        Dim res = 0

        Integer.TryParse(financialYear, res)

        ' An unparsable value leaves res at 0, and so does "0". Both return Nothing, not "".
        If res = 0 Then Return Nothing

        Return GetYWFromDate(DateTimeUtils.GetNextMondayFromDate(New Date(res, 7, 1)))
    End Function

    ''' <summary>
    ''' Returns the current fiscal year
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetCurrentFiscalYear() As Integer
        ' A fiscal year is named by the year it ends in. For example, 15 Aug 2024 gives 2025, and
        ' 15 Mar 2025 also gives 2025.
        If Date.Today.Month >= 7 AndAlso Date.Today.Month <= 12 Then
            Return Date.Today.Year + 1
        End If

        Return Date.Today.Year
    End Function

    ''' <summary>
    ''' Returns the min value of two yearweeks
    ''' </summary>
    ''' <param name="weekA">first yearweek</param>
    ''' <param name="weekB">Second yearweek</param>
    ''' <returns></returns>
    Public Shared Function Min(ByVal weekA As String, ByVal weekB As String) As String
        Dim intWeekA = 0
        Dim intWeekB = 0

        If Not Integer.TryParse(weekA, intWeekA) Then Return weekB
        If Not Integer.TryParse(weekB, intWeekB) Then Return weekA

        ' This compares as numbers but returns the original code, so Min("0750", "1001") returns
        ' "0750". An unparsable code gives way to the other code.
        Return If(intWeekA <= intWeekB, weekA, weekB)
    End Function

End Class
#End Region
