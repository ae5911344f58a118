/*
 * Reads and writes entities with the client's default JSON settings. Replies are expected inside
 * an envelope: a single entity sits under d, or under a named child of d, and collections sit
 * under d.results. The stream overload does not look for d; it scans tokens to the first array and
 * deserialises that array.
 */
namespace VALLANOR.CCS.Client.Json
{
    using System.Collections.Generic;
    using System.IO;
    using Entities;
    using Newtonsoft.Json;
    using Newtonsoft.Json.Linq;

    public static class EntityJsonConvert
    {
        public static IList<T> ParseCollection<T>(string content) where T : CCSEntityBase
        {
            // The whole body is parsed into memory before the results are picked out; the stream
            // overload avoids this.
            var json = JsonConvert.DeserializeObject<JObject>(content, InternalConstants.DefaultJsonSettings);
            var resultToken = json.SelectToken("$.d.results");
            if (resultToken == null)
            {
                throw new System.InvalidOperationException("Bad formatted json, could not find results property.");
            }
            // Each call creates a serializer from the shared settings for the ToObject conversion.
            return resultToken.ToObject<List<T>>(JsonSerializer.Create(InternalConstants.DefaultJsonSettings));
        }

        public static IList<T> ParseCollection<T>(Stream stream) where T : CCSEntityBase
        {
            // Disposing the readers also disposes the stream that was passed in.
            using (var sr = new StreamReader(stream))
            using (var reader = new JsonTextReader(sr))
            {
                if (!reader.Read())
                {
                    throw new System.InvalidOperationException("Bad formatted json, could not find results property.");
                }

                // Skips tokens until the first StartArray anywhere in the document, whatever
                // property holds it. For example, {"d":{"__count":2,"results":[...]}} stops at
                // results, but an earlier array property would be taken instead.
                while (reader.TokenType != JsonToken.StartArray)
                {
                    // No results found
                    var tokenType = reader.TokenType;
                    // Reaching null, the end of an object or array, or the end of input before any
                    // array means there are no results. So {} fails on its EndObject, and so does
                    // any object, even a nested empty one, that closes before the first array.
                    if (tokenType == JsonToken.None
                        || tokenType == JsonToken.Null
                        || tokenType == JsonToken.Undefined
                        || tokenType == JsonToken.EndObject
                        || tokenType == JsonToken.EndArray)
                    {
                        throw new System.InvalidOperationException("Bad formatted json, could not find results property.");
                    }

                    reader.Read();
                }

                // At start of results array
                return InternalConstants.DefaultSerializer.Deserialize<List<T>>(reader);
            }
        }

        public static string Serialize<T>(T entity)
        {
            return JsonConvert.SerializeObject(entity, InternalConstants.DefaultJsonSettings);
        }

        public static T Deserialize<T>(string content, string entityPropertyName = null)
        {
            var json = JsonConvert.DeserializeObject<JObject>(content, InternalConstants.DefaultJsonSettings);

            // With entityPropertyName Foo the path is $.d.Foo; a null or blank name selects d
            // itself.
            var key = "$.d";
            if (!string.IsNullOrWhiteSpace(entityPropertyName))
                key += $".{entityPropertyName}";

            var resultToken = json.SelectToken(key);
            if (resultToken == null)
            {
                throw new System.InvalidOperationException("Bad formatted json, could not find d property.");
            }
            return resultToken.ToObject<T>(JsonSerializer.Create(InternalConstants.DefaultJsonSettings));
        }
    }
}
