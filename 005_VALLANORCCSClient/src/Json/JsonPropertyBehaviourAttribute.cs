/*
 * Attribute for properties and fields that carries two serialisation options: whether to skip null
 * or empty values, and a behaviour setting. These are off and Default unless set.
 */
namespace VALLANOR.CCS.Client.Json
{
    using System;

    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class JsonPropertyBehaviourAttribute : Attribute
    {
        public bool IgnoreIfNullOrEmpty = false;
        public SerializationBehaviour Behaviour = SerializationBehaviour.Default;

        public static readonly JsonPropertyBehaviourAttribute Default = new JsonPropertyBehaviourAttribute();
    }
}
