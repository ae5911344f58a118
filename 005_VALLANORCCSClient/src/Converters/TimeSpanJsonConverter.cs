using System;
using System.Globalization;
using System.Xml;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Writes a time of day as HH:mm:ss; reads HH:mm:ss, HH:mm or the ISO form PT08H30M00S. A null
    /// or blank value reads as null, or midnight for a non-nullable member.
    /// </summary>
    public class TimeSpanJsonConverter : JsonConverter
    {
        private static readonly string[] Formats = { @"hh\:mm\:ss", @"hh\:mm", @"hhmmss" };

        public override bool CanConvert(Type objectType)
        {
            return (Nullable.GetUnderlyingType(objectType) ?? objectType) == typeof(TimeSpan);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var isNullable = Nullable.GetUnderlyingType(objectType) != null;
            var text = reader.TokenType == JsonToken.String ? ((string)reader.Value).Trim() : null;

            if (reader.TokenType == JsonToken.Null || text?.Length == 0)
            {
                return isNullable ? (object)null : TimeSpan.Zero;
            }

            if (text == null)
            {
                throw new JsonSerializationException($"Unexpected token {reader.TokenType} for a time at {reader.Path}.");
            }

            if (TimeSpan.TryParseExact(text, Formats, CultureInfo.InvariantCulture, out var time))
            {
                return time;
            }

            try
            {
                if (text.StartsWith("PT", StringComparison.OrdinalIgnoreCase))
                {
                    return XmlConvert.ToTimeSpan(text);
                }
            }
            catch (FormatException)
            {
            }

            throw new JsonSerializationException($"Invalid time value '{text}' at {reader.Path}.");
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            writer.WriteValue(((TimeSpan)value).ToString(@"hh\:mm\:ss", CultureInfo.InvariantCulture));
        }
    }
}
