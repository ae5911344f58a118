using System;
using System.Globalization;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Constants;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Writes dates in the service date format (yyyy-MM-dd) and reads either that form or a full
    /// date and time; a null or blank value reads as null (or the default date for DateTime).
    /// </summary>
    public class DateTimeJsonConverter : JsonConverter
    {
        public override bool CanConvert(Type objectType)
        {
            return (Nullable.GetUnderlyingType(objectType) ?? objectType) == typeof(DateTime);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var isNullable = Nullable.GetUnderlyingType(objectType) != null;
            // A DateTimeOffset property (a timestamp) takes the date read as an offset.
            var value = ReadDate(reader, isNullable);
            return value is DateTime date && (Nullable.GetUnderlyingType(objectType) ?? objectType) == typeof(DateTimeOffset) ? new DateTimeOffset(date) : value;
        }

        private static object ReadDate(JsonReader reader, bool isNullable)
        {

            switch (reader.TokenType)
            {
                case JsonToken.Null:
                case JsonToken.Undefined:
                    return isNullable ? (object)null : default(DateTime);
                case JsonToken.Date:
                    return reader.Value is DateTimeOffset offset ? offset.DateTime : (DateTime)reader.Value;
                case JsonToken.String:
                    var text = ((string)reader.Value).Trim();
                    if (text.Length == 0)
                    {
                        return isNullable ? (object)null : default(DateTime);
                    }

                    if (DateTime.TryParseExact(text, CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, out var date)
                        || DateTime.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, out date))
                    {
                        return date;
                    }

                    throw new JsonSerializationException($"Invalid date value '{text}' at {reader.Path}.");
                default:
                    throw new JsonSerializationException($"Unexpected token {reader.TokenType} for a date at {reader.Path}.");
            }
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            writer.WriteValue(((DateTime)value).ToString(CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture));
        }
    }
}
