using System;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Reads a flag sent as a JSON boolean or as text ("true"/"false", "Y"/"N", "1"/"0"); a null or
    /// blank value reads as null, or false for a non-nullable member. Writes a JSON boolean.
    /// </summary>
    public class BooleanJsonConverter : JsonConverter
    {
        public override bool CanConvert(Type objectType)
        {
            return (Nullable.GetUnderlyingType(objectType) ?? objectType) == typeof(bool);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var isNullable = Nullable.GetUnderlyingType(objectType) != null;

            switch (reader.TokenType)
            {
                case JsonToken.Boolean:
                    return (bool)reader.Value;
                case JsonToken.Integer:
                    return Convert.ToInt64(reader.Value) != 0;
                case JsonToken.Null:
                case JsonToken.Undefined:
                    return isNullable ? (object)null : false;
                case JsonToken.String:
                    switch (((string)reader.Value).Trim().ToUpperInvariant())
                    {
                        case "":
                            return isNullable ? (object)null : false;
                        case "TRUE":
                        case "Y":
                        case "YES":
                        case "1":
                            return true;
                        case "FALSE":
                        case "N":
                        case "NO":
                        case "0":
                            return false;
                    }

                    throw new JsonSerializationException($"Invalid boolean value '{reader.Value}' at {reader.Path}.");
                default:
                    throw new JsonSerializationException($"Unexpected token {reader.TokenType} for a boolean at {reader.Path}.");
            }
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            writer.WriteValue((bool)value);
        }
    }
}
