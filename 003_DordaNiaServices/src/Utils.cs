/*
 * Static helpers that parse dates in the en-AU culture, convert objects to a target type with a
 * fallback, strip characters by regex, and map a file extension to a MIME type. Each method stands
 * alone; the culture field is the only shared state, and only ParseDate uses it.
 */
namespace DordaNia.Services
{
    using System;
    using System.Globalization;
    using System.Text.RegularExpressions;

    internal static class Utils
    {
        private static CultureInfo CultureInfo = CultureInfo.GetCultureInfo("en-AU");

        public static DateTime? ParseDate(string date, string expectedFormat = "yyyy-MM-dd")
        {
            DateTime result = DateTime.MinValue;
            DateTime.TryParseExact(date, expectedFormat, CultureInfo, DateTimeStyles.None, out result);

            // A failed parse leaves result at DateTime.MinValue, which is turned into null. A real
            // "0001-01-01" input parses to that same value, so it also returns null.
            if (result != DateTime.MinValue)
            {
                return result;
            }

            return null;
        }

        public static T TryConvert<T>(object value, T @default = default(T))
        {
            try
            {
                return (T)Convert.ChangeType(value, typeof(T));
            }
            catch (FormatException)
            {
                return @default;
            }
        }

        public static string RemoveSpecialCharacters(string content, bool includeSpace = false)
        {
            const string patternStringWithSpace = @"[^a-zA-Z0-9\s]+";
            const string patternStringWithoutSpace = @"[^a-zA-Z0-9]+";
            string patternString = includeSpace ? patternStringWithSpace : patternStringWithoutSpace;
            return Regex.Replace(content, patternString, string.Empty, RegexOptions.Compiled);
        }

        public static string OnlyNumbers(string content)
        {
            const string patternString = @"[^0-9]+";
            return Regex.Replace(content, patternString, string.Empty, RegexOptions.Compiled);
        }

        public static string GetMimeType(string fileExtension)
        {
            // The match is case-sensitive and needs the leading dot, so ".PDF" or "pdf" gets
            // "application/unknown".
            switch (fileExtension)
            {
                case ".pdf":
                    return "application/pdf";
                case ".docx":
                    return "application/vnd.openxmlformats-officedocument.wordprocessingml.document";
                case ".doc":
                    return "application/msword";
                case ".xls":
                    return "application/vnd.ms-excel";
                case ".xlsx":
                    return "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet";
                default:
                    return "application/unknown";
            }
        }
    }
}
