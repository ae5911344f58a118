using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Json;

namespace VALLANOR.CCS.Client.Extensions
{
    public static class JsonExtensions
    {
        /// <summary>
        /// The entity as the JSON body the service expects.
        /// </summary>
        public static string ToJson(this CCSEntityBase entity)
        {
            return EntityJsonConvert.Serialize(entity);
        }

        /// <summary>
        /// Whether a member with this behaviour is written to a request.
        /// </summary>
        public static bool CanBeSerialized(this JsonPropertyBehaviourAttribute attribute)
        {
            return attribute.Behaviour == JsonPropertyBehaviours.ReadWrite || attribute.Behaviour == JsonPropertyBehaviours.WriteOnly;
        }

        /// <summary>
        /// Whether a member with this behaviour is read from a response.
        /// </summary>
        public static bool CanBeDeserialised(this JsonPropertyBehaviourAttribute attribute)
        {
            return attribute.Behaviour == JsonPropertyBehaviours.ReadWrite || attribute.Behaviour == JsonPropertyBehaviours.ReadOnly;
        }
    }
}
