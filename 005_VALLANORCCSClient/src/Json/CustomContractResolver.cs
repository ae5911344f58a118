/*
 * Customises Newtonsoft.Json property contracts. For each member, its behaviour attribute, or the
 * resolver's default when the member has none, decides whether the member is written and read, and
 * can drop null or blank values from the output. Property values are read through
 * NullToEmptyStringValueProvider, so a null string property that does get written comes out as an
 * empty string.
 */
namespace VALLANOR.CCS.Client.Json
{
    using System;
    using System.Collections.Generic;
    using System.Reflection;
    using VALLANOR.CCS.Client.Extensions;
    using Newtonsoft.Json;
    using Newtonsoft.Json.Serialization;

    public class CustomContractResolver : DefaultContractResolver
    {
        private readonly VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute _defaultPropertyBehaviour = VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute.Default;

        public CustomContractResolver() { }

        internal CustomContractResolver(VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute defaultPropertyBehaviour)
        {
            // A null argument falls back to the shared Default instance.
            this._defaultPropertyBehaviour = defaultPropertyBehaviour ?? VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute.Default;
        }

        protected override IList<Newtonsoft.Json.Serialization.JsonProperty> CreateProperties(Type type, MemberSerialization memberSerialization)
        {
            return base.CreateProperties(type, memberSerialization);
        }

        protected override Newtonsoft.Json.Serialization.JsonProperty CreateProperty(MemberInfo member, MemberSerialization memberSerialization)
        {
            var property = base.CreateProperty(member, memberSerialization);
            var behaviour = member.GetCustomAttribute<VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute>() ?? _defaultPropertyBehaviour;
            var propertyInfo = member as PropertyInfo;
            // Captured before the swap below; the lambda closes over this local rather than over
            // property.ValueProvider.
            var defaultValueProvider = property.ValueProvider;

            property.ShouldSerialize = instance => this.ShouldSerialize(instance, defaultValueProvider, behaviour);
            // Whether a member is read depends only on its behaviour, never on the incoming value.
            property.ShouldDeserialize = value => behaviour.CanBeDeserialised();

            // Fields keep Newtonsoft's own provider, so a null string field is written as null.
            if (propertyInfo != null)
            {
                property.ValueProvider = new NullToEmptyStringValueProvider(propertyInfo);
            }

            return property;
        }

        /// <summary>
        /// Reads the member through its default value provider rather than the null-to-empty one,
        /// so a null string is still seen as null here. Fields and properties alike.
        /// </summary>
        private bool ShouldSerialize(object instance, IValueProvider valueProvider, VALLANOR.CCS.Client.JsonPropertyBehaviourAttribute behaviourAttribute)
        {
            if (!behaviourAttribute.CanBeSerialized())
            {
                return false;
            }

            if (!behaviourAttribute.IgnoreIfNullOrEmpty)
            {
                return true;
            }

            var value = valueProvider.GetValue(instance);

            // With IgnoreIfNullOrEmpty set, null, an empty string and a string of spaces are
            // skipped, while 0 or an empty list is still written.
            return value != null && !(value is string && string.IsNullOrWhiteSpace((string)value));
        }

        /// <summary>
        /// Shared instance built with the public constructor, so it uses the Default behaviour.
        /// </summary>
        public static readonly CustomContractResolver Instance = new CustomContractResolver();
    }
}
