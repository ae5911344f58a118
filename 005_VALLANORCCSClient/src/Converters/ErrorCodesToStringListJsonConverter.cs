using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Flattens the service's error code collection, {"results": [{"errorCode": "..."}]}, into a
    /// list of codes; plain strings in the list are taken as they are. A missing collection reads
    /// as an empty list. Writes the same wrapped structure back.
    /// </summary>
    public class ErrorCodesToStringListJsonConverter : JsonConverter
    {
        private const string ErrorCodePropertyName = "errorCode";

        public override bool CanConvert(Type objectType)
        {
            return typeof(IEnumerable<string>).IsAssignableFrom(objectType);
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var token = JToken.Load(reader);
            if (token is JObject wrapper)
            {
                token = wrapper["results"];
            }

            var result = new List<string>();
            if (token == null || token.Type == JTokenType.Null)
            {
                return result;
            }

            if (!(token is JArray items))
            {
                throw new JsonSerializationException($"Expected a list of error codes at {reader.Path}.");
            }

            foreach (var item in items)
            {
                var code = item is JObject codeObject
                    ? codeObject.GetValue(ErrorCodePropertyName, StringComparison.OrdinalIgnoreCase)
                    : item;
                if (code != null && code.Type != JTokenType.Null)
                {
                    result.Add(code.ToString());
                }
            }

            return result;
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            var results = new JArray(((IEnumerable<string>)value).Select(code => new JObject { { ErrorCodePropertyName, code } }));
            new JObject { { "results", results } }.WriteTo(writer);
        }
    }
}
