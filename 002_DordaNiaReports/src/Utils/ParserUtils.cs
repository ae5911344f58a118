/*
 * Parsing helpers that return a default value instead of throwing on input that doesn't match.
 */
using System;
using System.Linq;

namespace DordaNia.Reports.Utils
{
	class ParserUtils
	{
		public static T StringToEnum<T>(string value) where T : struct, IConvertible
		{
			if(!typeof(T).IsEnum)
				return default(T);

			// Compares each enum name with CurrentCultureIgnoreCase. With no match, FirstOrDefault
			// yields default(T), the enum's zero value.
			return ((T[])Enum.GetValues(typeof(T))).ToList().FirstOrDefault(t => (t as Enum).ToString().Equals(value, StringComparison.CurrentCultureIgnoreCase));
		}

		public static long ToLongOrDefault(string input, long @default = 0L)
		{
			if(!long.TryParse(input, out long result))
				return @default;

			return result;
		}

		public static int ToIntOrDefault(string input, int @default = 0)
		{
			if(!int.TryParse(input, out int result))
				return @default;

			return result;
		}
	}
}
