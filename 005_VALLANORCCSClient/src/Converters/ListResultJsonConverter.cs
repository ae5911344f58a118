using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace VALLANOR.CCS.Client.Converters
{
    /// <summary>
    /// Reads an expanded collection that the service wraps as {"results": [...]}, or a plain array,
    /// into a list; a missing collection reads as an empty list. Writes the plain array that the
    /// service expects in a request.
    /// </summary>
    public class ListResultJsonConverter : JsonConverter
    {
        public override bool CanConvert(Type objectType)
        {
            return GetItemType(objectType) != null;
        }

        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var itemType = GetItemType(objectType);
            var list = (IList)Activator.CreateInstance(typeof(List<>).MakeGenericType(itemType));
            var token = JToken.Load(reader);

            if (token is JObject wrapper)
            {
                token = wrapper["results"];
            }

            if (token != null && token.Type != JTokenType.Null)
            {
                if (!(token is JArray items))
                {
                    throw new JsonSerializationException($"Expected a list of results at {reader.Path}.");
                }

                foreach (var item in items)
                {
                    list.Add(item.ToObject(itemType, serializer));
                }
            }

            if (objectType.IsArray)
            {
                var array = Array.CreateInstance(itemType, list.Count);
                list.CopyTo(array, 0);
                return array;
            }

            return list;
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            writer.WriteStartArray();
            foreach (var item in (IEnumerable)value)
            {
                serializer.Serialize(writer, item);
            }
            writer.WriteEndArray();
        }

        private static Type GetItemType(Type objectType)
        {
            if (objectType.IsArray)
            {
                return objectType.GetElementType();
            }

            return objectType.IsGenericType && objectType.GetGenericArguments().Length == 1
                   && typeof(IEnumerable<>).MakeGenericType(objectType.GetGenericArguments()).IsAssignableFrom(objectType)
                ? objectType.GetGenericArguments().Single()
                : null;
        }
    }
}
