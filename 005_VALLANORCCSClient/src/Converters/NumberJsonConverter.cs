using System;
using System.Globalization;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Reads numbers that the service sends either as JSON numbers or as text ("12.50"); a null or
    /// blank value reads as null, or zero for a non-nullable member. With writeAsString the value
    /// is written as text, in the given format when there is one ("n0" gives a whole number).
    /// </summary>
    public class NumberJsonConverter : JsonConverter
    {
        private readonly bool _writeAsString;
        private readonly string _format;

        public NumberJsonConverter() : this(false, null) { }

        public NumberJsonConverter(bool writeAsString) : this(writeAsString, null) { }

        public NumberJsonConverter(bool writeAsString, string format)
        {
            _writeAsString = writeAsString;
            _format = format;
        }

        public override bool CanConvert(Type objectType)
        {
            var type = Nullable.GetUnderlyingType(objectType) ?? objectType;
            return type == typeof(decimal) || type == typeof(double) || type == typeof(float)
                   || type == typeof(int) || type == typeof(long) || type == typeof(short);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var underlying = Nullable.GetUnderlyingType(objectType);
            var type = underlying ?? objectType;
            object EmptyValue() => underlying != null ? null : Activator.CreateInstance(type);

            switch (reader.TokenType)
            {
                case JsonToken.Null:
                case JsonToken.Undefined:
                    return EmptyValue();
                case JsonToken.Integer:
                case JsonToken.Float:
                    return Convert.ChangeType(reader.Value, type, CultureInfo.InvariantCulture);
                case JsonToken.String:
                    var text = ((string)reader.Value).Trim();
                    if (text.Length == 0)
                    {
                        return EmptyValue();
                    }

                    if (decimal.TryParse(text, NumberStyles.Number, CultureInfo.InvariantCulture, out var number))
                    {
                        return Convert.ChangeType(number, type, CultureInfo.InvariantCulture);
                    }

                    throw new JsonSerializationException($"Invalid number value '{text}' at {reader.Path}.");
                default:
                    throw new JsonSerializationException($"Unexpected token {reader.TokenType} for a number at {reader.Path}.");
            }
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            if (!_writeAsString)
            {
                writer.WriteValue(value);
                return;
            }

            var formattable = (IFormattable)value;
            writer.WriteValue(formattable.ToString(_format, CultureInfo.InvariantCulture));
        }
    }
}
