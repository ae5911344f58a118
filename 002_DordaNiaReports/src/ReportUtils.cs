/*
 * Turns report column values and raw numbers into display values. Format leaves numeric and date
 * values as objects and only rewrites booleans and other types. FormatAsString renders every type
 * to a fixed text pattern. The FormatNumber and FormatCurrency overloads share a zero placeholder
 * and optional truncation through the Truncate overloads. IsSameWeek compares week numbers under a
 * Monday-start, first-full-week rule.
 */
using System;
using System.Globalization;
using System.Linq;
using DordaNia.Reports.GenericReports.Models;

namespace DordaNia.Reports
{
    public static class ReportUtils
    {
		/// <summary>
		/// Compared against the lower-cased text of a value, so "TRUE", "Yes" and "1" all count as
		/// true. Anything else counts as false, including null, which becomes an empty string.
		/// </summary>
		static string[] BooleanTrueValues = new string[3] { "yes", "1", "true" };

		/// <summary>
		/// Numeric and date types are returned as the original object rather than text, leaving
		/// formatting to the consumer. Boolean values are reduced to "Yes" or "No", and every other
		/// type is converted to its string form, with null giving "".
		/// </summary>
		public static object Format(ReportColumn col)
		{
			switch(col.ValueType)
			{
				case ReportColumnValueType.Number:
				case ReportColumnValueType.Date:
				case ReportColumnValueType.DateTime:
				case ReportColumnValueType.Currency:
				case ReportColumnValueType.ColumnHeader:
					return col.ColumnValue;

				case ReportColumnValueType.Boolean:
					return BooleanTrueValues.Contains($"{col.ColumnValue}".ToLower()) ? "Yes" : "No";

				default:
					return $"{col.ColumnValue}";
			}
		}

		public static string FormatAsString(ReportColumn col)
		{
			switch(col.ValueType)
			{
				case ReportColumnValueType.Number:
					// The n2 format uses the current culture's separators, so 1234.5 gives
					// "1,234.50" under an English culture. A format string is applied only if the
					// value implements IFormattable; otherwise the plain ToString result is used.
					return $"{col.ColumnValue:n2}";

				case ReportColumnValueType.Date:
					// The '/' in this pattern is the culture's date separator, not a literal
					// slash.
					return $"{col.ColumnValue:dd/MM/yyyy}";

				case ReportColumnValueType.DateTime:
					return $"{col.ColumnValue:dd/MM/yyyy HH:mm}";

				case ReportColumnValueType.Boolean:
					return BooleanTrueValues.Contains($"{col.ColumnValue}".ToLower()) ? "Yes" : "No";

				case ReportColumnValueType.Currency:
					return $"$ {col.ColumnValue:n2}";

				default:
					return $"{col.ColumnValue}";
			}
		}

		public static bool IsSameWeek(DateTime referenceDate, DateTime date)
		{
			var calendar = CultureInfo.InvariantCulture.Calendar;
			var refWeek = calendar.GetWeekOfYear(referenceDate, CalendarWeekRule.FirstFullWeek, DayOfWeek.Monday);
			var dateWeek = calendar.GetWeekOfYear(date, CalendarWeekRule.FirstFullWeek, DayOfWeek.Monday);

			return refWeek == dateWeek;
		}

		public static string FormatNumber(double value, int decimalDigits = 2, string valueIfZero = "-", bool truncate = false)
		{
			string formatStr = $"n{decimalDigits}";

			// The zero test runs on the input before truncation. So 0.004 with truncate and 2
			// digits prints "0.00", not valueIfZero.
			if(value == 0)
				return valueIfZero;

			if(truncate)
				value = Truncate(value, decimalDigits);

			return value.ToString(formatStr);
		}

		public static string FormatNumber(decimal value, int decimalDigits = 2, string valueIfZero = "-", bool truncate = false)
		{
			string formatStr = $"n{decimalDigits}";

			if(value == decimal.Zero)
				return valueIfZero;

			if(truncate)
				value = Truncate(value, decimalDigits);

			return value.ToString(formatStr);
		}

		public static string FormatCurrency(double value, int decimalDigits = 2, string valueIfZero = "-", bool truncate = false)
		{
			string formatStr = $"n{decimalDigits}";

			if(value == 0)
				return valueIfZero;

			if(truncate)
				value = Truncate(value, decimalDigits);

            return "$ " + value.ToString(formatStr);
		}

        public static string FormatCurrency(decimal value, int decimalDigits = 2, string valueIfZero = "-", bool truncate = false)
		{
			string formatStr = $"n{decimalDigits}";

			if(value == decimal.Zero)
				return valueIfZero;

			if(truncate)
				value = Truncate(value, decimalDigits);

			return "$ " + value.ToString(formatStr);
		}

		/// <summary>
		/// Scales the value, drops the fraction and scales back, so it cuts toward zero. For
		/// example, 1.239 with 2 digits gives 123.9, then 123, then 1.23, and -1.239 gives -1.23.
		/// </summary>
		public static double Truncate(double value, int digits)
		{
			double pow = Math.Pow(10.0d, (double)digits);
			return Math.Truncate(value * pow) / pow;
		}

		public static decimal Truncate(decimal value, int digits)
		{
			// The power of ten is computed in double and then cast to decimal. The truncation
			// itself then runs in decimal arithmetic.
			decimal pow = (decimal)Math.Pow(10.0d, (double)digits);
			return Math.Truncate(value * pow) / pow;
		}
	}
}
