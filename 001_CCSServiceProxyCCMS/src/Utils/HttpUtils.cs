using System;
using System.Globalization;
using System.Linq;
using System.Reflection;
using Newtonsoft.Json;

namespace CCSServiceProxy.Utils
{
    /// <summary>
    /// Helpers for building CCMS request URLs.
    /// </summary>
    public static class HttpUtils
    {
        /// <summary>
        /// Appends the public properties of the object that hold a value to the URL as query
        /// string parameters (name=value, escaped); dates are written as yyyy-MM-dd. A property's
        /// JSON name is used where it has one.
        /// </summary>
        public static string AddQueryStringToUrl(string url, object queryString)
        {
            if (queryString == null)
            {
                return url;
            }

            var parameters = queryString.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Select(p => (Name: p.GetCustomAttribute<JsonPropertyAttribute>()?.PropertyName ?? p.Name, Value: p.GetValue(queryString)))
                .Where(p => p.Value != null && !(p.Value is string text && text.Length == 0))
                .Select(p => $"{Uri.EscapeDataString(p.Name)}={Uri.EscapeDataString(FormatValue(p.Value))}")
                .ToList();

            if (parameters.Count == 0)
            {
                return url;
            }

            return url + (url.Contains("?") ? "&" : "?") + string.Join("&", parameters);
        }

        private static string FormatValue(object value)
        {
            return value is DateTime date
                ? date.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                : Convert.ToString(value, CultureInfo.InvariantCulture);
        }
    }
}
