using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using VALLANOR.CCS.Client.Constants;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Base of the query filters: each property marked with <see cref="DataFilterAttribute"/> and
    /// holding a value becomes one condition, e.g. serviceID eq '190-1' or
    /// (startDate ge '2024-01-01' and startDate le '2024-01-31') for a group.
    /// </summary>
    public abstract class DataFilter
    {
        /// <summary>
        /// Creates an empty filter of the given kind, for chaining its With... methods.
        /// </summary>
        public static T Create<T>() where T : DataFilter, new()
        {
            return new T();
        }

        /// <summary>
        /// The conditions as an OData $filter value, joined with "and"; conditions that share a
        /// group key stand together in parentheses.
        /// </summary>
        public virtual string ToODataFilterString()
        {
            var conditions = new List<string>();

            foreach (var group in GetFilterValues().GroupBy(f => f.Attribute.GroupKey ?? "#" + f.Property))
            {
                var parts = group.Select(f => $"{f.Attribute.Name} {ToODataOperator(f.Attribute.Operator)} {FormatODataValue(f.Value)}").ToList();
                conditions.Add(parts.Count == 1 ? parts[0] : "(" + string.Join(" and ", parts) + ")");
            }

            return string.Join(" and ", conditions);
        }

        /// <summary>
        /// The values as plain query string parameters, name=value joined with "&amp;".
        /// </summary>
        public virtual string ToQueryString()
        {
            return string.Join("&", GetFilterValues().Select(f => $"{f.Attribute.Name}={Uri.EscapeDataString(FormatValue(f.Value))}"));
        }

        private IEnumerable<(string Property, DataFilterAttribute Attribute, object Value)> GetFilterValues()
        {
            return GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Select(p => (Property: p.Name, Attribute: p.GetCustomAttribute<DataFilterAttribute>(), Value: p.GetValue(this)))
                .Where(f => f.Attribute != null && f.Value != null && !(f.Value is string text && text.Length == 0))
                .OrderBy(f => f.Attribute.Order)
                .ToList();
        }

        private static string ToODataOperator(DataFilterOperators op)
        {
            switch (op)
            {
                case DataFilterOperators.LessAndEquals:
                    return "le";
                case DataFilterOperators.GreaterAndEquals:
                    return "ge";
                default:
                    return "eq";
            }
        }

        private static string FormatODataValue(object value)
        {
            switch (value)
            {
                case bool flag:
                    return flag ? "true" : "false";
                case string _:
                case DateTime _:
                    return "'" + FormatValue(value).Replace("'", "''") + "'";
                default:
                    return FormatValue(value);
            }
        }

        private static string FormatValue(object value)
        {
            switch (value)
            {
                case DateTime date:
                    return date.ToString(CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture);
                case bool flag:
                    return flag ? "true" : "false";
                default:
                    return Convert.ToString(value, CultureInfo.InvariantCulture);
            }
        }
    }
}
