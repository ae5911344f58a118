/*
 * Maps a four-character "YYWW" code to a Monday, counting weeks from the first Monday of the year
 * in the 2000s.
 */
using System;

namespace DordaNia.Reports.Utils
{
    public static class DateTimeUtils
    {
        public static System.Globalization.Calendar GetCalendar()
        {
            return System.Globalization.CultureInfo.InvariantCulture.Calendar;
        }

        public static DateTime GetFirstMondayOfYear(int year)
        {
            var date = new DateTime(year, 1, 1);

            while (date.DayOfWeek != DayOfWeek.Monday)
                date = date.AddDays(1);

            return date;
        }

        public static DateTime GetMondayDateFromYearWeek(string yearWeek)
        {
            // Null or any length other than four returns DateTime.MinValue.
            if (yearWeek?.Length != 4)
                return DateTime.MinValue;

            int year = 0;
            int week = 0;

            int.TryParse($"20{yearWeek.Substring(0, 2)}", out year);
            int.TryParse(yearWeek.Substring(2, 2), out week);

            var firstMondayDate = GetFirstMondayOfYear(year);
            var calendar = GetCalendar();

            // For example, "2405" gives year 2024 and week 5. The first Monday of 2024 is 1
            // January, and adding four weeks gives 29 January.
            return calendar.AddWeeks(firstMondayDate, week - 1);
        }
    }
}
