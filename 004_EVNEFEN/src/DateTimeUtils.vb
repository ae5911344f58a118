Imports System.Globalization
Imports System.Runtime.CompilerServices

''' <summary>
''' Date helpers: lenient parsing that falls back to a given value, Mondays, financial years (1 July
''' to 30 June) and hours between two times.
''' </summary>
Public Module DateTimeUtils

    ''' <summary>
    ''' The value as a Date when it is one or reads as one (current culture, or ISO such as
    ''' 2024-07-01T08:30:00); otherwise defaultValue, which may be of any type (DBNull.Value, "").
    ''' </summary>
    <Extension>
    Public Function ParseDateOrDefault(value As Object, defaultValue As Object) As Object
        Dim result As Date
        Return If(TryReadDate(value, result), result, defaultValue)
    End Function

    ''' <summary>
    ''' As above for a Date default; a Nothing default gives Nothing when the value is no date.
    ''' </summary>
    <Extension>
    Public Function ParseDateOrDefault(value As Object, defaultValue As Date?) As Date?
        Dim result As Date
        Return If(TryReadDate(value, result), result, defaultValue)
    End Function

    Private Function TryReadDate(value As Object, ByRef result As Date) As Boolean
        If TypeOf value Is Date Then
            result = DirectCast(value, Date)
            Return True
        End If
        If TypeOf value Is DateTimeOffset Then
            result = DirectCast(value, DateTimeOffset).LocalDateTime
            Return True
        End If
        Return Date.TryParse($"{value}", CultureInfo.CurrentCulture, DateTimeStyles.None, result)
    End Function

    ''' <summary>
    ''' The text read with one of the given formats, or defaultValue. "05/03/2019 07:30" with
    ''' "dd/MM/yyyy HH:mm" gives 5 March 2019 07:30.
    ''' </summary>
    Public Function ParseFormattedDateOrDefault(value As String, defaultValue As Object, ParamArray formats As String()) As Object
        Dim result As Date
        If Date.TryParseExact(value, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, result) Then Return result
        Return defaultValue
    End Function

    ''' <summary>
    ''' A time stamp sent in UTC (or with its offset) as local time, or defaultValue when the text is
    ''' no date.
    ''' </summary>
    Public Function ParseFormattedDateOrDefaultToLocal(value As String, defaultValue As Object) As Object
        Dim result As DateTimeOffset
        If DateTimeOffset.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal, result) Then Return result.LocalDateTime
        Return defaultValue
    End Function

    ''' <summary>
    ''' The Monday on or after the date.
    ''' </summary>
    Public Function GetNextMondayFromDate(theDate As Date) As Date
        Return theDate.Date.AddDays((7 + DayOfWeek.Monday - theDate.DayOfWeek) Mod 7)
    End Function

    Public Function GetNextMonday() As Date
        Return GetNextMondayFromDate(Date.Today)
    End Function

    ''' <summary>
    ''' The Monday of the week (Monday to Sunday) holding the date.
    ''' </summary>
    Public Function GetMondayFromWeek(theDate As Date) As Date
        Return theDate.Date.AddDays(-((theDate.DayOfWeek + 6) Mod 7))
    End Function

    ''' <summary>
    ''' The financial year holding the date as "start year-end year": 15 August 2023 and 30 June 2024
    ''' both give "2023-2024".
    ''' </summary>
    Public Function GetFinancialYearPeriodString(theDate As Date) As String
        Dim startYear = If(theDate.Month >= 7, theDate.Year, theDate.Year - 1)
        Return $"{startYear}-{startYear + 1}"
    End Function

    ''' <summary>
    ''' Hours from timeIn to timeOut ("HH:mm"), rounded to two places: "08:00" to "14:45" gives 6.75.
    ''' A missing or unreadable time gives 0.
    ''' </summary>
    Public Function CalculateHours(timeIn As String, timeOut As String) As Double
        Dim startTime, endTime As Date
        If Not Date.TryParseExact(timeIn, "HH:mm", CultureInfo.InvariantCulture, DateTimeStyles.None, startTime) OrElse
            Not Date.TryParseExact(timeOut, "HH:mm", CultureInfo.InvariantCulture, DateTimeStyles.None, endTime) Then Return 0
        Return Math.Round((endTime - startTime).TotalHours, 2)
    End Function

    Public Function Max(Of T)(values As IEnumerable(Of T)) As T
        Return values.Max()
    End Function
End Module
