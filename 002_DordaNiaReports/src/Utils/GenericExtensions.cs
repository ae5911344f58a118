/*
 * LINQ-style helpers: an indexed foreach and a string-to-enum shortcut over ParserUtils.
 */
using System;
using System.Collections.Generic;

namespace DordaNia.Reports.Utils
{
    internal static class GenericExtensions
    {
        /// <summary>
        /// Runs the action eagerly, with zero-based indexes, over every item. It then returns the
        /// same sequence for chaining, which later consumers enumerate again.
        /// </summary>
        public static IEnumerable<T> Each<T>(this IEnumerable<T> list, Action<T, int> action)
        {
            int i = 0;
            foreach (var item in list)
            {
                action(item, i++);
            }

            return list;
        }

        /// <summary>
        /// ParserUtils.StringToEnum as an extension: case-insensitive name match, default(T) when
        /// none.
        /// </summary>
        public static T StringToEnum<T>(this string value) where T : struct, IConvertible
        {
            return ParserUtils.StringToEnum<T>(value);
        }
    }
}
