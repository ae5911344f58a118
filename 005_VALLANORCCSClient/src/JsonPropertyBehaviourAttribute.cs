using System;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Sets the property or class behaviour, allowing use it in requests as filter, as readable or writable fields
    /// </summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property)]
    public sealed class JsonPropertyBehaviourAttribute : Attribute
    {
        #region Properties
        /// <summary>
        /// Defines if this property will be used as query filter.
        /// </summary>
        public bool IsFilter { get; private set; }

        /// <summary>
        /// The property behaviour
        /// </summary>
        public JsonPropertyBehaviours Behaviour { get; set; }

        /// <summary>
        /// If the property is NULL, or Empty (for string and collection types) 
        /// it will not be serialised.
        /// </summary>
        public bool IgnoreIfNullOrEmpty { get; private set; }
        #endregion

        #region Publics Static Properties
        /// <summary>
        /// The default property behaviour
        /// </summary>
        public static readonly JsonPropertyBehaviourAttribute Default = new JsonPropertyBehaviourAttribute(JsonPropertyBehaviours.ReadWrite, true, false);
        #endregion

        #region Life Cycle
        /// <summary>
        /// Creates an instance of the <see cref="JsonPropertyBehaviourAttribute"/>
        /// </summary>
        /// <param name="behaviour">The property behaviour</param>
        /// <param name="isFilter">Defines if this property will be used as query filter.</param>
        /// <param name="ignoreIfNullOfEmpty">If the property is NULL, or Empty (for string and collection types) 
        /// it will not be serialised.
        /// </param>
        public JsonPropertyBehaviourAttribute(JsonPropertyBehaviours behaviour, bool isFilter = true, bool ignoreIfNullOfEmpty = false)
        {
            // Behaviour stays settable after construction, while IsFilter and IgnoreIfNullOrEmpty
            // are fixed here.
            Behaviour = behaviour;
            IsFilter = isFilter;
            // The default is false, so null or empty values are serialised unless a property opts
            // out; the shared Default instance also uses false.
            IgnoreIfNullOrEmpty = ignoreIfNullOfEmpty;
        }
        #endregion
    }
}
