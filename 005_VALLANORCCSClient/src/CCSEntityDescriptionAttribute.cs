using System;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Sets the entity description
    /// </summary>
    public class CCSEntityDescriptionAttribute : Attribute
    {
        /// <summary>
        /// The entity name, removing generic to ensure consistency.
        /// </summary>
        public string Name { get; }

        /// <summary>
        /// The endpoint to where the CRUD operations will be directed
        /// </summary>
        public string Endpoint { get; set; }

        #region Life Cycle
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="resourceKey">The entity name</param>
        public CCSEntityDescriptionAttribute(string resourceKey)
        {
            // Stored as given; nothing here strips generic arguments, so callers must pass the
            // name already in the form the service expects.
            Name = resourceKey;
        }
        #endregion
    }
}
