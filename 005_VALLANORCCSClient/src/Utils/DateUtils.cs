/*
 * Date helpers for bounding a week that runs Monday to Sunday: the earlier of two dates, the
 * Sunday on or after a date, and the Monday on or before it. The time of day is kept.
 */
namespace VALLANOR.CCS.Client.Utils
{
    using System;

    internal static class DateUtils
    {
        public static DateTime MinDate(DateTime dt1, DateTime dt2)
        {
            return dt1 < dt2 ? dt1 : dt2;
        }

        public static DateTime NextSunday(DateTime dt1)
        {
            if (dt1.DayOfWeek == DayOfWeek.Sunday)
            {
                return dt1;
            }

            // DayOfWeek counts Sunday as 0, so Wednesday (3) moves 7 - 3 = 4 days ahead.
            return dt1.AddDays(7 - (int)dt1.DayOfWeek);
        }

        public static DateTime GetMondayOfWeek(DateTime dt1)
        {
            if (dt1.DayOfWeek == DayOfWeek.Monday)
            {
                return dt1;
            }
            // Wednesday (3) moves 1 - 3 = -2 days back; Sunday (0) moves six days back to the
            // preceding Monday.
            return dt1.AddDays(dt1.DayOfWeek == DayOfWeek.Sunday ? -6 : 1 - (int)dt1.DayOfWeek);
        }
    }
}
