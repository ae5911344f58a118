using System.Linq;

namespace VALLANOR.CCS.Client.Extensions
{
    public static class StringExtensions
    {
        /// <summary>
        /// True when the value equals (ordinal, case sensitive) one of the given values.
        /// </summary>
        public static bool StringIn(this string value, params string[] values)
        {
            return values.Contains(value);
        }
    }
}
